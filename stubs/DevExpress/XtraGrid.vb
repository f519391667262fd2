' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid): only the members Calsano uses, written from its callers.
Imports System.Collections.ObjectModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

Public Class ControlNavigator
    Inherits System.Windows.Forms.Control
End Class

' The grid: hosts the main view's DataGridView and, for a master-detail grid (LevelTree), the detail
' view of the focused master row, when that row is expanded, in a second DataGridView below.
Public Class GridControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize, DevExpress.XtraPrinting.IPrintable
    Private _ds As Object, _main As BaseView, _focus As BaseView, split As Splitter, det As ColumnView
    Public Property DataSource As Object
        Get
            Return _ds
        End Get
        Set(value As Object)
            _ds = value
            If TypeOf _main Is ColumnView Then CType(_main, ColumnView).SetList(value)
        End Set
    End Property
    Public ReadOnly Property EmbeddedNavigator As New ControlNavigator()
    Public ReadOnly Property FocusedView As BaseView
        Get
            Return If(_focus, _main)
        End Get
    End Property
    Public ReadOnly Property LevelTree As New GridLevelTree()
    Public Property MainView As BaseView
        Get
            Return _main
        End Get
        Set(value As BaseView)
            _main = value
            value.GridControl = Me
            Dim v = TryCast(value, ColumnView)
            If v Is Nothing Then Return
            Add(v.Grid)
            v.Grid.BringToFront()
            If _ds IsNot Nothing Then v.SetList(_ds)
        End Set
    End Property
    Public Property MenuManager As Object
    Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
    Public ReadOnly Property ViewCollection As New ViewRepositoryCollection()
    Public Sub BeginUpdate()
        _main?.BeginUpdate()
    End Sub
    Public Sub EndUpdate()
        _main?.EndUpdate()
    End Sub
    Public Sub ForceInitialize()
        TryCast(_main, ColumnView)?.Model()
    End Sub
    Friend Sub Entered(v As BaseView)
        If v Is FocusedView Then Return
        _focus = v
        RaiseEvent FocusedViewChanged(Me, New ViewFocusEventArgs With {.View = v})
    End Sub
    ' The detail view of master row h: the level's template view bound to the row's child rows.
    Friend Function DetailFor(m As ColumnView, h As Integer) As ColumnView
        Dim r = TryCast(m.RowAt(h), DataRowView)
        If LevelTree.Nodes.Count = 0 OrElse r Is Nothing Then Return Nothing
        ' One instance, the level's template itself, serves every master row and is rebound when
        ' the row changes, so ViewRegistered fires only once; DevExpress instead clones the
        ' template for each expanded master row and raises ViewRegistered for each clone.
        Dim n = LevelTree.Nodes(0), v = CType(n.LevelTemplate, ColumnView)
        v.GridControl = Me
        If v.Par Is Nothing Then v.Par = m : RaiseEvent ViewRegistered(Me, New ViewOperationEventArgs With {.View = v})
        If v.MasterKey IsNot r.Row Then v.MasterKey = r.Row : v.SetList(r.CreateChildView(n.RelationName))
        v.Src = h
        Return v
    End Function
    ' Shows the details of the main view's focused row if it is expanded, and hides them otherwise.
    Friend Sub ShowDetail()
        Dim m = TryCast(_main, Views.Grid.GridView)
        If m Is Nothing OrElse LevelTree.Nodes.Count = 0 Then Return
        Dim v = TryCast(m.GetDetailView(m.FocusedRowHandle, 0), ColumnView)
        If v IsNot Nothing AndAlso det Is Nothing Then
            det = v
            split = New Splitter With {.Dock = DockStyle.Bottom}
            v.Grid.Dock = DockStyle.Bottom
            v.Grid.Height = Height \ 2
            Controls.Add(split)
            Add(v.Grid)
            m.Grid.BringToFront()
        End If
        If det Is Nothing Then Return
        det.Grid.Visible = v IsNot Nothing
        split.Visible = v IsNot Nothing
        If v Is Nothing AndAlso _focus Is det Then Entered(m)
    End Sub
    ' A view's grid, whose mouse events are the control's (as a user of the control expects them).
    Private Sub Add(g As DataGridView)
        Controls.Add(g)
        AddHandler g.MouseDown, Sub(s, e) OnMouseDown(Moved(g, e))
        AddHandler g.MouseMove, Sub(s, e) OnMouseMove(Moved(g, e))
        AddHandler g.MouseUp, Sub(s, e) OnMouseUp(Moved(g, e))
        AddHandler g.Click, Sub(s, e) OnClick(e)
        AddHandler g.DoubleClick, Sub(s, e) OnDoubleClick(e)
    End Sub
    Private Shared Function Moved(g As Control, e As MouseEventArgs) As MouseEventArgs
        Return New MouseEventArgs(e.Button, e.Clicks, e.X + g.Left, e.Y + g.Top, e.Delta)
    End Function
    Public Event FocusedViewChanged As ViewFocusEventHandler
    Public Event ViewRegistered As ViewOperationEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

' A group row's summary, shown under the column of the same field.
Public Class GridGroupSummaryItem
    Inherits DevExpress.XtraGrid.Columns.GridSummaryItem
    Public Property FieldName As String
End Class

Public Class GridLevelNode
    Public Property LevelTemplate As BaseView
    Public Property RelationName As String
End Class

Public Class GridLevelNodeCollection
    Inherits Collection(Of GridLevelNode)
    Public Sub AddRange(nodes As GridLevelNode())
        For Each x In nodes
            Add(x)
        Next
    End Sub
End Class

Public Class GridLevelTree
    Public ReadOnly Property Nodes As New GridLevelNodeCollection()
End Class

Public Class ViewFocusEventArgs
    Inherits System.EventArgs
    Public Property View As BaseView
End Class

Public Delegate Sub ViewFocusEventHandler(sender As Object, e As DevExpress.XtraGrid.ViewFocusEventArgs)

Public Class ViewOperationEventArgs
    Inherits System.EventArgs
    Public Property View As BaseView
End Class

Public Delegate Sub ViewOperationEventHandler(sender As Object, e As DevExpress.XtraGrid.ViewOperationEventArgs)

Public Class ViewRepositoryCollection
    Inherits Collection(Of BaseView)
    Public Sub AddRange(views As BaseView())
        For Each x In views
            Add(x)
        Next
    End Sub
End Class

End Namespace
