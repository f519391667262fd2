' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Views.Grid): only the members Calsano uses, written from its callers.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

Public Class ColumnHeaderCustomDrawEventArgs
    Inherits System.EventArgs
    Public ReadOnly Property Appearance As New AppearanceObject()
    Public Property Bounds As Rectangle
    Public ReadOnly Property Cache As New GraphicsCache()
    Public ReadOnly Property Column As GridColumn
    Public Property Graphics As Graphics
    Public Property Handled As Boolean
    Public ReadOnly Property Info As New GridColumnInfoArgs()
End Class

Public Class CustomRowCellEditEventArgs
    Inherits System.EventArgs
    Public Property Column As GridColumn
    Public Property RepositoryItem As RepositoryItem
    Public Property RowHandle As Integer
End Class

Public Delegate Sub CustomRowCellEditEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)

Public Enum DrawFocusRectStyle
    None
End Enum

Public Class GridColumnInfoArgs
    Inherits DevExpress.Utils.Drawing.StyleObjectInfoArgs
    Public ReadOnly Property Cache As New GraphicsCache()
    Public Property CaptionRect As Rectangle
    Public ReadOnly Property InnerElements As New GridInnerElements()
    Public Property State As ObjectState
End Class

Public Class GridColumnSortInfoCollection
    Inherits Collection(Of GridColumnSortInfo)
    Public Sub AddRange(items As GridColumnSortInfo())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

''' <summary>
''' AllowColumnMoving, AllowFilter and AllowSort start as False in this stub, while in DevExpress
''' they start as True.
''' </summary>
Public Class GridOptionsCustomization
    Public Property AllowChangeColumnParent As Boolean
    Public Property AllowColumnMoving As Boolean
    Public Property AllowFilter As Boolean
    Public Property AllowSort As Boolean
End Class

''' <summary>
''' Both options start as False here, while DevExpress starts AllowZoomDetail and ShowDetailTabs as
''' True.
''' </summary>
Public Class GridOptionsDetail
    Public Property AllowZoomDetail As Boolean
    Public Property ShowDetailTabs As Boolean
End Class

''' <summary>
''' Both menus start disabled here, while DevExpress enables the column menu and the footer menu by
''' default.
''' </summary>
Public Class GridOptionsMenu
    Public Property EnableColumnMenu As Boolean
    Public Property EnableFooterMenu As Boolean
End Class

Public Class GridOptionsSelection
    Public Property EnableAppearanceFocusedCell As Boolean
    Public Property MultiSelect As Boolean
End Class

Public Class GridOptionsView
    Public Property ColumnAutoWidth As Boolean = True
    Public Property EnableAppearanceEvenRow As Boolean
    Public Property EnableAppearanceOddRow As Boolean
    Public Property GroupDrawMode As GroupDrawMode
    Public Property NewItemRowPosition As NewItemRowPosition
    Public Property ShowColumnHeaders As Boolean = True
    Public Property ShowFooter As Boolean
    ''' <summary>
    ''' Starts as False in this stub, whereas DevExpress shows the group panel by default.
    ''' </summary>
    Public Property ShowGroupPanel As Boolean
    Public Property ShowHorzLines As Boolean
    Public Property ShowIndicator As Boolean = True
    Public Property ShowVertLines As Boolean
End Class

' A table view: grouping by columns (GridColumn.Group) with sums in the group rows (GroupSummary),
' sorting (SortInfo), a footer with sums and, for the main view of a grid with a level tree, master
' rows whose details show in a second grid below (GridControl.ShowDetail).
Public Class GridView
    Inherits DevExpress.XtraGrid.Views.Base.ColumnView
    Public ReadOnly Property Appearance As New GridViewAppearances()
    Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances()
    Public Property ColumnPanelRowHeight As Integer
    Public Property FocusRectStyle As DrawFocusRectStyle
    Public ReadOnly Property GroupCount As Integer
        Get
            Return GroupCols.Count
        End Get
    End Property
    Public Property GroupFormat As String
    Public ReadOnly Property GroupSummary As New Collection(Of GridGroupSummaryItem)()
    Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
    Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
    Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
    Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
    Public ReadOnly Property OptionsView As New GridOptionsView()
    Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection()
    Public Property TopRowIndex As Integer
        Get
            Return Math.Max(0, Grid.FirstDisplayedScrollingRowIndex)
        End Get
        Set(value As Integer)
            Try
                Grid.FirstDisplayedScrollingRowIndex = Math.Min(value, Grid.Rows.Count - 1)
            Catch
            End Try
        End Set
    End Property
    Public Property VertScrollVisibility As ScrollVisibility
    Public Sub ClearGrouping()
        SetGroup(Nothing)
    End Sub
    Public Sub CollapseAllGroups()
        Model()
        For Each g In Groups : Open.Remove(g.Value) : Next
        Changed()
    End Sub
    Public Sub ExpandAllGroups()
        Model()
        For Each g In Groups : Open.Add(g.Value) : Next
        Changed()
    End Sub
    ''' <summary>
    ''' relationIndex is ignored here and the first level node's relation is always used, while
    ''' DevExpress returns the detail of the relation at that index.
    ''' </summary>
    Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
        If GridControl Is Nothing OrElse Not Open.Contains(KeyOf(rowHandle)) Then Return Nothing
        Return GridControl.DetailFor(Me, rowHandle)
    End Function
    ' Without MultiSelect the focused row is the selected one; with it, the rows selected in the grid.
    Public Function IsRowSelected(rowHandle As Integer) As Boolean
        If Not OptionsSelection.MultiSelect Then Return rowHandle = FocusedRowHandle
        Dim k = KeyOf(rowHandle)
        For Each r As DataGridViewRow In Grid.Rows
            If r.Tag Is k Then Return r.Selected OrElse r.Cells.Cast(Of DataGridViewCell).Any(Function(c) c.Selected)
        Next
        Return False
    End Function
    Public Sub SetMasterRowExpanded(rowHandle As Integer, expand As Boolean)
        Dim k = KeyOf(rowHandle)
        If k Is Nothing Then Return
        If expand Then Open.Add(k) Else Open.Remove(k)
        Grid.Invalidate()
        If GridControl IsNot Nothing AndAlso rowHandle = FocusedRowHandle Then GridControl.ShowDetail()
    End Sub
    Friend Sub DrawCell(e As RowCellCustomDrawEventArgs)
        RaiseEvent CustomDrawCell(Me, e)
    End Sub
    Friend Function CellEdit(h As Integer, c As GridColumn, ri As RepositoryItem) As RepositoryItem
        Dim e As New CustomRowCellEditEventArgs With {.Column = c, .RowHandle = h, .RepositoryItem = ri}
        RaiseEvent CustomRowCellEdit(Me, e)
        Return e.RepositoryItem
    End Function
    Public Event CustomDrawCell As RowCellCustomDrawEventHandler
    Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
End Class

Public Class GridViewAppearances
    Public ReadOnly Property ColumnFilterButton As New AppearanceObject()
    Public ReadOnly Property ColumnFilterButtonActive As New AppearanceObject()
    Public ReadOnly Property EvenRow As New AppearanceObject()
    Public ReadOnly Property FilterCloseButton As New AppearanceObject()
    Public ReadOnly Property FilterPanel As New AppearanceObject()
    Public ReadOnly Property FocusedCell As New AppearanceObject()
    Public ReadOnly Property FooterPanel As New AppearanceObject()
    Public ReadOnly Property GroupButton As New AppearanceObject()
    Public ReadOnly Property GroupFooter As New AppearanceObject()
    Public ReadOnly Property GroupPanel As New AppearanceObject()
    Public ReadOnly Property GroupRow As New AppearanceObject()
    Public ReadOnly Property HeaderPanel As New AppearanceObject()
    Public ReadOnly Property HorzLine As New AppearanceObject()
    Public ReadOnly Property OddRow As New AppearanceObject()
    Public ReadOnly Property Preview As New AppearanceObject()
    Public ReadOnly Property Row As New AppearanceObject()
    Public ReadOnly Property RowSeparator As New AppearanceObject()
    Public ReadOnly Property TopNewRow As New AppearanceObject()
    Public ReadOnly Property VertLine As New AppearanceObject()
End Class

Public Class GridViewPrintAppearances
    Public ReadOnly Property HeaderPanel As New AppearanceObject()
End Class

Public Enum NewItemRowPosition
    None
    Top
    Bottom
End Enum

Public Enum GroupDrawMode
    Office2003
End Enum

End Namespace
