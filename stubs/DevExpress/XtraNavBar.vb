' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraNavBar): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls

Namespace DevExpress.XtraNavBar

' A navigation pane: a header (active group's caption, expand/collapse button), the active group's
' control container or its item links, and at the bottom one button per group.
Public Class NavBarControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize
    Private ReadOnly head As New Panel With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly title As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly toggle As New Button With {.Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat}
    Private ReadOnly groupBar As New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden, .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow}
    Private ReadOnly list As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow}
    Private mActive As NavBarGroup, mSel As NavBarItemLink, inited As Boolean
    Public Sub New()
        Groups = New NavBarGroupCollection(Me)
        Items = New NavItemCollection(Me)
        OptionsNavPane = New NavPaneOptions(Me)
        title.Font = New Font(Font, FontStyle.Bold)
        head.Controls.Add(title)
        head.Controls.Add(toggle)
        Controls.AddRange({list, groupBar, head})
        AddHandler toggle.Click, Sub() OptionsNavPane.NavPaneState = If(OptionsNavPane.NavPaneState = NavPaneState.Expanded, NavPaneState.Collapsed, NavPaneState.Expanded)
    End Sub
    Public Property ActiveGroup As NavBarGroup
        Get
            Return mActive
        End Get
        Set(value As NavBarGroup)
            mActive = value
            Build()
        End Set
    End Property
    Public Property AllowSelectedLink As Boolean
    Public Property ContentButtonHint As String
    Public ReadOnly Property Groups As NavBarGroupCollection
    Public ReadOnly Property Items As NavItemCollection
    Public ReadOnly Property OptionsNavPane As NavPaneOptions
    Public Property PaintStyleKind As NavBarViewKind
    Public Property SelectedLink As NavBarItemLink
        Get
            Return mSel
        End Get
        Set(value As NavBarItemLink)
            mSel = value
            Build()
        End Set
    End Property
    Public Event LinkClicked As NavBarLinkEventHandler
    Public Event NavPaneStateChanged As EventHandler
    Friend Sub OnStateChanged()
        Build()
        RaiseEvent NavPaneStateChanged(Me, EventArgs.Empty)
    End Sub
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        inited = True
        Build()
    End Sub
    Friend Sub Build()
        ' Nothing is laid out until EndInit has run, so a pane created in code must call it, while
        ' DevExpress lays out its groups without that call.
        If Not inited Then Return
        If mActive Is Nothing AndAlso Groups.Count > 0 Then mActive = Groups(0)
        Dim exp = OptionsNavPane.NavPaneState = NavPaneState.Expanded
        Dim style = If(exp, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
        title.Text = If(exp AndAlso mActive IsNot Nothing, mActive.Caption, "")
        toggle.Visible = OptionsNavPane.ShowExpandButton
        toggle.Text = If(exp Xor OptionsNavPane.ExpandButtonMode = DevExpress.Utils.Controls.ExpandButtonMode.Inverted, "<", ">")
        head.Visible = toggle.Visible OrElse title.Text <> ""
        groupBar.Items.Clear()
        For Each g In Groups.Where(Function(x) x.NavigationPaneVisible)
            Dim gg = g
            Dim b As New ToolStripButton(g.Caption, g.SmallImage) With {.Checked = g Is mActive, .ToolTipText = g.Hint, .DisplayStyle = style, .ImageAlign = ContentAlignment.MiddleLeft, .TextAlign = ContentAlignment.MiddleLeft}
            AddHandler b.Click, Sub() ActiveGroup = gg
            groupBar.Items.Add(b)
        Next
        groupBar.Visible = groupBar.Items.Count > 1
        For Each g In Groups.Where(Function(x) x.ControlContainer IsNot Nothing)
            g.ControlContainer.Dock = DockStyle.Fill
            g.ControlContainer.Visible = exp AndAlso g Is mActive
            If g Is mActive Then g.ControlContainer.BringToFront()
        Next
        list.Items.Clear()
        If mActive IsNot Nothing AndAlso mActive.ControlContainer Is Nothing Then
            For Each l In mActive.ItemLinks.Where(Function(x) x.Item.Visible)
                Dim lk = l
                Dim b As New ToolStripButton(l.Item.Caption, l.Item.LargeImage) With {.ToolTipText = l.Item.Hint, .DisplayStyle = style,
                    .TextImageRelation = TextImageRelation.ImageAboveText, .ImageScaling = ToolStripItemImageScaling.None, .Checked = AllowSelectedLink AndAlso l Is mSel}
                AddHandler b.Click, Sub()
                                        If AllowSelectedLink Then SelectedLink = lk
                                        RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(lk))
                                    End Sub
                list.Items.Add(b)
            Next
        End If
        list.Visible = list.Items.Count > 0
        head.SendToBack()
        groupBar.SendToBack()
    End Sub
End Class

Public Class NavBarGroup
    Inherits System.ComponentModel.Component
    Friend Owner As NavBarControl
    Private mCaption As String, mExpanded As Boolean
    Public Sub New()
    End Sub
    Public Property Caption As String
        Get
            Return mCaption
        End Get
        Set(value As String)
            mCaption = value
            If Owner IsNot Nothing Then Owner.Build()
        End Set
    End Property
    Public Property ControlContainer As NavBarGroupControlContainer
    ' In a navigation pane, expanding a group makes it the active one.
    Public Property Expanded As Boolean
        Get
            Return mExpanded
        End Get
        Set(value As Boolean)
            mExpanded = value
            If value AndAlso Owner IsNot Nothing Then Owner.ActiveGroup = Me
        End Set
    End Property
    Public Property GroupClientHeight As Integer
    Public Property GroupStyle As NavBarGroupStyle
    Public Property Hint As String
    ''' <summary>
    ''' Adding links here does not rebuild the pane. They appear at the next Build, which runs when
    ''' a group is added, the active group, selected link, pane state or a caption changes.
    ''' DevExpress updates the pane as soon as links are added.
    ''' </summary>
    Public ReadOnly Property ItemLinks As NavLinkCollection = New NavLinkCollection()
    Public Property Name As String
    Public Property NavigationPaneVisible As Boolean = True
    Public Property SmallImage As Image
End Class

Public Class NavBarGroupCollection
    Inherits System.Collections.ObjectModel.Collection(Of NavBarGroup)
    Private ReadOnly owner As NavBarControl
    Friend Sub New(owner As NavBarControl)
        Me.owner = owner
    End Sub
    Public Sub AddRange(groups As NavBarGroup())
        For Each x In groups
            Add(x)
        Next
    End Sub
    Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
        MyBase.InsertItem(index, item)
        item.Owner = owner
        owner.Build()
    End Sub
End Class

Public Class NavBarGroupControlContainer
    Inherits System.Windows.Forms.Control
    Public Sub New()
    End Sub
End Class

Public Enum NavBarGroupStyle
    ControlContainer
    LargeIconsText
End Enum

Public Class NavBarItem
    Inherits System.ComponentModel.Component
    Friend Owner As NavBarControl
    Private mCaption As String
    Public Sub New()
    End Sub
    Public ReadOnly Property AppearancePressed As AppearanceObject = New AppearanceObject()
    Public Property Caption As String
        Get
            Return mCaption
        End Get
        Set(value As String)
            mCaption = value
            If Owner IsNot Nothing Then Owner.Build()
        End Set
    End Property
    Public Property Hint As String
    Public Property LargeImage As Image
    Public ReadOnly Property Links As NavLinkCollection = New NavLinkCollection()
    Public Property Name As String
    Public Property Visible As Boolean = True
End Class

Public Class NavBarItemLink
    Friend ReadOnly Item As NavBarItem
    Public Sub New(item As NavBarItem)
        Me.Item = item
        item.Links.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public ReadOnly Property ItemName As String
        Get
            Return Item.Name
        End Get
    End Property
End Class

Public Class NavBarLinkEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Friend Sub New(link As NavBarItemLink)
        Me.Link = link
    End Sub
    Public ReadOnly Property Link As NavBarItemLink
End Class

Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

Public Enum NavBarViewKind
    NavigationPane
End Enum

Public Class NavItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of NavBarItem)
    Private ReadOnly owner As NavBarControl
    Friend Sub New(owner As NavBarControl)
        Me.owner = owner
    End Sub
    Public Sub AddRange(items As NavBarItem())
        For Each x In items
            Add(x)
        Next
    End Sub
    Protected Overrides Sub InsertItem(index As Integer, item As NavBarItem)
        MyBase.InsertItem(index, item)
        item.Owner = owner
    End Sub
End Class

Public Class NavLinkCollection
    Inherits System.Collections.ObjectModel.Collection(Of NavBarItemLink)
    Public Sub New()
    End Sub
    Public Sub AddRange(links As NavBarItemLink())
        For Each x In links
            Add(x)
        Next
    End Sub
End Class

Public Class NavPaneOptions
    Private ReadOnly owner As NavBarControl
    Private mState As NavPaneState = NavPaneState.Expanded
    Friend Sub New(owner As NavBarControl)
        Me.owner = owner
    End Sub
    Public Property AnimationFramesCount As Integer
    Public Property ExpandButtonMode As ExpandButtonMode
    Public Property ExpandedWidth As Integer
    Public Property NavPaneState As NavPaneState
        Get
            Return mState
        End Get
        Set(value As NavPaneState)
            If value = mState Then Return
            mState = value
            ' Collapsing only blanks the title, hides the active group's control container and
            ' drops the button texts, and the control keeps its width, whereas DevExpress shrinks
            ' a collapsed navigation pane to a narrow strip.
            owner.OnStateChanged()
        End Set
    End Property
    Public Property ShowExpandButton As Boolean = True
    Public Property ShowOverflowPanel As Boolean
    Public Property ShowSplitter As Boolean
End Class

Public Enum NavPaneState
    Collapsed
    Expanded
End Enum

End Namespace
