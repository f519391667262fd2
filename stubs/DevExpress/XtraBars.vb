' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraBars): only the members Calsano uses, written from its callers.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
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

Namespace DevExpress.XtraBars

Public Class Bar
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public Property BarName As String
    Public Property DockCol As Integer
    Public Property DockRow As Integer
    Public Property DockStyle As BarDockStyle
    Public Property FloatLocation As Point
    Public ReadOnly Property LinksPersistInfo As LinksInfo = New LinksInfo()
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
    Public Sub New()
    End Sub
    Public Sub New(manager As BarManager, caption As String)
    End Sub
    Public Property ActAsDropDown As Boolean
    Public Property ButtonStyle As BarButtonStyle
    Public Property Down As Boolean
    Public Property DropDownControl As Object
    Public Property GroupIndex As Integer
End Class

Public Enum BarButtonStyle
    Check
    DropDown
End Enum

Public Class BarDockControl
    Inherits System.Windows.Forms.Control
    Public Sub New()
    End Sub
End Class

Public Class BarDockControls
    Public Sub New()
    End Sub
    Public Sub Add(c As BarDockControl)
    End Sub
End Class

Public Enum BarDockStyle
    Standalone
    Top
End Enum

Public Class BarEditItem
    Inherits DevExpress.XtraBars.BarItem
    Public Sub New()
    End Sub
    Public Property Edit As RepositoryItem
    Public Property EditValue As Object
    Public Property Width As Integer
    Public Event EditValueChanged As EventHandler
End Class

Public Class BarItem
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public Property AccessibleDescription As String
    Public Property Alignment As BarItemLinkAlignment
    Public Property Caption As String
    Public Property CategoryGuid As Guid
    Public Property Description As String
    Public Property Enabled As Boolean
    Public Property Glyph As Image
    Public Property Hint As String
    Public Property Id As Integer
    Public Property ItemShortcut As BarShortcut
    Public Property LargeGlyph As Image
    Public Property Name As String
    Public Property RibbonStyle As RibbonItemStyles
    Public Property SuperTip As SuperToolTip
    Public Property Visibility As BarItemVisibility
    Public Sub PerformClick()
    End Sub
    Public Event ItemClick As ItemClickEventHandler
End Class

Public Class BarItemLink
    Public Sub New()
    End Sub
    Public Property BeginGroup As Boolean
End Class

Public Enum BarItemLinkAlignment
    Right
End Enum

Public Class BarItemLinkCollection
    Inherits System.Collections.ObjectModel.Collection(Of BarItem)
    Public Sub New()
    End Sub
    Public Shadows Function Add(item As BarItem) As BarItemLink
        MyBase.Add(item)
        Return Nothing
    End Function
    Public Shadows Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
        MyBase.Add(item)
        Return Nothing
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
    End Sub
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public ReadOnly Property ActiveEditor As BaseEdit = New BaseEdit()
    Public Property AllowShowToolbarsPopup As Boolean
    Public ReadOnly Property Bars As Bars = New Bars()
    Public ReadOnly Property DockControls As BarDockControls = New BarDockControls()
    Public Property Form As System.Windows.Forms.Control
    Public ReadOnly Property Items As BarManagerItems = New BarManagerItems()
    Public Property MainMenu As Bar
    Public Property MaxItemId As Integer
    Public ReadOnly Property RepositoryItems As RepositoryItemCollection = New RepositoryItemCollection()
    Public Property ToolTipController As ToolTipController
    Public Event ItemClick As ItemClickEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class BarManagerCategory
    Public Sub New(name As String, guid As Guid)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class BarManagerItems
    Public Sub New()
    End Sub
    Public Sub AddRange(items As BarItem())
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
    Public Sub New(key As Keys)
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
End Class

Public Class BarSubItem
    Inherits DevExpress.XtraBars.BarItem
    Public Sub New()
    End Sub
    Public ReadOnly Property LinksPersistInfo As LinksInfo = New LinksInfo()
    Public Property MenuDrawMode As MenuDrawMode
    Public Event Popup As EventHandler
End Class

Public Class Bars
    Public Sub New()
    End Sub
    Public Sub AddRange(items As Bar())
    End Sub
End Class

Public Class ItemClickEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Item As BarItem = New BarItem()
End Class

Public Delegate Sub ItemClickEventHandler(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

Public Class LinkPersistInfo
    Public Sub New(item As BarItem)
    End Sub
    Public Sub New(item As BarItem, beginGroup As Boolean)
    End Sub
    Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle)
    End Sub
    Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class LinksInfo
    Public Sub New()
    End Sub
    Public Sub AddRange(items As LinkPersistInfo())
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
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New(manager As BarManager)
    End Sub
    Public Sub New()
    End Sub
    Public ReadOnly Property ItemLinks As BarItemLinkCollection = New BarItemLinkCollection()
    Public ReadOnly Property LinksPersistInfo As LinksInfo = New LinksInfo()
    Public Property Manager As BarManager
    Public Property MenuDrawMode As MenuDrawMode
    Public Property Name As String
    Public Property Ribbon As RibbonControl
    Public Sub ShowPopup(p As Point)
    End Sub
    Public Event Popup As EventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class RibbonGalleryBarItem
    Inherits DevExpress.XtraBars.BarItem
    Public Sub New()
    End Sub
    Public ReadOnly Property Gallery As InRibbonGallery = New InRibbonGallery()
End Class

Public Class StandaloneBarDockControl
    Inherits DevExpress.XtraBars.BarDockControl
    Public Sub New()
    End Sub
    Public Property AutoSizeInLayoutControl As Boolean
End Class

End Namespace
