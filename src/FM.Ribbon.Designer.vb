Partial Class FM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents cmdNuovoDipendente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNuovoCenter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNuovaAssenza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNuovaFornitura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNuovaSpesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents rgbiSkins As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents cmdExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ElencoDIP As usrElenco
    Friend WithEvents ElencoCEN As usrElenco
    Friend WithEvents ElencoASS As usrElenco
    Friend WithEvents ElencoSPE As usrElenco
    Friend WithEvents ElencoFOR As usrElenco
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnteprima As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents cmdChiudiSchedaCorrente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdChiudiAltreSchede As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuTABS As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cmdDuplicaInGRA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdDuplicaInCON As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdDuplicaInTOP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdDuplicaInCAL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdDuplicaInSTA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNewItems As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents cmdCambiaVistaCAL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCambiaVistaCON As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCambiaVistaGRA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCambiaVistaSTA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCambiaVistaTOP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCambiaVista As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RibbonPageVIS As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents PanelControlVOCI As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlINF As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlSUP As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdStampa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdImpostaPagina As DevExpress.XtraBars.BarButtonItem

End Class
