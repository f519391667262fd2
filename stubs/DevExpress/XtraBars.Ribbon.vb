' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraBars.Ribbon): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

Public Class ApplicationMenu
    Inherits DevExpress.XtraBars.PopupMenu
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public Property BottomPaneControlContainer As System.Windows.Forms.Control
    Public Property RightPaneControlContainer As System.Windows.Forms.Control
    Public Property RightPaneWidth As Integer
End Class

Public Class BarManagerCategoryCollection
    Inherits System.Collections.ObjectModel.Collection(Of BarManagerCategory)
    Public Sub New()
    End Sub
    Public Sub AddRange(items As BarManagerCategory())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

Public Class BaseGallery
    Public Sub New()
    End Sub
    Public ReadOnly Property Groups As GalleryItemGroupCollection = New GalleryItemGroupCollection()
    Public Property ImageSize As Size
End Class

Public Class GalleryDropDown
    Inherits DevExpress.XtraBars.PopupMenu
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public ReadOnly Property Gallery As InDropDownGallery = New InDropDownGallery()
    Public Event GalleryItemClick As GalleryItemClickEventHandler
    ' The gallery shows as a menu of its items, each group after a separator.
    Friend Overrides Sub FillMenu(items As ToolStripItemCollection)
        items.Clear()
        For Each g In Gallery.Groups
            If items.Count > 0 Then items.Add(New ToolStripSeparator())
            For Each gi In g.Items
                Dim i = gi
                Dim m As New ToolStripMenuItem(i.Caption, i.Image) With {.Checked = i.Checked, .ToolTipText = i.Description}
                AddHandler m.Click, Sub() RaiseEvent GalleryItemClick(Me, New GalleryItemClickEventArgs(i))
                items.Add(m)
            Next
        Next
    End Sub
End Class

Public Class GalleryItem
    Public Sub New()
    End Sub
    Public Property Caption As String
    Public Property Checked As Boolean
    Public Property Description As String
    Public Property Image As Image
End Class

Public Class GalleryItemClickEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Friend Sub New(item As GalleryItem)
        Me.Item = item
    End Sub
    Public ReadOnly Property Item As GalleryItem
End Class

Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs)

Public Class GalleryItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of GalleryItem)
    Public Sub New()
    End Sub
    Public Sub AddRange(items As GalleryItem())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

Public Class GalleryItemGroup
    Public Sub New()
    End Sub
    Public Property Caption As String
    Public ReadOnly Property Items As GalleryItemCollection = New GalleryItemCollection()
End Class

Public Class GalleryItemGroupCollection
    Inherits System.Collections.ObjectModel.Collection(Of GalleryItemGroup)
    Public Sub New()
    End Sub
    Public Sub AddRange(groups As GalleryItemGroup())
        For Each x In groups
            Add(x)
        Next
    End Sub
End Class

Public Class InDropDownGallery
    Inherits DevExpress.XtraBars.Ribbon.BaseGallery
    Public Sub New()
    End Sub
    ''' <summary>
    ''' ColumnCount, ShowGroupCaption and ShowItemText change nothing here. FillMenu lists every
    ''' item as a menu line with its caption and image, and it never shows group captions. The
    ''' library lays the items out in a grid of ColumnCount columns.
    ''' </summary>
    Public Property ColumnCount As Integer
    Public Property ShowGroupCaption As Boolean
    Public Property ShowItemText As Boolean
End Class

Public Class InRibbonGallery
    Inherits DevExpress.XtraBars.Ribbon.BaseGallery
    Public Sub New()
    End Sub
    Public Property FixedHoverImageSize As Boolean
    Public Property ItemImageLocation As Locations
    Public Property RowCount As Integer
End Class

Public Class RibbonBarItems
    Private ReadOnly owner As RibbonControl
    Friend ReadOnly List As New List(Of BarItem)
    Friend Sub New(owner As RibbonControl)
        Me.owner = owner
    End Sub
    Public Sub AddRange(items As BarItem())
        For Each i In items
            i.Mgr = owner.Manager
            List.Add(i)
        Next
    End Sub
    ' A removed item loses its links in the ribbon's pages and status bar, also on a bar already built.
    Public Sub Remove(item As BarItem)
        List.Remove(item)
        Dim lists As New List(Of BarItemLinkCollection) From {owner.Toolbar.ItemLinks}
        If owner.StatusBar IsNot Nothing Then lists.Add(owner.StatusBar.ItemLinks)
        For Each p In owner.Pages
            lists.AddRange(p.Groups.Select(Function(g) g.ItemLinks))
        Next
        For Each l In lists
            For Each k In l.Where(Function(x) x.Item Is item).ToList()
                l.Remove(k)
            Next
        Next
        If owner.Created Then owner.ForceInitialize()
    End Sub
End Class

Public Class RibbonBarManager
    Inherits DevExpress.XtraBars.BarManager
    Public Sub New()
    End Sub
End Class

' Shown as a strip of page tabs (with the application menu button) over a strip of the selected page's groups.
Public Class RibbonControl
    Inherits System.Windows.Forms.Control
    Private ReadOnly hdr As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .ShowItemToolTips = False}
    Private ReadOnly body As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .AutoSize = False, .LayoutStyle = ToolStripLayoutStyle.Flow}
    Private mSel As RibbonPage, mMin As Boolean, mCaption As String, mDoc As String, inited As Boolean
    Private merged As RibbonControl
    Friend Owner As RibbonControl
    Public Sub New()
        Items = New RibbonBarItems(Me)
        Dock = DockStyle.Top
        Controls.Add(body)
        Controls.Add(hdr)
        AddHandler body.LayoutCompleted, Sub() FitHeight()
    End Sub
    Public Property ApplicationButtonDropDownControl As Object
    Public Property ApplicationButtonKeyTip As String
    Public Property ApplicationCaption As String
        Get
            Return mCaption
        End Get
        Set(value As String)
            mCaption = value
            ShowTitle()
        End Set
    End Property
    Public Property ApplicationDocumentCaption As String
        Get
            Return mDoc
        End Get
        Set(value As String)
            mDoc = value
            ShowTitle()
        End Set
    End Property
    Public Property ApplicationIcon As Bitmap
    Public Property AutoSizeItems As Boolean
    Public ReadOnly Property Categories As BarManagerCategoryCollection = New BarManagerCategoryCollection()
    Public ReadOnly Property Items As RibbonBarItems
    Public ReadOnly Property Manager As RibbonBarManager = New RibbonBarManager()
    Public Property MaxItemId As Integer
    ''' <summary>
    ''' This is only stored. This stub merges the active MDI child's ribbon whatever the value,
    ''' while in the library other styles, such as merging only when the child is maximized or
    ''' never, hold the merge back.
    ''' </summary>
    Public Property MdiMergeStyle As RibbonMdiMergeStyle
    Public Property Minimized As Boolean
        Get
            Return mMin
        End Get
        Set(value As Boolean)
            If value = mMin Then Return
            mMin = value
            If inited Then Build()
            RaiseEvent MinimizedChanged(Me, EventArgs.Empty)
        End Set
    End Property
    Public ReadOnly Property Pages As RibbonPageCollection = New RibbonPageCollection()
    Public ReadOnly Property RepositoryItems As RepositoryItemCollection = New RepositoryItemCollection()
    Public Property SelectedPage As RibbonPage
        Get
            Return mSel
        End Get
        Set(value As RibbonPage)
            If value Is mSel Then Return
            mSel = value
            If inited Then Build()
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Set
    End Property
    ''' <summary>
    ''' This is ignored, so page tabs always show here, while the library can hide them through this
    ''' mode.
    ''' </summary>
    Public Property ShowPageHeadersMode As ShowPageHeadersMode
    Public Property ShowToolbarCustomizeItem As Boolean
    Public Property StatusBar As RibbonStatusBar
    Public Property ToolTipController As ToolTipController
    Public ReadOnly Property Toolbar As RibbonQuickAccessToolbar = New RibbonQuickAccessToolbar()
    ''' <summary>
    ''' This has no effect here, and Build never draws the quick access toolbar's ItemLinks, while
    ''' in the library they show above or below the ribbon unless the location is Hidden.
    ''' </summary>
    Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
    Public Sub ForceInitialize()
        Build()
    End Sub
    ' The merged ribbon's pages join this ribbon's pages of the same text, and its groups join groups of the same text.
    Public Sub MergeRibbon(ribbon As RibbonControl)
        If merged IsNot Nothing Then merged.Owner = Nothing
        merged = ribbon
        ribbon.Owner = Me
        ribbon.Visible = False
        BarItem.ClearStrip(ribbon.body.Items) ' its items (and bar editors) now show here
        If inited Then Build()
    End Sub
    Friend Sub UnMergeRibbon()
        If merged Is Nothing Then Return
        merged.Owner = Nothing
        merged = Nothing
        If inited Then Build()
    End Sub
    Public Event MinimizedChanged As EventHandler
    Public Event SelectedPageChanged As EventHandler
    ''' <summary>
    ''' This is never raised here, while in the library the ribbon raises it before showing its
    ''' right-click customization menu, which this stub does not have.
    ''' </summary>
    Public Event ShowCustomizationMenu As RibbonCustomizationMenuEventHandler

    Private Function AllPages() As List(Of RibbonPage)
        Dim r As New List(Of RibbonPage)(Pages)
        If merged IsNot Nothing Then r.AddRange(merged.AllPages().Where(Function(p) Not r.Exists(Function(x) x.Text = p.Text)))
        Return r
    End Function
    Private Function GroupsOf(text As String) As List(Of RibbonPageGroup)
        Dim r As New List(Of RibbonPageGroup)
        For Each p In Pages.Where(Function(x) x.Text = text)
            r.AddRange(p.Groups)
        Next
        If merged Is Nothing Then Return r
        For Each g In merged.GroupsOf(text)
            Dim i = r.FindIndex(Function(x) x.Text = g.Text)
            If i < 0 Then
                r.Add(g)
            Else
                Dim m As New RibbonPageGroup With {.Text = g.Text}
                For Each l In r(i).ItemLinks.Concat(g.ItemLinks)
                    m.ItemLinks.Add(l.Item, l.BeginGroup)
                Next
                r(i) = m
            End If
        Next
        Return r
    End Function
    Private Sub Build()
        inited = True
        If Owner IsNot Nothing Then Return
        Dim all = AllPages()
        If (mSel Is Nothing OrElse Not all.Contains(mSel)) AndAlso all.Count > 0 Then mSel = all(0)
        hdr.Items.Clear()
        Dim am = TryCast(ApplicationButtonDropDownControl, PopupMenu)
        If am IsNot Nothing Then
            Dim b As New ToolStripDropDownButton("File", ApplicationIcon)
            am.FillMenu(b.DropDownItems)
            AddHandler b.DropDownOpening, Sub()
                                              KeepTillExit(b.DropDown)
                                              am.FillMenu(b.DropDownItems)
                                          End Sub
            hdr.Items.Add(b)
        End If
        For Each p In all
            Dim pg = p
            Dim t As New ToolStripButton(p.Text) With {.Checked = p Is mSel}
            AddHandler t.Click, Sub() SelectedPage = pg
            hdr.Items.Add(t)
        Next
        Dim m As New ToolStripButton(If(mMin, "v", "^")) With {.Alignment = ToolStripItemAlignment.Right}
        AddHandler m.Click, Sub() Minimized = Not Minimized
        hdr.Items.Add(m)
        BarItem.ClearStrip(body.Items)
        If mSel IsNot Nothing Then
            For Each g In GroupsOf(mSel.Text).Where(Function(x) x.Visible AndAlso x.ItemLinks.Count > 0)
                If body.Items.Count > 0 Then body.Items.Add(New ToolStripSeparator())
                body.Items.Add(New ToolStripLabel(g.Text) With {.ForeColor = Color.Gray})
                BarItem.FillStrip(body.Items, g.ItemLinks, True)
            Next
        End If
        body.Visible = Not mMin
        FitHeight()
        If StatusBar IsNot Nothing Then StatusBar.Build()
    End Sub
    ' The groups wrap onto as many rows as the width needs.
    Private Sub FitHeight()
        Dim h = body.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Available).Select(Function(i) i.Bounds.Bottom).DefaultIfEmpty(20).Max() + 4
        If body.Height <> h Then body.Height = h
        Height = hdr.PreferredSize.Height + If(mMin, 0, body.Height)
    End Sub
    ''' <summary>
    ''' The title is written only when the control already sits on a form, so a caption set earlier
    ''' reaches the form only when either caption is set again. The library's ribbon form draws its
    ''' captions itself.
    ''' </summary>
    Private Sub ShowTitle()
        Dim f = FindForm()
        If f IsNot Nothing Then f.Text = If(String.IsNullOrEmpty(mDoc), mCaption, mDoc & " - " & mCaption)
    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Build()
    End Sub
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Items.List.OfType(Of BarEditItem)().ToList().ForEach(Sub(i) i.DropEditor())
        MyBase.Dispose(disposing)
    End Sub
    ' On an MDI parent the active child's ribbon is merged in (MdiMergeStyle Always).
    Protected Overrides Sub OnParentChanged(e As EventArgs)
        MyBase.OnParentChanged(e)
        Dim f = TryCast(Parent, Form)
        If f IsNot Nothing Then AddHandler f.MdiChildActivate, AddressOf MdiActivate
    End Sub
    Private client As MdiClient
    Private Sub MdiActivate(sender As Object, e As EventArgs)
        Dim f = CType(sender, Form)
        If f.IsDisposed Then Return
        If client Is Nothing Then
            ' Mono does not raise MdiChildActivate when the active child closes: look again once it is gone.
            client = f.Controls.OfType(Of MdiClient)().FirstOrDefault()
            If client IsNot Nothing Then AddHandler client.ControlRemoved, Sub() If f.IsHandleCreated Then f.BeginInvoke(New EventHandler(AddressOf MdiActivate), f, EventArgs.Empty)
        End If
        Dim c = f.ActiveMdiChild, r As RibbonControl = Nothing
        If c IsNot Nothing Then r = c.Controls.OfType(Of RibbonControl)().FirstOrDefault(Function(x) x.Owner Is Nothing OrElse x.Owner Is Me)
        If r Is merged Then Return
        If r Is Nothing Then UnMergeRibbon() Else MergeRibbon(r)
    End Sub
End Class

Public Class RibbonCustomizationMenuEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public Property ShowCustomizationMenu As Boolean
End Class

Public Delegate Sub RibbonCustomizationMenuEventHandler(sender As Object, e As DevExpress.XtraBars.Ribbon.RibbonCustomizationMenuEventArgs)

Public Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm
    Public Sub New()
    End Sub
    Public Property Ribbon As RibbonControl
    Public Property StatusBar As RibbonStatusBar
    ' Item shortcuts (F1, F11...) click the ribbon's items.
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If Ribbon IsNot Nothing Then
            Dim i = Ribbon.Items.List.Find(Function(x) x.ItemShortcut IsNot Nothing AndAlso x.ItemShortcut.Key = keyData AndAlso x.Enabled)
            If i IsNot Nothing Then
                i.PerformClick()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class

Public Enum RibbonItemStyles
    SmallWithText
End Enum

Public Enum RibbonMdiMergeStyle
    Always
End Enum

Public Class RibbonPage
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public ReadOnly Property Groups As RibbonPageGroupCollection = New RibbonPageGroupCollection()
    ''' <summary>
    ''' This is only stored, so no key tips show here when Alt is pressed, as they do in the
    ''' library.
    ''' </summary>
    Public Property KeyTip As String
    Public Property Name As String
    Public Property Text As String
End Class

Public Class RibbonPageCollection
    Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)
    Public Sub New()
    End Sub
    Public Sub AddRange(pages As RibbonPage())
        For Each x In pages
            Add(x)
        Next
    End Sub
End Class

Public Class RibbonPageGroup
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public Property AllowMinimize As Boolean
    Public Property Glyph As Image
    Public ReadOnly Property ItemLinks As BarItemLinkCollection = New BarItemLinkCollection()
    Public Property KeyTip As String
    Public Property Name As String
    ''' <summary>
    ''' This is ignored here, where a group's caption is a grey label, while in the library it adds
    ''' a small button to the group's caption.
    ''' </summary>
    Public Property ShowCaptionButton As Boolean
    ''' <summary>
    ''' This is only stored, since Build reads just a group's Text, Visible and ItemLinks, while the
    ''' library shows this tooltip over the group's caption.
    ''' </summary>
    Public Property SuperTip As SuperToolTip
    Public Property Text As String
    Public Property Visible As Boolean = True
End Class

Public Class RibbonPageGroupCollection
    Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)
    Public Sub New()
    End Sub
    Public Sub AddRange(groups As RibbonPageGroup())
        For Each x In groups
            Add(x)
        Next
    End Sub
End Class

Public Class RibbonQuickAccessToolbar
    Public Sub New()
    End Sub
    Public ReadOnly Property ItemLinks As BarItemLinkCollection = New BarItemLinkCollection()
    Public Property ShowCustomizeItem As Boolean
End Class

Public Enum RibbonQuickAccessToolbarLocation
    Above
    Hidden
End Enum

Public Class RibbonStatusBar
    Inherits System.Windows.Forms.Control
    Private ReadOnly strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Fill}
    Public Sub New()
        Dock = DockStyle.Bottom
        Controls.Add(strip)
    End Sub
    Public ReadOnly Property ItemLinks As BarItemLinkCollection = New BarItemLinkCollection()
    Public Property Ribbon As RibbonControl
    Friend Sub Build()
        BarItem.ClearStrip(strip.Items)
        BarItem.FillStrip(strip.Items, ItemLinks, False)
        Height = strip.PreferredSize.Height
    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Build()
    End Sub
End Class

Public Enum ShowPageHeadersMode
    Show
End Enum

End Namespace
