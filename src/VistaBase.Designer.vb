<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VistaBase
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VistaBase))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAnteprima = New DevExpress.XtraEditors.SimpleButton()
        Me.RibbonControlVISTA = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.cmdRangeVista = New DevExpress.XtraBars.BarEditItem()
        Me.riRangeVista = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.cmdDaA = New DevExpress.XtraBars.BarEditItem()
        Me.riDaA = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.cmdIndietro = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAvanti = New DevExpress.XtraBars.BarButtonItem()
        Me.lblPresenze = New DevExpress.XtraBars.BarStaticItem()
        Me.cmdPresenze = New DevExpress.XtraBars.BarEditItem()
        Me.riPresenze = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.cmdSeriePresenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSerieAssenze = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSerieSpese = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSerieForniture = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdVociSelezionate = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdRimuovi = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageVISTA = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupVista = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupPeriodo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupSerie = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl()
        Me.PopupMenuSelezionati = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ImageCollectionVISTA = New DevExpress.Utils.ImageCollection(Me.components)
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblVoci = New Calsano.usrLabelSerie()
        Me.lblPeriodo = New Calsano.usrLabelSerie()
        Me.lblSerie = New Calsano.usrLabelSerie()
        Me.lblTitoloVista = New System.Windows.Forms.Label()
        Me.lblNessunaSelezione = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riRangeVista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riDaA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riPresenze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuSelezionati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ImageCollectionVISTA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.AutoSize = True
        Me.PanelControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 25)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(763, 0)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'cmdAnteprima
        '
        Me.cmdAnteprima.AllowFocus = False
        Me.cmdAnteprima.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnteprima.Image = My.Resources.Resources.img_ANTEPRIMA
        Me.cmdAnteprima.Location = New System.Drawing.Point(629, 329)
        Me.cmdAnteprima.Margin = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.cmdAnteprima.Name = "cmdAnteprima"
        Me.cmdAnteprima.Size = New System.Drawing.Size(68, 23)
        Me.cmdAnteprima.TabIndex = 13
        Me.cmdAnteprima.Text = "Preview"
        Me.cmdAnteprima.ToolTip = "Print preview the current view"
        '
        'RibbonControlVISTA
        '
        Me.RibbonControlVISTA.ApplicationButtonKeyTip = ""
        Me.RibbonControlVISTA.ApplicationIcon = Nothing
        Me.RibbonControlVISTA.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdRangeVista, Me.cmdDaA, Me.cmdIndietro, Me.cmdAvanti, Me.lblPresenze, Me.cmdPresenze, Me.cmdSeriePresenze, Me.cmdSerieAssenze, Me.cmdSerieSpese, Me.cmdSerieForniture, Me.cmdVociSelezionate, Me.cmdRimuovi})
        Me.RibbonControlVISTA.Location = New System.Drawing.Point(0, 25)
        Me.RibbonControlVISTA.MaxItemId = 81
        Me.RibbonControlVISTA.Name = "RibbonControlVISTA"
        Me.RibbonControlVISTA.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageVISTA})
        Me.RibbonControlVISTA.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riRangeVista, Me.riDaA, Me.riPresenze})
        Me.RibbonControlVISTA.SelectedPage = Me.RibbonPageVISTA
        Me.RibbonControlVISTA.Size = New System.Drawing.Size(763, 115)
        Me.RibbonControlVISTA.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'cmdRangeVista
        '
        Me.cmdRangeVista.Edit = Me.riRangeVista
        Me.cmdRangeVista.Hint = "Click down arrow to select a predefined period. Click left/right arrows to go to " & _
            "previous/next period."
        Me.cmdRangeVista.Id = 1
        Me.cmdRangeVista.Name = "cmdRangeVista"
        ToolTipItem1.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdRangeVista.SuperTip = SuperToolTip1
        Me.cmdRangeVista.Width = 210
        '
        'riRangeVista
        '
        Me.riRangeVista.AutoHeight = False
        Me.riRangeVista.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.riRangeVista.Name = "riRangeVista"
        '
        'cmdDaA
        '
        Me.cmdDaA.Edit = Me.riDaA
        Me.cmdDaA.Hint = "Select date range"
        Me.cmdDaA.Id = 2
        Me.cmdDaA.Name = "cmdDaA"
        Me.cmdDaA.Width = 210
        '
        'riDaA
        '
        Me.riDaA.AutoHeight = False
        Me.riDaA.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.riDaA.Name = "riDaA"
        '
        'cmdIndietro
        '
        Me.cmdIndietro.Caption = "Back"
        Me.cmdIndietro.Glyph = My.Resources.Resources.img_NAVIGA_INDIETRO
        Me.cmdIndietro.Hint = "Go to previous selection"
        Me.cmdIndietro.Id = 19
        Me.cmdIndietro.LargeGlyph = My.Resources.Resources.img_NAVIGA_INDIETRO_LARGE
        Me.cmdIndietro.Name = "cmdIndietro"
        '
        'cmdAvanti
        '
        Me.cmdAvanti.Caption = "Forward"
        Me.cmdAvanti.Glyph = My.Resources.Resources.img_NAVIGA_AVANTI
        Me.cmdAvanti.Hint = "Go to next selection"
        Me.cmdAvanti.Id = 20
        Me.cmdAvanti.LargeGlyph = My.Resources.Resources.img_NAVIGA_AVANTI_LARGE
        Me.cmdAvanti.Name = "cmdAvanti"
        '
        'lblPresenze
        '
        Me.lblPresenze.Caption = "Attendance Filter:"
        Me.lblPresenze.Id = 57
        Me.lblPresenze.Name = "lblPresenze"
        Me.lblPresenze.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'cmdPresenze
        '
        Me.cmdPresenze.Edit = Me.riPresenze
        Me.cmdPresenze.Hint = "Select the presentation mode of attendance details"
        Me.cmdPresenze.Id = 60
        Me.cmdPresenze.Name = "cmdPresenze"
        Me.cmdPresenze.Width = 120
        '
        'riPresenze
        '
        Me.riPresenze.AutoHeight = False
        Me.riPresenze.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.riPresenze.Name = "riPresenze"
        '
        'cmdSeriePresenze
        '
        Me.cmdSeriePresenze.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSeriePresenze.Caption = "Attendance"
        Me.cmdSeriePresenze.Glyph = My.Resources.Resources.img_SERIE_PRESENZE
        Me.cmdSeriePresenze.Hint = "Show/Hide attendance series"
        Me.cmdSeriePresenze.Id = 63
        Me.cmdSeriePresenze.LargeGlyph = My.Resources.Resources.img_SERIE_PRESENZE_LARGE
        Me.cmdSeriePresenze.Name = "cmdSeriePresenze"
        '
        'cmdSerieAssenze
        '
        Me.cmdSerieAssenze.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSerieAssenze.Caption = "Absences"
        Me.cmdSerieAssenze.Glyph = My.Resources.Resources.img_SERIE_ASSENZE
        Me.cmdSerieAssenze.Hint = "Show/Hide absences series"
        Me.cmdSerieAssenze.Id = 64
        Me.cmdSerieAssenze.LargeGlyph = My.Resources.Resources.img_SERIE_ASSENZE_LARGE
        Me.cmdSerieAssenze.Name = "cmdSerieAssenze"
        '
        'cmdSerieSpese
        '
        Me.cmdSerieSpese.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSerieSpese.Caption = "Expenses"
        Me.cmdSerieSpese.Glyph = My.Resources.Resources.img_SERIE_SPESE
        Me.cmdSerieSpese.Hint = "Show/Hide expenses series"
        Me.cmdSerieSpese.Id = 65
        Me.cmdSerieSpese.LargeGlyph = My.Resources.Resources.img_SERIE_SPESE_LARGE
        Me.cmdSerieSpese.Name = "cmdSerieSpese"
        '
        'cmdSerieForniture
        '
        Me.cmdSerieForniture.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSerieForniture.Caption = "Costs"
        Me.cmdSerieForniture.Glyph = My.Resources.Resources.img_SERIE_FORNITURE
        Me.cmdSerieForniture.Hint = "Show/Hide costs series"
        Me.cmdSerieForniture.Id = 66
        Me.cmdSerieForniture.LargeGlyph = My.Resources.Resources.img_SERIE_FORNITURE_LARGE
        Me.cmdSerieForniture.Name = "cmdSerieForniture"
        '
        'cmdVociSelezionate
        '
        Me.cmdVociSelezionate.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdVociSelezionate.Caption = "Selected Items"
        Me.cmdVociSelezionate.Hint = "Show/Hide Selected Items panel"
        Me.cmdVociSelezionate.Id = 67
        Me.cmdVociSelezionate.LargeGlyph = My.Resources.Resources.img_VOCI_SELEZIONATE_LARGE
        Me.cmdVociSelezionate.Name = "cmdVociSelezionate"
        '
        'cmdRimuovi
        '
        Me.cmdRimuovi.Caption = "Remove from selection"
        Me.cmdRimuovi.Id = 68
        Me.cmdRimuovi.Name = "cmdRimuovi"
        '
        'RibbonPageVISTA
        '
        Me.RibbonPageVISTA.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupVista, Me.RibbonPageGroupPeriodo, Me.RibbonPageGroupSerie})
        Me.RibbonPageVISTA.KeyTip = ""
        Me.RibbonPageVISTA.Name = "RibbonPageVISTA"
        Me.RibbonPageVISTA.Text = "RibbonPageVISTA"
        '
        'RibbonPageGroupVista
        '
        Me.RibbonPageGroupVista.ItemLinks.Add(Me.cmdIndietro)
        Me.RibbonPageGroupVista.ItemLinks.Add(Me.cmdAvanti)
        Me.RibbonPageGroupVista.ItemLinks.Add(Me.cmdVociSelezionate, True)
        Me.RibbonPageGroupVista.KeyTip = ""
        Me.RibbonPageGroupVista.Name = "RibbonPageGroupVista"
        Me.RibbonPageGroupVista.ShowCaptionButton = False
        Me.RibbonPageGroupVista.Text = "View"
        '
        'RibbonPageGroupPeriodo
        '
        Me.RibbonPageGroupPeriodo.AllowMinimize = False
        Me.RibbonPageGroupPeriodo.ItemLinks.Add(Me.cmdRangeVista)
        Me.RibbonPageGroupPeriodo.ItemLinks.Add(Me.cmdDaA)
        Me.RibbonPageGroupPeriodo.KeyTip = ""
        Me.RibbonPageGroupPeriodo.Name = "RibbonPageGroupPeriodo"
        Me.RibbonPageGroupPeriodo.ShowCaptionButton = False
        Me.RibbonPageGroupPeriodo.Text = "Period"
        '
        'RibbonPageGroupSerie
        '
        Me.RibbonPageGroupSerie.ItemLinks.Add(Me.cmdSeriePresenze)
        Me.RibbonPageGroupSerie.ItemLinks.Add(Me.lblPresenze)
        Me.RibbonPageGroupSerie.ItemLinks.Add(Me.cmdPresenze)
        Me.RibbonPageGroupSerie.ItemLinks.Add(Me.cmdSerieAssenze, True)
        Me.RibbonPageGroupSerie.ItemLinks.Add(Me.cmdSerieSpese)
        Me.RibbonPageGroupSerie.ItemLinks.Add(Me.cmdSerieForniture)
        Me.RibbonPageGroupSerie.KeyTip = ""
        Me.RibbonPageGroupSerie.Name = "RibbonPageGroupSerie"
        Me.RibbonPageGroupSerie.ShowCaptionButton = False
        Me.RibbonPageGroupSerie.Text = "Series"
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ListBoxControl1.Appearance.Options.UseBackColor = True
        Me.ListBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxControl1.HotTrackSelectMode = CType(1, DevExpress.XtraEditors.HotTrackSelectMode)
        Me.ListBoxControl1.Location = New System.Drawing.Point(2, 20)
        Me.ListBoxControl1.MultiColumn = True
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBoxControl1.Size = New System.Drawing.Size(759, 80)
        Me.ListBoxControl1.TabIndex = 78
        '
        'PopupMenuSelezionati
        '
        Me.PopupMenuSelezionati.ItemLinks.Add(Me.cmdRimuovi)
        Me.PopupMenuSelezionati.Name = "PopupMenuSelezionati"
        Me.PopupMenuSelezionati.Ribbon = Me.RibbonControlVISTA
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ListBoxControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 140)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(763, 102)
        Me.GroupControl1.TabIndex = 80
        Me.GroupControl1.Text = "Selected Items:"
        '
        'ImageCollectionVISTA
        '
        Me.ImageCollectionVISTA.ImageStream = CType(resources.GetObject("ImageCollectionVISTA.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.lblVoci)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblPeriodo)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblSerie)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.MinimumSize = New System.Drawing.Size(0, 23)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(763, 25)
        Me.FlowLayoutPanel1.TabIndex = 84
        '
        'lblVoci
        '
        Me.lblVoci.AutoSize = True
        Me.lblVoci.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lblVoci.Location = New System.Drawing.Point(3, 3)
        Me.lblVoci.Name = "lblVoci"
        Me.lblVoci.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblVoci.Size = New System.Drawing.Size(112, 19)
        Me.lblVoci.TabIndex = 23
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lblPeriodo.Location = New System.Drawing.Point(121, 3)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblPeriodo.Size = New System.Drawing.Size(112, 19)
        Me.lblPeriodo.TabIndex = 22
        '
        'lblSerie
        '
        Me.lblSerie.AutoSize = True
        Me.lblSerie.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lblSerie.Location = New System.Drawing.Point(239, 3)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblSerie.Size = New System.Drawing.Size(112, 19)
        Me.lblSerie.TabIndex = 21
        '
        'lblTitoloVista
        '
        Me.lblTitoloVista.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloVista.Location = New System.Drawing.Point(468, 329)
        Me.lblTitoloVista.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitoloVista.Name = "lblTitoloVista"
        Me.lblTitoloVista.Padding = New System.Windows.Forms.Padding(0, 5, 0, 3)
        Me.lblTitoloVista.Size = New System.Drawing.Size(87, 23)
        Me.lblTitoloVista.TabIndex = 13
        Me.lblTitoloVista.Text = "TITOLO"
        '
        'lblNessunaSelezione
        '
        Me.lblNessunaSelezione.Appearance.Options.UseTextOptions = True
        Me.lblNessunaSelezione.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNessunaSelezione.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblNessunaSelezione.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblNessunaSelezione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNessunaSelezione.Location = New System.Drawing.Point(0, 242)
        Me.lblNessunaSelezione.Name = "lblNessunaSelezione"
        Me.lblNessunaSelezione.Size = New System.Drawing.Size(763, 375)
        Me.lblNessunaSelezione.TabIndex = 82
        Me.lblNessunaSelezione.Text = "LabelControl1"
        '
        'VistaBase
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 617)
        Me.Controls.Add(Me.lblTitoloVista)
        Me.Controls.Add(Me.cmdAnteprima)
        Me.Controls.Add(Me.lblNessunaSelezione)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonControlVISTA)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "VistaBase"
        Me.Text = "VistaBase"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riRangeVista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riDaA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riPresenze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuSelezionati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ImageCollectionVISTA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RibbonControlVISTA As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPageVISTA As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupVista As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdRangeVista As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riRangeVista As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents cmdDaA As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riDaA As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RibbonPageGroupPeriodo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroupSerie As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdIndietro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAvanti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblPresenze As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents cmdPresenze As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riPresenze As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents cmdSeriePresenze As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSerieAssenze As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSerieSpese As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSerieForniture As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ListBoxControl1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents cmdVociSelezionate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdRimuovi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuSelezionati As DevExpress.XtraBars.PopupMenu
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ImageCollectionVISTA As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdAnteprima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNessunaSelezione As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblTitoloVista As System.Windows.Forms.Label
    Friend WithEvents lblSerie As Calsano.usrLabelSerie
    Friend WithEvents lblVoci As Calsano.usrLabelSerie
    Friend WithEvents lblPeriodo As Calsano.usrLabelSerie
End Class
