Imports DevExpress

Partial Class FM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents cmdEsportaPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEmail As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdEmailPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEsporta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdEsportaXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEsportaHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEsportaMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEsportaRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEsportaCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEsportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEsportaIMG As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEmailMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEmailRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEmailCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEmailTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEmailXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEmailIMG As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNuovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdPreferenze As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControlVISTE As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NavBarControlCUR As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItemCON As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItemGRA As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItemSTA As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItemCAL As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItemTOP As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControlNEW As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItemDuplicate As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItemDuplicateTo As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents PopupMenuDuplicateTo As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cmdDuplica As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSchermoPieno As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavBarControlVOCI As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroupDIP As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupCEN As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupASS As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupSPE As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupFOR As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer5 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer2 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer4 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents PanelControlCUR As DevExpress.XtraEditors.PanelControl

End Class
