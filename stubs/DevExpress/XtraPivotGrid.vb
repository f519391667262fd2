' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPivotGrid): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid.ViewInfo

Namespace DevExpress.XtraPivotGrid

Public Enum PivotArea
    ColumnArea
    DataArea
    RowArea
End Enum

Public Class PivotCellDisplayTextEventArgs
    Inherits DevExpress.XtraPivotGrid.PivotCellEventArgs
    Public Property DisplayText As String
    Public Property Value As Object
End Class

Public Delegate Sub PivotCellDisplayTextEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCellDisplayTextEventArgs)

' One data cell: its row line and column line (value prefixes) pick the source rows behind it.
Public Class PivotCellEventArgs
    Inherits System.EventArgs
    Friend O As PivotGridControl, RP, CP As Object()
    Public Property ColumnIndex As Integer
    Public Property DataField As PivotGridField
    Public Property RowIndex As Integer
    Public Property Selected As Boolean
    Public Function CreateDrillDownDataSource() As PivotDrillDownDataSource
        Return O.Drill(RP, CP)
    End Function
    Public Function GetFieldValue(field As PivotGridField) As Object
        Return O.ValueAt(field, RP, CP)
    End Function
End Class

Public Delegate Sub PivotCellEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCellEventArgs)

Public Class PivotCustomAppearanceEventArgs
    Inherits DevExpress.XtraPivotGrid.PivotCellEventArgs
End Class

Public Delegate Sub PivotCustomAppearanceEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCustomAppearanceEventArgs)

Public Class PivotCustomDrawFieldValueEventArgs
    Inherits System.EventArgs
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property Area As PivotArea
    Public Property Field As PivotGridField
    Public Property MaxIndex As Integer
    Public Property MinIndex As Integer
End Class

Public Delegate Sub PivotCustomDrawFieldValueEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCustomDrawFieldValueEventArgs)

Public Class PivotDrillDownDataRow
    Friend R As DataRowView
    Default Public ReadOnly Property Item(fieldName As String) As Object
        Get
            Return R(fieldName)
        End Get
    End Property
End Class

Public Class PivotDrillDownDataSource
    Implements System.Collections.IEnumerable
    Friend ReadOnly List As New List(Of PivotDrillDownDataRow)
    Public Function GetValue(rowIndex As Integer, fieldName As String) As Object
        Return List(rowIndex)(fieldName)
    End Function
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.GetEnumerator()
    End Function
End Class

Public Class PivotFieldDisplayTextEventArgs
    Inherits System.EventArgs
    Friend O As PivotGridControl, RP, CP As Object()
    Public Property DisplayText As String
    Public Property Field As PivotGridField
    Public Property Value As Object
    Public Property ValueType As PivotGridValueType
    Public Function CreateDrillDownDataSource() As PivotDrillDownDataSource
        Return O.Drill(RP, CP)
    End Function
End Class

Public Delegate Sub PivotFieldDisplayTextEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs)

Public Class PivotFieldImageIndexEventArgs
    Inherits System.EventArgs
    Public Property Field As PivotGridField
    Public Property ImageIndex As Integer = -1
    Public Property Value As Object
End Class

Public Delegate Sub PivotFieldImageIndexEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotFieldImageIndexEventArgs)

' A row-field value shown at the left; MinIndex..MaxIndex are the rows it spans.
Public Class PivotFieldValueEventArgs
    Inherits System.EventArgs
    Public Property Field As PivotGridField
    Public Property MinIndex As Integer
    Friend MaxIndex As Integer, Value As Object, Img As Integer = -1
End Class

Public Enum PivotGridAllowedAreas
    RowArea
End Enum

Public Class PivotGridAppearances
    Public ReadOnly Property FocusedCell As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property SelectedCell As AppearanceObject = New AppearanceObject()
End Class

' Cell coordinates are (data column, row) of the table, the row-field columns at the left not counted.
Public Class PivotGridCells
    Friend O As PivotGridControl
    Public ReadOnly Property ColumnCount As Integer
        Get
            Return O.CL.Count * O.DF.Count
        End Get
    End Property
    Public Property FocusedCell As Point
        Get
            Dim c = O.G.CurrentCell
            Return If(c Is Nothing, Point.Empty, New Point(Math.Max(0, c.ColumnIndex - O.RF.Count), c.RowIndex))
        End Get
        Set(value As Point)
            O.SetSelection({value})
        End Set
    End Property
    Public ReadOnly Property MultiSelection As PivotGridSelection = New PivotGridSelection With {.O = Me}
    Public Function GetCellInfo(columnIndex As Integer, rowIndex As Integer) As PivotCellEventArgs
        Return O.Cell(New PivotCellEventArgs, columnIndex, rowIndex)
    End Function
    Public Function GetFocusedCellInfo() As PivotCellEventArgs
        Return GetCellInfo(FocusedCell.X, FocusedCell.Y)
    End Function
End Class

' Shown as a plain read-only table: row-field values at the left, one column per column value and data field.
Public Class PivotGridControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize, DevExpress.XtraPrinting.IPrintable

    Friend Class Line
        Public P As Object(), T As Boolean ' values of the levels it fixes; T = a total line
    End Class
    Private Class Rec
        Public R As DataRowView, RK, CK As Object()
    End Class

    ' The table leaves a right click to the pivot grid's handlers (which move focus and selection themselves).
    Friend Class Grid
        Inherits DataGridView
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then MyBase.OnMouseDown(e)
            CType(Parent, PivotGridControl).OnMouseDown(e)
        End Sub
    End Class

    Friend WithEvents G As New Grid With {.Dock = DockStyle.Fill, .ReadOnly = True, .VirtualMode = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .RowHeadersVisible = False, .BackgroundColor = Color.White}
    Friend RF, CF, DF As New List(Of PivotGridField), CL As New List(Of Line)
    Private RL As New List(Of Line), Src As New List(Of Rec), Txt(-1, -1) As String, Hd(-1, -1) As PivotFieldValueEventArgs
    Private Upd As Integer, Collapsed As New HashSet(Of Object), mSource As Object

    Public Sub New()
        G.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        Controls.Add(G)
        Cells.O = Me
    End Sub
    ''' <summary>
    ''' FocusedCell and SelectedCell are never applied here, so cells keep the DataGridView's own
    ''' selection colors, while DevExpress paints focused and selected cells with these appearances.
    ''' </summary>
    Public ReadOnly Property Appearance As PivotGridAppearances = New PivotGridAppearances()
    Public ReadOnly Property Cells As PivotGridCells = New PivotGridCells()
    Public Property DataSource As Object
        Get
            Return mSource
        End Get
        Set(value As Object)
            mSource = value
            RefreshData()
        End Set
    End Property
    Public ReadOnly Property Fields As PivotGridFieldCollection = New PivotGridFieldCollection()
    Public ReadOnly Property Groups As PivotGridGroupCollection = New PivotGridGroupCollection()
    Public Property MenuManager As Object
    Public ReadOnly Property OptionsMenu As PivotGridOptionsMenu = New PivotGridOptionsMenu()
    Public ReadOnly Property OptionsSelection As PivotGridOptionsSelection = New PivotGridOptionsSelection()
    Public ReadOnly Property OptionsView As PivotGridOptionsView = New PivotGridOptionsView()
    Public Property ValueImages As Object
    ' Read by Statistica through reflection.
    Private ReadOnly Property ViewInfo As PivotGridViewInfo
        Get
            Return New PivotGridViewInfo With {.O = Me}
        End Get
    End Property

    Public Sub BeginUpdate()
        Upd += 1
    End Sub
    Public Sub EndUpdate()
        Upd -= 1
        RefreshData()
    End Sub
    ''' <summary>
    ''' The table draws no expand buttons on field values, so rows collapse and expand only through
    ''' these two methods, while DevExpress lets the user toggle each row-field value.
    ''' </summary>
    Public Sub ExpandAllRows()
        Collapsed.Clear()
        RefreshData()
    End Sub
    Public Sub CollapseAllRows()
        If RF.Count > 1 Then Collapsed.UnionWith(Src.Select(Function(s) s.RK(0)))
        RefreshData()
    End Sub

    Public Function CalcHitInfo(hitPoint As Point) As PivotGridHitInfo
        Dim t = G.HitTest(hitPoint.X, hitPoint.Y), n = RF.Count, hi As New PivotGridHitInfo
        ' Column headers, including the column-field values shown in them, hit nothing here, while
        ' DevExpress reports a column-field value as a Value hit.
        If t.Type <> DataGridViewHitTestType.Cell Then Return hi
        If t.ColumnIndex >= n Then
            hi.HitTest = PivotGridHitTest.Cell
            hi.CellInfo = Cells.GetCellInfo(t.ColumnIndex - n, t.RowIndex)
        ElseIf Hd(t.RowIndex, t.ColumnIndex) IsNot Nothing Then
            hi.HitTest = PivotGridHitTest.Value
            hi.ValueInfo = Hd(t.RowIndex, t.ColumnIndex)
        End If
        Return hi
    End Function

    Public Function GetFieldValue(field As PivotGridField, lastLevelIndex As Integer) As Object
        If RF.Contains(field) Then Return If(lastLevelIndex < RL.Count, ValueAt(field, RL(lastLevelIndex).P, {}), Nothing)
        Return If(lastLevelIndex < CL.Count * DF.Count, ValueAt(field, {}, CL(lastLevelIndex \ DF.Count).P), Nothing)
    End Function

    Friend Function ValueAt(f As PivotGridField, rp As Object(), cp As Object()) As Object
        Dim i = RF.IndexOf(f), j = CF.IndexOf(f)
        If rp Is Nothing Then Return Nothing
        If i >= 0 AndAlso i < rp.Length Then Return rp(i)
        If j >= 0 AndAlso j < cp.Length Then Return cp(j)
        Return Nothing
    End Function

    ' Key of the first n values of a line, for matching source rows to lines.
    Private Shared Function Key(a As Object(), n As Integer) As String
        Return n & ChrW(1) & String.Join(ChrW(1), a.Take(n).Select(Function(x) Convert.ToString(x)))
    End Function

    Friend Function Drill(rp As Object(), cp As Object()) As PivotDrillDownDataSource
        Dim d As New PivotDrillDownDataSource
        If rp Is Nothing Then Return d
        Dim a = Key(rp, rp.Length), b = Key(cp, cp.Length)
        For Each s In Src
            If Key(s.RK, rp.Length) = a AndAlso Key(s.CK, cp.Length) = b Then d.List.Add(New PivotDrillDownDataRow With {.R = s.R})
        Next
        Return d
    End Function

    Friend Function Cell(e As PivotCellEventArgs, x As Integer, y As Integer) As PivotCellEventArgs
        e.O = Me : e.ColumnIndex = x : e.RowIndex = y
        If y < RL.Count AndAlso x < CL.Count * DF.Count Then
            e.RP = RL(y).P : e.CP = CL(x \ DF.Count).P : e.DataField = DF(x Mod DF.Count)
            e.Selected = y < G.RowCount AndAlso G(x + RF.Count, y).Selected
        End If
        Return e
    End Function

    ' Focuses the first cell and selects them all.
    Friend Sub SetSelection(p As Point())
        G.ClearSelection()
        For Each c In p
            If c.Y < G.RowCount AndAlso c.X + RF.Count < G.ColumnCount Then
                If c = p(0) Then G.CurrentCell = G(c.X + RF.Count, c.Y)
                G(c.X + RF.Count, c.Y).Selected = True
            End If
        Next
    End Sub

    Friend Function SelectedPoints() As IEnumerable
        Return (From c As DataGridViewCell In G.SelectedCells Where c.ColumnIndex >= RF.Count Select New Point(c.ColumnIndex - RF.Count, c.RowIndex)).ToList()
    End Function

    ' Sorted lines of the distinct keys: a top value collapsed shows one line, totals of the first level follow its values.
    Private Function Lines(keys As IEnumerable(Of Object()), n As Integer, totals As Boolean, coll As HashSet(Of Object)) As List(Of Line)
        Dim ks = keys.GroupBy(Function(k) Key(k, n)).Select(Function(g) g.First()).ToList(), res As New List(Of Line)
        ks.Sort(Function(a, b) (From i In Enumerable.Range(0, n) Select Comparer.Default.Compare(a(i), b(i))).FirstOrDefault(Function(c) c <> 0))
        For i = 0 To If(n = 0, -1, ks.Count - 1)
            Dim last = i = ks.Count - 1 OrElse Not Equals(ks(i + 1)(0), ks(i)(0))
            If n > 1 AndAlso coll.Contains(ks(i)(0)) Then
                If last Then res.Add(New Line With {.P = {ks(i)(0)}})
            Else
                res.Add(New Line With {.P = ks(i)})
                ' Only the first row field gets total lines here. With row fields A, B, C this
                ' gives an "a1 Total" line after all the a1 lines but no "a1 b1 Total" line, while
                ' DevExpress by default adds totals for every row field except the innermost.
                If totals AndAlso n > 1 AndAlso last Then res.Add(New Line With {.P = {ks(i)(0)}, .T = True})
            End If
        Next
        ' The grand-total line is always added, even when a single value precedes it, while
        ' DevExpress leaves it out there by default (ShowGrandTotalsForSingleValues off); with no
        ' fields at this level (n = 0) it is the only line.
        res.Add(New Line With {.P = {}, .T = True})
        Return res
    End Function

    ' Text of a field value, as the FieldValueDisplayText handler makes it.
    Private Function FieldText(f As PivotGridField, p As Object(), lev As Integer, tot As Boolean, row As Boolean) As String
        If lev < 0 Then Return "Grand Total"
        Dim v = p(lev), e As New PivotFieldDisplayTextEventArgs With {.O = Me, .Field = f, .Value = v,
            .ValueType = If(tot, PivotGridValueType.Total, PivotGridValueType.Value), .DisplayText = f.Display(v) & If(tot, " Total", ""),
            .RP = If(row, p.Take(lev + 1).ToArray(), {}), .CP = If(row, {}, p.Take(lev + 1).ToArray())}
        RaiseEvent FieldValueDisplayText(Me, e)
        Return e.DisplayText
    End Function

    Public Sub RefreshData()
        If Upd > 0 Then Return
        G.RowCount = 0
        G.Columns.Clear()
        Dim Vis = Function(a As PivotArea) Fields.Where(Function(f) f.Visible AndAlso f.Area = a).OrderBy(Function(f) f.AreaIndex).ToList()
        RF = Vis(PivotArea.RowArea) : CF = Vis(PivotArea.ColumnArea) : DF = Vis(PivotArea.DataArea)
        Dim n = RF.Count, m = CF.Count, nd = DF.Count
        Src.Clear()
        ' Any other kind of source, such as a list of objects, yields no source rows here and
        ' leaves only the grand-total lines, while DevExpress binds any list data source.
        Dim dv = If(TypeOf mSource Is DataTable, CType(mSource, DataTable).DefaultView, TryCast(mSource, DataView))
        If dv IsNot Nothing Then
            For Each r As DataRowView In dv
                Src.Add(New Rec With {.R = r, .RK = RF.Select(Function(f) f.ValueOf(r)).ToArray(), .CK = CF.Select(Function(f) f.ValueOf(r)).ToArray()})
            Next
        End If
        RL = Lines(Src.Select(Function(s) s.RK), n, OptionsView.ShowRowTotals, Collapsed)
        CL = Lines(Src.Select(Function(s) s.CK), m, True, New HashSet(Of Object))
        ' Sums of every cell: each source row adds to every line its keys start with.
        Dim ri As New Dictionary(Of String, Integer), ci As New Dictionary(Of String, Integer), r0, c0 As Integer
        For i = 0 To RL.Count - 1 : ri(Key(RL(i).P, RL(i).P.Length)) = i : Next
        For i = 0 To CL.Count - 1 : ci(Key(CL(i).P, CL(i).P.Length)) = i : Next
        Dim Sm(RL.Count - 1, CL.Count * nd - 1) As Decimal?
        For Each x In Src
            For a = 0 To n
                If Not ri.TryGetValue(Key(x.RK, a), r0) Then Continue For
                For b = 0 To m
                    If Not ci.TryGetValue(Key(x.CK, b), c0) Then Continue For
                    For d = 0 To nd - 1
                        Dim v = x.R(DF(d).FieldName)
                        If Not IsDBNull(v) Then Sm(r0, c0 * nd + d) = Sm(r0, c0 * nd + d).GetValueOrDefault + CDec(v)
                    Next
                Next
            Next
        Next
        ' Texts: row-field values at the left (shown on the first row of their span), then the cells.
        ReDim Txt(RL.Count - 1, n + CL.Count * nd - 1), Hd(RL.Count - 1, n - 1)
        For i = 0 To RL.Count - 1
            Dim L = RL(i)
            For j = 0 To Math.Min(n, Math.Max(L.P.Length, 1)) - 1
                If i > 0 AndAlso j < L.P.Length AndAlso Not L.T AndAlso Not RL(i - 1).T AndAlso Hd(i - 1, j) IsNot Nothing AndAlso Key(RL(i - 1).P, j + 1) = Key(L.P, j + 1) Then
                    Hd(i, j) = Hd(i - 1, j) : Hd(i, j).MaxIndex = i
                ElseIf j < L.P.Length OrElse j = 0 Then
                    Txt(i, j) = FieldText(RF(j), L.P, If(L.P.Length = 0, -1, j), L.T, True)
                    Hd(i, j) = New PivotFieldValueEventArgs With {.Field = If(L.P.Length = 0, Nothing, RF(j)), .MinIndex = i, .MaxIndex = i, .Value = If(j < L.P.Length, L.P(j), Nothing)}
                    If Not L.T Then
                        Dim ie As New PivotFieldImageIndexEventArgs With {.Field = RF(j), .Value = L.P(j)}
                        RaiseEvent FieldValueImageIndex(Me, ie)
                        Hd(i, j).Img = ie.ImageIndex
                    End If
                End If
            Next
            For c = 0 To CL.Count * nd - 1
                Dim e = CType(Cell(New PivotCellDisplayTextEventArgs, c, i), PivotCellDisplayTextEventArgs)
                e.Value = Sm(i, c)
                e.DisplayText = If(e.Value Is Nothing, "", CDec(e.Value).ToString(e.DataField.CellFormat.FormatString))
                ' CustomCellDisplayText and FieldValueDisplayText are raised only here, while the
                ' table is rebuilt, and the texts are cached in Txt. A handler's later change
                ' shows only after the next RefreshData, while DevExpress raises these events each
                ' time a text is displayed.
                RaiseEvent CustomCellDisplayText(Me, e)
                Txt(i, n + c) = e.DisplayText
            Next
        Next
        ' The table.
        Dim cols As New List(Of DataGridViewColumn)
        For Each f In RF
            cols.Add(New DataGridViewTextBoxColumn With {.HeaderText = f.Text, .Width = f.Width, .Frozen = True})
            cols.Last.DefaultCellStyle.BackColor = SystemColors.Control
        Next
        For Each c In CL
            Dim t = String.Join(vbLf, Enumerable.Range(0, Math.Max(c.P.Length, 1)).Select(Function(j) FieldText(If(m = 0, Nothing, CF(j)), c.P, If(c.P.Length = 0, -1, j), c.T AndAlso j = c.P.Length - 1, False)))
            For Each f In DF
                Dim h = If(m = 0, "", t & vbLf) & f.Text
                cols.Add(New DataGridViewTextBoxColumn With {.HeaderText = h, .Width = Math.Max(80, h.Split(vbLf).Max(Function(l) TextRenderer.MeasureText(l, G.Font).Width) + 8)})
                cols.Last.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
        Next
        For Each c In cols
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        G.Columns.AddRange(cols.ToArray())
        G.ColumnHeadersHeight = (m + 1) * (G.Font.Height + 2) + 8
        If cols.Count > 0 Then G.RowCount = RL.Count
    End Sub

    Private Sub G_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles G.CellValueNeeded
        e.Value = Txt(e.RowIndex, e.ColumnIndex)
    End Sub

    ' Totals shaded; row-field values styled by CustomDrawFieldValue, room left for their image.
    Private Sub G_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles G.CellFormatting
        If RL(e.RowIndex).T Then e.CellStyle.BackColor = Color.FromArgb(230, 232, 242)
        Dim v = If(e.ColumnIndex < RF.Count, Hd(e.RowIndex, e.ColumnIndex), Nothing)
        If v Is Nothing Then Return
        ' Raised only for row-area values, from cell formatting, and only the returned
        ' Appearance.Font is used, so a handler cannot paint the value itself. DevExpress raises
        ' it while painting field values of both areas and lets the handler draw them.
        Dim a As New PivotCustomDrawFieldValueEventArgs With {.Area = PivotArea.RowArea, .Field = v.Field, .MinIndex = v.MinIndex, .MaxIndex = v.MaxIndex}
        a.Appearance.Font = G.Font
        RaiseEvent CustomDrawFieldValue(Me, a)
        e.CellStyle.Font = a.Appearance.Font
        If Img(v) IsNot Nothing Then e.CellStyle.Padding = New Padding(18, 0, 0, 0)
    End Sub

    Private Function Img(v As PivotFieldValueEventArgs) As Image
        Dim c = TryCast(ValueImages, ImageCollection)
        Return If(c IsNot Nothing AndAlso v.Img >= 0, c.Images(v.Img), Nothing)
    End Function

    Private Sub G_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles G.CellPainting
        If e.RowIndex < 0 OrElse e.ColumnIndex >= RF.Count OrElse Hd(e.RowIndex, e.ColumnIndex) Is Nothing Then Return
        Dim i = Img(Hd(e.RowIndex, e.ColumnIndex))
        If i Is Nothing OrElse String.IsNullOrEmpty(Txt(e.RowIndex, e.ColumnIndex)) Then Return
        e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
        e.Graphics.DrawImage(i, e.CellBounds.X + 1, e.CellBounds.Y + (e.CellBounds.Height - 16) \ 2, 16, 16)
        e.Handled = True
    End Sub

    ' The table's mouse events are the control's (same coordinates: the table fills it).
    Private Sub G_MouseUp(sender As Object, e As MouseEventArgs) Handles G.MouseUp
        OnMouseUp(e)
    End Sub
    Private Sub G_MouseMove(sender As Object, e As MouseEventArgs) Handles G.MouseMove
        OnMouseMove(e)
    End Sub
    Private Sub G_CurrentCellChanged(sender As Object, e As EventArgs) Handles G.CurrentCellChanged
        G.Invalidate()
    End Sub

    ''' <summary>
    ''' This stub never raises CellDoubleClick or CustomAppearance, while DevExpress raises them
    ''' when a data cell is double-clicked and when a cell's appearance is computed for painting.
    ''' </summary>
    Public Event CellDoubleClick As PivotCellEventHandler
    Public Event CustomAppearance As PivotCustomAppearanceEventHandler
    Public Event CustomCellDisplayText As PivotCellDisplayTextEventHandler
    Public Event CustomDrawFieldValue As PivotCustomDrawFieldValueEventHandler
    Public Event FieldValueDisplayText As PivotFieldDisplayTextEventHandler
    Public Event FieldValueImageIndex As PivotFieldImageIndexEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class PivotGridField
    Inherits System.ComponentModel.Component
    Public Property AllowedAreas As PivotGridAllowedAreas
    Public ReadOnly Property Appearance As PivotGridFieldAppearances = New PivotGridFieldAppearances()
    Public Property Area As PivotArea
    Public Property AreaIndex As Integer
    Public Property Caption As String
    Public ReadOnly Property CellFormat As FormatInfo = New FormatInfo()
    Public Property FieldName As String
    Public ReadOnly Property GrandTotalCellFormat As FormatInfo = New FormatInfo()
    Public Property GroupInterval As PivotGroupInterval
    Public Property Name As String
    Public ReadOnly Property Options As PivotGridFieldOptions = New PivotGridFieldOptions()
    ''' <summary>
    ''' Ignored here, so a field whose TotalsVisibility is None still gets total lines, while
    ''' DevExpress hides that field's totals.
    ''' </summary>
    Public Property TotalsVisibility As PivotTotalsVisibility
    Public Property UnboundFieldName As String
    Public Property UseNativeFormat As DefaultBoolean
    Public Property Visible As Boolean = True
    Public Property Width As Integer = 100
    Public Sub SetAreaPosition(area As PivotArea, areaIndex As Integer)
        Me.Area = area
        Me.AreaIndex = areaIndex
    End Sub

    Friend ReadOnly Property Text As String
        Get
            Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
        End Get
    End Property

    ' The value a source row has for this field: dates grouped by GroupInterval.
    Friend Function ValueOf(r As DataRowView) As Object
        Dim v = r(FieldName), c = Globalization.CultureInfo.CurrentCulture
        If IsDBNull(v) Then Return Nothing
        If Not TypeOf v Is Date Then Return v
        Dim d As Date = v
        Select Case GroupInterval
            Case PivotGroupInterval.DateYear : Return d.Year
            Case PivotGroupInterval.DateQuarter : Return (d.Month + 2) \ 3
            Case PivotGroupInterval.DateMonth : Return d.Month
            Case PivotGroupInterval.DateWeekOfYear : Return c.Calendar.GetWeekOfYear(d, c.DateTimeFormat.CalendarWeekRule, c.DateTimeFormat.FirstDayOfWeek)
            Case PivotGroupInterval.DateDayOfWeek : Return d.DayOfWeek
        End Select
        Return d.Date
    End Function

    Friend Function Display(v As Object) As String
        If TypeOf v Is DayOfWeek Then Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(v)
        If GroupInterval = PivotGroupInterval.DateMonth AndAlso TypeOf v Is Integer Then Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(v)
        If TypeOf v Is Date Then Return CDate(v).ToShortDateString()
        Return Convert.ToString(v)
    End Function
End Class

Public Class PivotGridFieldAppearances
    Public ReadOnly Property Header As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property Value As AppearanceObject = New AppearanceObject()
End Class

Public Class PivotGridFieldCollection
    Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
    Public Sub AddRange(fields As PivotGridField())
        For Each x In fields
            Add(x)
        Next
    End Sub
End Class

Public Class PivotGridFieldOptions
    Public Property AllowDrag As DefaultBoolean
    Public Property AllowFilter As DefaultBoolean
End Class

Public Class PivotGridGroup
    Public ReadOnly Property Fields As PivotGridGroupFieldCollection = New PivotGridGroupFieldCollection()
    Public Property Hierarchy As Object
End Class

Public Class PivotGridGroupCollection
    Inherits System.Collections.ObjectModel.Collection(Of PivotGridGroup)
    Public Sub AddRange(groups As PivotGridGroup())
        For Each x In groups
            Add(x)
        Next
    End Sub
End Class

Public Class PivotGridGroupFieldCollection
    Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
End Class

Public Class PivotGridHitInfo
    Public Property CellInfo As PivotCellEventArgs
    Public Property HitTest As PivotGridHitTest
    Public Property ValueInfo As PivotFieldValueEventArgs
End Class

Public Enum PivotGridHitTest
    None
    Cell
    Value
End Enum

Public Class PivotGridOptionsMenu
    Public Property EnableFieldValueMenu As Boolean
    Public Property EnableHeaderAreaMenu As Boolean
    Public Property EnableHeaderMenu As Boolean
End Class

Public Class PivotGridOptionsSelection
    Public Property MaxHeight As Integer
    Public Property MultiSelect As Boolean
End Class

Public Class PivotGridOptionsView
    Public Property ShowColumnHeaders As Boolean
    Public Property ShowDataHeaders As Boolean
    Public Property ShowFilterHeaders As Boolean
    Public Property ShowGrandTotalsForSingleValues As Boolean
    Public Property ShowRowTotals As Boolean = True
End Class

Public Class PivotGridSelection
    Friend O As PivotGridCells
    Public ReadOnly Property SelectedCells As IEnumerable
        Get
            Return O.O.SelectedPoints()
        End Get
    End Property
End Class

Public Enum PivotGridValueType
    Value
    Total
End Enum

Public Enum PivotGroupInterval
    Alphabetical
    DateDayOfWeek
    DateMonth
    DateQuarter
    DateWeekOfYear
    DateYear
End Enum

Public Enum PivotTotalsVisibility
    None
End Enum

End Namespace
