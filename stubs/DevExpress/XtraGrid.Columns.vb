' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Columns): only the members Calsano uses, written from its callers.
Imports System.Collections.ObjectModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

Public Enum FixedStyle
    None
    Left
End Enum

' A column of a view: the field it shows (or an unbound value the program supplies), its header and
' its editor. Changes that alter the layout ask the view to redraw.
Public Class GridColumn
    Inherits System.ComponentModel.Component
    Friend View As ColumnView
    Private _cap As String, _vis As Boolean
    Friend W As Integer = 75
    Public ReadOnly Property AppearanceHeader As New AppearanceObject()
    Public Property Caption As String
        Get
            Return _cap
        End Get
        Set(value As String)
            _cap = value : Touch()
        End Set
    End Property
    Public Property ColumnEdit As RepositoryItem
    Public ReadOnly Property DisplayFormat As New FormatInfo()
    Public Property FieldName As String
    Public Property Name As String
    Public ReadOnly Property OptionsColumn As New OptionsColumn()
    Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
    Public ReadOnly Property SummaryItem As New GridColumnSummaryItem()
    Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
    Public Property Visible As Boolean
        Get
            Return _vis
        End Get
        Set(value As Boolean)
            _vis = value : Touch()
        End Set
    End Property
    Public Property VisibleIndex As Integer
        Get
            Return If(_vis AndAlso View IsNot Nothing, View.VisibleCols().IndexOf(Me), -1)
        End Get
        Set(value As Integer)
            Ord = value : Visible = value >= 0
        End Set
    End Property
    Friend Ord As Integer = -1
    Public Property Width As Integer
        Get
            Return W
        End Get
        Set(value As Integer)
            W = value : Touch()
        End Set
    End Property
    Private Sub Touch()
        If View IsNot Nothing Then View.Changed()
    End Sub
    Public Sub BestFit()
        Width = GetBestWidth()
    End Sub
    Public Function GetBestWidth() As Integer
        Return If(View Is Nothing, W, View.BestWidth(Me))
    End Function
    Public Sub Group()
        If View IsNot Nothing Then View.SetGroup(Me)
    End Sub
End Class

Public Class GridColumnCollection
    Inherits Collection(Of GridColumn)
    Private ReadOnly v As ColumnView
    Friend Sub New(view As ColumnView)
        v = view
    End Sub
    Public Sub AddRange(columns As GridColumn())
        For Each x In columns
            Add(x)
        Next
    End Sub
    Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
        item.View = v
        MyBase.InsertItem(index, item)
        v.Changed()
    End Sub
End Class

Public Class GridColumnSortInfo
    Friend ReadOnly Column As GridColumn
    Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
        ' The sortOrder argument is dropped and only the column is kept, so this stub carries no
        ' sort direction, unlike DevExpress, whose GridColumnSortInfo keeps it as SortOrder.
        Me.Column = column
    End Sub
End Class

Public Class GridColumnSummaryItem
    Inherits DevExpress.XtraGrid.Columns.GridSummaryItem
End Class

' A footer summary; only a column whose SummaryType was set shows one.
Public Class GridSummaryItem
    Friend Used As Boolean
    Private _t As SummaryItemType
    Public Property DisplayFormat As String
    Public Property SummaryType As SummaryItemType
        Get
            Return _t
        End Get
        Set(value As SummaryItemType)
            ' Any assignment marks the item as used, SummaryItemType.None included, whereas
            ' DevExpress computes no summary for a None type.
            _t = value : Used = True
        End Set
    End Property
End Class

Public Class OptionsColumn
    Public Property AllowEdit As Boolean = True
    Public Property AllowFocus As Boolean = True
    Public Property AllowSize As Boolean = True
    Public Property FixedWidth As Boolean
    Public Property ShowCaption As Boolean = True
End Class

Public Class OptionsColumnFilter
    Public Property AllowFilter As Boolean = True
End Class

End Namespace
