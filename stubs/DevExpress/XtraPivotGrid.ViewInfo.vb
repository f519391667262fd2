' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPivotGrid.ViewInfo): only the members Calsano uses, written from its callers.
Imports DevExpress.XtraPivotGrid

Namespace DevExpress.XtraPivotGrid.ViewInfo

' The pivot grid's focus and selection, as reached by Statistica through the grid's private ViewInfo.
Public Class PivotGridViewInfo
    Friend O As PivotGridControl
    Public Property FocusedCell As Point
        Get
            Return O.Cells.FocusedCell
        End Get
        Set(value As Point)
            O.Cells.FocusedCell = value
        End Set
    End Property
    Public Sub SetSelection(cells As Point())
        O.SetSelection(cells)
    End Sub
End Class

End Namespace
