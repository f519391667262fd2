' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraTabbedMdi): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo

Namespace DevExpress.XtraTabbedMdi

''' <summary>
''' This stub's arguments carry no page, unlike DevExpress, whose MdiTabPageEventArgs names the page
''' that was added or removed.
''' </summary>
Public Class MdiTabPageEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
End Class

Public Delegate Sub MdiTabPageEventHandler(sender As Object, e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs)

Public Class XtraMdiTabPage
    Friend ReadOnly Form As Form, Tab As New TabPage()
    Private ReadOnly mgr As XtraTabbedMdiManager
    Private mImage As Image
    Public Sub New()
    End Sub
    Friend Sub New(form As Form, mgr As XtraTabbedMdiManager)
        Me.Form = form
        Me.mgr = mgr
        Tab.Text = form.Text
        AddHandler form.TextChanged, Sub() Tab.Text = form.Text
    End Sub
    Public Property Image As Image
        Get
            Return mImage
        End Get
        Set(value As Image)
            mImage = value
            mgr.ShowImage(Me)
        End Set
    End Property
    Public Property Tooltip As String
        Get
            Return Tab.ToolTipText
        End Get
        Set(value As String)
            Tab.ToolTipText = value
        End Set
    End Property
End Class

' The pages in tab order.
Public Class XtraMdiTabPageCollection
    Friend ReadOnly List As New List(Of XtraMdiTabPage)
    Private ReadOnly owner As XtraTabbedMdiManager
    Friend Sub New(owner As XtraTabbedMdiManager)
        Me.owner = owner
    End Sub
    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property
    Default Public ReadOnly Property Item(form As Form) As XtraMdiTabPage
        Get
            Return List.Find(Function(p) p.Form Is form)
        End Get
    End Property
    Public Function IndexOf(page As XtraMdiTabPage) As Integer
        Return List.IndexOf(page)
    End Function
    Public Sub Insert(index As Integer, page As XtraMdiTabPage)
        List.Insert(index, page)
        owner.ShowTabs()
    End Sub
    Public Sub Remove(page As XtraMdiTabPage)
        List.Remove(page)
        owner.ShowTabs()
    End Sub
End Class

' Shows one tab per MDI child of MdiParent above its MDI area; each child fills that area.
Public Class XtraTabbedMdiManager
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Private ReadOnly strip As New Panel With {.Dock = DockStyle.Top, .Height = 26, .Visible = False}
    Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill, .ShowToolTips = True, .ImageList = New ImageList()}
    Private ReadOnly closeButton As New Button With {.Dock = DockStyle.Right, .Width = 26, .Text = "X", .FlatStyle = FlatStyle.Flat}
    Private busy As Boolean, mButtons As TabButtons = TabButtons.Default, mCloseMode As ClosePageButtonShowMode
    Public Sub New(c As IContainer)
        Me.New()
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
        Pages = New XtraMdiTabPageCollection(Me)
        strip.Controls.Add(tabs)
        strip.Controls.Add(closeButton)
        AddHandler closeButton.Click, Sub() If MdiParent.ActiveMdiChild IsNot Nothing Then MdiParent.ActiveMdiChild.Close()
        AddHandler tabs.SelectedIndexChanged, AddressOf TabSelected
        AddHandler tabs.MouseUp, Sub(s, e) RaiseEvent MouseUp(Me, e)
    End Sub
    ''' <summary>
    ''' The value is only stored in this stub and never applied, unlike DevExpress, which draws the
    ''' border it names.
    ''' </summary>
    Public Property BorderStyle As BorderStyles
    Public Property ClosePageButtonShowMode As ClosePageButtonShowMode
        Get
            Return mCloseMode
        End Get
        Set(value As ClosePageButtonShowMode)
            mCloseMode = value
            ShowTabs()
        End Set
    End Property
    Public Property HeaderButtons As TabButtons
        Get
            Return mButtons
        End Get
        Set(value As TabButtons)
            mButtons = value
            ShowTabs()
        End Set
    End Property
    Public Property MdiParent As Form
    Public ReadOnly Property Pages As XtraMdiTabPageCollection
    Public ReadOnly Property SelectedPage As XtraMdiTabPage
        Get
            Return If(MdiParent Is Nothing, Nothing, Pages(MdiParent.ActiveMdiChild))
        End Get
    End Property
    ''' <summary>
    ''' The value is never read in this stub, so tooltips always show because the inner TabControl
    ''' has ShowToolTips fixed at True; in DevExpress, this property can turn them off.
    ''' </summary>
    Public Property ShowToolTips As DefaultBoolean
    Public Function CalcHitInfo(point As Point) As BaseTabHitInfo
        Dim h As New BaseTabHitInfo()
        For i = 0 To tabs.TabCount - 1
            If tabs.GetTabRect(i).Contains(point) Then h.HitTest = XtraTabHitTest.PageHeader
        Next
        Return h
    End Function
    Public Sub LayoutChanged()
        ShowTabs()
    End Sub
    Public Event MouseUp As MouseEventHandler
    Public Event PageAdded As MdiTabPageEventHandler
    Public Event PageRemoved As MdiTabPageEventHandler
    Public Event SelectedPageChanged As EventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        Dim client = MdiParent.Controls.OfType(Of MdiClient)().FirstOrDefault()
        If client Is Nothing Then Return
        AddHandler client.ControlAdded, AddressOf ChildAdded
        AddHandler client.ControlRemoved, AddressOf ChildRemoved
        AddHandler MdiParent.MdiChildActivate, AddressOf ChildActivated
        MdiParent.Controls.Add(strip)
        strip.BringToFront()
    End Sub

    Friend Sub ShowTabs()
        busy = True
        tabs.TabPages.Clear()
        For Each p In Pages.List
            tabs.TabPages.Add(p.Tab)
        Next
        If SelectedPage IsNot Nothing Then tabs.SelectedTab = SelectedPage.Tab
        busy = False
        strip.Visible = Pages.Count > 0
        ' Any mode other than Default only shows the single close button at the right end of the
        ' strip, which closes the active child; DevExpress puts close buttons in the tab headers
        ' themselves, for example in the active header for InActiveTabPageHeader.
        closeButton.Visible = mButtons.HasFlag(TabButtons.Close) OrElse mCloseMode <> ClosePageButtonShowMode.Default
    End Sub
    Friend Sub ShowImage(p As XtraMdiTabPage)
        Dim key = p.GetHashCode().ToString()
        tabs.ImageList.Images.RemoveByKey(key)
        If p.Image IsNot Nothing Then tabs.ImageList.Images.Add(key, p.Image)
        p.Tab.ImageKey = key
    End Sub
    Private Sub ChildAdded(sender As Object, e As ControlEventArgs)
        Dim f = TryCast(e.Control, Form)
        If f Is Nothing Then Return
        f.FormBorderStyle = FormBorderStyle.None
        f.Dock = DockStyle.Fill
        Pages.List.Add(New XtraMdiTabPage(f, Me))
        ShowTabs()
        RaiseEvent PageAdded(Me, New MdiTabPageEventArgs())
    End Sub
    Private Sub ChildRemoved(sender As Object, e As ControlEventArgs)
        Dim p = Pages(TryCast(e.Control, Form))
        If p Is Nothing Then Return
        Pages.List.Remove(p)
        ShowTabs()
        RaiseEvent PageRemoved(Me, New MdiTabPageEventArgs())
        ' Mono does not raise MdiChildActivate for the child that becomes active when the active one closes.
        If MdiParent.IsHandleCreated Then MdiParent.BeginInvoke(New EventHandler(AddressOf ChildActivated), MdiParent, EventArgs.Empty)
    End Sub
    Private Sub ChildActivated(sender As Object, e As EventArgs)
        If MdiParent.IsDisposed OrElse SelectedPage Is Nothing Then Return
        busy = True
        tabs.SelectedTab = SelectedPage.Tab
        busy = False
        RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
    End Sub
    Private Sub TabSelected(sender As Object, e As EventArgs)
        If busy OrElse tabs.SelectedTab Is Nothing Then Return
        Pages.List.Find(Function(p) p.Tab Is tabs.SelectedTab).Form.Activate()
    End Sub
End Class

End Namespace
