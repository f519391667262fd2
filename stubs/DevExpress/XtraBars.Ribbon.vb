' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraBars.Ribbon): only the members Calsano uses, written from its callers.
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
    Public ReadOnly Property Item As GalleryItem = New GalleryItem()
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
    Public Sub New()
    End Sub
    Public Sub AddRange(items As BarItem())
    End Sub
    Public Sub Remove(item As BarItem)
    End Sub
End Class

Public Class RibbonBarManager
    Inherits DevExpress.XtraBars.BarManager
    Public Sub New()
    End Sub
End Class

Public Class RibbonControl
    Inherits System.Windows.Forms.Control
    Public Sub New()
    End Sub
    Public Property ApplicationButtonDropDownControl As Object
    Public Property ApplicationButtonKeyTip As String
    Public Property ApplicationCaption As String
    Public Property ApplicationDocumentCaption As String
    Public Property ApplicationIcon As Bitmap
    Public Property AutoSizeItems As Boolean
    Public ReadOnly Property Categories As BarManagerCategoryCollection = New BarManagerCategoryCollection()
    Public ReadOnly Property Items As RibbonBarItems = New RibbonBarItems()
    Public ReadOnly Property Manager As RibbonBarManager = New RibbonBarManager()
    Public Property MaxItemId As Integer
    Public Property MdiMergeStyle As RibbonMdiMergeStyle
    Public Property Minimized As Boolean
    Public ReadOnly Property Pages As RibbonPageCollection = New RibbonPageCollection()
    Public ReadOnly Property RepositoryItems As RepositoryItemCollection = New RepositoryItemCollection()
    Public Property SelectedPage As RibbonPage
    Public Property ShowPageHeadersMode As ShowPageHeadersMode
    Public Property ShowToolbarCustomizeItem As Boolean
    Public Property StatusBar As RibbonStatusBar
    Public Property ToolTipController As ToolTipController
    Public ReadOnly Property Toolbar As RibbonQuickAccessToolbar = New RibbonQuickAccessToolbar()
    Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
    Public Sub ForceInitialize()
    End Sub
    Public Sub MergeRibbon(ribbon As RibbonControl)
    End Sub
    Public Event MinimizedChanged As EventHandler
    Public Event SelectedPageChanged As EventHandler
    Public Event ShowCustomizationMenu As RibbonCustomizationMenuEventHandler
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
    Public Property ShowCaptionButton As Boolean
    Public Property SuperTip As SuperToolTip
    Public Property Text As String
    Public Property Visible As Boolean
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
    Public Sub New()
    End Sub
    Public ReadOnly Property ItemLinks As BarItemLinkCollection = New BarItemLinkCollection()
    Public Property Ribbon As RibbonControl
End Class

Public Enum ShowPageHeadersMode
    Show
End Enum

End Namespace
