' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraTab): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

Public Enum ClosePageButtonShowMode
    [Default]
    InActiveTabPageHeader
    InAllTabPagesAndTabControlHeader
End Enum

Public Class PageAppearance
    Public Sub New()
    End Sub
    Public ReadOnly Property HeaderActive As AppearanceObject = New AppearanceObject()
End Class

<Flags>
Public Enum TabButtons
    None = 0
    Close = 1
    [Default] = 2
End Enum

Public Class TabPageChangedEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Friend Sub New(page As XtraTabPage)
        Me.Page = page
    End Sub
    Public ReadOnly Property Page As XtraTabPage
End Class

Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs)

' A WinForms TabControl; pages with PageVisible False are kept in TabPages but not shown.
Public Class XtraTabControl
    Inherits System.Windows.Forms.TabControl
    Implements System.ComponentModel.ISupportInitialize
    Private mShowHeader As DefaultBoolean = DefaultBoolean.True
    Public Sub New()
        TabPages = New XtraTabPageCollection(Me)
    End Sub
    Public ReadOnly Property AppearancePage As PageAppearance = New PageAppearance()
    Public Property SelectedTabPage As XtraTabPage
        Get
            Return TryCast(SelectedTab, XtraTabPage)
        End Get
        Set(value As XtraTabPage)
            If MyBase.TabPages.Contains(value) Then SelectedTab = value
        End Set
    End Property
    Public Property ShowTabHeader As DefaultBoolean
        Get
            Return mShowHeader
        End Get
        Set(value As DefaultBoolean)
            mShowHeader = value
            ' Once ShowTabHeader is set to False, setting it to True or Default does not bring the
            ' headers back in this stub, unlike DevExpress, where they show again.
            If value = DefaultBoolean.False Then
                Appearance = TabAppearance.FlatButtons
                SizeMode = TabSizeMode.Fixed
                ItemSize = New Size(0, 1)
            End If
        End Set
    End Property
    Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
    Public Event SelectedPageChanged As TabPageChangedEventHandler
    Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
        MyBase.OnSelectedIndexChanged(e)
        RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(SelectedTabPage))
    End Sub
    Friend Sub ShowPage(p As XtraTabPage)
        If Not p.PageVisible Then
            MyBase.TabPages.Remove(p)
            ' Mono leaves hidden the page that takes the place of a removed selected one.
            SelectedTab?.Show()
        ElseIf Not MyBase.TabPages.Contains(p) Then
            MyBase.TabPages.Insert(TabPages.Take(TabPages.IndexOf(p)).Count(Function(x) x.PageVisible), p)
        End If
    End Sub
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class XtraTabPage
    Inherits System.Windows.Forms.TabPage
    Friend Owner As XtraTabControl
    Private mVisible As Boolean = True
    Public Sub New()
    End Sub
    Public Property PageVisible As Boolean
        Get
            Return mVisible
        End Get
        Set(value As Boolean)
            mVisible = value
            If Owner IsNot Nothing Then Owner.ShowPage(Me)
        End Set
    End Property
End Class

Public Class XtraTabPageCollection
    Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)
    Private ReadOnly owner As XtraTabControl
    Friend Sub New(owner As XtraTabControl)
        Me.owner = owner
    End Sub
    Public Sub AddRange(pages As XtraTabPage())
        For Each x In pages
            Add(x)
        Next
    End Sub
    Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
        MyBase.InsertItem(index, item)
        item.Owner = owner
        owner.ShowPage(item)
    End Sub
End Class

End Namespace
