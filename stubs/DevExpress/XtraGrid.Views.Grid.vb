' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Views.Grid): only the members Calsano uses, written from its callers.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Printing
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.XtraTabbedMdi
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Collections.Specialized

Namespace DevExpress.XtraGrid.Views.Grid

Public Class ColumnHeaderCustomDrawEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property Bounds As Rectangle
    Public ReadOnly Property Cache As GraphicsCache = New GraphicsCache()
    Public ReadOnly Property Column As GridColumn = New GridColumn()
    Public Property Graphics As Graphics
    Public Property Handled As Boolean
    Public ReadOnly Property Info As GridColumnInfoArgs = New GridColumnInfoArgs()
End Class

Public Class CustomRowCellEditEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Column As GridColumn = New GridColumn()
    Public Property RepositoryItem As RepositoryItem
    Public Property RowHandle As Integer
End Class

Public Delegate Sub CustomRowCellEditEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)

Public Enum DrawFocusRectStyle
    None
End Enum

Public Class GridColumnInfoArgs
    Inherits DevExpress.Utils.Drawing.StyleObjectInfoArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Cache As GraphicsCache = New GraphicsCache()
    Public Property CaptionRect As Rectangle
    Public ReadOnly Property InnerElements As GridInnerElements = New GridInnerElements()
    Public Property State As ObjectState
End Class

Public Class GridColumnSortInfoCollection
    Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
    Public Sub New()
    End Sub
    Public Sub AddRange(items As GridColumnSortInfo())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

Public Class GridOptionsCustomization
    Public Sub New()
    End Sub
    Public Property AllowChangeColumnParent As Boolean
    Public Property AllowColumnMoving As Boolean
    Public Property AllowFilter As Boolean
    Public Property AllowSort As Boolean
End Class

Public Class GridOptionsDetail
    Public Sub New()
    End Sub
    Public Property AllowZoomDetail As Boolean
    Public Property ShowDetailTabs As Boolean
End Class

Public Class GridOptionsMenu
    Public Sub New()
    End Sub
    Public Property EnableColumnMenu As Boolean
    Public Property EnableFooterMenu As Boolean
End Class

Public Class GridOptionsSelection
    Public Sub New()
    End Sub
    Public Property EnableAppearanceFocusedCell As Boolean
End Class

Public Class GridOptionsView
    Public Sub New()
    End Sub
    Public Property ColumnAutoWidth As Boolean
    Public Property EnableAppearanceEvenRow As Boolean
    Public Property EnableAppearanceOddRow As Boolean
    Public Property GroupDrawMode As GroupDrawMode
    Public Property ShowColumnHeaders As Boolean
    Public Property ShowFooter As Boolean
    Public Property ShowGroupPanel As Boolean
    Public Property ShowHorzLines As Boolean
    Public Property ShowIndicator As Boolean
    Public Property ShowVertLines As Boolean
End Class

Public Class GridView
    Inherits DevExpress.XtraGrid.Views.Base.ColumnView
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As GridViewAppearances = New GridViewAppearances()
    Public ReadOnly Property AppearancePrint As GridViewPrintAppearances = New GridViewPrintAppearances()
    Public Property ColumnPanelRowHeight As Integer
    Public Property FocusRectStyle As DrawFocusRectStyle
    Public Property GroupCount As Integer
    Public Property GroupFormat As String
    Public ReadOnly Property OptionsCustomization As GridOptionsCustomization = New GridOptionsCustomization()
    Public ReadOnly Property OptionsDetail As GridOptionsDetail = New GridOptionsDetail()
    Public ReadOnly Property OptionsMenu As GridOptionsMenu = New GridOptionsMenu()
    Public ReadOnly Property OptionsSelection As GridOptionsSelection = New GridOptionsSelection()
    Public ReadOnly Property OptionsView As GridOptionsView = New GridOptionsView()
    Public ReadOnly Property SortInfo As GridColumnSortInfoCollection = New GridColumnSortInfoCollection()
    Public Property TopRowIndex As Integer
    Public Property VertScrollVisibility As ScrollVisibility
    Public Sub ClearGrouping()
    End Sub
    Public Sub CollapseAllGroups()
    End Sub
    Public Sub ExpandAllGroups()
    End Sub
    Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
        Return Nothing
    End Function
    Public Function IsRowSelected(rowHandle As Integer) As Boolean
        Return Nothing
    End Function
    Public Sub SetMasterRowExpanded(rowHandle As Integer, expand As Boolean)
    End Sub
    Public Event CustomDrawCell As RowCellCustomDrawEventHandler
    Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
End Class

Public Class GridViewAppearances
    Public Sub New()
    End Sub
    Public ReadOnly Property ColumnFilterButton As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property ColumnFilterButtonActive As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property EvenRow As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property FilterCloseButton As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property FilterPanel As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property FocusedCell As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property FooterPanel As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property GroupButton As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property GroupFooter As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property GroupPanel As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property GroupRow As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property HeaderPanel As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property HorzLine As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property OddRow As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property Preview As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property Row As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property RowSeparator As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property TopNewRow As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property VertLine As AppearanceObject = New AppearanceObject()
End Class

Public Class GridViewPrintAppearances
    Public Sub New()
    End Sub
    Public ReadOnly Property HeaderPanel As AppearanceObject = New AppearanceObject()
End Class

Public Enum GroupDrawMode
    Office2003
End Enum

End Namespace
