' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Views.Base): only the members Calsano uses, written from its callers.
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

Namespace DevExpress.XtraGrid.Views.Base

Public Class BaseView
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public Property BorderStyle As BorderStyles
    Public Property GridControl As GridControl
    Public Property Name As String
    Public ReadOnly Property ParentView As BaseView = New BaseView()
    Public Property SourceRowHandle As Integer
    Public Sub BeginDataUpdate()
    End Sub
    Public Sub BeginUpdate()
    End Sub
    Public Sub EndDataUpdate()
    End Sub
    Public Sub EndUpdate()
    End Sub
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class CellValueChangedEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Column As GridColumn = New GridColumn()
End Class

Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)

Public Class ColumnView
    Inherits DevExpress.XtraGrid.Views.Base.BaseView
    Public Sub New()
    End Sub
    Public ReadOnly Property Columns As GridColumnCollection = New GridColumnCollection()
    Public Property DataRowCount As Integer
    Public Property DetailHeight As Integer
    Public ReadOnly Property FocusedColumn As GridColumn = New GridColumn()
    Public Property FocusedRowHandle As Integer
    Public ReadOnly Property OptionsBehavior As ColumnViewOptionsBehavior = New ColumnViewOptionsBehavior()
    Public ReadOnly Property OptionsFilter As ColumnViewOptionsFilter = New ColumnViewOptionsFilter()
    Public Property SynchronizeClones As Boolean
    Public Sub CloseEditor()
    End Sub
    Public Sub DeleteRow(rowHandle As Integer)
    End Sub
    Public Function GetDataRow(rowHandle As Integer) As DataRow
        Return Nothing
    End Function
    Public Overloads Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
        Return Nothing
    End Function
    Public Overloads Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
        Return Nothing
    End Function
    Public Function IsDataRow(rowHandle As Integer) As Boolean
        Return Nothing
    End Function
    Public Function PostEditor() As Boolean
        Return Nothing
    End Function
    Public Sub RefreshData()
    End Sub
    Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
    End Sub
    Public Function UpdateCurrentRow() As Boolean
        Return Nothing
    End Function
    Public Event CellValueChanged As CellValueChangedEventHandler
    Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
    Public Event FocusedRowChanged As FocusedRowChangedEventHandler
    Public Event RowUpdated As RowObjectEventHandler
End Class

Public Class ColumnViewOptionsBehavior
    Public Sub New()
    End Sub
    Public Property Editable As Boolean
End Class

Public Class ColumnViewOptionsFilter
    Public Sub New()
    End Sub
    Public Property AllowFilterEditor As Boolean
End Class

Public Class CustomColumnDataEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Column As GridColumn = New GridColumn()
    Public Property IsGetData As Boolean
    Public Property IsSetData As Boolean
    Public Property RowHandle As Integer
    Public Property Value As Object
End Class

Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)

Public Class FocusedRowChangedEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
End Class

Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)

Public Class RowCellCustomDrawEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public ReadOnly Property Column As GridColumn = New GridColumn()
    Public Property RowHandle As Integer
End Class

Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)

Public Class RowObjectEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
End Class

Public Delegate Sub RowObjectEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)

Public Enum ScrollVisibility
    Never
End Enum

End Namespace
