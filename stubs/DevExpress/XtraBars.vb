' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraBars): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

Public Class Bar
    Inherits System.ComponentModel.Component
    Friend ReadOnly Links As New BarItemLinkCollection()
    Public Sub New()
    End Sub
    Public Property BarName As String
    Public Property DockCol As Integer
    Public Property DockRow As Integer
    Public Property DockStyle As BarDockStyle = BarDockStyle.Top
    Public Property FloatLocation As Point
    Public ReadOnly Property LinksPersistInfo As LinksInfo = New LinksInfo(Links)
    Public ReadOnly Property OptionsBar As BarOptionsBar = New BarOptionsBar()
    Public Property StandaloneBarDockControl As StandaloneBarDockControl
    Public Property Text As String
End Class

Public Class BarButtonGroup
    Inherits DevExpress.XtraBars.BarItem
    Public Sub New()
    End Sub
    Public ReadOnly Property ItemLinks As BarItemLinkCollection = New BarItemLinkCollection()
End Class

Public Class BarButtonItem
    Inherits DevExpress.XtraBars.BarItem
    Private mDown As Boolean
    Public Sub New()
    End Sub
    Public Sub New(manager As BarManager, caption As String)
        Me.Caption = caption
        manager.Items.AddRange({Me})
    End Sub
    Public Property ActAsDropDown As Boolean
    Public Property ButtonStyle As BarButtonStyle
    Public Property Down As Boolean
        Get
            Return mDown
        End Get
        Set(value As Boolean)
            mDown = value
            Sync()
        End Set
    End Property
    Public Property DropDownControl As Object
    Public Property GroupIndex As Integer
    Friend Overrides Sub OnClick()
        If ButtonStyle = BarButtonStyle.Check Then Down = Not Down
        MyBase.OnClick()
    End Sub
    Friend Overrides Sub Sync()
        MyBase.Sync()
        For Each t In Views.OfType(Of ToolStripButton)()
            t.Checked = mDown
        Next
    End Sub
    Friend Overrides Function MakeView(large As Boolean) As ToolStripItem
        Dim pm = TryCast(DropDownControl, PopupMenu)
        If pm Is Nothing Then Return MyBase.MakeView(large)
        Dim d As ToolStripDropDownItem = If(ActAsDropDown, New ToolStripDropDownButton(), New ToolStripSplitButton())
        pm.FillMenu(d.DropDownItems)
        AddHandler d.DropDownOpening, Sub()
                                          KeepTillExit(d.DropDown)
                                          pm.FillMenu(d.DropDownItems)
                                      End Sub
        Return Setup(d, large)
    End Function
    Friend Overrides Function MakeMenuItem() As ToolStripItem
        Dim m = CType(MyBase.MakeMenuItem(), ToolStripMenuItem)
        m.Checked = mDown
        Return m
    End Function
End Class

Public Enum BarButtonStyle
    [Default]
    Check
    DropDown
End Enum

Public Class BarDockControl
    Inherits System.Windows.Forms.Control
    Public Sub New()
    End Sub
    Friend Sub Host(ts As ToolStrip)
        ts.Dock = System.Windows.Forms.DockStyle.Top
        Controls.Add(ts)
        Height = Controls.Cast(Of System.Windows.Forms.Control)().Sum(Function(c) c.Height)
    End Sub
End Class

Public Class BarDockControls
    Friend ReadOnly List As New List(Of BarDockControl)
    Public Sub New()
    End Sub
    Public Sub Add(c As BarDockControl)
        List.Add(c)
    End Sub
End Class

Public Enum BarDockStyle
    Standalone
    Top
End Enum

Public Class BarEditItem
    Inherits DevExpress.XtraBars.BarItem
    Private mValue As Object, ed As BaseEdit
    Public Sub New()
    End Sub
    Public Property Edit As RepositoryItem
    Public Property EditValue As Object
        Get
            Return mValue
        End Get
        Set(value As Object)
            If Object.Equals(value, mValue) Then Return
            mValue = value
            If ed IsNot Nothing Then ed.EditValue = value
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Set
    End Property
    Public Property Width As Integer
    Public Event EditValueChanged As EventHandler
    ' Called when the ribbon holding the item goes: the editor leaves any strip showing it and is disposed.
    Friend Sub DropEditor()
        If ed Is Nothing Then Return
        For Each v In Views.ToList()
            If v.Owner IsNot Nothing Then v.Owner.Items.Remove(v)
        Next
        Views.Clear()
        ed.Dispose()
        ed = Nothing
    End Sub
    ' One editor per item, made from its repository item; it moves to whichever strip shows the item.
    Friend Overrides Function MakeView(large As Boolean) As ToolStripItem
        If ed Is Nothing Then
            ed = Edit.CreateEditor()
            ed.EditValue = mValue
            AddHandler ed.EditValueChanged, Sub() EditValue = ed.EditValue
        End If
        Return Setup(New EditorHost(ed) With {.AutoSize = False, .Size = New Size(If(Width > 0, Width, 100), Math.Max(ed.Height, 22))}, False)
    End Function
End Class

Public Class BarItem
    Inherits System.ComponentModel.Component
    Friend ReadOnly Views As New List(Of ToolStripItem)
    Friend Mgr As BarManager
    Private mCaption As String, mEnabled As Boolean = True, mVis As BarItemVisibility
    Public Sub New()
    End Sub
    Public Property AccessibleDescription As String
    Public Property Alignment As BarItemLinkAlignment
    Public Property Caption As String
        Get
            Return mCaption
        End Get
        Set(value As String)
            mCaption = value
            Sync()
        End Set
    End Property
    Public Property CategoryGuid As Guid
    Public Property Description As String
    Public Property Enabled As Boolean
        Get
            Return mEnabled
        End Get
        Set(value As Boolean)
            mEnabled = value
            Sync()
        End Set
    End Property
    Public Property Glyph As Image
    Public Property Hint As String
    Public Property Id As Integer
    Public Property ItemShortcut As BarShortcut
    Public Property LargeGlyph As Image
    Public Property Name As String
    Public Property RibbonStyle As RibbonItemStyles
    Public Property SuperTip As SuperToolTip
    Public Property Visibility As BarItemVisibility
        Get
            Return mVis
        End Get
        Set(value As BarItemVisibility)
            mVis = value
            Sync()
        End Set
    End Property
    Public Sub PerformClick()
        OnClick()
    End Sub
    Public Event ItemClick As ItemClickEventHandler

    Friend Overridable Sub OnClick()
        Dim e As New ItemClickEventArgs(Me)
        RaiseEvent ItemClick(Me, e)
        If Mgr IsNot Nothing Then Mgr.OnItemClick(e)
    End Sub
    ' Pushes the state the program changes (caption, enabled, visibility) to every tool strip item showing this item.
    Friend Overridable Sub Sync()
        For Each t In Views
            If TypeOf t IsNot ToolStripControlHost Then t.Text = mCaption
            t.Enabled = mEnabled
            t.Available = mVis <> BarItemVisibility.Never
        Next
    End Sub
    Friend Overridable Function MakeView(large As Boolean) As ToolStripItem
        Return Setup(New ToolStripButton(), large)
    End Function
    Friend Function Setup(t As ToolStripItem, large As Boolean) As ToolStripItem
        t.Tag = Me
        t.ToolTipText = If(Hint, Description)
        If Alignment = BarItemLinkAlignment.Right Then t.Alignment = ToolStripItemAlignment.Right
        If large AndAlso LargeGlyph IsNot Nothing Then
            t.Image = LargeGlyph
            t.ImageScaling = ToolStripItemImageScaling.None
            t.TextImageRelation = TextImageRelation.ImageAboveText
        Else
            t.Image = If(Glyph, LargeGlyph)
        End If
        If TypeOf t Is ToolStripSplitButton Then
            AddHandler CType(t, ToolStripSplitButton).ButtonClick, Sub() OnClick()
        ElseIf TypeOf t Is ToolStripButton Then
            AddHandler t.Click, Sub() OnClick()
        End If
        Views.Add(t)
        Sync()
        Return t
    End Function
    Friend Overridable Function MakeMenuItem() As ToolStripItem
        Dim m As New ToolStripMenuItem(mCaption, If(Glyph, LargeGlyph)) With {.Enabled = mEnabled, .ToolTipText = Hint}
        AddHandler m.Click, Sub() OnClick()
        Return m
    End Function

    Friend Shared Sub FillMenu(items As ToolStripItemCollection, links As IEnumerable(Of BarItemLink))
        items.Clear()
        For Each l In links
            If l.Item.Visibility = BarItemVisibility.Never Then Continue For
            If l.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator())
            items.Add(l.Item.MakeMenuItem())
        Next
    End Sub
    Friend Shared Sub FillStrip(items As ToolStripItemCollection, links As IEnumerable(Of BarItemLink), large As Boolean)
        For Each l In links
            If l.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator())
            If TypeOf l.Item Is BarButtonGroup Then
                FillStrip(items, CType(l.Item, BarButtonGroup).ItemLinks, large)
            Else
                items.Add(l.Item.MakeView(large))
            End If
        Next
    End Sub
    Friend Shared Sub ClearStrip(items As ToolStripItemCollection)
        For Each t As ToolStripItem In items
            Dim i = TryCast(t.Tag, BarItem)
            If i IsNot Nothing Then i.Views.Remove(t)
        Next
        items.Clear()
    End Sub
End Class

Public Class BarItemLink
    Public Item As BarItem
    Public Sub New()
    End Sub
    Public Property BeginGroup As Boolean
End Class

Public Enum BarItemLinkAlignment
    [Default]
    Right
End Enum

Public Class BarItemLinkCollection
    Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)
    Public Sub New()
    End Sub
    Public Shadows Function Add(item As BarItem) As BarItemLink
        Return Add(item, False)
    End Function
    Public Shadows Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
        Dim l As New BarItemLink With {.Item = item, .BeginGroup = beginGroup}
        MyBase.Add(l)
        Return l
    End Function
End Class

Public Enum BarItemPaintStyle
    CaptionGlyph
End Enum

Public Enum BarItemVisibility
    Always
    Never
End Enum

Public Enum BarLinkUserDefines
    PaintStyle
End Enum

Public Class BarManager
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
        Items = New BarManagerItems(Me)
    End Sub
    Public Sub New(c As IContainer)
        Me.New()
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    ' Nothing: the stand-in's bar editors are always live controls, so EditValue is set on the item.
    Public ReadOnly Property ActiveEditor As BaseEdit
    Public ReadOnly Property ActiveEditItemLink As BarItemLink
    Public Property AllowShowToolbarsPopup As Boolean
    Public ReadOnly Property Bars As Bars = New Bars()
    Public ReadOnly Property DockControls As BarDockControls = New BarDockControls()
    Public Property Form As System.Windows.Forms.Control
    Public ReadOnly Property Items As BarManagerItems
    Public Property MainMenu As Bar
    Public Property MaxItemId As Integer
    Public ReadOnly Property RepositoryItems As RepositoryItemCollection = New RepositoryItemCollection()
    Public Property ToolTipController As ToolTipController
    Public Event ItemClick As ItemClickEventHandler
    Friend Sub OnItemClick(e As ItemClickEventArgs)
        RaiseEvent ItemClick(Me, e)
    End Sub
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    ' Shows each bar as a tool strip in its standalone dock control or in the first (top) dock control.
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        Dim top = DockControls.List.Find(Function(c) TypeOf c IsNot StandaloneBarDockControl)
        If top IsNot Nothing Then top.Dock = System.Windows.Forms.DockStyle.Top
        For Each b In Bars.List
            ' Bars are hosted in list order and stacked by Host; DockRow, DockCol and
            ' FloatLocation are not read here, whereas DevExpress places docked bars by their row
            ' and column.
            Dim dc As BarDockControl = If(b.DockStyle = BarDockStyle.Standalone, b.StandaloneBarDockControl, top)
            If dc Is Nothing Then Continue For
            Dim ts As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            BarItem.FillStrip(ts.Items, b.Links, False)
            dc.Host(ts)
        Next
    End Sub
End Class

Public Class BarManagerCategory
    ''' <summary>
    ''' Both arguments are dropped in this stub, while in DevExpress they set the category's Name
    ''' and Guid.
    ''' </summary>
    Public Sub New(name As String, guid As Guid)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class BarManagerItems
    Private ReadOnly owner As BarManager
    Friend ReadOnly List As New List(Of BarItem)
    Friend Sub New(owner As BarManager)
        Me.owner = owner
    End Sub
    Public Sub AddRange(items As BarItem())
        For Each i In items
            i.Mgr = owner
            List.Add(i)
        Next
    End Sub
End Class

Public Class BarOptionsBar
    Public Sub New()
    End Sub
    Public Property AllowQuickCustomization As Boolean
    Public Property DrawDragBorder As Boolean
    Public Property MultiLine As Boolean
    Public Property UseWholeRow As Boolean
End Class

Public Class BarShortcut
    Friend ReadOnly Key As Keys
    Public Sub New(key As Keys)
        Me.Key = key
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class BarStaticItem
    Inherits DevExpress.XtraBars.BarItem
    Public Sub New()
    End Sub
    Public Property LeftIndent As Integer
    Public Property RightIndent As Integer
    Public Property TextAlignment As StringAlignment
    Friend Overrides Function MakeView(large As Boolean) As ToolStripItem
        Return Setup(New ToolStripLabel(), False)
    End Function
End Class

Public Class BarSubItem
    Inherits DevExpress.XtraBars.BarItem
    Friend ReadOnly Links As New BarItemLinkCollection()
    Public Sub New()
    End Sub
    Public ReadOnly Property LinksPersistInfo As LinksInfo = New LinksInfo(Links)
    Public Property MenuDrawMode As MenuDrawMode
    Public Event Popup As EventHandler
    Friend Overrides Function MakeView(large As Boolean) As ToolStripItem
        Return Setup(SubMenu(New ToolStripDropDownButton()), large)
    End Function
    Friend Overrides Function MakeMenuItem() As ToolStripItem
        Return SubMenu(CType(MyBase.MakeMenuItem(), ToolStripDropDownItem))
    End Function
    ' The links are read again each time the menu opens, after the Popup handlers have run.
    Private Function SubMenu(d As ToolStripDropDownItem) As ToolStripDropDownItem
        FillMenu(d.DropDownItems, Links)
        AddHandler d.DropDownOpening, Sub()
                                          KeepTillExit(d.DropDown)
                                          RaiseEvent Popup(Me, EventArgs.Empty)
                                          FillMenu(d.DropDownItems, Links)
                                      End Sub
        Return d
    End Function
End Class

Public Class Bars
    Friend ReadOnly List As New List(Of Bar)
    Public Sub New()
    End Sub
    Public Sub AddRange(items As Bar())
        List.AddRange(items)
    End Sub
End Class

Public Class ItemClickEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Friend Sub New(item As BarItem)
        Me.Item = item
    End Sub
    Public ReadOnly Property Item As BarItem
End Class

Public Delegate Sub ItemClickEventHandler(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

Public Class LinkPersistInfo
    Friend Item As BarItem, BeginGroup As Boolean
    Public Sub New(item As BarItem)
        Me.Item = item
    End Sub
    Public Sub New(item As BarItem, beginGroup As Boolean)
        Me.Item = item
        Me.BeginGroup = beginGroup
    End Sub
    Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle)
        ' Only item and beginGroup are kept; the caption, visibility, width, glyph and paint style
        ' are dropped, while DevExpress applies the ones flagged by userDefine to the link.
        Me.New(item, beginGroup)
    End Sub
    ''' <summary>
    ''' Only item is kept, so the link never begins a group and paintStyle is ignored, unlike
    ''' DevExpress, which applies the paint style flagged by userDefine.
    ''' </summary>
    Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
        Me.Item = item
    End Sub
    Public Sub New()
    End Sub
End Class

' Adds the designer's persisted links to the owner's link list.
Public Class LinksInfo
    Private ReadOnly target As BarItemLinkCollection
    Friend Sub New(target As BarItemLinkCollection)
        Me.target = target
    End Sub
    Public Sub AddRange(items As LinkPersistInfo())
        For Each i In items
            target.Add(i.Item, i.BeginGroup)
        Next
    End Sub
End Class

Public Enum MenuDrawMode
    LargeImagesText
    LargeImagesTextDescription
    SmallImagesText
End Enum

Public Class PopupMenu
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Private menu As ContextMenuStrip
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New(manager As BarManager)
        Me.Manager = manager
    End Sub
    Public Sub New()
    End Sub
    Public ReadOnly Property ItemLinks As BarItemLinkCollection = New BarItemLinkCollection()
    Public ReadOnly Property LinksPersistInfo As LinksInfo = New LinksInfo(ItemLinks)
    Public Property Manager As BarManager
    Public Property MenuDrawMode As MenuDrawMode
    Public Property Name As String
    Public Property Ribbon As RibbonControl
    Public Sub ShowPopup(p As Point)
        RaiseEvent Popup(Me, EventArgs.Empty)
        If menu Is Nothing Then
            menu = New ContextMenuStrip()
            KeepTillExit(menu)
        End If
        FillMenu(menu.Items)
        menu.Show(p)
    End Sub
    Friend Overridable Sub FillMenu(items As ToolStripItemCollection)
        BarItem.FillMenu(items, ItemLinks)
    End Sub
    Public Event Popup As EventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

''' <summary>
''' With no MakeView override, a strip shows this item as the plain button built by BarItem and the
''' gallery is never drawn, unlike DevExpress, where the item displays its gallery.
''' </summary>
Public Class RibbonGalleryBarItem
    Inherits DevExpress.XtraBars.BarItem
    Public Sub New()
    End Sub
    Public ReadOnly Property Gallery As InRibbonGallery = New InRibbonGallery()
End Class

Friend Module BarCleanup
    Private ReadOnly shown As New List(Of IDisposable)
    ' Mono's finalizer of a painted control calls into X11 and fails at exit, so menus that were shown
    ' are disposed when the application exits.
    Friend Sub KeepTillExit(c As IDisposable)
        If shown.Count = 0 Then AddHandler Application.ApplicationExit, Sub() shown.ForEach(Sub(x) x.Dispose())
        If Not shown.Contains(c) Then shown.Add(c)
    End Sub
End Module

' Hosts a bar editor without owning it: the editor belongs to its BarEditItem and moves between strips.
Friend Class EditorHost
    Inherits ToolStripControlHost
    Friend Sub New(c As System.Windows.Forms.Control)
        MyBase.New(c)
    End Sub
    Protected Overrides Sub Dispose(disposing As Boolean)
    End Sub
End Class

Public Class StandaloneBarDockControl
    Inherits DevExpress.XtraBars.BarDockControl
    Public Sub New()
    End Sub
    Public Property AutoSizeInLayoutControl As Boolean
End Class

End Namespace
