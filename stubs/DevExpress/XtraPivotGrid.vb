' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPivotGrid): only the members Calsano uses, written from its callers.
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
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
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

Namespace DevExpress.XtraPivotGrid

Public Enum PivotArea
    ColumnArea
    DataArea
    RowArea
End Enum

Public Class PivotCellDisplayTextEventArgs
    Inherits DevExpress.XtraPivotGrid.PivotCellEventArgs
    Public Sub New()
    End Sub
    Public Property DisplayText As String
    Public Property Value As Object
End Class

Public Delegate Sub PivotCellDisplayTextEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCellDisplayTextEventArgs)

Public Class PivotCellEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public Property ColumnIndex As Integer
    Public ReadOnly Property DataField As PivotGridField = New PivotGridField()
    Public Property RowIndex As Integer
    Public Property Selected As Boolean
    Public Function CreateDrillDownDataSource() As PivotDrillDownDataSource
        Return Nothing
    End Function
    Public Function GetFieldValue(field As PivotGridField) As Object
        Return Nothing
    End Function
End Class

Public Delegate Sub PivotCellEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCellEventArgs)

Public Class PivotCustomAppearanceEventArgs
    Inherits DevExpress.XtraPivotGrid.PivotCellEventArgs
    Public Sub New()
    End Sub
End Class

Public Delegate Sub PivotCustomAppearanceEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCustomAppearanceEventArgs)

Public Class PivotCustomDrawFieldValueEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property Area As PivotArea
    Public ReadOnly Property Field As PivotGridField = New PivotGridField()
    Public Property MaxIndex As Integer
    Public Property MinIndex As Integer
End Class

Public Delegate Sub PivotCustomDrawFieldValueEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotCustomDrawFieldValueEventArgs)

Public Class PivotDrillDownDataRow
    Public Sub New()
    End Sub
    Default Public ReadOnly Property Item(fieldName As String) As Object
        Get
            Return Nothing
        End Get
    End Property
End Class

Public Class PivotDrillDownDataSource
    Implements System.Collections.IEnumerable
    Public Sub New()
    End Sub
    Public Function GetValue(rowIndex As Integer, fieldName As String) As Object
        Return Nothing
    End Function
    Friend ReadOnly List As New ArrayList
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.GetEnumerator()
    End Function
End Class

Public Class PivotFieldDisplayTextEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public Property DisplayText As String
    Public ReadOnly Property Field As PivotGridField = New PivotGridField()
    Public Property Value As Object
    Public Property ValueType As PivotGridValueType
    Public Function CreateDrillDownDataSource() As PivotDrillDownDataSource
        Return Nothing
    End Function
End Class

Public Delegate Sub PivotFieldDisplayTextEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs)

Public Class PivotFieldImageIndexEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Field As PivotGridField = New PivotGridField()
    Public Property ImageIndex As Integer
    Public Property Value As Object
End Class

Public Delegate Sub PivotFieldImageIndexEventHandler(sender As Object, e As DevExpress.XtraPivotGrid.PivotFieldImageIndexEventArgs)

Public Class PivotFieldValueEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Field As PivotGridField = New PivotGridField()
    Public Property MinIndex As Integer
End Class

Public Enum PivotGridAllowedAreas
    RowArea
End Enum

Public Class PivotGridAppearances
    Public Sub New()
    End Sub
    Public ReadOnly Property FocusedCell As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property SelectedCell As AppearanceObject = New AppearanceObject()
End Class

Public Class PivotGridCells
    Public Sub New()
    End Sub
    Public Property ColumnCount As Integer
    Public Property FocusedCell As Point
    Public ReadOnly Property MultiSelection As PivotGridSelection = New PivotGridSelection()
    Public Function GetCellInfo(columnIndex As Integer, rowIndex As Integer) As PivotCellEventArgs
        Return Nothing
    End Function
    Public Function GetFocusedCellInfo() As PivotCellEventArgs
        Return Nothing
    End Function
End Class

Public Class PivotGridControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize, DevExpress.XtraPrinting.IPrintable
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As PivotGridAppearances = New PivotGridAppearances()
    Public ReadOnly Property Cells As PivotGridCells = New PivotGridCells()
    Public Property DataSource As Object
    Public ReadOnly Property Fields As PivotGridFieldCollection = New PivotGridFieldCollection()
    Public ReadOnly Property Groups As PivotGridGroupCollection = New PivotGridGroupCollection()
    Public Property MenuManager As Object
    Public ReadOnly Property OptionsMenu As PivotGridOptionsMenu = New PivotGridOptionsMenu()
    Public ReadOnly Property OptionsSelection As PivotGridOptionsSelection = New PivotGridOptionsSelection()
    Public ReadOnly Property OptionsView As PivotGridOptionsView = New PivotGridOptionsView()
    Public Property ValueImages As Object
    Public Sub BeginUpdate()
    End Sub
    Public Function CalcHitInfo(hitPoint As Point) As PivotGridHitInfo
        Return Nothing
    End Function
    Public Sub CollapseAllRows()
    End Sub
    Public Sub EndUpdate()
    End Sub
    Public Sub ExpandAllRows()
    End Sub
    Public Function GetFieldValue(field As PivotGridField, lastLevelIndex As Integer) As Object
        Return Nothing
    End Function
    Public Sub RefreshData()
    End Sub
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
    Public Sub New()
    End Sub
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
    Public Property TotalsVisibility As PivotTotalsVisibility
    Public Property UnboundFieldName As String
    Public Property UseNativeFormat As DefaultBoolean
    Public Property Visible As Boolean
    Public Property Width As Integer
    Public Sub SetAreaPosition(area As PivotArea, areaIndex As Integer)
    End Sub
End Class

Public Class PivotGridFieldAppearances
    Public Sub New()
    End Sub
    Public ReadOnly Property Header As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property Value As AppearanceObject = New AppearanceObject()
End Class

Public Class PivotGridFieldCollection
    Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
    Public Sub New()
    End Sub
    Public Sub AddRange(fields As PivotGridField())
        For Each x In fields
            Add(x)
        Next
    End Sub
End Class

Public Class PivotGridFieldOptions
    Public Sub New()
    End Sub
    Public Property AllowDrag As DefaultBoolean
    Public Property AllowFilter As DefaultBoolean
End Class

Public Class PivotGridGroup
    Public Sub New()
    End Sub
    Public ReadOnly Property Fields As PivotGridGroupFieldCollection = New PivotGridGroupFieldCollection()
    Public Property Hierarchy As Object
End Class

Public Class PivotGridGroupCollection
    Inherits System.Collections.ObjectModel.Collection(Of PivotGridGroup)
    Public Sub New()
    End Sub
    Public Sub AddRange(groups As PivotGridGroup())
        For Each x In groups
            Add(x)
        Next
    End Sub
End Class

Public Class PivotGridGroupFieldCollection
    Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
    Public Sub New()
    End Sub
End Class

Public Class PivotGridHitInfo
    Public Sub New()
    End Sub
    Public Property CellInfo As PivotCellEventArgs
    Public Property HitTest As PivotGridHitTest
    Public Property ValueInfo As PivotFieldValueEventArgs
End Class

Public Enum PivotGridHitTest
    Cell
    Value
End Enum

Public Class PivotGridOptionsMenu
    Public Sub New()
    End Sub
    Public Property EnableFieldValueMenu As Boolean
    Public Property EnableHeaderAreaMenu As Boolean
    Public Property EnableHeaderMenu As Boolean
End Class

Public Class PivotGridOptionsSelection
    Public Sub New()
    End Sub
    Public Property MaxHeight As Integer
    Public Property MultiSelect As Boolean
End Class

Public Class PivotGridOptionsView
    Public Sub New()
    End Sub
    Public Property ShowColumnHeaders As Boolean
    Public Property ShowDataHeaders As Boolean
    Public Property ShowFilterHeaders As Boolean
    Public Property ShowGrandTotalsForSingleValues As Boolean
    Public Property ShowRowTotals As Boolean
End Class

Public Class PivotGridSelection
    Public Sub New()
    End Sub
    Public Property SelectedCells As IEnumerable
End Class

Public Enum PivotGridValueType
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
