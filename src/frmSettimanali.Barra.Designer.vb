Partial Class frmSettimanali
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents colAssenzeG6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSpeseG6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFornitureG6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNoteG6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIcona As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dxSettimana As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents colIDCategoria As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents cmdRaggruppaCategoria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cmdEspandiTutto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdComprimiTutto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMostra As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdMostraAttivi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMostraInattivi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMostraTutti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dxPrincipale2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents riPresenze As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents cmdMostraSabato As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblSettimana As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdMostraDomenica As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdVisualizzaPer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPrincipale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdNuovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdOre1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdOre2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdOre3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
