' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Views.BandedGrid): only the members Calsano uses, written from its callers.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.BandedGrid

Public Class BandedGridColumn
    Inherits DevExpress.XtraGrid.Columns.GridColumn
    ' Order inside the band (stable: equal values keep the band's order).
    Public Property ColVIndex As Integer
End Class

' A grid view whose columns sit under bands: the columns show band by band, and each band's caption
' is painted across its columns above their headers. The columns of a band fixed to the left are
' painted in the row headers, which stay in view (Mono's DataGridView does not keep frozen columns).
Public Class BandedGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Band captions always take a fixed 22 pixels in this stub, while DevExpress sizes the band
    ''' panel from the band header appearance unless a height is set.
    ''' </summary>
    Private Const BandH As Integer = 22
    Private Fixed As New List(Of GridColumn)
    Public Sub New()
        Bands = New GridBandCollection(Me)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        AddHandler Grid.CellPainting, AddressOf PaintHeader
        AddHandler Grid.Paint, AddressOf PaintBands
    End Sub
    Public ReadOnly Property Bands As GridBandCollection
    Friend Overrides Function VisibleCols() As List(Of GridColumn)
        Dim l As New List(Of GridColumn)
        For Each b In Bands.Where(Function(x) x.Visible)
            l.AddRange(b.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.ColVIndex))
        Next
        Return l
    End Function
    Friend Overrides Sub Layout()
        Grid.ColumnHeadersHeight = BandH + If(ColumnPanelRowHeight > 0, ColumnPanelRowHeight, BandH)
        Fixed = VisibleCols().Where(Function(c) Bands.Any(Function(b) b.Fixed = FixedStyle.Left AndAlso b.Columns.Contains(c))).ToList()
        For Each dc As DataGridViewColumn In Grid.Columns
            dc.Visible = Not Fixed.Contains(dc.Tag)
        Next
        If Fixed.Count > 0 Then Grid.RowHeadersVisible = True : Grid.RowHeadersWidth = Math.Max(4, Fixed.Sum(Function(c) c.W))
    End Sub
    Private Sub PaintFixed(e As DataGridViewCellPaintingEventArgs)
        e.PaintBackground(e.CellBounds, False)
        Dim h = If(e.RowIndex < 0, NoRow, HandleOf(Grid.Rows(e.RowIndex).Tag)), x = e.CellBounds.X
        For Each c In Fixed
            Dim r As New Rectangle(x, e.CellBounds.Y, c.W, e.CellBounds.Height), v = If(h >= 0, GetRowCellValue(h, c), Nothing), img = ImageOf(c, v)
            If e.RowIndex < 0 Then r.Y += BandH : r.Height -= BandH
            If img IsNot Nothing Then
                e.Graphics.DrawImage(img, r.X + (r.Width - img.Width) \ 2, r.Y + (r.Height - img.Height) \ 2)
            Else
                TextRenderer.DrawText(e.Graphics, If(e.RowIndex < 0, If(c.OptionsColumn.ShowCaption, c.Caption, ""), If(h >= 0, DisplayText(c, v), "")), Grid.Font, r,
                    SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End If
            x += c.W
        Next
        e.Handled = True
    End Sub
    Private Sub PaintHeader(sender As Object, e As DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 AndAlso Fixed.Count > 0 Then PaintFixed(e) : Return
        If e.RowIndex <> -1 OrElse e.ColumnIndex < 0 Then Return
        e.PaintBackground(e.CellBounds, False)
        Dim r = e.CellBounds
        r.Y += BandH : r.Height -= BandH
        TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, r, e.CellStyle.ForeColor,
            TextFormatFlags.WordBreak Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        e.Handled = True
    End Sub
    Private Sub PaintBands(sender As Object, e As PaintEventArgs)
        If Not Grid.ColumnHeadersVisible Then Return
        For Each b In Bands
            Dim r = If(b.Fixed = FixedStyle.Left AndAlso Fixed.Count > 0, Grid.GetCellDisplayRectangle(-1, -1, False), Rectangle.Empty)
            For Each dc As DataGridViewColumn In Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(x) x.Visible)
                Dim cr = If(b.Columns.Contains(dc.Tag), Grid.GetColumnDisplayRectangle(dc.Index, True), Rectangle.Empty)
                If cr.Width > 0 Then r = If(r.IsEmpty, cr, Rectangle.Union(r, cr))
            Next
            If r.IsEmpty Then Continue For
            r.Height = BandH
            e.Graphics.FillRectangle(SystemBrushes.Control, r)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
            TextRenderer.DrawText(e.Graphics, b.Caption, Grid.Font, r, If(b.AppearanceHeader.ForeColor.IsEmpty, SystemColors.ControlText, b.AppearanceHeader.ForeColor),
                TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        Next
    End Sub
End Class

Public Class GridBand
    Inherits System.ComponentModel.Component
    Friend View As BandedGridView
    Private _vis As Boolean = True
    Public ReadOnly Property AppearanceHeader As New AppearanceObject()
    Public Property Caption As String
    Public ReadOnly Property Columns As New GridBandColumnCollection()
    Public Property Fixed As FixedStyle
    Public Property Name As String
    Public ReadOnly Property OptionsBand As New OptionsBand()
    Public Property Visible As Boolean
        Get
            Return _vis
        End Get
        Set(value As Boolean)
            _vis = value
            If View IsNot Nothing Then View.Changed()
        End Set
    End Property
    Public Property Width As Integer
End Class

Public Class GridBandCollection
    Inherits Collection(Of GridBand)
    Private ReadOnly v As BandedGridView
    Friend Sub New(view As BandedGridView)
        v = view
    End Sub
    Public Sub AddRange(bands As GridBand())
        For Each x In bands
            Add(x)
        Next
    End Sub
    Protected Overrides Sub InsertItem(index As Integer, item As GridBand)
        item.View = v
        ' Adding a band here does not ask the view to redraw, unlike adding a column in
        ' GridColumnCollection, while DevExpress updates a banded view's layout when bands are
        ' added.
        MyBase.InsertItem(index, item)
    End Sub
End Class

Public Class GridBandColumnCollection
    Inherits Collection(Of BandedGridColumn)
End Class

Public Class OptionsBand
    Public Property FixedWidth As Boolean
End Class

End Namespace
