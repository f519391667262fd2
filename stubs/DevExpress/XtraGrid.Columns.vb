' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Columns): only the members Calsano uses, written from its callers.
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
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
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

Namespace DevExpress.XtraGrid.Columns

Public Enum FixedStyle
    Left
End Enum

Public Class GridColumn
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public ReadOnly Property AppearanceHeader As AppearanceObject = New AppearanceObject()
    Public Property Caption As String
    Public Property ColumnEdit As RepositoryItem
    Public Property FieldName As String
    Public Property Name As String
    Public ReadOnly Property OptionsColumn As OptionsColumn = New OptionsColumn()
    Public ReadOnly Property OptionsFilter As OptionsColumnFilter = New OptionsColumnFilter()
    Public ReadOnly Property SummaryItem As GridColumnSummaryItem = New GridColumnSummaryItem()
    Public Property UnboundType As UnboundColumnType
    Public Property Visible As Boolean
    Public Property VisibleIndex As Integer
    Public Property Width As Integer
    Public Sub BestFit()
    End Sub
    Public Function GetBestWidth() As Integer
        Return Nothing
    End Function
    Public Sub Group()
    End Sub
End Class

Public Class GridColumnCollection
    Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
    Public Sub New()
    End Sub
    Public Sub AddRange(columns As GridColumn())
        For Each x In columns
            Add(x)
        Next
    End Sub
End Class

Public Class GridColumnSortInfo
    Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class GridColumnSummaryItem
    Inherits DevExpress.XtraGrid.Columns.GridSummaryItem
    Public Sub New()
    End Sub
End Class

Public Class GridSummaryItem
    Public Sub New()
    End Sub
    Public Property DisplayFormat As String
    Public Property SummaryType As SummaryItemType
End Class

Public Class OptionsColumn
    Public Sub New()
    End Sub
    Public Property AllowEdit As Boolean
    Public Property AllowFocus As Boolean
    Public Property AllowSize As Boolean
    Public Property FixedWidth As Boolean
    Public Property ShowCaption As Boolean
End Class

Public Class OptionsColumnFilter
    Public Sub New()
    End Sub
    Public Property AllowFilter As Boolean
End Class

End Namespace
