' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPrinting.Preview): only the members Calsano uses, written from its callers.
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
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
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

Namespace DevExpress.XtraPrinting.Preview

Public Class PrintPreviewBarItem
    Inherits DevExpress.XtraBars.BarButtonItem
    Public Sub New()
    End Sub
    Public Property Command As PrintingSystemCommand
    Public Property ContextSpecifier As Object
End Class

Public Class PrintPreviewRibbonPage
    Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    Public Sub New()
    End Sub
    Public Property ContextSpecifier As Object
End Class

Public Class PrintPreviewRibbonPageGroup
    Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Public Sub New()
    End Sub
    Public Property ContextSpecifier As Object
    Public Property Kind As PrintPreviewRibbonPageGroupKind
End Class

Public Enum PrintPreviewRibbonPageGroupKind
    Background
    Document
    Export
    Navigation
    PageSetup
    Print
    Zoom
End Enum

Public Class PrintPreviewStaticItem
    Inherits DevExpress.XtraBars.BarStaticItem
    Public Sub New()
    End Sub
    Public Property Type As String
End Class

Public Class PrintRibbonController
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public Property PrintControl As PrintControl
    Public Property RibbonControl As RibbonControl
    Public Property RibbonStatusBar As RibbonStatusBar
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

End Namespace
