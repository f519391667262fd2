' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPrinting): only the members Calsano uses, written from its callers.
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

Namespace DevExpress.XtraPrinting

Public Enum ActionAfterExport
    Open
End Enum

Public Class Document
    Public Sub New()
    End Sub
    Public Property Name As String
End Class

Public Class ExportOptions
    Public Sub New()
    End Sub
    Public ReadOnly Property Pdf As PdfExportOptions = New PdfExportOptions()
    Public ReadOnly Property PrintPreview As PrintPreviewExportOptions = New PrintPreviewExportOptions()
End Class

Public Interface IPrintable
End Interface

Public Class LinkBase
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
End Class

Public Class LinkCollection
    Inherits System.Collections.ObjectModel.Collection(Of LinkBase)
    Public Sub New()
    End Sub
    Public Shadows Function Add(link As LinkBase) As Integer
        MyBase.Add(link)
        Return Count - 1
    End Function
End Class

Public Class PageArea
    Public Sub New()
    End Sub
    Public Property Content As StringCollection
    Public Property Font As Font
End Class

Public Class PageHeaderFooter
    Public Sub New()
    End Sub
    Public ReadOnly Property Footer As PageArea = New PageArea()
    Public ReadOnly Property Header As PageArea = New PageArea()
End Class

Public Class PdfDocumentOptions
    Public Sub New()
    End Sub
    Public Property Application As String
End Class

Public Class PdfExportOptions
    Public Sub New()
    End Sub
    Public ReadOnly Property DocumentOptions As PdfDocumentOptions = New PdfDocumentOptions()
End Class

Public Class PrintPreviewExportOptions
    Public Sub New()
    End Sub
    Public Property ActionAfterExport As ActionAfterExport
    Public Property SaveMode As SaveMode
    Public Property ShowOptionsBeforeExport As Boolean
End Class

Public Class PrintableComponentLink
    Inherits DevExpress.XtraPrinting.LinkBase
    Public Sub New()
    End Sub
    Public Property Component As IPrintable
End Class

Public Class PrintingSystem
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public ReadOnly Property Document As Document = New Document()
    Public ReadOnly Property ExportOptions As ExportOptions = New ExportOptions()
    Public ReadOnly Property Links As LinkCollection = New LinkCollection()
    Public ReadOnly Property PageSettings As XtraPageSettings = New XtraPageSettings()
    Public Sub PrintDlg()
    End Sub
    Public Event PageSettingsChanged As EventHandler
End Class

Public Enum PrintingSystemCommand
    ClosePreview
    Customize
    DocumentMap
    EditPageHF
    ExportCsv
    ExportFile
    ExportGraphic
    ExportHtm
    ExportMht
    ExportPdf
    ExportRtf
    ExportTxt
    ExportXls
    FillBackground
    Find
    HandTool
    Magnifier
    MultiplePages
    Open
    PageMargins
    PageOrientation
    PageSetup
    PaperSize
    Pointer
    Print
    PrintDirect
    Save
    Scale
    SendCsv
    SendFile
    SendGraphic
    SendMht
    SendPdf
    SendRtf
    SendTxt
    SendXls
    ShowFirstPage
    ShowLastPage
    ShowNextPage
    ShowPrevPage
    Watermark
    Zoom
    ZoomIn
    ZoomOut
End Enum

Public Enum SaveMode
    UsingSaveFileDialog
End Enum

Public Class XtraPageSettings
    Public Sub New()
    End Sub
    Public Property Landscape As Boolean
    Public Property Margins As Margins
End Class

End Namespace
