Partial Class FM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form. 
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM))
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.cmdNuovo = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdApri = New DevExpress.XtraBars.BarSubItem()
        Me.cmdApriFileEsistente = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdApriDemoFile = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAnteprima = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdStampa = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdImpostaPagina = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAiuto = New DevExpress.XtraBars.BarSubItem()
        Me.cmdContents = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdGettingStarted = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCalsanoHomePage = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdControllaAggiornamenti = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCalsanoAcquista = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdExit = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdNuovoDipendente = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdNuovoCenter = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdNuovaAssenza = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdNuovaFornitura = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdNuovaSpesa = New DevExpress.XtraBars.BarButtonItem()
        Me.rgbiSkins = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.cmdChiudiSchedaCorrente = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdChiudiAltreSchede = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDuplicaInGRA = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDuplicaInCON = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDuplicaInTOP = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDuplicaInCAL = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDuplicaInSTA = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdNewItems = New DevExpress.XtraBars.BarSubItem()
        Me.cmdCambiaVistaCAL = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCambiaVistaCON = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCambiaVistaGRA = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCambiaVistaSTA = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCambiaVistaTOP = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCambiaVista = New DevExpress.XtraBars.BarSubItem()
        Me.cmdEsportaPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEmail = New DevExpress.XtraBars.BarSubItem()
        Me.cmdEmailPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEmailMHT = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEmailRTF = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEmailCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEmailTXT = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEmailXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEmailIMG = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEsporta = New DevExpress.XtraBars.BarSubItem()
        Me.cmdEsportaHTML = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEsportaMHT = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEsportaRTF = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEsportaXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEsportaCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEsportaTXT = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEsportaIMG = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPreferenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDuplica = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSchermoPieno = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdContents2 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCategorie = New DevExpress.XtraBars.BarSubItem()
        Me.cmdCategorieDipendenti = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCategorieCenter = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCategorieAssenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCategorieSpese = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdCategorieForniture = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAiutoDataEntry = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdOpzioniProgramma = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDuplicaIn = New DevExpress.XtraBars.BarSubItem()
        Me.cmdSettimanali = New DevExpress.XtraBars.BarSubItem()
        Me.cmdPresenzeSettimanali = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAssenzeSettimanali = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSpeseSettimanali = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdFornitureSettimanali = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdModificaPresenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAggiungiPresenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdModificaAssenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAggiungiAssenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdModificaSpese = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAggiungiSpese = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdModificaForniture = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAggiungiForniture = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPresenze = New DevExpress.XtraBars.BarSubItem()
        Me.cmdAssenze = New DevExpress.XtraBars.BarSubItem()
        Me.cmdSpese = New DevExpress.XtraBars.BarSubItem()
        Me.cmdForniture = New DevExpress.XtraBars.BarSubItem()
        Me.cmdAiutoSetup = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAiutoReports = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageVIS = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ElencoDIP = New Calsano.usrElenco()
        Me.ElencoCEN = New Calsano.usrElenco()
        Me.ElencoASS = New Calsano.usrElenco()
        Me.ElencoSPE = New Calsano.usrElenco()
        Me.ElencoFOR = New Calsano.usrElenco()
        Me.PanelControlVOCI = New DevExpress.XtraEditors.PanelControl()
        Me.NavBarControlVOCI = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroupDIP = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupCEN = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupASS = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupSPE = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupFOR = New DevExpress.XtraNavBar.NavBarGroup()
        Me.PanelControlSUP = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlINF = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlVISTE = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlSEP = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlCUR = New DevExpress.XtraEditors.PanelControl()
        Me.NavBarControlCUR = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarItemCON = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItemGRA = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItemSTA = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItemCAL = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItemTOP = New DevExpress.XtraNavBar.NavBarItem()
        Me.PanelControlNEW = New DevExpress.XtraEditors.PanelControl()
        Me.NavBarControlNEW = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarItemDuplicate = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItemDuplicateTo = New DevExpress.XtraNavBar.NavBarItem()
        Me.SplitterVOCI = New System.Windows.Forms.Splitter()
        Me.SplitterVISTE = New System.Windows.Forms.Splitter()
        Me.PanelControlNessunFileAperto = New DevExpress.XtraEditors.PanelControl()
        Me.PopupMenuTABS = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.PopupMenuDuplicateTo = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlVOCI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlVOCI.SuspendLayout()
        CType(Me.NavBarControlVOCI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControlVOCI.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.PanelControlSUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlINF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlVISTE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlVISTE.SuspendLayout()
        CType(Me.PanelControlSEP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCUR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCUR.SuspendLayout()
        CType(Me.NavBarControlCUR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlNEW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlNEW.SuspendLayout()
        CType(Me.NavBarControlNEW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlNessunFileAperto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuTABS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuDuplicateTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AccessibleDescription = ""
        Me.RibbonControl1.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl1.ApplicationButtonKeyTip = ""
        Me.RibbonControl1.ApplicationIcon = My.Resources.Resources.img_BOTTONE_PROGRAMMA
        Me.RibbonControl1.AutoSizeItems = True
        Me.RibbonControl1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("ComandiTABS", New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565"))})
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdNuovoDipendente, Me.cmdNuovoCenter, Me.cmdNuovaAssenza, Me.cmdNuovaFornitura, Me.cmdNuovaSpesa, Me.rgbiSkins, Me.cmdExit, Me.cmdAnteprima, Me.cmdChiudiSchedaCorrente, Me.cmdChiudiAltreSchede, Me.cmdDuplicaInGRA, Me.cmdDuplicaInCON, Me.cmdDuplicaInTOP, Me.cmdDuplicaInCAL, Me.cmdDuplicaInSTA, Me.cmdNewItems, Me.cmdCambiaVistaCAL, Me.cmdCambiaVistaCON, Me.cmdCambiaVistaGRA, Me.cmdCambiaVistaSTA, Me.cmdCambiaVistaTOP, Me.cmdCambiaVista, Me.cmdStampa, Me.cmdImpostaPagina, Me.cmdEsportaPDF, Me.cmdEmail, Me.cmdEmailPDF, Me.cmdEsporta, Me.cmdEsportaXLS, Me.cmdEsportaHTML, Me.cmdEsportaMHT, Me.cmdEsportaRTF, Me.cmdEsportaCSV, Me.cmdEsportaTXT, Me.cmdEsportaIMG, Me.cmdEmailMHT, Me.cmdEmailRTF, Me.cmdEmailCSV, Me.cmdEmailTXT, Me.cmdEmailXLS, Me.cmdEmailIMG, Me.cmdNuovo, Me.cmdPreferenze, Me.cmdDuplica, Me.cmdSchermoPieno, Me.cmdContents2, Me.cmdApri, Me.cmdApriFileEsistente, Me.cmdApriDemoFile, Me.cmdCategorie, Me.cmdCategorieDipendenti, Me.cmdCategorieCenter, Me.cmdCategorieAssenze, Me.cmdCategorieSpese, Me.cmdCategorieForniture, Me.cmdAiutoDataEntry, Me.cmdOpzioniProgramma, Me.cmdDuplicaIn, Me.cmdSettimanali, Me.cmdPresenzeSettimanali, Me.cmdAssenzeSettimanali, Me.cmdSpeseSettimanali, Me.cmdFornitureSettimanali, Me.cmdModificaPresenze, Me.cmdAggiungiPresenze, Me.cmdModificaAssenze, Me.cmdAggiungiAssenze, Me.cmdModificaSpese, Me.cmdAggiungiSpese, Me.cmdModificaForniture, Me.cmdAggiungiForniture, Me.cmdPresenze, Me.cmdAssenze, Me.cmdSpese, Me.cmdForniture, Me.cmdAiutoSetup, Me.cmdAiutoReports, Me.cmdAiuto, Me.cmdContents, Me.cmdAbout, Me.cmdCalsanoHomePage, Me.cmdGettingStarted, Me.cmdCalsanoAcquista, Me.BarStaticItem1, Me.cmdControllaAggiornamenti})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 248
        Me.RibbonControl1.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPageVIS, Me.RibbonPage4})
        Me.RibbonControl1.SelectedPage = Me.RibbonPage2
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(998, 143)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.cmdAnteprima)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.ToolTipController = Me.ToolTipController1
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.cmdNuovo)
        Me.ApplicationMenu1.ItemLinks.Add(Me.cmdApri)
        Me.ApplicationMenu1.ItemLinks.Add(Me.cmdAnteprima, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.cmdStampa)
        Me.ApplicationMenu1.ItemLinks.Add(Me.cmdImpostaPagina)
        Me.ApplicationMenu1.ItemLinks.Add(Me.cmdAiuto, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.cmdExit)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl1
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        '
        'cmdNuovo
        '
        Me.cmdNuovo.Caption = "New "
        Me.cmdNuovo.Description = "Create a new blank file"
        Me.cmdNuovo.Id = 183
        Me.cmdNuovo.LargeGlyph = CType(resources.GetObject("cmdNuovo.LargeGlyph"), System.Drawing.Image)
        Me.cmdNuovo.Name = "cmdNuovo"
        '
        'cmdApri
        '
        Me.cmdApri.Caption = "Open"
        Me.cmdApri.Id = 202
        Me.cmdApri.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_OpenLarge
        Me.cmdApri.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdApriFileEsistente), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdApriDemoFile)})
        Me.cmdApri.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.SmallImagesText
        Me.cmdApri.Name = "cmdApri"
        '
        'cmdApriFileEsistente
        '
        Me.cmdApriFileEsistente.Caption = "Open Existing File..."
        Me.cmdApriFileEsistente.Id = 203
        Me.cmdApriFileEsistente.Name = "cmdApriFileEsistente"
        '
        'cmdApriDemoFile
        '
        Me.cmdApriDemoFile.Caption = "Open Demo File..."
        Me.cmdApriDemoFile.Id = 204
        Me.cmdApriDemoFile.Name = "cmdApriDemoFile"
        '
        'cmdAnteprima
        '
        Me.cmdAnteprima.AccessibleDescription = ""
        Me.cmdAnteprima.Caption = "Print Preview"
        Me.cmdAnteprima.Id = 88
        Me.cmdAnteprima.LargeGlyph = My.Resources.Resources.img_ANTEPRIMA_LARGE
        Me.cmdAnteprima.Name = "cmdAnteprima"
        '
        'cmdStampa
        '
        Me.cmdStampa.Caption = "Print"
        Me.cmdStampa.Id = 163
        Me.cmdStampa.LargeGlyph = CType(resources.GetObject("cmdStampa.LargeGlyph"), System.Drawing.Image)
        Me.cmdStampa.Name = "cmdStampa"
        '
        'cmdImpostaPagina
        '
        Me.cmdImpostaPagina.Caption = "Page setup"
        Me.cmdImpostaPagina.Id = 164
        Me.cmdImpostaPagina.Name = "cmdImpostaPagina"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Caption = "Help"
        Me.cmdAiuto.Id = 239
        Me.cmdAiuto.LargeGlyph = My.Resources.Resources.img_AIUTO_LARGE
        Me.cmdAiuto.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdContents), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdGettingStarted), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCalsanoHomePage, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdControllaAggiornamenti), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCalsanoAcquista), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAbout, True)})
        Me.cmdAiuto.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.SmallImagesText
        Me.cmdAiuto.Name = "cmdAiuto"
        '
        'cmdContents
        '
        Me.cmdContents.Caption = "Contents"
        Me.cmdContents.Id = 240
        Me.cmdContents.Name = "cmdContents"
        '
        'cmdGettingStarted
        '
        Me.cmdGettingStarted.Caption = "Getting Started"
        Me.cmdGettingStarted.Id = 243
        Me.cmdGettingStarted.Name = "cmdGettingStarted"
        '
        'cmdCalsanoHomePage
        '
        Me.cmdCalsanoHomePage.Caption = "Calsano home page"
        Me.cmdCalsanoHomePage.Id = 242
        Me.cmdCalsanoHomePage.Name = "cmdCalsanoHomePage"
        '
        'cmdControllaAggiornamenti
        '
        Me.cmdControllaAggiornamenti.Caption = "Check for updates"
        Me.cmdControllaAggiornamenti.Id = 247
        Me.cmdControllaAggiornamenti.Name = "cmdControllaAggiornamenti"
        '
        'cmdCalsanoAcquista
        '
        Me.cmdCalsanoAcquista.Caption = "Buy license"
        Me.cmdCalsanoAcquista.Id = 245
        Me.cmdCalsanoAcquista.Name = "cmdCalsanoAcquista"
        '
        'cmdAbout
        '
        Me.cmdAbout.Caption = "About"
        Me.cmdAbout.Id = 241
        Me.cmdAbout.Name = "cmdAbout"
        '
        'cmdExit
        '
        Me.cmdExit.Caption = "Exit"
        Me.cmdExit.Id = 38
        Me.cmdExit.LargeGlyph = CType(resources.GetObject("cmdExit.LargeGlyph"), System.Drawing.Image)
        Me.cmdExit.Name = "cmdExit"
        '
        'cmdNuovoDipendente
        '
        Me.cmdNuovoDipendente.Caption = "Employees"
        Me.cmdNuovoDipendente.Glyph = CType(resources.GetObject("cmdNuovoDipendente.Glyph"), System.Drawing.Image)
        Me.cmdNuovoDipendente.Id = 6
        Me.cmdNuovoDipendente.LargeGlyph = CType(resources.GetObject("cmdNuovoDipendente.LargeGlyph"), System.Drawing.Image)
        Me.cmdNuovoDipendente.Name = "cmdNuovoDipendente"
        '
        'cmdNuovoCenter
        '
        Me.cmdNuovoCenter.Caption = "Jobs"
        Me.cmdNuovoCenter.Glyph = CType(resources.GetObject("cmdNuovoCenter.Glyph"), System.Drawing.Image)
        Me.cmdNuovoCenter.Id = 7
        Me.cmdNuovoCenter.LargeGlyph = CType(resources.GetObject("cmdNuovoCenter.LargeGlyph"), System.Drawing.Image)
        Me.cmdNuovoCenter.Name = "cmdNuovoCenter"
        '
        'cmdNuovaAssenza
        '
        Me.cmdNuovaAssenza.Caption = "Absence Types"
        Me.cmdNuovaAssenza.Glyph = CType(resources.GetObject("cmdNuovaAssenza.Glyph"), System.Drawing.Image)
        Me.cmdNuovaAssenza.Id = 16
        Me.cmdNuovaAssenza.Name = "cmdNuovaAssenza"
        '
        'cmdNuovaFornitura
        '
        Me.cmdNuovaFornitura.Caption = "Cost Items"
        Me.cmdNuovaFornitura.Glyph = CType(resources.GetObject("cmdNuovaFornitura.Glyph"), System.Drawing.Image)
        Me.cmdNuovaFornitura.Id = 17
        Me.cmdNuovaFornitura.Name = "cmdNuovaFornitura"
        '
        'cmdNuovaSpesa
        '
        Me.cmdNuovaSpesa.Caption = "Expense Items"
        Me.cmdNuovaSpesa.Glyph = CType(resources.GetObject("cmdNuovaSpesa.Glyph"), System.Drawing.Image)
        Me.cmdNuovaSpesa.Id = 18
        Me.cmdNuovaSpesa.Name = "cmdNuovaSpesa"
        '
        'rgbiSkins
        '
        Me.rgbiSkins.Caption = "RibbonGalleryBarItem1"
        Me.rgbiSkins.Gallery.FixedHoverImageSize = False
        GalleryItemGroup1.Caption = "Main Skins"
        GalleryItemGroup2.Caption = "Office Skins"
        Me.rgbiSkins.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1, GalleryItemGroup2})
        Me.rgbiSkins.Gallery.ImageSize = New System.Drawing.Size(32, 17)
        Me.rgbiSkins.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        Me.rgbiSkins.Gallery.RowCount = 4
        Me.rgbiSkins.Id = 28
        Me.rgbiSkins.Name = "rgbiSkins"
        '
        'cmdChiudiSchedaCorrente
        '
        Me.cmdChiudiSchedaCorrente.Caption = "Close"
        Me.cmdChiudiSchedaCorrente.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdChiudiSchedaCorrente.Id = 89
        Me.cmdChiudiSchedaCorrente.Name = "cmdChiudiSchedaCorrente"
        '
        'cmdChiudiAltreSchede
        '
        Me.cmdChiudiAltreSchede.Caption = "Close All But This"
        Me.cmdChiudiAltreSchede.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdChiudiAltreSchede.Id = 90
        Me.cmdChiudiAltreSchede.Name = "cmdChiudiAltreSchede"
        '
        'cmdDuplicaInGRA
        '
        Me.cmdDuplicaInGRA.Caption = "Chart"
        Me.cmdDuplicaInGRA.Id = 91
        Me.cmdDuplicaInGRA.LargeGlyph = CType(resources.GetObject("cmdDuplicaInGRA.LargeGlyph"), System.Drawing.Image)
        Me.cmdDuplicaInGRA.Name = "cmdDuplicaInGRA"
        '
        'cmdDuplicaInCON
        '
        Me.cmdDuplicaInCON.Caption = "Query"
        Me.cmdDuplicaInCON.Id = 92
        Me.cmdDuplicaInCON.LargeGlyph = CType(resources.GetObject("cmdDuplicaInCON.LargeGlyph"), System.Drawing.Image)
        Me.cmdDuplicaInCON.Name = "cmdDuplicaInCON"
        '
        'cmdDuplicaInTOP
        '
        Me.cmdDuplicaInTOP.Caption = "Top Values"
        Me.cmdDuplicaInTOP.Id = 94
        Me.cmdDuplicaInTOP.LargeGlyph = CType(resources.GetObject("cmdDuplicaInTOP.LargeGlyph"), System.Drawing.Image)
        Me.cmdDuplicaInTOP.Name = "cmdDuplicaInTOP"
        '
        'cmdDuplicaInCAL
        '
        Me.cmdDuplicaInCAL.Caption = "Calendar"
        Me.cmdDuplicaInCAL.Id = 95
        Me.cmdDuplicaInCAL.LargeGlyph = CType(resources.GetObject("cmdDuplicaInCAL.LargeGlyph"), System.Drawing.Image)
        Me.cmdDuplicaInCAL.Name = "cmdDuplicaInCAL"
        '
        'cmdDuplicaInSTA
        '
        Me.cmdDuplicaInSTA.Caption = "Statistic"
        Me.cmdDuplicaInSTA.Id = 96
        Me.cmdDuplicaInSTA.LargeGlyph = CType(resources.GetObject("cmdDuplicaInSTA.LargeGlyph"), System.Drawing.Image)
        Me.cmdDuplicaInSTA.Name = "cmdDuplicaInSTA"
        '
        'cmdNewItems
        '
        Me.cmdNewItems.Caption = "New Items"
        Me.cmdNewItems.Hint = "Add new items"
        Me.cmdNewItems.Id = 142
        Me.cmdNewItems.LargeGlyph = My.Resources.Resources.img_NUOVE_VOCI
        Me.cmdNewItems.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdNuovoDipendente), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdNuovoCenter), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdNuovaAssenza), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdNuovaSpesa), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdNuovaFornitura)})
        Me.cmdNewItems.Name = "cmdNewItems"
        '
        'cmdCambiaVistaCAL
        '
        Me.cmdCambiaVistaCAL.Caption = "Calendar"
        Me.cmdCambiaVistaCAL.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdCambiaVistaCAL.Id = 149
        Me.cmdCambiaVistaCAL.LargeGlyph = CType(resources.GetObject("cmdCambiaVistaCAL.LargeGlyph"), System.Drawing.Image)
        Me.cmdCambiaVistaCAL.Name = "cmdCambiaVistaCAL"
        '
        'cmdCambiaVistaCON
        '
        Me.cmdCambiaVistaCON.Caption = "Query"
        Me.cmdCambiaVistaCON.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdCambiaVistaCON.Id = 150
        Me.cmdCambiaVistaCON.LargeGlyph = CType(resources.GetObject("cmdCambiaVistaCON.LargeGlyph"), System.Drawing.Image)
        Me.cmdCambiaVistaCON.Name = "cmdCambiaVistaCON"
        '
        'cmdCambiaVistaGRA
        '
        Me.cmdCambiaVistaGRA.Caption = "Chart"
        Me.cmdCambiaVistaGRA.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdCambiaVistaGRA.Id = 151
        Me.cmdCambiaVistaGRA.LargeGlyph = CType(resources.GetObject("cmdCambiaVistaGRA.LargeGlyph"), System.Drawing.Image)
        Me.cmdCambiaVistaGRA.Name = "cmdCambiaVistaGRA"
        '
        'cmdCambiaVistaSTA
        '
        Me.cmdCambiaVistaSTA.Caption = "Statistic"
        Me.cmdCambiaVistaSTA.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdCambiaVistaSTA.Id = 152
        Me.cmdCambiaVistaSTA.LargeGlyph = CType(resources.GetObject("cmdCambiaVistaSTA.LargeGlyph"), System.Drawing.Image)
        Me.cmdCambiaVistaSTA.Name = "cmdCambiaVistaSTA"
        '
        'cmdCambiaVistaTOP
        '
        Me.cmdCambiaVistaTOP.Caption = "Top Values"
        Me.cmdCambiaVistaTOP.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdCambiaVistaTOP.Id = 153
        Me.cmdCambiaVistaTOP.LargeGlyph = CType(resources.GetObject("cmdCambiaVistaTOP.LargeGlyph"), System.Drawing.Image)
        Me.cmdCambiaVistaTOP.Name = "cmdCambiaVistaTOP"
        '
        'cmdCambiaVista
        '
        Me.cmdCambiaVista.Caption = "cmdCambiaVista"
        Me.cmdCambiaVista.CategoryGuid = New System.Guid("d9fbc58a-ea26-4029-a17c-43658896f565")
        Me.cmdCambiaVista.Id = 154
        Me.cmdCambiaVista.LargeGlyph = CType(resources.GetObject("cmdCambiaVista.LargeGlyph"), System.Drawing.Image)
        Me.cmdCambiaVista.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCambiaVistaCAL), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCambiaVistaCON), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCambiaVistaGRA), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCambiaVistaSTA), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCambiaVistaTOP)})
        Me.cmdCambiaVista.Name = "cmdCambiaVista"
        '
        'cmdEsportaPDF
        '
        Me.cmdEsportaPDF.Caption = "PDF File"
        Me.cmdEsportaPDF.Description = "Adobe Portable Document Format"
        Me.cmdEsportaPDF.Glyph = CType(resources.GetObject("cmdEsportaPDF.Glyph"), System.Drawing.Image)
        Me.cmdEsportaPDF.Id = 166
        Me.cmdEsportaPDF.LargeGlyph = CType(resources.GetObject("cmdEsportaPDF.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaPDF.Name = "cmdEsportaPDF"
        '
        'cmdEmail
        '
        Me.cmdEmail.Caption = "E-Mail As"
        Me.cmdEmail.Hint = "Select format for e-mailing the data"
        Me.cmdEmail.Id = 167
        Me.cmdEmail.LargeGlyph = CType(resources.GetObject("cmdEmail.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmail.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEmailPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEmailMHT), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEmailRTF), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEmailCSV), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEmailTXT), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEmailXLS), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEmailIMG)})
        Me.cmdEmail.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.cmdEmail.Name = "cmdEmail"
        '
        'cmdEmailPDF
        '
        Me.cmdEmailPDF.Caption = "PDF File"
        Me.cmdEmailPDF.Description = "Adobe Portable Document Format"
        Me.cmdEmailPDF.Glyph = CType(resources.GetObject("cmdEmailPDF.Glyph"), System.Drawing.Image)
        Me.cmdEmailPDF.Id = 168
        Me.cmdEmailPDF.LargeGlyph = CType(resources.GetObject("cmdEmailPDF.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmailPDF.Name = "cmdEmailPDF"
        '
        'cmdEmailMHT
        '
        Me.cmdEmailMHT.Caption = "MHT File"
        Me.cmdEmailMHT.Description = "Single File Web Page"
        Me.cmdEmailMHT.Glyph = CType(resources.GetObject("cmdEmailMHT.Glyph"), System.Drawing.Image)
        Me.cmdEmailMHT.Id = 177
        Me.cmdEmailMHT.LargeGlyph = CType(resources.GetObject("cmdEmailMHT.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmailMHT.Name = "cmdEmailMHT"
        '
        'cmdEmailRTF
        '
        Me.cmdEmailRTF.Caption = "RTF File"
        Me.cmdEmailRTF.Description = "Rich Text Format"
        Me.cmdEmailRTF.Glyph = CType(resources.GetObject("cmdEmailRTF.Glyph"), System.Drawing.Image)
        Me.cmdEmailRTF.Id = 178
        Me.cmdEmailRTF.LargeGlyph = CType(resources.GetObject("cmdEmailRTF.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmailRTF.Name = "cmdEmailRTF"
        '
        'cmdEmailCSV
        '
        Me.cmdEmailCSV.Caption = "CSV File"
        Me.cmdEmailCSV.Description = "Comma-Separated Values Text"
        Me.cmdEmailCSV.Glyph = CType(resources.GetObject("cmdEmailCSV.Glyph"), System.Drawing.Image)
        Me.cmdEmailCSV.Id = 179
        Me.cmdEmailCSV.LargeGlyph = CType(resources.GetObject("cmdEmailCSV.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmailCSV.Name = "cmdEmailCSV"
        '
        'cmdEmailTXT
        '
        Me.cmdEmailTXT.Caption = "Text File"
        Me.cmdEmailTXT.Description = "Plain Text"
        Me.cmdEmailTXT.Glyph = CType(resources.GetObject("cmdEmailTXT.Glyph"), System.Drawing.Image)
        Me.cmdEmailTXT.Id = 180
        Me.cmdEmailTXT.LargeGlyph = CType(resources.GetObject("cmdEmailTXT.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmailTXT.Name = "cmdEmailTXT"
        '
        'cmdEmailXLS
        '
        Me.cmdEmailXLS.Caption = "Excel File"
        Me.cmdEmailXLS.Description = "Microsoft Excel Workbook"
        Me.cmdEmailXLS.Glyph = CType(resources.GetObject("cmdEmailXLS.Glyph"), System.Drawing.Image)
        Me.cmdEmailXLS.Id = 181
        Me.cmdEmailXLS.LargeGlyph = CType(resources.GetObject("cmdEmailXLS.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmailXLS.Name = "cmdEmailXLS"
        '
        'cmdEmailIMG
        '
        Me.cmdEmailIMG.Caption = "Image File"
        Me.cmdEmailIMG.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.cmdEmailIMG.Glyph = CType(resources.GetObject("cmdEmailIMG.Glyph"), System.Drawing.Image)
        Me.cmdEmailIMG.Id = 182
        Me.cmdEmailIMG.LargeGlyph = CType(resources.GetObject("cmdEmailIMG.LargeGlyph"), System.Drawing.Image)
        Me.cmdEmailIMG.Name = "cmdEmailIMG"
        '
        'cmdEsporta
        '
        Me.cmdEsporta.Caption = "Export To"
        Me.cmdEsporta.Hint = "Select format for exporting the data"
        Me.cmdEsporta.Id = 169
        Me.cmdEsporta.LargeGlyph = CType(resources.GetObject("cmdEsporta.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsporta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaHTML), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaMHT), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaRTF), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaXLS), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaCSV), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaTXT), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEsportaIMG)})
        Me.cmdEsporta.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.cmdEsporta.Name = "cmdEsporta"
        '
        'cmdEsportaHTML
        '
        Me.cmdEsportaHTML.Caption = "HTML File"
        Me.cmdEsportaHTML.Description = "Web Page"
        Me.cmdEsportaHTML.Glyph = CType(resources.GetObject("cmdEsportaHTML.Glyph"), System.Drawing.Image)
        Me.cmdEsportaHTML.Id = 171
        Me.cmdEsportaHTML.LargeGlyph = CType(resources.GetObject("cmdEsportaHTML.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaHTML.Name = "cmdEsportaHTML"
        '
        'cmdEsportaMHT
        '
        Me.cmdEsportaMHT.Caption = "MHT File"
        Me.cmdEsportaMHT.Description = "Single File Web Page"
        Me.cmdEsportaMHT.Glyph = CType(resources.GetObject("cmdEsportaMHT.Glyph"), System.Drawing.Image)
        Me.cmdEsportaMHT.Id = 172
        Me.cmdEsportaMHT.LargeGlyph = CType(resources.GetObject("cmdEsportaMHT.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaMHT.Name = "cmdEsportaMHT"
        '
        'cmdEsportaRTF
        '
        Me.cmdEsportaRTF.Caption = "RTF File"
        Me.cmdEsportaRTF.Description = "Rich Text Format"
        Me.cmdEsportaRTF.Glyph = CType(resources.GetObject("cmdEsportaRTF.Glyph"), System.Drawing.Image)
        Me.cmdEsportaRTF.Id = 173
        Me.cmdEsportaRTF.LargeGlyph = CType(resources.GetObject("cmdEsportaRTF.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaRTF.Name = "cmdEsportaRTF"
        '
        'cmdEsportaXLS
        '
        Me.cmdEsportaXLS.Caption = "Excel File"
        Me.cmdEsportaXLS.Description = "Microsoft Excel Workbook"
        Me.cmdEsportaXLS.Glyph = CType(resources.GetObject("cmdEsportaXLS.Glyph"), System.Drawing.Image)
        Me.cmdEsportaXLS.Id = 170
        Me.cmdEsportaXLS.LargeGlyph = CType(resources.GetObject("cmdEsportaXLS.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaXLS.Name = "cmdEsportaXLS"
        '
        'cmdEsportaCSV
        '
        Me.cmdEsportaCSV.Caption = "CSV File"
        Me.cmdEsportaCSV.Description = "Comma-Separated Values Text"
        Me.cmdEsportaCSV.Glyph = CType(resources.GetObject("cmdEsportaCSV.Glyph"), System.Drawing.Image)
        Me.cmdEsportaCSV.Id = 174
        Me.cmdEsportaCSV.LargeGlyph = CType(resources.GetObject("cmdEsportaCSV.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaCSV.Name = "cmdEsportaCSV"
        '
        'cmdEsportaTXT
        '
        Me.cmdEsportaTXT.Caption = "Text File"
        Me.cmdEsportaTXT.Description = "Plain Text"
        Me.cmdEsportaTXT.Glyph = CType(resources.GetObject("cmdEsportaTXT.Glyph"), System.Drawing.Image)
        Me.cmdEsportaTXT.Id = 175
        Me.cmdEsportaTXT.LargeGlyph = CType(resources.GetObject("cmdEsportaTXT.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaTXT.Name = "cmdEsportaTXT"
        '
        'cmdEsportaIMG
        '
        Me.cmdEsportaIMG.Caption = "Image File"
        Me.cmdEsportaIMG.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.cmdEsportaIMG.Glyph = CType(resources.GetObject("cmdEsportaIMG.Glyph"), System.Drawing.Image)
        Me.cmdEsportaIMG.Id = 176
        Me.cmdEsportaIMG.LargeGlyph = CType(resources.GetObject("cmdEsportaIMG.LargeGlyph"), System.Drawing.Image)
        Me.cmdEsportaIMG.Name = "cmdEsportaIMG"
        '
        'cmdPreferenze
        '
        Me.cmdPreferenze.Caption = "Preferences"
        Me.cmdPreferenze.Hint = "Set file preferences"
        Me.cmdPreferenze.Id = 184
        Me.cmdPreferenze.LargeGlyph = My.Resources.Resources.img_PREFERENZE_LARGE
        Me.cmdPreferenze.Name = "cmdPreferenze"
        '
        'cmdDuplica
        '
        Me.cmdDuplica.Caption = "Duplicate"
        Me.cmdDuplica.Id = 187
        Me.cmdDuplica.Name = "cmdDuplica"
        Me.cmdDuplica.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cmdSchermoPieno
        '
        Me.cmdSchermoPieno.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.cmdSchermoPieno.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSchermoPieno.Caption = "Full Screen   F11"
        Me.cmdSchermoPieno.Glyph = My.Resources.Resources.img_PIENO_SCHERMO_ID35488
        Me.cmdSchermoPieno.Id = 190
        Me.cmdSchermoPieno.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.cmdSchermoPieno.Name = "cmdSchermoPieno"
        '
        'cmdContents2
        '
        Me.cmdContents2.Caption = "F1  Help"
        Me.cmdContents2.Id = 200
        Me.cmdContents2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.cmdContents2.Name = "cmdContents2"
        '
        'cmdCategorie
        '
        Me.cmdCategorie.Caption = "Categories"
        Me.cmdCategorie.Hint = "Define categories for items"
        Me.cmdCategorie.Id = 205
        Me.cmdCategorie.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_DocumentMapLarge
        Me.cmdCategorie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCategorieDipendenti), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCategorieCenter), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCategorieAssenze), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCategorieSpese), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCategorieForniture)})
        Me.cmdCategorie.Name = "cmdCategorie"
        '
        'cmdCategorieDipendenti
        '
        Me.cmdCategorieDipendenti.Caption = "Employees"
        Me.cmdCategorieDipendenti.Glyph = My.Resources.Resources.img_QUADRATO_AZZURRO
        Me.cmdCategorieDipendenti.Id = 206
        Me.cmdCategorieDipendenti.Name = "cmdCategorieDipendenti"
        '
        'cmdCategorieCenter
        '
        Me.cmdCategorieCenter.Caption = "Jobs"
        Me.cmdCategorieCenter.Glyph = My.Resources.Resources.img_QUADRATO_GIALLO
        Me.cmdCategorieCenter.Id = 207
        Me.cmdCategorieCenter.Name = "cmdCategorieCenter"
        '
        'cmdCategorieAssenze
        '
        Me.cmdCategorieAssenze.Caption = "Absences"
        Me.cmdCategorieAssenze.Glyph = My.Resources.Resources.img_QUADRATO_ROSSO
        Me.cmdCategorieAssenze.Id = 208
        Me.cmdCategorieAssenze.Name = "cmdCategorieAssenze"
        '
        'cmdCategorieSpese
        '
        Me.cmdCategorieSpese.Caption = "Expenses"
        Me.cmdCategorieSpese.Glyph = My.Resources.Resources.img_QUADRATO_VERDE
        Me.cmdCategorieSpese.Id = 209
        Me.cmdCategorieSpese.Name = "cmdCategorieSpese"
        '
        'cmdCategorieForniture
        '
        Me.cmdCategorieForniture.Caption = "Costs"
        Me.cmdCategorieForniture.Glyph = My.Resources.Resources.img_QUADRATO_ARANCIONE
        Me.cmdCategorieForniture.Id = 210
        Me.cmdCategorieForniture.Name = "cmdCategorieForniture"
        '
        'cmdAiutoDataEntry
        '
        Me.cmdAiutoDataEntry.Caption = "Help"
        Me.cmdAiutoDataEntry.Glyph = My.Resources.Resources.img_AIUTO
        Me.cmdAiutoDataEntry.Id = 211
        Me.cmdAiutoDataEntry.LargeGlyph = My.Resources.Resources.img_AIUTO_LARGE
        Me.cmdAiutoDataEntry.Name = "cmdAiutoDataEntry"
        '
        'cmdOpzioniProgramma
        '
        Me.cmdOpzioniProgramma.Caption = "Options"
        Me.cmdOpzioniProgramma.Hint = "Set program options"
        Me.cmdOpzioniProgramma.Id = 212
        Me.cmdOpzioniProgramma.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_PrintSetupLarge
        Me.cmdOpzioniProgramma.Name = "cmdOpzioniProgramma"
        '
        'cmdDuplicaIn
        '
        Me.cmdDuplicaIn.Caption = "Copy To"
        Me.cmdDuplicaIn.Id = 214
        Me.cmdDuplicaIn.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdDuplicaInCON), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdDuplicaInGRA), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdDuplicaInSTA), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdDuplicaInCAL), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdDuplicaInTOP)})
        Me.cmdDuplicaIn.Name = "cmdDuplicaIn"
        '
        'cmdSettimanali
        '
        Me.cmdSettimanali.Caption = "Weekly Entries"
        Me.cmdSettimanali.Hint = "Enter data for an entire week"
        Me.cmdSettimanali.Id = 219
        Me.cmdSettimanali.LargeGlyph = My.Resources.Resources.img_SETTIMANALI
        Me.cmdSettimanali.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPresenzeSettimanali), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAssenzeSettimanali), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdSpeseSettimanali), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdFornitureSettimanali)})
        Me.cmdSettimanali.Name = "cmdSettimanali"
        '
        'cmdPresenzeSettimanali
        '
        Me.cmdPresenzeSettimanali.Caption = "Attendance"
        Me.cmdPresenzeSettimanali.Id = 220
        Me.cmdPresenzeSettimanali.Name = "cmdPresenzeSettimanali"
        '
        'cmdAssenzeSettimanali
        '
        Me.cmdAssenzeSettimanali.Caption = "Absences"
        Me.cmdAssenzeSettimanali.Id = 221
        Me.cmdAssenzeSettimanali.Name = "cmdAssenzeSettimanali"
        '
        'cmdSpeseSettimanali
        '
        Me.cmdSpeseSettimanali.Caption = "Expenses"
        Me.cmdSpeseSettimanali.Id = 222
        Me.cmdSpeseSettimanali.Name = "cmdSpeseSettimanali"
        '
        'cmdFornitureSettimanali
        '
        Me.cmdFornitureSettimanali.Caption = "Costs"
        Me.cmdFornitureSettimanali.Id = 223
        Me.cmdFornitureSettimanali.Name = "cmdFornitureSettimanali"
        '
        'cmdModificaPresenze
        '
        Me.cmdModificaPresenze.Caption = "Edit"
        Me.cmdModificaPresenze.Id = 224
        Me.cmdModificaPresenze.Name = "cmdModificaPresenze"
        '
        'cmdAggiungiPresenze
        '
        Me.cmdAggiungiPresenze.Caption = "Add "
        Me.cmdAggiungiPresenze.Id = 225
        Me.cmdAggiungiPresenze.Name = "cmdAggiungiPresenze"
        '
        'cmdModificaAssenze
        '
        Me.cmdModificaAssenze.Caption = "Edit"
        Me.cmdModificaAssenze.Id = 226
        Me.cmdModificaAssenze.Name = "cmdModificaAssenze"
        '
        'cmdAggiungiAssenze
        '
        Me.cmdAggiungiAssenze.Caption = "Add"
        Me.cmdAggiungiAssenze.Id = 227
        Me.cmdAggiungiAssenze.Name = "cmdAggiungiAssenze"
        '
        'cmdModificaSpese
        '
        Me.cmdModificaSpese.Caption = "Edit"
        Me.cmdModificaSpese.Id = 228
        Me.cmdModificaSpese.Name = "cmdModificaSpese"
        '
        'cmdAggiungiSpese
        '
        Me.cmdAggiungiSpese.Caption = "Add"
        Me.cmdAggiungiSpese.Id = 229
        Me.cmdAggiungiSpese.Name = "cmdAggiungiSpese"
        '
        'cmdModificaForniture
        '
        Me.cmdModificaForniture.Caption = "Edit"
        Me.cmdModificaForniture.Id = 230
        Me.cmdModificaForniture.Name = "cmdModificaForniture"
        '
        'cmdAggiungiForniture
        '
        Me.cmdAggiungiForniture.Caption = "Add"
        Me.cmdAggiungiForniture.Id = 231
        Me.cmdAggiungiForniture.Name = "cmdAggiungiForniture"
        '
        'cmdPresenze
        '
        Me.cmdPresenze.Caption = "Attendance"
        Me.cmdPresenze.Hint = "Add/Edit attendance data"
        Me.cmdPresenze.Id = 232
        Me.cmdPresenze.LargeGlyph = My.Resources.Resources.img_EDIT_PRESENZE
        Me.cmdPresenze.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaPresenze), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAggiungiPresenze)})
        Me.cmdPresenze.Name = "cmdPresenze"
        '
        'cmdAssenze
        '
        Me.cmdAssenze.Caption = "Absences"
        Me.cmdAssenze.Hint = "Add/Edit absences"
        Me.cmdAssenze.Id = 233
        Me.cmdAssenze.LargeGlyph = My.Resources.Resources.img_EDIT_ASSENZE
        Me.cmdAssenze.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaAssenze), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAggiungiAssenze)})
        Me.cmdAssenze.Name = "cmdAssenze"
        '
        'cmdSpese
        '
        Me.cmdSpese.Caption = "Expenses"
        Me.cmdSpese.Hint = "Add/Edit expenses"
        Me.cmdSpese.Id = 234
        Me.cmdSpese.LargeGlyph = My.Resources.Resources.img_EDIT_SPESE
        Me.cmdSpese.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaSpese), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAggiungiSpese)})
        Me.cmdSpese.Name = "cmdSpese"
        '
        'cmdForniture
        '
        Me.cmdForniture.Caption = "Costs"
        Me.cmdForniture.Hint = "Add/Edit costs"
        Me.cmdForniture.Id = 235
        Me.cmdForniture.LargeGlyph = My.Resources.Resources.img_EDIT_FORNITURE
        Me.cmdForniture.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaForniture), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAggiungiForniture)})
        Me.cmdForniture.Name = "cmdForniture"
        '
        'cmdAiutoSetup
        '
        Me.cmdAiutoSetup.Caption = "Help"
        Me.cmdAiutoSetup.Glyph = My.Resources.Resources.img_AIUTO
        Me.cmdAiutoSetup.Id = 237
        Me.cmdAiutoSetup.LargeGlyph = My.Resources.Resources.img_AIUTO_LARGE
        Me.cmdAiutoSetup.Name = "cmdAiutoSetup"
        '
        'cmdAiutoReports
        '
        Me.cmdAiutoReports.Caption = "Help"
        Me.cmdAiutoReports.Glyph = My.Resources.Resources.img_AIUTO
        Me.cmdAiutoReports.Id = 238
        Me.cmdAiutoReports.LargeGlyph = My.Resources.Resources.img_AIUTO_LARGE
        Me.cmdAiutoReports.Name = "cmdAiutoReports"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BarStaticItem1"
        Me.BarStaticItem1.Id = 246
        Me.BarStaticItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup2})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Setup"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.cmdOpzioniProgramma)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.cmdPreferenze)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "Settings"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdCategorie)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdNewItems)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Definitions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.cmdAiutoSetup)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Help"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroup3})
        Me.RibbonPage3.KeyTip = ""
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Data Entry"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdSettimanali)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdPresenze, True)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdAssenze)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdSpese)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdForniture)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Entries"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdAiutoDataEntry)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Help"
        '
        'RibbonPageVIS
        '
        Me.RibbonPageVIS.KeyTip = ""
        Me.RibbonPageVIS.Name = "RibbonPageVIS"
        Me.RibbonPageVIS.Text = "Current View"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup7, Me.RibbonPageGroup8})
        Me.RibbonPage4.KeyTip = ""
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Reports"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdEsporta)
        Me.RibbonPageGroup1.KeyTip = ""
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Export"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdEmail)
        Me.RibbonPageGroup7.KeyTip = ""
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Text = "Email"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.cmdAiutoReports)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        Me.RibbonPageGroup8.Text = "Help"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.cmdSchermoPieno)
        Me.RibbonStatusBar.ItemLinks.Add(Me.cmdContents2)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 741)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar.Size = New System.Drawing.Size(998, 25)
        '
        'ToolTipController1
        '
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'ElencoDIP
        '
        Me.ElencoDIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElencoDIP.Location = New System.Drawing.Point(0, 0)
        Me.ElencoDIP.Modo = Calsano.Enumeratori.enModo.Dipendenti
        Me.ElencoDIP.Name = "ElencoDIP"
        Me.ElencoDIP.Size = New System.Drawing.Size(266, 407)
        Me.ToolTipController1.SetSuperTip(Me.ElencoDIP, Nothing)
        Me.ElencoDIP.TabIndex = 0
        '
        'ElencoCEN
        '
        Me.ElencoCEN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElencoCEN.Location = New System.Drawing.Point(0, 0)
        Me.ElencoCEN.Modo = Calsano.Enumeratori.enModo.Center
        Me.ElencoCEN.Name = "ElencoCEN"
        Me.ElencoCEN.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.ElencoCEN, Nothing)
        Me.ElencoCEN.TabIndex = 0
        '
        'ElencoASS
        '
        Me.ElencoASS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElencoASS.Location = New System.Drawing.Point(0, 0)
        Me.ElencoASS.Modo = Calsano.Enumeratori.enModo.Assenze
        Me.ElencoASS.Name = "ElencoASS"
        Me.ElencoASS.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.ElencoASS, Nothing)
        Me.ElencoASS.TabIndex = 0
        '
        'ElencoSPE
        '
        Me.ElencoSPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElencoSPE.Location = New System.Drawing.Point(0, 0)
        Me.ElencoSPE.Modo = Calsano.Enumeratori.enModo.Spese
        Me.ElencoSPE.Name = "ElencoSPE"
        Me.ElencoSPE.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.ElencoSPE, Nothing)
        Me.ElencoSPE.TabIndex = 0
        '
        'ElencoFOR
        '
        Me.ElencoFOR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElencoFOR.Location = New System.Drawing.Point(0, 0)
        Me.ElencoFOR.Modo = Calsano.Enumeratori.enModo.Forniture
        Me.ElencoFOR.Name = "ElencoFOR"
        Me.ElencoFOR.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.ElencoFOR, Nothing)
        Me.ElencoFOR.TabIndex = 0
        '
        'PanelControlVOCI
        '
        Me.PanelControlVOCI.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlVOCI.Controls.Add(Me.NavBarControlVOCI)
        Me.PanelControlVOCI.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControlVOCI.Location = New System.Drawing.Point(0, 143)
        Me.PanelControlVOCI.MaximumSize = New System.Drawing.Size(550, 0)
        Me.PanelControlVOCI.Name = "PanelControlVOCI"
        Me.PanelControlVOCI.Padding = New System.Windows.Forms.Padding(1, 2, 0, 3)
        Me.PanelControlVOCI.Size = New System.Drawing.Size(271, 598)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlVOCI, Nothing)
        Me.PanelControlVOCI.TabIndex = 103
        '
        'NavBarControlVOCI
        '
        Me.NavBarControlVOCI.ActiveGroup = Me.NavBarGroupDIP
        Me.NavBarControlVOCI.ContentButtonHint = Nothing
        Me.NavBarControlVOCI.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControlVOCI.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControlVOCI.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControlVOCI.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControlVOCI.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControlVOCI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBarControlVOCI.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroupDIP, Me.NavBarGroupCEN, Me.NavBarGroupASS, Me.NavBarGroupSPE, Me.NavBarGroupFOR})
        Me.NavBarControlVOCI.Location = New System.Drawing.Point(1, 2)
        Me.NavBarControlVOCI.Name = "NavBarControlVOCI"
        Me.NavBarControlVOCI.OptionsNavPane.AnimationFramesCount = 1
        Me.NavBarControlVOCI.OptionsNavPane.ExpandedWidth = 157
        Me.NavBarControlVOCI.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControlVOCI.OptionsNavPane.ShowSplitter = False
        Me.NavBarControlVOCI.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControlVOCI.Size = New System.Drawing.Size(270, 593)
        Me.NavBarControlVOCI.TabIndex = 5
        Me.NavBarControlVOCI.Text = "NavBarControl3"
        '
        'NavBarGroupDIP
        '
        Me.NavBarGroupDIP.Caption = "DIP"
        Me.NavBarGroupDIP.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroupDIP.Expanded = True
        Me.NavBarGroupDIP.GroupClientHeight = 80
        Me.NavBarGroupDIP.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroupDIP.Hint = "Show employees"
        Me.NavBarGroupDIP.Name = "NavBarGroupDIP"
        Me.NavBarGroupDIP.SmallImage = CType(resources.GetObject("NavBarGroupDIP.SmallImage"), System.Drawing.Image)
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.ElencoDIP)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(266, 407)
        Me.ToolTipController1.SetSuperTip(Me.NavBarGroupControlContainer1, Nothing)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ElencoCEN)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.NavBarGroupControlContainer2, Nothing)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.ElencoASS)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.NavBarGroupControlContainer3, Nothing)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.ElencoSPE)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.NavBarGroupControlContainer4, Nothing)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Controls.Add(Me.ElencoFOR)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(153, 193)
        Me.ToolTipController1.SetSuperTip(Me.NavBarGroupControlContainer5, Nothing)
        Me.NavBarGroupControlContainer5.TabIndex = 4
        '
        'NavBarGroupCEN
        '
        Me.NavBarGroupCEN.Caption = "CEN"
        Me.NavBarGroupCEN.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroupCEN.GroupClientHeight = 80
        Me.NavBarGroupCEN.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroupCEN.Hint = "Show jobs"
        Me.NavBarGroupCEN.Name = "NavBarGroupCEN"
        Me.NavBarGroupCEN.SmallImage = CType(resources.GetObject("NavBarGroupCEN.SmallImage"), System.Drawing.Image)
        '
        'NavBarGroupASS
        '
        Me.NavBarGroupASS.Caption = "ASS"
        Me.NavBarGroupASS.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroupASS.GroupClientHeight = 80
        Me.NavBarGroupASS.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroupASS.Hint = "Show absence types"
        Me.NavBarGroupASS.Name = "NavBarGroupASS"
        Me.NavBarGroupASS.SmallImage = CType(resources.GetObject("NavBarGroupASS.SmallImage"), System.Drawing.Image)
        '
        'NavBarGroupSPE
        '
        Me.NavBarGroupSPE.Caption = "SPE"
        Me.NavBarGroupSPE.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGroupSPE.GroupClientHeight = 80
        Me.NavBarGroupSPE.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroupSPE.Hint = "Show expense items"
        Me.NavBarGroupSPE.Name = "NavBarGroupSPE"
        Me.NavBarGroupSPE.SmallImage = CType(resources.GetObject("NavBarGroupSPE.SmallImage"), System.Drawing.Image)
        '
        'NavBarGroupFOR
        '
        Me.NavBarGroupFOR.Caption = "FOR"
        Me.NavBarGroupFOR.ControlContainer = Me.NavBarGroupControlContainer5
        Me.NavBarGroupFOR.GroupClientHeight = 80
        Me.NavBarGroupFOR.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroupFOR.Hint = "Show cost items"
        Me.NavBarGroupFOR.Name = "NavBarGroupFOR"
        Me.NavBarGroupFOR.SmallImage = CType(resources.GetObject("NavBarGroupFOR.SmallImage"), System.Drawing.Image)
        '
        'PanelControlSUP
        '
        Me.PanelControlSUP.Location = New System.Drawing.Point(466, 194)
        Me.PanelControlSUP.Name = "PanelControlSUP"
        Me.PanelControlSUP.Size = New System.Drawing.Size(200, 2)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlSUP, Nothing)
        Me.PanelControlSUP.TabIndex = 112
        '
        'PanelControlINF
        '
        Me.PanelControlINF.Location = New System.Drawing.Point(466, 275)
        Me.PanelControlINF.Name = "PanelControlINF"
        Me.PanelControlINF.Size = New System.Drawing.Size(200, 2)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlINF, Nothing)
        Me.PanelControlINF.TabIndex = 113
        Me.PanelControlINF.Visible = False
        '
        'PanelControlVISTE
        '
        Me.PanelControlVISTE.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlVISTE.Controls.Add(Me.PanelControlSEP)
        Me.PanelControlVISTE.Controls.Add(Me.PanelControlCUR)
        Me.PanelControlVISTE.Controls.Add(Me.PanelControlNEW)
        Me.PanelControlVISTE.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControlVISTE.Location = New System.Drawing.Point(812, 143)
        Me.PanelControlVISTE.Margin = New System.Windows.Forms.Padding(11)
        Me.PanelControlVISTE.MaximumSize = New System.Drawing.Size(200, 0)
        Me.PanelControlVISTE.Name = "PanelControlVISTE"
        Me.PanelControlVISTE.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        Me.PanelControlVISTE.Size = New System.Drawing.Size(186, 598)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlVISTE, Nothing)
        Me.PanelControlVISTE.TabIndex = 119
        '
        'PanelControlSEP
        '
        Me.PanelControlSEP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSEP.Location = New System.Drawing.Point(27, 198)
        Me.PanelControlSEP.Name = "PanelControlSEP"
        Me.PanelControlSEP.Size = New System.Drawing.Size(130, 5)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlSEP, Nothing)
        Me.PanelControlSEP.TabIndex = 117
        '
        'PanelControlCUR
        '
        Me.PanelControlCUR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCUR.Controls.Add(Me.NavBarControlCUR)
        Me.PanelControlCUR.Location = New System.Drawing.Point(16, 216)
        Me.PanelControlCUR.Name = "PanelControlCUR"
        Me.PanelControlCUR.Size = New System.Drawing.Size(153, 372)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlCUR, Nothing)
        Me.PanelControlCUR.TabIndex = 116
        '
        'NavBarControlCUR
        '
        Me.NavBarControlCUR.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControlCUR.AllowSelectedLink = True
        Me.NavBarControlCUR.ContentButtonHint = Nothing
        Me.NavBarControlCUR.Dock = System.Windows.Forms.DockStyle.Right
        Me.NavBarControlCUR.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControlCUR.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItemCON, Me.NavBarItemGRA, Me.NavBarItemSTA, Me.NavBarItemCAL, Me.NavBarItemTOP})
        Me.NavBarControlCUR.Location = New System.Drawing.Point(52, 0)
        Me.NavBarControlCUR.Name = "NavBarControlCUR"
        Me.NavBarControlCUR.OptionsNavPane.AnimationFramesCount = 1
        Me.NavBarControlCUR.OptionsNavPane.ExpandedWidth = 196
        Me.NavBarControlCUR.OptionsNavPane.ShowExpandButton = False
        Me.NavBarControlCUR.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControlCUR.OptionsNavPane.ShowSplitter = False
        Me.NavBarControlCUR.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControlCUR.Size = New System.Drawing.Size(101, 372)
        Me.NavBarControlCUR.TabIndex = 1
        Me.NavBarControlCUR.Text = "NavBarControl2"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Current View"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemCON), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemGRA), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemSTA), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemCAL), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemTOP)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.NavigationPaneVisible = False
        '
        'NavBarItemCON
        '
        Me.NavBarItemCON.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NavBarItemCON.AppearancePressed.Options.UseBackColor = True
        Me.NavBarItemCON.Caption = "Query"
        Me.NavBarItemCON.Hint = "Tabular presentation"
        Me.NavBarItemCON.LargeImage = My.Resources.Resources.img_VISTA_QUERY_LARGE
        Me.NavBarItemCON.Name = "NavBarItemCON"
        '
        'NavBarItemGRA
        '
        Me.NavBarItemGRA.Caption = "Chart"
        Me.NavBarItemGRA.Hint = "Chart presentation"
        Me.NavBarItemGRA.LargeImage = My.Resources.Resources.img_VISTA_GRAFICO_LARGE
        Me.NavBarItemGRA.Name = "NavBarItemGRA"
        '
        'NavBarItemSTA
        '
        Me.NavBarItemSTA.Caption = "Statistic"
        Me.NavBarItemSTA.Hint = "Aggregated data"
        Me.NavBarItemSTA.LargeImage = My.Resources.Resources.img_VISTA_STATISTICHE_LARGE
        Me.NavBarItemSTA.Name = "NavBarItemSTA"
        '
        'NavBarItemCAL
        '
        Me.NavBarItemCAL.Caption = "Calendar"
        Me.NavBarItemCAL.Hint = "Calendar presentation of the data"
        Me.NavBarItemCAL.LargeImage = My.Resources.Resources.img_VISTA_CALENDARIO_LARGE
        Me.NavBarItemCAL.Name = "NavBarItemCAL"
        '
        'NavBarItemTOP
        '
        Me.NavBarItemTOP.Caption = "Top Values"
        Me.NavBarItemTOP.Hint = "Data presentation by top values in series"
        Me.NavBarItemTOP.LargeImage = My.Resources.Resources.img_VISTA_TOP_VALUES_LARGE
        Me.NavBarItemTOP.Name = "NavBarItemTOP"
        '
        'PanelControlNEW
        '
        Me.PanelControlNEW.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlNEW.Controls.Add(Me.NavBarControlNEW)
        Me.PanelControlNEW.Location = New System.Drawing.Point(27, 7)
        Me.PanelControlNEW.Name = "PanelControlNEW"
        Me.PanelControlNEW.Size = New System.Drawing.Size(149, 127)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlNEW, Nothing)
        Me.PanelControlNEW.TabIndex = 115
        '
        'NavBarControlNEW
        '
        Me.NavBarControlNEW.ActiveGroup = Me.NavBarGroup2
        Me.NavBarControlNEW.ContentButtonHint = Nothing
        Me.NavBarControlNEW.Dock = System.Windows.Forms.DockStyle.Right
        Me.NavBarControlNEW.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup2})
        Me.NavBarControlNEW.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItemDuplicateTo, Me.NavBarItemDuplicate})
        Me.NavBarControlNEW.Location = New System.Drawing.Point(41, 0)
        Me.NavBarControlNEW.Name = "NavBarControlNEW"
        Me.NavBarControlNEW.OptionsNavPane.AnimationFramesCount = 1
        Me.NavBarControlNEW.OptionsNavPane.ExpandButtonMode = DevExpress.Utils.Controls.ExpandButtonMode.Inverted
        Me.NavBarControlNEW.OptionsNavPane.ExpandedWidth = 196
        Me.NavBarControlNEW.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControlNEW.OptionsNavPane.ShowSplitter = False
        Me.NavBarControlNEW.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControlNEW.Size = New System.Drawing.Size(108, 127)
        Me.NavBarControlNEW.TabIndex = 0
        Me.NavBarControlNEW.Text = "NavBarControl1"
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "New View"
        Me.NavBarGroup2.Expanded = True
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.NavBarGroup2.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemDuplicate), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItemDuplicateTo)})
        Me.NavBarGroup2.Name = "NavBarGroup2"
        Me.NavBarGroup2.NavigationPaneVisible = False
        '
        'NavBarItemDuplicate
        '
        Me.NavBarItemDuplicate.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NavBarItemDuplicate.AppearancePressed.Options.UseBackColor = True
        Me.NavBarItemDuplicate.Caption = "Duplicate"
        Me.NavBarItemDuplicate.LargeImage = CType(resources.GetObject("NavBarItemDuplicate.LargeImage"), System.Drawing.Image)
        Me.NavBarItemDuplicate.Name = "NavBarItemDuplicate"
        Me.NavBarItemDuplicate.Visible = False
        '
        'NavBarItemDuplicateTo
        '
        Me.NavBarItemDuplicateTo.Caption = "Copy To..."
        Me.NavBarItemDuplicateTo.Hint = "Display a copy of the current view in a new tab and in a selected presentation"
        Me.NavBarItemDuplicateTo.LargeImage = My.Resources.Resources.img_COPIA_VISTA_LARGE
        Me.NavBarItemDuplicateTo.Name = "NavBarItemDuplicateTo"
        '
        'SplitterVOCI
        '
        Me.SplitterVOCI.Location = New System.Drawing.Point(271, 143)
        Me.SplitterVOCI.MinSize = 105
        Me.SplitterVOCI.Name = "SplitterVOCI"
        Me.SplitterVOCI.Size = New System.Drawing.Size(6, 598)
        Me.ToolTipController1.SetSuperTip(Me.SplitterVOCI, Nothing)
        Me.SplitterVOCI.TabIndex = 125
        Me.SplitterVOCI.TabStop = False
        '
        'SplitterVISTE
        '
        Me.SplitterVISTE.Dock = System.Windows.Forms.DockStyle.Right
        Me.SplitterVISTE.Enabled = False
        Me.SplitterVISTE.Location = New System.Drawing.Point(809, 143)
        Me.SplitterVISTE.Name = "SplitterVISTE"
        Me.SplitterVISTE.Size = New System.Drawing.Size(3, 598)
        Me.ToolTipController1.SetSuperTip(Me.SplitterVISTE, Nothing)
        Me.SplitterVISTE.TabIndex = 126
        Me.SplitterVISTE.TabStop = False
        '
        'PanelControlNessunFileAperto
        '
        Me.PanelControlNessunFileAperto.Location = New System.Drawing.Point(430, 506)
        Me.PanelControlNessunFileAperto.Name = "PanelControlNessunFileAperto"
        Me.PanelControlNessunFileAperto.Size = New System.Drawing.Size(200, 100)
        Me.ToolTipController1.SetSuperTip(Me.PanelControlNessunFileAperto, Nothing)
        Me.PanelControlNessunFileAperto.TabIndex = 129
        '
        'PopupMenuTABS
        '
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdDuplica)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdDuplicaIn)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdChiudiSchedaCorrente, True)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdChiudiAltreSchede)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdCambiaVistaCON, True)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdCambiaVistaGRA)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdCambiaVistaSTA)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdCambiaVistaCAL)
        Me.PopupMenuTABS.ItemLinks.Add(Me.cmdCambiaVistaTOP)
        Me.PopupMenuTABS.Name = "PopupMenuTABS"
        Me.PopupMenuTABS.Ribbon = Me.RibbonControl1
        '
        'RibbonPage1
        '
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(5, 442)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(39, 59)
        Me.SimpleButton3.TabIndex = 0
        Me.SimpleButton3.Text = "SimpleButton3"
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InActiveTabPageHeader
        Me.XtraTabbedMdiManager1.MdiParent = Me
        Me.XtraTabbedMdiManager1.ShowToolTips = DevExpress.Utils.DefaultBoolean.[True]
        '
        'PopupMenuDuplicateTo
        '
        Me.PopupMenuDuplicateTo.ItemLinks.Add(Me.cmdDuplicaInCON)
        Me.PopupMenuDuplicateTo.ItemLinks.Add(Me.cmdDuplicaInGRA)
        Me.PopupMenuDuplicateTo.ItemLinks.Add(Me.cmdDuplicaInSTA)
        Me.PopupMenuDuplicateTo.ItemLinks.Add(Me.cmdDuplicaInCAL)
        Me.PopupMenuDuplicateTo.ItemLinks.Add(Me.cmdDuplicaInTOP)
        Me.PopupMenuDuplicateTo.Name = "PopupMenuDuplicateTo"
        Me.PopupMenuDuplicateTo.Ribbon = Me.RibbonControl1
        '
        'FM
        '
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 766)
        Me.Controls.Add(Me.PanelControlNessunFileAperto)
        Me.Controls.Add(Me.SplitterVISTE)
        Me.Controls.Add(Me.SplitterVOCI)
        Me.Controls.Add(Me.PanelControlVOCI)
        Me.Controls.Add(Me.PanelControlVISTE)
        Me.Controls.Add(Me.PanelControlINF)
        Me.Controls.Add(Me.PanelControlSUP)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MinimumSize = New System.Drawing.Size(700, 500)
        Me.Name = "FM"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.ToolTipController1.SetSuperTip(Me, Nothing)
        Me.Text = "CALSANO"
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlVOCI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlVOCI.ResumeLayout(False)
        CType(Me.NavBarControlVOCI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControlVOCI.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        CType(Me.PanelControlSUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlINF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlVISTE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlVISTE.ResumeLayout(False)
        CType(Me.PanelControlSEP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlCUR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlCUR.ResumeLayout(False)
        CType(Me.NavBarControlCUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlNEW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlNEW.ResumeLayout(False)
        CType(Me.NavBarControlNEW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlNessunFileAperto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuTABS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuDuplicateTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
