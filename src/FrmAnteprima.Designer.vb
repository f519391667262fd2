<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnteprima
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.PrintControl1 = New DevExpress.XtraPrinting.Control.PrintControl
        Me.PrintRibbonController1 = New DevExpress.XtraPrinting.Preview.PrintRibbonController
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.cmdBookmarks = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdFind = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdOptions = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdPrint = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdQuickPrint = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdCustomMargins = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdHeaderFooter = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdScale = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdPointer = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdHandTool = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdMagnifier = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdZoomOut = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdZoomIn = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdZoom = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdFirstPage = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdPreviousPage = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdNextPage = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdLastPage = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdManyPages = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdPageColor = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdWatermark = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportTo = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdEmailAs = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdClosePrintPreview = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdOrientation = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSize = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdMargins = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSendPdf = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSentTxt = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSendCsv = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSendMht = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSendXls = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSendRtf = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSendGraphic = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportPdf = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportHtml = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportTxt = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportCsv = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportMht = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportXls = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportRtf = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdExportGraphic = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdOpen = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.cmdSave = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewStaticItem1 = New DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
        Me.PrintPreviewStaticItem2 = New DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
        Me.PrintPreviewStaticItem3 = New DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
        Me.PrintPreviewRibbonPage1 = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPage
        Me.PrintPreviewRibbonPageGroupDocument = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
        Me.PrintPreviewRibbonPageGroup2 = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
        Me.PrintPreviewRibbonPageGroup3 = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
        Me.PrintPreviewRibbonPageGroup4 = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
        Me.PrintPreviewRibbonPageGroup5 = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
        Me.PrintPreviewRibbonPageGroupPageBackground = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
        Me.PrintPreviewRibbonPageGroup7 = New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        CType(Me.PrintRibbonController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintControl1
        '
        Me.PrintControl1.BackColor = System.Drawing.Color.Empty
        Me.PrintControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintControl1.ForeColor = System.Drawing.Color.Empty
        Me.PrintControl1.IsMetric = True
        Me.PrintControl1.Location = New System.Drawing.Point(0, 95)
        Me.PrintControl1.Name = "PrintControl1"
        Me.PrintControl1.Size = New System.Drawing.Size(1002, 500)
        Me.PrintControl1.TabIndex = 0
        '
        'PrintRibbonController1
        '
        Me.PrintRibbonController1.PrintControl = Me.PrintControl1
        Me.PrintRibbonController1.RibbonControl = Me.RibbonControl1
        Me.PrintRibbonController1.RibbonStatusBar = Me.RibbonStatusBar1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonKeyTip = ""
        Me.RibbonControl1.ApplicationIcon = Nothing
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdBookmarks, Me.cmdFind, Me.cmdOptions, Me.cmdPrint, Me.cmdQuickPrint, Me.cmdCustomMargins, Me.cmdHeaderFooter, Me.cmdScale, Me.cmdPointer, Me.cmdHandTool, Me.cmdMagnifier, Me.cmdZoomOut, Me.cmdZoomIn, Me.cmdZoom, Me.cmdFirstPage, Me.cmdPreviousPage, Me.cmdNextPage, Me.cmdLastPage, Me.cmdManyPages, Me.cmdPageColor, Me.cmdWatermark, Me.cmdExportTo, Me.cmdEmailAs, Me.cmdClosePrintPreview, Me.cmdOrientation, Me.cmdSize, Me.cmdMargins, Me.cmdSendPdf, Me.cmdSentTxt, Me.cmdSendCsv, Me.cmdSendMht, Me.cmdSendXls, Me.cmdSendRtf, Me.cmdSendGraphic, Me.cmdExportPdf, Me.cmdExportHtml, Me.cmdExportTxt, Me.cmdExportCsv, Me.cmdExportMht, Me.cmdExportXls, Me.cmdExportRtf, Me.cmdExportGraphic, Me.cmdOpen, Me.cmdSave, Me.PrintPreviewStaticItem1, Me.PrintPreviewStaticItem2, Me.PrintPreviewStaticItem3})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.PrintPreviewRibbonPage1})
        Me.RibbonControl1.SelectedPage = Me.PrintPreviewRibbonPage1
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.[Show]
        Me.RibbonControl1.Size = New System.Drawing.Size(1002, 95)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'cmdBookmarks
        '
        Me.cmdBookmarks.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdBookmarks.Caption = "Bookmarks"
        Me.cmdBookmarks.Command = DevExpress.XtraPrinting.PrintingSystemCommand.DocumentMap
        Me.cmdBookmarks.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdBookmarks.Enabled = False
        Me.cmdBookmarks.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_DocumentMap, System.Drawing.Image)
        Me.cmdBookmarks.Id = 0
        Me.cmdBookmarks.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_DocumentMapLarge, System.Drawing.Image)
        Me.cmdBookmarks.Name = "cmdBookmarks"
        SuperToolTip1.FixedTooltipWidth = True
        ToolTipTitleItem1.Text = "Document Map"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Open the Document Map, which allows you to navigate through a structural view of" & _
            " the document."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.MaxWidth = 210
        Me.cmdBookmarks.SuperTip = SuperToolTip1
        '
        'cmdFind
        '
        Me.cmdFind.Caption = "Find"
        Me.cmdFind.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Find
        Me.cmdFind.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdFind.Enabled = False
        Me.cmdFind.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Find, System.Drawing.Image)
        Me.cmdFind.Id = 1
        Me.cmdFind.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_FindLarge, System.Drawing.Image)
        Me.cmdFind.Name = "cmdFind"
        SuperToolTip2.FixedTooltipWidth = True
        ToolTipTitleItem2.Text = "Find"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Show the Find dialog to find text in the document."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.MaxWidth = 210
        Me.cmdFind.SuperTip = SuperToolTip2
        '
        'cmdOptions
        '
        Me.cmdOptions.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdOptions.Caption = "Options"
        Me.cmdOptions.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Customize
        Me.cmdOptions.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdOptions.Enabled = False
        Me.cmdOptions.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Customize, System.Drawing.Image)
        Me.cmdOptions.Id = 2
        Me.cmdOptions.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_CustomizeLarge, System.Drawing.Image)
        Me.cmdOptions.Name = "cmdOptions"
        SuperToolTip3.FixedTooltipWidth = True
        ToolTipTitleItem3.Text = "Options"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Open the Printable Component Editor dialog, in which you can change printing opti" & _
            "ons."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.MaxWidth = 210
        Me.cmdOptions.SuperTip = SuperToolTip3
        '
        'cmdPrint
        '
        Me.cmdPrint.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdPrint.Caption = "Print"
        Me.cmdPrint.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Print
        Me.cmdPrint.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Print, System.Drawing.Image)
        Me.cmdPrint.Id = 3
        Me.cmdPrint.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PrintLarge, System.Drawing.Image)
        Me.cmdPrint.Name = "cmdPrint"
        SuperToolTip4.FixedTooltipWidth = True
        ToolTipTitleItem4.Text = "Print (Ctrl+P)"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Select a printer, number of copies and other printing options before printing."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.MaxWidth = 210
        Me.cmdPrint.SuperTip = SuperToolTip4
        '
        'cmdQuickPrint
        '
        Me.cmdQuickPrint.Caption = "Quick Print"
        Me.cmdQuickPrint.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PrintDirect
        Me.cmdQuickPrint.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdQuickPrint.Enabled = False
        Me.cmdQuickPrint.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PrintDirect, System.Drawing.Image)
        Me.cmdQuickPrint.Id = 4
        Me.cmdQuickPrint.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PrintDirectLarge, System.Drawing.Image)
        Me.cmdQuickPrint.Name = "cmdQuickPrint"
        SuperToolTip5.FixedTooltipWidth = True
        ToolTipTitleItem5.Text = "Quick Print"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Send the document directly to the default printer without making changes."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.MaxWidth = 210
        Me.cmdQuickPrint.SuperTip = SuperToolTip5
        '
        'cmdCustomMargins
        '
        Me.cmdCustomMargins.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdCustomMargins.Caption = "Custom Margins..."
        Me.cmdCustomMargins.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageSetup
        Me.cmdCustomMargins.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdCustomMargins.Enabled = False
        Me.cmdCustomMargins.Id = 5
        Me.cmdCustomMargins.Name = "cmdCustomMargins"
        SuperToolTip6.FixedTooltipWidth = True
        ToolTipTitleItem6.Text = "Page Setup"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Show the Page Setup dialog."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.MaxWidth = 210
        Me.cmdCustomMargins.SuperTip = SuperToolTip6
        '
        'cmdHeaderFooter
        '
        Me.cmdHeaderFooter.Caption = "Header/Footer"
        Me.cmdHeaderFooter.Command = DevExpress.XtraPrinting.PrintingSystemCommand.EditPageHF
        Me.cmdHeaderFooter.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdHeaderFooter.Enabled = False
        Me.cmdHeaderFooter.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_EditPageHF, System.Drawing.Image)
        Me.cmdHeaderFooter.Id = 6
        Me.cmdHeaderFooter.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_EditPageHFLarge, System.Drawing.Image)
        Me.cmdHeaderFooter.Name = "cmdHeaderFooter"
        SuperToolTip7.FixedTooltipWidth = True
        ToolTipTitleItem7.Text = "Header and Footer"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Edit the header and footer of the document."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.MaxWidth = 210
        Me.cmdHeaderFooter.SuperTip = SuperToolTip7
        '
        'cmdScale
        '
        Me.cmdScale.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdScale.Caption = "Scale"
        Me.cmdScale.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Scale
        Me.cmdScale.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdScale.Enabled = False
        Me.cmdScale.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Scale, System.Drawing.Image)
        Me.cmdScale.Id = 7
        Me.cmdScale.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ScaleLarge, System.Drawing.Image)
        Me.cmdScale.Name = "cmdScale"
        SuperToolTip8.FixedTooltipWidth = True
        ToolTipTitleItem8.Text = "Scale"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Stretch or shrink the printed output to a percentage of its actual size."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.MaxWidth = 210
        Me.cmdScale.SuperTip = SuperToolTip8
        '
        'cmdPointer
        '
        Me.cmdPointer.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdPointer.Caption = "Pointer"
        Me.cmdPointer.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Pointer
        Me.cmdPointer.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdPointer.Down = True
        Me.cmdPointer.Enabled = False
        Me.cmdPointer.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Pointer, System.Drawing.Image)
        Me.cmdPointer.GroupIndex = 1
        Me.cmdPointer.Id = 8
        Me.cmdPointer.Name = "cmdPointer"
        Me.cmdPointer.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        SuperToolTip9.FixedTooltipWidth = True
        ToolTipTitleItem9.Text = "Mouse Pointer"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Show the mouse pointer."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.MaxWidth = 210
        Me.cmdPointer.SuperTip = SuperToolTip9
        '
        'cmdHandTool
        '
        Me.cmdHandTool.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdHandTool.Caption = "Hand Tool"
        Me.cmdHandTool.Command = DevExpress.XtraPrinting.PrintingSystemCommand.HandTool
        Me.cmdHandTool.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdHandTool.Enabled = False
        Me.cmdHandTool.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_HandTool, System.Drawing.Image)
        Me.cmdHandTool.GroupIndex = 1
        Me.cmdHandTool.Id = 9
        Me.cmdHandTool.Name = "cmdHandTool"
        Me.cmdHandTool.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        SuperToolTip10.FixedTooltipWidth = True
        ToolTipTitleItem10.Text = "Hand Tool"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Invoke the Hand tool to manually scroll through pages."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.MaxWidth = 210
        Me.cmdHandTool.SuperTip = SuperToolTip10
        '
        'cmdMagnifier
        '
        Me.cmdMagnifier.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdMagnifier.Caption = "Magnifier"
        Me.cmdMagnifier.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Magnifier
        Me.cmdMagnifier.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdMagnifier.Enabled = False
        Me.cmdMagnifier.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Magnifier, System.Drawing.Image)
        Me.cmdMagnifier.GroupIndex = 1
        Me.cmdMagnifier.Id = 10
        Me.cmdMagnifier.Name = "cmdMagnifier"
        Me.cmdMagnifier.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        SuperToolTip11.FixedTooltipWidth = True
        ToolTipTitleItem11.Text = "Magnifier"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Invoke the Magnifier tool." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking once on a document zooms it so that a single " & _
            "page becomes entirely visible, while clicking another time zooms it to 100% of th" & _
            "e normal size."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.MaxWidth = 210
        Me.cmdMagnifier.SuperTip = SuperToolTip11
        '
        'cmdZoomOut
        '
        Me.cmdZoomOut.Caption = "Zoom Out"
        Me.cmdZoomOut.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomOut
        Me.cmdZoomOut.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdZoomOut.Enabled = False
        Me.cmdZoomOut.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ZoomOut, System.Drawing.Image)
        Me.cmdZoomOut.Id = 11
        Me.cmdZoomOut.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ZoomOutLarge, System.Drawing.Image)
        Me.cmdZoomOut.Name = "cmdZoomOut"
        SuperToolTip12.FixedTooltipWidth = True
        ToolTipTitleItem12.Text = "Zoom Out"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Zoom out to see more of the page at a reduced size."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.MaxWidth = 210
        Me.cmdZoomOut.SuperTip = SuperToolTip12
        '
        'cmdZoomIn
        '
        Me.cmdZoomIn.Caption = "Zoom In"
        Me.cmdZoomIn.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomIn
        Me.cmdZoomIn.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdZoomIn.Enabled = False
        Me.cmdZoomIn.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ZoomIn, System.Drawing.Image)
        Me.cmdZoomIn.Id = 12
        Me.cmdZoomIn.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ZoomInLarge, System.Drawing.Image)
        Me.cmdZoomIn.Name = "cmdZoomIn"
        SuperToolTip13.FixedTooltipWidth = True
        ToolTipTitleItem13.Text = "Zoom In"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Zoom in to get a close-up view of the document."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.MaxWidth = 210
        Me.cmdZoomIn.SuperTip = SuperToolTip13
        '
        'cmdZoom
        '
        Me.cmdZoom.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdZoom.Caption = "Zoom"
        Me.cmdZoom.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Zoom
        Me.cmdZoom.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdZoom.Enabled = False
        Me.cmdZoom.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Zoom, System.Drawing.Image)
        Me.cmdZoom.Id = 13
        Me.cmdZoom.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ZoomLarge, System.Drawing.Image)
        Me.cmdZoom.Name = "cmdZoom"
        SuperToolTip14.FixedTooltipWidth = True
        ToolTipTitleItem14.Text = "Zoom"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Change the zoom level of the document preview."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.MaxWidth = 210
        Me.cmdZoom.SuperTip = SuperToolTip14
        '
        'cmdFirstPage
        '
        Me.cmdFirstPage.Caption = "First Page"
        Me.cmdFirstPage.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowFirstPage
        Me.cmdFirstPage.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdFirstPage.Enabled = False
        Me.cmdFirstPage.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowFirstPage, System.Drawing.Image)
        Me.cmdFirstPage.Id = 14
        Me.cmdFirstPage.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowFirstPageLarge, System.Drawing.Image)
        Me.cmdFirstPage.Name = "cmdFirstPage"
        SuperToolTip15.FixedTooltipWidth = True
        ToolTipTitleItem15.Text = "First Page (Ctrl+Home)"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Navigate to the first page of the document."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        SuperToolTip15.MaxWidth = 210
        Me.cmdFirstPage.SuperTip = SuperToolTip15
        '
        'cmdPreviousPage
        '
        Me.cmdPreviousPage.Caption = "Previous Page"
        Me.cmdPreviousPage.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowPrevPage
        Me.cmdPreviousPage.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdPreviousPage.Enabled = False
        Me.cmdPreviousPage.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowPrevPage, System.Drawing.Image)
        Me.cmdPreviousPage.Id = 15
        Me.cmdPreviousPage.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowPrevPageLarge, System.Drawing.Image)
        Me.cmdPreviousPage.Name = "cmdPreviousPage"
        SuperToolTip16.FixedTooltipWidth = True
        ToolTipTitleItem16.Text = "Previous Page (PageUp)"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Navigate to the previous page of the document."
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        SuperToolTip16.MaxWidth = 210
        Me.cmdPreviousPage.SuperTip = SuperToolTip16
        '
        'cmdNextPage
        '
        Me.cmdNextPage.Caption = "Next  Page "
        Me.cmdNextPage.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowNextPage
        Me.cmdNextPage.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdNextPage.Enabled = False
        Me.cmdNextPage.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowNextPage, System.Drawing.Image)
        Me.cmdNextPage.Id = 16
        Me.cmdNextPage.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowNextPageLarge, System.Drawing.Image)
        Me.cmdNextPage.Name = "cmdNextPage"
        SuperToolTip17.FixedTooltipWidth = True
        ToolTipTitleItem17.Text = "Next Page (PageDown)"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Navigate to the next page of the document."
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        SuperToolTip17.MaxWidth = 210
        Me.cmdNextPage.SuperTip = SuperToolTip17
        '
        'cmdLastPage
        '
        Me.cmdLastPage.Caption = "Last  Page "
        Me.cmdLastPage.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowLastPage
        Me.cmdLastPage.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdLastPage.Enabled = False
        Me.cmdLastPage.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowLastPage, System.Drawing.Image)
        Me.cmdLastPage.Id = 17
        Me.cmdLastPage.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ShowLastPageLarge, System.Drawing.Image)
        Me.cmdLastPage.Name = "cmdLastPage"
        SuperToolTip18.FixedTooltipWidth = True
        ToolTipTitleItem18.Text = "Last Page (Ctrl+End)"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Navigate to the last page of the document."
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        SuperToolTip18.MaxWidth = 210
        Me.cmdLastPage.SuperTip = SuperToolTip18
        '
        'cmdManyPages
        '
        Me.cmdManyPages.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdManyPages.Caption = "Many Pages"
        Me.cmdManyPages.Command = DevExpress.XtraPrinting.PrintingSystemCommand.MultiplePages
        Me.cmdManyPages.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdManyPages.Enabled = False
        Me.cmdManyPages.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_MultiplePages, System.Drawing.Image)
        Me.cmdManyPages.Id = 18
        Me.cmdManyPages.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_MultiplePagesLarge, System.Drawing.Image)
        Me.cmdManyPages.Name = "cmdManyPages"
        SuperToolTip19.FixedTooltipWidth = True
        ToolTipTitleItem19.Text = "View Many Pages"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Choose the page layout to arrange the document pages in preview."
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        SuperToolTip19.MaxWidth = 210
        Me.cmdManyPages.SuperTip = SuperToolTip19
        '
        'cmdPageColor
        '
        Me.cmdPageColor.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdPageColor.Caption = "Page Color"
        Me.cmdPageColor.Command = DevExpress.XtraPrinting.PrintingSystemCommand.FillBackground
        Me.cmdPageColor.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdPageColor.Enabled = False
        Me.cmdPageColor.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_FillBackground, System.Drawing.Image)
        Me.cmdPageColor.Id = 19
        Me.cmdPageColor.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_FillBackgroundLarge, System.Drawing.Image)
        Me.cmdPageColor.Name = "cmdPageColor"
        SuperToolTip20.FixedTooltipWidth = True
        ToolTipTitleItem20.Text = "Background Color"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Choose a color for the background of the document pages."
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        SuperToolTip20.MaxWidth = 210
        Me.cmdPageColor.SuperTip = SuperToolTip20
        '
        'cmdWatermark
        '
        Me.cmdWatermark.Caption = "Watermark"
        Me.cmdWatermark.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Watermark
        Me.cmdWatermark.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdWatermark.Enabled = False
        Me.cmdWatermark.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Watermark, System.Drawing.Image)
        Me.cmdWatermark.Id = 20
        Me.cmdWatermark.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_WatermarkLarge, System.Drawing.Image)
        Me.cmdWatermark.Name = "cmdWatermark"
        SuperToolTip21.FixedTooltipWidth = True
        ToolTipTitleItem21.Text = "Watermark"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Insert ghosted text or image behind the content of a page." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is often used to indicate tha" & _
            "t a document is to be treated specially."
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        SuperToolTip21.MaxWidth = 210
        Me.cmdWatermark.SuperTip = SuperToolTip21
        '
        'cmdExportTo
        '
        Me.cmdExportTo.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdExportTo.Caption = "Export To"
        Me.cmdExportTo.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportFile
        Me.cmdExportTo.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportTo.Enabled = False
        Me.cmdExportTo.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportFile, System.Drawing.Image)
        Me.cmdExportTo.Id = 21
        Me.cmdExportTo.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportFileLarge, System.Drawing.Image)
        Me.cmdExportTo.Name = "cmdExportTo"
        SuperToolTip22.FixedTooltipWidth = True
        ToolTipTitleItem22.Text = "Export To..."
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Export the current document in one of the available formats, and save it to the f" & _
            "ile on a disk."
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        SuperToolTip22.MaxWidth = 210
        Me.cmdExportTo.SuperTip = SuperToolTip22
        '
        'cmdEmailAs
        '
        Me.cmdEmailAs.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdEmailAs.Caption = "E-Mail As"
        Me.cmdEmailAs.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendFile
        Me.cmdEmailAs.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdEmailAs.Enabled = False
        Me.cmdEmailAs.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendFile, System.Drawing.Image)
        Me.cmdEmailAs.Id = 22
        Me.cmdEmailAs.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendFileLarge, System.Drawing.Image)
        Me.cmdEmailAs.Name = "cmdEmailAs"
        SuperToolTip23.FixedTooltipWidth = True
        ToolTipTitleItem23.Text = "E-Mail As..."
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Export the current document in one of the available formats, and attach it to the" & _
            " e-mail."
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        SuperToolTip23.MaxWidth = 210
        Me.cmdEmailAs.SuperTip = SuperToolTip23
        '
        'cmdClosePrintPreview
        '
        Me.cmdClosePrintPreview.Caption = "Close Print Preview"
        Me.cmdClosePrintPreview.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ClosePreview
        Me.cmdClosePrintPreview.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdClosePrintPreview.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ClosePreview, System.Drawing.Image)
        Me.cmdClosePrintPreview.Id = 23
        Me.cmdClosePrintPreview.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ClosePreviewLarge, System.Drawing.Image)
        Me.cmdClosePrintPreview.Name = "cmdClosePrintPreview"
        SuperToolTip24.FixedTooltipWidth = True
        ToolTipTitleItem24.Text = "Close Print Preview"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Close Print Preview of the document."
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        SuperToolTip24.MaxWidth = 210
        Me.cmdClosePrintPreview.SuperTip = SuperToolTip24
        '
        'cmdOrientation
        '
        Me.cmdOrientation.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdOrientation.Caption = "Orientation"
        Me.cmdOrientation.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageOrientation
        Me.cmdOrientation.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdOrientation.Enabled = False
        Me.cmdOrientation.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PageOrientation, System.Drawing.Image)
        Me.cmdOrientation.Id = 24
        Me.cmdOrientation.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PageOrientationLarge, System.Drawing.Image)
        Me.cmdOrientation.Name = "cmdOrientation"
        SuperToolTip25.FixedTooltipWidth = True
        ToolTipTitleItem25.Text = "Page Orientation"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Switch the pages between portrait and landscape layouts."
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipItem25)
        SuperToolTip25.MaxWidth = 210
        Me.cmdOrientation.SuperTip = SuperToolTip25
        '
        'cmdSize
        '
        Me.cmdSize.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdSize.Caption = "Size"
        Me.cmdSize.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PaperSize
        Me.cmdSize.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSize.Enabled = False
        Me.cmdSize.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PaperSize, System.Drawing.Image)
        Me.cmdSize.Id = 25
        Me.cmdSize.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PaperSizeLarge, System.Drawing.Image)
        Me.cmdSize.Name = "cmdSize"
        SuperToolTip26.FixedTooltipWidth = True
        ToolTipTitleItem26.Text = "Page Size"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Choose the paper size of the document."
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipItem26)
        SuperToolTip26.MaxWidth = 210
        Me.cmdSize.SuperTip = SuperToolTip26
        '
        'cmdMargins
        '
        Me.cmdMargins.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdMargins.Caption = "Margins"
        Me.cmdMargins.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageMargins
        Me.cmdMargins.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdMargins.Enabled = False
        Me.cmdMargins.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PageMargins, System.Drawing.Image)
        Me.cmdMargins.Id = 26
        Me.cmdMargins.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PageMarginsLarge, System.Drawing.Image)
        Me.cmdMargins.Name = "cmdMargins"
        SuperToolTip27.FixedTooltipWidth = True
        ToolTipTitleItem27.Text = "Page Margins"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Select the margin sizes for the entire document." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To apply specific margin siz" & _
            "es to the document, click Custom Margins."
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipItem27)
        SuperToolTip27.MaxWidth = 210
        Me.cmdMargins.SuperTip = SuperToolTip27
        '
        'cmdSendPdf
        '
        Me.cmdSendPdf.Caption = "PDF File"
        Me.cmdSendPdf.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendPdf
        Me.cmdSendPdf.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSendPdf.Description = "Adobe Portable Document Format"
        Me.cmdSendPdf.Enabled = False
        Me.cmdSendPdf.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendPdf, System.Drawing.Image)
        Me.cmdSendPdf.Id = 27
        Me.cmdSendPdf.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendPdfLarge, System.Drawing.Image)
        Me.cmdSendPdf.Name = "cmdSendPdf"
        SuperToolTip28.FixedTooltipWidth = True
        ToolTipTitleItem28.Text = "E-Mail As PDF"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Export the document to PDF and attach it to the e-mail."
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipItem28)
        SuperToolTip28.MaxWidth = 210
        Me.cmdSendPdf.SuperTip = SuperToolTip28
        '
        'cmdSentTxt
        '
        Me.cmdSentTxt.Caption = "Text File"
        Me.cmdSentTxt.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendTxt
        Me.cmdSentTxt.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSentTxt.Description = "Plain Text"
        Me.cmdSentTxt.Enabled = False
        Me.cmdSentTxt.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendTxt, System.Drawing.Image)
        Me.cmdSentTxt.Id = 28
        Me.cmdSentTxt.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendTxtLarge, System.Drawing.Image)
        Me.cmdSentTxt.Name = "cmdSentTxt"
        SuperToolTip29.FixedTooltipWidth = True
        ToolTipTitleItem29.Text = "E-Mail As Text"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Export the document to Text and attach it to the e-mail."
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipItem29)
        SuperToolTip29.MaxWidth = 210
        Me.cmdSentTxt.SuperTip = SuperToolTip29
        '
        'cmdSendCsv
        '
        Me.cmdSendCsv.Caption = "CSV File"
        Me.cmdSendCsv.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendCsv
        Me.cmdSendCsv.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSendCsv.Description = "Comma-Separated Values Text"
        Me.cmdSendCsv.Enabled = False
        Me.cmdSendCsv.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendCsv, System.Drawing.Image)
        Me.cmdSendCsv.Id = 29
        Me.cmdSendCsv.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendCsvLarge, System.Drawing.Image)
        Me.cmdSendCsv.Name = "cmdSendCsv"
        SuperToolTip30.FixedTooltipWidth = True
        ToolTipTitleItem30.Text = "E-Mail As CSV"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Export the document to CSV and attach it to the e-mail."
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipItem30)
        SuperToolTip30.MaxWidth = 210
        Me.cmdSendCsv.SuperTip = SuperToolTip30
        '
        'cmdSendMht
        '
        Me.cmdSendMht.Caption = "MHT File"
        Me.cmdSendMht.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendMht
        Me.cmdSendMht.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSendMht.Description = "Single File Web Page"
        Me.cmdSendMht.Enabled = False
        Me.cmdSendMht.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendMht, System.Drawing.Image)
        Me.cmdSendMht.Id = 30
        Me.cmdSendMht.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendMhtLarge, System.Drawing.Image)
        Me.cmdSendMht.Name = "cmdSendMht"
        SuperToolTip31.FixedTooltipWidth = True
        ToolTipTitleItem31.Text = "E-Mail As MHT"
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "Export the document to MHT and attach it to the e-mail."
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipItem31)
        SuperToolTip31.MaxWidth = 210
        Me.cmdSendMht.SuperTip = SuperToolTip31
        '
        'cmdSendXls
        '
        Me.cmdSendXls.Caption = "Excel File"
        Me.cmdSendXls.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendXls
        Me.cmdSendXls.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSendXls.Description = "Microsoft Excel Workbook"
        Me.cmdSendXls.Enabled = False
        Me.cmdSendXls.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendXls, System.Drawing.Image)
        Me.cmdSendXls.Id = 31
        Me.cmdSendXls.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendXlsLarge, System.Drawing.Image)
        Me.cmdSendXls.Name = "cmdSendXls"
        SuperToolTip32.FixedTooltipWidth = True
        ToolTipTitleItem32.Text = "E-Mail As XLS"
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "Export the document to XLS and attach it to the e-mail."
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipItem32)
        SuperToolTip32.MaxWidth = 210
        Me.cmdSendXls.SuperTip = SuperToolTip32
        '
        'cmdSendRtf
        '
        Me.cmdSendRtf.Caption = "RTF File"
        Me.cmdSendRtf.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendRtf
        Me.cmdSendRtf.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSendRtf.Description = "Rich Text Format"
        Me.cmdSendRtf.Enabled = False
        Me.cmdSendRtf.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendRtf, System.Drawing.Image)
        Me.cmdSendRtf.Id = 32
        Me.cmdSendRtf.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendRtfLarge, System.Drawing.Image)
        Me.cmdSendRtf.Name = "cmdSendRtf"
        SuperToolTip33.FixedTooltipWidth = True
        ToolTipTitleItem33.Text = "E-Mail As RTF"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = "Export the document to RTF and attach it to the e-mail."
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipItem33)
        SuperToolTip33.MaxWidth = 210
        Me.cmdSendRtf.SuperTip = SuperToolTip33
        '
        'cmdSendGraphic
        '
        Me.cmdSendGraphic.Caption = "Image File"
        Me.cmdSendGraphic.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendGraphic
        Me.cmdSendGraphic.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSendGraphic.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.cmdSendGraphic.Enabled = False
        Me.cmdSendGraphic.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendGraphic, System.Drawing.Image)
        Me.cmdSendGraphic.Id = 33
        Me.cmdSendGraphic.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SendGraphicLarge, System.Drawing.Image)
        Me.cmdSendGraphic.Name = "cmdSendGraphic"
        SuperToolTip34.FixedTooltipWidth = True
        ToolTipTitleItem34.Text = "E-Mail As Image"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Export the document to Image and attach it to the e-mail."
        SuperToolTip34.Items.Add(ToolTipTitleItem34)
        SuperToolTip34.Items.Add(ToolTipItem34)
        SuperToolTip34.MaxWidth = 210
        Me.cmdSendGraphic.SuperTip = SuperToolTip34
        '
        'cmdExportPdf
        '
        Me.cmdExportPdf.Caption = "PDF File"
        Me.cmdExportPdf.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportPdf
        Me.cmdExportPdf.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportPdf.Description = "Adobe Portable Document Format"
        Me.cmdExportPdf.Enabled = False
        Me.cmdExportPdf.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportPdf, System.Drawing.Image)
        Me.cmdExportPdf.Id = 34
        Me.cmdExportPdf.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportPdfLarge, System.Drawing.Image)
        Me.cmdExportPdf.Name = "cmdExportPdf"
        SuperToolTip35.FixedTooltipWidth = True
        ToolTipTitleItem35.Text = "Export to PDF"
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "Export the document to PDF and save it to the file on a disk."
        SuperToolTip35.Items.Add(ToolTipTitleItem35)
        SuperToolTip35.Items.Add(ToolTipItem35)
        SuperToolTip35.MaxWidth = 210
        Me.cmdExportPdf.SuperTip = SuperToolTip35
        '
        'cmdExportHtml
        '
        Me.cmdExportHtml.Caption = "HTML File"
        Me.cmdExportHtml.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportHtm
        Me.cmdExportHtml.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportHtml.Description = "Web Page"
        Me.cmdExportHtml.Enabled = False
        Me.cmdExportHtml.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportHtm, System.Drawing.Image)
        Me.cmdExportHtml.Id = 35
        Me.cmdExportHtml.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportHtmLarge, System.Drawing.Image)
        Me.cmdExportHtml.Name = "cmdExportHtml"
        SuperToolTip36.FixedTooltipWidth = True
        ToolTipTitleItem36.Text = "Export to HTML"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Export the document to HTML and save it to the file on a disk."
        SuperToolTip36.Items.Add(ToolTipTitleItem36)
        SuperToolTip36.Items.Add(ToolTipItem36)
        SuperToolTip36.MaxWidth = 210
        Me.cmdExportHtml.SuperTip = SuperToolTip36
        '
        'cmdExportTxt
        '
        Me.cmdExportTxt.Caption = "Text File"
        Me.cmdExportTxt.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportTxt
        Me.cmdExportTxt.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportTxt.Description = "Plain Text"
        Me.cmdExportTxt.Enabled = False
        Me.cmdExportTxt.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportTxt, System.Drawing.Image)
        Me.cmdExportTxt.Id = 36
        Me.cmdExportTxt.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportTxtLarge, System.Drawing.Image)
        Me.cmdExportTxt.Name = "cmdExportTxt"
        SuperToolTip37.FixedTooltipWidth = True
        ToolTipTitleItem37.Text = "Export to Text"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Export the document to Text and save it to the file on a disk."
        SuperToolTip37.Items.Add(ToolTipTitleItem37)
        SuperToolTip37.Items.Add(ToolTipItem37)
        SuperToolTip37.MaxWidth = 210
        Me.cmdExportTxt.SuperTip = SuperToolTip37
        '
        'cmdExportCsv
        '
        Me.cmdExportCsv.Caption = "CSV File"
        Me.cmdExportCsv.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportCsv
        Me.cmdExportCsv.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportCsv.Description = "Comma-Separated Values Text"
        Me.cmdExportCsv.Enabled = False
        Me.cmdExportCsv.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportCsv, System.Drawing.Image)
        Me.cmdExportCsv.Id = 37
        Me.cmdExportCsv.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportCsvLarge, System.Drawing.Image)
        Me.cmdExportCsv.Name = "cmdExportCsv"
        SuperToolTip38.FixedTooltipWidth = True
        ToolTipTitleItem38.Text = "Export to CSV"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Export the document to CSV and save it to the file on a disk."
        SuperToolTip38.Items.Add(ToolTipTitleItem38)
        SuperToolTip38.Items.Add(ToolTipItem38)
        SuperToolTip38.MaxWidth = 210
        Me.cmdExportCsv.SuperTip = SuperToolTip38
        '
        'cmdExportMht
        '
        Me.cmdExportMht.Caption = "MHT File"
        Me.cmdExportMht.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportMht
        Me.cmdExportMht.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportMht.Description = "Single File Web Page"
        Me.cmdExportMht.Enabled = False
        Me.cmdExportMht.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportMht, System.Drawing.Image)
        Me.cmdExportMht.Id = 38
        Me.cmdExportMht.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportMhtLarge, System.Drawing.Image)
        Me.cmdExportMht.Name = "cmdExportMht"
        SuperToolTip39.FixedTooltipWidth = True
        ToolTipTitleItem39.Text = "Export to MHT"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Export the document to MHT and save it to the file on a disk."
        SuperToolTip39.Items.Add(ToolTipTitleItem39)
        SuperToolTip39.Items.Add(ToolTipItem39)
        SuperToolTip39.MaxWidth = 210
        Me.cmdExportMht.SuperTip = SuperToolTip39
        '
        'cmdExportXls
        '
        Me.cmdExportXls.Caption = "Excel File"
        Me.cmdExportXls.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportXls
        Me.cmdExportXls.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportXls.Description = "Microsoft Excel Workbook"
        Me.cmdExportXls.Enabled = False
        Me.cmdExportXls.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportXls, System.Drawing.Image)
        Me.cmdExportXls.Id = 39
        Me.cmdExportXls.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportXlsLarge, System.Drawing.Image)
        Me.cmdExportXls.Name = "cmdExportXls"
        SuperToolTip40.FixedTooltipWidth = True
        ToolTipTitleItem40.Text = "Export to XLS"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Export the document to XLS and save it to the file on a disk."
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        SuperToolTip40.MaxWidth = 210
        Me.cmdExportXls.SuperTip = SuperToolTip40
        '
        'cmdExportRtf
        '
        Me.cmdExportRtf.Caption = "RTF File"
        Me.cmdExportRtf.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportRtf
        Me.cmdExportRtf.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportRtf.Description = "Rich Text Format"
        Me.cmdExportRtf.Enabled = False
        Me.cmdExportRtf.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportRtf, System.Drawing.Image)
        Me.cmdExportRtf.Id = 40
        Me.cmdExportRtf.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportRtfLarge, System.Drawing.Image)
        Me.cmdExportRtf.Name = "cmdExportRtf"
        SuperToolTip41.FixedTooltipWidth = True
        ToolTipTitleItem41.Text = "Export to RTF"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Export the document to RTF and save it to the file on a disk."
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        SuperToolTip41.MaxWidth = 210
        Me.cmdExportRtf.SuperTip = SuperToolTip41
        '
        'cmdExportGraphic
        '
        Me.cmdExportGraphic.Caption = "Image File"
        Me.cmdExportGraphic.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportGraphic
        Me.cmdExportGraphic.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdExportGraphic.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.cmdExportGraphic.Enabled = False
        Me.cmdExportGraphic.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportGraphic, System.Drawing.Image)
        Me.cmdExportGraphic.Id = 41
        Me.cmdExportGraphic.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportGraphicLarge, System.Drawing.Image)
        Me.cmdExportGraphic.Name = "cmdExportGraphic"
        SuperToolTip42.FixedTooltipWidth = True
        ToolTipTitleItem42.Text = "Export to Image"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Export the document to Image and save it to the file on a disk."
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        SuperToolTip42.MaxWidth = 210
        Me.cmdExportGraphic.SuperTip = SuperToolTip42
        '
        'cmdOpen
        '
        Me.cmdOpen.Caption = "Open"
        Me.cmdOpen.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Open
        Me.cmdOpen.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdOpen.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Open, System.Drawing.Image)
        Me.cmdOpen.Id = 42
        Me.cmdOpen.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_OpenLarge, System.Drawing.Image)
        Me.cmdOpen.Name = "cmdOpen"
        SuperToolTip43.FixedTooltipWidth = True
        ToolTipTitleItem43.Text = "Open (Ctrl + O)"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Open a document."
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        SuperToolTip43.MaxWidth = 210
        Me.cmdOpen.SuperTip = SuperToolTip43
        '
        'cmdSave
        '
        Me.cmdSave.Caption = "Save"
        Me.cmdSave.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Save
        Me.cmdSave.ContextSpecifier = Me.PrintRibbonController1
        Me.cmdSave.Enabled = False
        Me.cmdSave.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Save, System.Drawing.Image)
        Me.cmdSave.Id = 43
        Me.cmdSave.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_SaveLarge, System.Drawing.Image)
        Me.cmdSave.Name = "cmdSave"
        SuperToolTip44.FixedTooltipWidth = True
        ToolTipTitleItem44.Text = "Save (Ctrl + S)"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "Save the document."
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipItem44)
        SuperToolTip44.MaxWidth = 210
        Me.cmdSave.SuperTip = SuperToolTip44
        '
        'PrintPreviewStaticItem1
        '
        Me.PrintPreviewStaticItem1.Caption = "Current Page: none"
        Me.PrintPreviewStaticItem1.Id = 44
        Me.PrintPreviewStaticItem1.LeftIndent = 1
        Me.PrintPreviewStaticItem1.Name = "PrintPreviewStaticItem1"
        Me.PrintPreviewStaticItem1.RightIndent = 1
        Me.PrintPreviewStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem1.Type = "CurrentPageNo"
        '
        'PrintPreviewStaticItem2
        '
        Me.PrintPreviewStaticItem2.Caption = "Total Pages: 0"
        Me.PrintPreviewStaticItem2.Id = 45
        Me.PrintPreviewStaticItem2.LeftIndent = 1
        Me.PrintPreviewStaticItem2.Name = "PrintPreviewStaticItem2"
        Me.PrintPreviewStaticItem2.RightIndent = 1
        Me.PrintPreviewStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem2.Type = "TotalPageNo"
        '
        'PrintPreviewStaticItem3
        '
        Me.PrintPreviewStaticItem3.Caption = "Zoom Factor: 100%"
        Me.PrintPreviewStaticItem3.Id = 46
        Me.PrintPreviewStaticItem3.LeftIndent = 1
        Me.PrintPreviewStaticItem3.Name = "PrintPreviewStaticItem3"
        Me.PrintPreviewStaticItem3.RightIndent = 1
        Me.PrintPreviewStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem3.Type = "ZoomFactor"
        '
        'PrintPreviewRibbonPage1
        '
        Me.PrintPreviewRibbonPage1.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PrintPreviewRibbonPageGroupDocument, Me.PrintPreviewRibbonPageGroup2, Me.PrintPreviewRibbonPageGroup3, Me.PrintPreviewRibbonPageGroup4, Me.PrintPreviewRibbonPageGroup5, Me.PrintPreviewRibbonPageGroupPageBackground, Me.PrintPreviewRibbonPageGroup7})
        Me.PrintPreviewRibbonPage1.KeyTip = ""
        Me.PrintPreviewRibbonPage1.Name = "PrintPreviewRibbonPage1"
        Me.PrintPreviewRibbonPage1.Text = "Print Preview"
        '
        'PrintPreviewRibbonPageGroupDocument
        '
        Me.PrintPreviewRibbonPageGroupDocument.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPageGroupDocument.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Document, System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroupDocument.ItemLinks.Add(Me.cmdOpen)
        Me.PrintPreviewRibbonPageGroupDocument.ItemLinks.Add(Me.cmdSave)
        Me.PrintPreviewRibbonPageGroupDocument.KeyTip = ""
        Me.PrintPreviewRibbonPageGroupDocument.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Document
        Me.PrintPreviewRibbonPageGroupDocument.Name = "PrintPreviewRibbonPageGroupDocument"
        Me.PrintPreviewRibbonPageGroupDocument.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroupDocument.Text = "Document"
        '
        'PrintPreviewRibbonPageGroup2
        '
        Me.PrintPreviewRibbonPageGroup2.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPageGroup2.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PrintDirect, System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.cmdPrint)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.cmdQuickPrint)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.cmdOptions)
        Me.PrintPreviewRibbonPageGroup2.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup2.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Print
        Me.PrintPreviewRibbonPageGroup2.Name = "PrintPreviewRibbonPageGroup2"
        Me.PrintPreviewRibbonPageGroup2.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup2.Text = "Print"
        '
        'PrintPreviewRibbonPageGroup3
        '
        Me.PrintPreviewRibbonPageGroup3.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPageGroup3.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_PageMargins, System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.cmdHeaderFooter)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.cmdScale)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.cmdMargins)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.cmdOrientation)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.cmdSize)
        Me.PrintPreviewRibbonPageGroup3.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup3.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.PageSetup
        Me.PrintPreviewRibbonPageGroup3.Name = "PrintPreviewRibbonPageGroup3"
        SuperToolTip45.FixedTooltipWidth = True
        ToolTipTitleItem45.Text = "Page Setup"
        ToolTipItem45.Appearance.Image = CType(PrintRibbonControllerResources.RibbonPrintPreview_PageSetupDialog, System.Drawing.Image)
        ToolTipItem45.Appearance.Options.UseImage = True
        ToolTipItem45.Image = CType(PrintRibbonControllerResources.RibbonPrintPreview_PageSetupDialog, System.Drawing.Image)
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "Show the Page Setup dialog."
        SuperToolTip45.Items.Add(ToolTipTitleItem45)
        SuperToolTip45.Items.Add(ToolTipItem45)
        SuperToolTip45.MaxWidth = 318
        Me.PrintPreviewRibbonPageGroup3.SuperTip = SuperToolTip45
        Me.PrintPreviewRibbonPageGroup3.Text = "Page Setup"
        '
        'PrintPreviewRibbonPageGroup4
        '
        Me.PrintPreviewRibbonPageGroup4.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPageGroup4.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Find, System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.cmdFind)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.cmdBookmarks)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.cmdFirstPage, True)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.cmdPreviousPage)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.cmdNextPage)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.cmdLastPage)
        Me.PrintPreviewRibbonPageGroup4.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup4.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Navigation
        Me.PrintPreviewRibbonPageGroup4.Name = "PrintPreviewRibbonPageGroup4"
        Me.PrintPreviewRibbonPageGroup4.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup4.Text = "Navigation"
        '
        'PrintPreviewRibbonPageGroup5
        '
        Me.PrintPreviewRibbonPageGroup5.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPageGroup5.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Zoom, System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.cmdPointer)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.cmdHandTool)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.cmdMagnifier)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.cmdManyPages)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.cmdZoomOut)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.cmdZoom)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.cmdZoomIn)
        Me.PrintPreviewRibbonPageGroup5.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup5.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Zoom
        Me.PrintPreviewRibbonPageGroup5.Name = "PrintPreviewRibbonPageGroup5"
        Me.PrintPreviewRibbonPageGroup5.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup5.Text = "Zoom"
        '
        'PrintPreviewRibbonPageGroupPageBackground
        '
        Me.PrintPreviewRibbonPageGroupPageBackground.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPageGroupPageBackground.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Watermark, System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroupPageBackground.ItemLinks.Add(Me.cmdPageColor)
        Me.PrintPreviewRibbonPageGroupPageBackground.ItemLinks.Add(Me.cmdWatermark)
        Me.PrintPreviewRibbonPageGroupPageBackground.KeyTip = ""
        Me.PrintPreviewRibbonPageGroupPageBackground.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Background
        Me.PrintPreviewRibbonPageGroupPageBackground.Name = "PrintPreviewRibbonPageGroupPageBackground"
        Me.PrintPreviewRibbonPageGroupPageBackground.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroupPageBackground.Text = "Page Background"
        '
        'PrintPreviewRibbonPageGroup7
        '
        Me.PrintPreviewRibbonPageGroup7.ContextSpecifier = Me.PrintRibbonController1
        Me.PrintPreviewRibbonPageGroup7.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_ExportFile, System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup7.ItemLinks.Add(Me.cmdExportTo)
        Me.PrintPreviewRibbonPageGroup7.ItemLinks.Add(Me.cmdEmailAs)
        Me.PrintPreviewRibbonPageGroup7.ItemLinks.Add(Me.cmdClosePrintPreview, True)
        Me.PrintPreviewRibbonPageGroup7.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup7.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Export
        Me.PrintPreviewRibbonPageGroup7.Name = "PrintPreviewRibbonPageGroup7"
        Me.PrintPreviewRibbonPageGroup7.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup7.Text = "Export"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.PrintPreviewStaticItem1, True)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.PrintPreviewStaticItem2, True)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.PrintPreviewStaticItem3, True)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 595)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1002, 24)
        '
        'frmAnteprima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1002, 619)
        Me.Controls.Add(Me.PrintControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "frmAnteprima"
        Me.ShowInTaskbar = False
        Me.Text = "Preview"
        CType(Me.PrintRibbonController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintControl1 As DevExpress.XtraPrinting.Control.PrintControl
    Friend WithEvents PrintRibbonController1 As DevExpress.XtraPrinting.Preview.PrintRibbonController
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents cmdBookmarks As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdFind As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdOptions As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdPrint As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdQuickPrint As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdCustomMargins As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdHeaderFooter As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdScale As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdPointer As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdHandTool As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdMagnifier As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdZoomOut As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdZoomIn As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdZoom As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdFirstPage As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdPreviousPage As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdNextPage As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdLastPage As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdManyPages As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdPageColor As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdWatermark As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportTo As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdEmailAs As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdClosePrintPreview As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdOrientation As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSize As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdMargins As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSendPdf As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSentTxt As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSendCsv As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSendMht As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSendXls As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSendRtf As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSendGraphic As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportPdf As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportHtml As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportTxt As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportCsv As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportMht As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportXls As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportRtf As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdExportGraphic As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdOpen As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents cmdSave As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewStaticItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents PrintPreviewStaticItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents PrintPreviewStaticItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents PrintPreviewRibbonPage1 As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPage
    Friend WithEvents PrintPreviewRibbonPageGroupDocument As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
    Friend WithEvents PrintPreviewRibbonPageGroup2 As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
    Friend WithEvents PrintPreviewRibbonPageGroup3 As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
    Friend WithEvents PrintPreviewRibbonPageGroup4 As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
    Friend WithEvents PrintPreviewRibbonPageGroup5 As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
    Friend WithEvents PrintPreviewRibbonPageGroupPageBackground As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
    Friend WithEvents PrintPreviewRibbonPageGroup7 As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
End Class
