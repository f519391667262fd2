' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraNavBar): only the members Calsano uses, written from its callers.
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
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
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

Namespace DevExpress.XtraNavBar

Public Class NavBarControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public Property ActiveGroup As NavBarGroup
    Public Property AllowSelectedLink As Boolean
    Public Property ContentButtonHint As String
    Public ReadOnly Property Groups As NavBarGroupCollection = New NavBarGroupCollection()
    Public ReadOnly Property Items As NavItemCollection = New NavItemCollection()
    Public ReadOnly Property OptionsNavPane As NavPaneOptions = New NavPaneOptions()
    Public Property PaintStyleKind As NavBarViewKind
    Public Property SelectedLink As NavBarItemLink
    Public Event LinkClicked As NavBarLinkEventHandler
    Public Event NavPaneStateChanged As EventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class NavBarGroup
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public Property Caption As String
    Public Property ControlContainer As NavBarGroupControlContainer
    Public Property Expanded As Boolean
    Public Property GroupClientHeight As Integer
    Public Property GroupStyle As NavBarGroupStyle
    Public Property Hint As String
    Public ReadOnly Property ItemLinks As NavLinkCollection = New NavLinkCollection()
    Public Property Name As String
    Public Property NavigationPaneVisible As Boolean
    Public Property SmallImage As Image
End Class

Public Class NavBarGroupCollection
    Inherits System.Collections.ObjectModel.Collection(Of NavBarGroup)
    Public Sub New()
    End Sub
    Public Sub AddRange(groups As NavBarGroup())
        For Each x In groups
            Add(x)
        Next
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
    Public Sub New()
    End Sub
    Public ReadOnly Property AppearancePressed As AppearanceObject = New AppearanceObject()
    Public Property Caption As String
    Public Property Hint As String
    Public Property LargeImage As Image
    Public ReadOnly Property Links As NavLinkCollection = New NavLinkCollection()
    Public Property Name As String
    Public Property Visible As Boolean
End Class

Public Class NavBarItemLink
    Public Sub New(item As NavBarItem)
    End Sub
    Public Sub New()
    End Sub
    Public Property ItemName As String
End Class

Public Class NavBarLinkEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Link As NavBarItemLink = New NavBarItemLink()
End Class

Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

Public Enum NavBarViewKind
    NavigationPane
End Enum

Public Class NavItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of NavBarItem)
    Public Sub New()
    End Sub
    Public Sub AddRange(items As NavBarItem())
        For Each x In items
            Add(x)
        Next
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
    Public Sub New()
    End Sub
    Public Property AnimationFramesCount As Integer
    Public Property ExpandButtonMode As ExpandButtonMode
    Public Property ExpandedWidth As Integer
    Public Property NavPaneState As NavPaneState
    Public Property ShowExpandButton As Boolean
    Public Property ShowOverflowPanel As Boolean
    Public Property ShowSplitter As Boolean
End Class

Public Enum NavPaneState
    Collapsed
    Expanded
End Enum

End Namespace
