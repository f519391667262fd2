Partial Class frmSettimanali
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettimanali))
        Me.GridControl1 = New Calsano.MyGridControl
        Me.BGridView1 = New Calsano.MyBandedGridView
        Me.GridBandMAIN = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colIDCategoria = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colIcona = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.riIcona = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colIDControparte = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBandG0 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colOre1G0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre2G0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre3G0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAssenzeG0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSpeseG0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colFornitureG0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNoteG0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBandG1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colOre1G1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre2G1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre3G1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAssenzeG1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSpeseG1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colFornitureG1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNoteG1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBandG2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colOre1G2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNoteG2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colFornitureG2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSpeseG2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAssenzeG2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre2G2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre3G2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBandG3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colFornitureG3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre1G3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSpeseG3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre3G3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNoteG3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAssenzeG3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre2G3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBandG4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colOre1G4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNoteG4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSpeseG4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colFornitureG4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre3G4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre2G4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAssenzeG4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBandG5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colOre3G5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSpeseG5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre2G5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colFornitureG5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre1G5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNoteG5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAssenzeG5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBandG6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colSpeseG6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre3G6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre1G6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOre2G6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNoteG6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colFornitureG6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAssenzeG6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.cmdNuovo = New DevExpress.XtraBars.BarButtonItem
        Me.cmdRaggruppaCategoria = New DevExpress.XtraBars.BarButtonItem
        Me.cmdEspandiTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdComprimiTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMostra = New DevExpress.XtraBars.BarSubItem
        Me.cmdMostraAttivi = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMostraInattivi = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMostraTutti = New DevExpress.XtraBars.BarButtonItem
        Me.cmdOre1 = New DevExpress.XtraBars.BarButtonItem
        Me.cmdOre2 = New DevExpress.XtraBars.BarButtonItem
        Me.cmdOre3 = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMostraSabato = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMostraDomenica = New DevExpress.XtraBars.BarButtonItem
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.riPresenze = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton
        Me.cmdApplica = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.lblPrincipale = New DevExpress.XtraEditors.LabelControl
        Me.cmdVisualizzaPer = New DevExpress.XtraEditors.SimpleButton
        Me.dxPrincipale2 = New DevExpress.XtraEditors.LookUpEdit
        Me.dxPrincipale1 = New DevExpress.XtraEditors.LookUpEdit
        Me.lblSettimana = New DevExpress.XtraEditors.LabelControl
        Me.dxSettimana = New DevExpress.XtraEditors.PopupContainerEdit
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riIcona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riPresenze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dxPrincipale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxPrincipale1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxSettimana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 73)
        Me.GridControl1.MainView = Me.BGridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riIcona})
        Me.GridControl1.Size = New System.Drawing.Size(894, 420)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridView1})
        '
        'BGridView1
        '
        Me.BGridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.BGridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.BGridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.BGridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BGridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BGridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.BGridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.BGridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.BGridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.BGridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.BGridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.BGridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.BGridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.BGridView1.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.BGridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.BGridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.BGridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.BGridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.BGridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.BGridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.BGridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.BGridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.BGridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.BGridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.BGridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BGridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BGridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.BGridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.BGridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.BGridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.BGridView1.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.BGridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.BGridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.BGridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.BGridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.BGridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.BGridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BGridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.BGridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.BGridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.BGridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.BGridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.BGridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.BGridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.BGridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.BGridView1.Appearance.Preview.BorderColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.BGridView1.Appearance.Preview.ForeColor = System.Drawing.Color.DarkBlue
        Me.BGridView1.Appearance.Preview.Options.UseBackColor = True
        Me.BGridView1.Appearance.Preview.Options.UseBorderColor = True
        Me.BGridView1.Appearance.Preview.Options.UseForeColor = True
        Me.BGridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.BGridView1.Appearance.Row.Options.UseBackColor = True
        Me.BGridView1.Appearance.Row.Options.UseForeColor = True
        Me.BGridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.BGridView1.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.BGridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.BGridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.BGridView1.Appearance.VertLine.BackColor = System.Drawing.Color.White
        Me.BGridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.BGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandMAIN, Me.GridBandG0, Me.GridBandG1, Me.GridBandG2, Me.GridBandG3, Me.GridBandG4, Me.GridBandG5, Me.GridBandG6})
        Me.BGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colIcona, Me.colIDCategoria, Me.colIDControparte, Me.colOre1G0, Me.colOre2G0, Me.colOre3G0, Me.colAssenzeG0, Me.colSpeseG0, Me.colFornitureG0, Me.colNoteG0, Me.colOre1G1, Me.colOre2G1, Me.colOre3G1, Me.colAssenzeG1, Me.colSpeseG1, Me.colFornitureG1, Me.colNoteG1, Me.colOre1G2, Me.colOre2G2, Me.colOre3G2, Me.colAssenzeG2, Me.colSpeseG2, Me.colFornitureG2, Me.colNoteG2, Me.colOre1G3, Me.colOre2G3, Me.colOre3G3, Me.colAssenzeG3, Me.colSpeseG3, Me.colFornitureG3, Me.colNoteG3, Me.colOre1G4, Me.colOre2G4, Me.colOre3G4, Me.colAssenzeG4, Me.colSpeseG4, Me.colFornitureG4, Me.colNoteG4, Me.colOre1G5, Me.colOre2G5, Me.colOre3G5, Me.colAssenzeG5, Me.colSpeseG5, Me.colFornitureG5, Me.colNoteG5, Me.colOre1G6, Me.colOre2G6, Me.colOre3G6, Me.colAssenzeG6, Me.colSpeseG6, Me.colFornitureG6, Me.colNoteG6})
        Me.BGridView1.GridControl = Me.GridControl1
        Me.BGridView1.GroupFormat = " [#image]{1} {2}"
        Me.BGridView1.Name = "BGridView1"
        Me.BGridView1.OptionsCustomization.AllowChangeColumnParent = True
        Me.BGridView1.OptionsCustomization.AllowColumnMoving = False
        Me.BGridView1.OptionsCustomization.AllowFilter = False
        Me.BGridView1.OptionsCustomization.AllowSort = False
        Me.BGridView1.OptionsFilter.AllowFilterEditor = False
        Me.BGridView1.OptionsMenu.EnableColumnMenu = False
        Me.BGridView1.OptionsMenu.EnableFooterMenu = False
        Me.BGridView1.OptionsView.ColumnAutoWidth = False
        Me.BGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridView1.OptionsView.EnableAppearanceOddRow = True
        Me.BGridView1.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        Me.BGridView1.OptionsView.ShowFooter = True
        Me.BGridView1.OptionsView.ShowGroupPanel = False
        Me.BGridView1.OptionsView.ShowIndicator = False
        '
        'GridBandMAIN
        '
        Me.GridBandMAIN.Caption = "Items"
        Me.GridBandMAIN.Columns.Add(Me.colIDCategoria)
        Me.GridBandMAIN.Columns.Add(Me.colIcona)
        Me.GridBandMAIN.Columns.Add(Me.colIDControparte)
        Me.GridBandMAIN.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridBandMAIN.Name = "GridBandMAIN"
        Me.GridBandMAIN.OptionsBand.FixedWidth = True
        Me.GridBandMAIN.Width = 205
        '
        'colIDCategoria
        '
        Me.colIDCategoria.Caption = "colIDCategoria"
        Me.colIDCategoria.FieldName = "IDCategoria"
        Me.colIDCategoria.Name = "colIDCategoria"
        Me.colIDCategoria.OptionsColumn.AllowEdit = False
        Me.colIDCategoria.OptionsColumn.AllowFocus = False
        '
        'colIcona
        '
        Me.colIcona.Caption = "colIcona"
        Me.colIcona.ColumnEdit = Me.riIcona
        Me.colIcona.FieldName = "colIcona"
        Me.colIcona.Name = "colIcona"
        Me.colIcona.OptionsColumn.AllowEdit = False
        Me.colIcona.OptionsColumn.AllowFocus = False
        Me.colIcona.OptionsColumn.AllowSize = False
        Me.colIcona.OptionsColumn.ShowCaption = False
        Me.colIcona.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colIcona.Visible = True
        Me.colIcona.Width = 20
        '
        'riIcona
        '
        Me.riIcona.AutoHeight = False
        Me.riIcona.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", False, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.riIcona.Name = "riIcona"
        Me.riIcona.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'colIDControparte
        '
        Me.colIDControparte.Caption = "colIDControparte"
        Me.colIDControparte.FieldName = "ID"
        Me.colIDControparte.Name = "colIDControparte"
        Me.colIDControparte.OptionsColumn.AllowEdit = False
        Me.colIDControparte.OptionsColumn.AllowFocus = False
        Me.colIDControparte.Visible = True
        Me.colIDControparte.Width = 185
        '
        'GridBandG0
        '
        Me.GridBandG0.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBandG0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandG0.Caption = "LU"
        Me.GridBandG0.Columns.Add(Me.colOre1G0)
        Me.GridBandG0.Columns.Add(Me.colOre2G0)
        Me.GridBandG0.Columns.Add(Me.colOre3G0)
        Me.GridBandG0.Columns.Add(Me.colAssenzeG0)
        Me.GridBandG0.Columns.Add(Me.colSpeseG0)
        Me.GridBandG0.Columns.Add(Me.colFornitureG0)
        Me.GridBandG0.Columns.Add(Me.colNoteG0)
        Me.GridBandG0.Name = "GridBandG0"
        Me.GridBandG0.Width = 293
        '
        'colOre1G0
        '
        Me.colOre1G0.Caption = "colOre1G0"
        Me.colOre1G0.FieldName = "colOre1G0"
        Me.colOre1G0.Name = "colOre1G0"
        Me.colOre1G0.OptionsFilter.AllowFilter = False
        Me.colOre1G0.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre1G0.Visible = True
        Me.colOre1G0.Width = 49
        '
        'colOre2G0
        '
        Me.colOre2G0.Caption = "colOre2G0"
        Me.colOre2G0.FieldName = "colOre2G0"
        Me.colOre2G0.Name = "colOre2G0"
        Me.colOre2G0.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre2G0.Visible = True
        Me.colOre2G0.Width = 41
        '
        'colOre3G0
        '
        Me.colOre3G0.Caption = "colOre3G0"
        Me.colOre3G0.FieldName = "colOre3G0"
        Me.colOre3G0.Name = "colOre3G0"
        Me.colOre3G0.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre3G0.Visible = True
        Me.colOre3G0.Width = 38
        '
        'colAssenzeG0
        '
        Me.colAssenzeG0.Caption = "colAssenzeG0"
        Me.colAssenzeG0.FieldName = "colAssenzeG0"
        Me.colAssenzeG0.Name = "colAssenzeG0"
        Me.colAssenzeG0.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colAssenzeG0.Visible = True
        Me.colAssenzeG0.Width = 37
        '
        'colSpeseG0
        '
        Me.colSpeseG0.Caption = "colSpeseG0"
        Me.colSpeseG0.FieldName = "colSpeseG0"
        Me.colSpeseG0.Name = "colSpeseG0"
        Me.colSpeseG0.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSpeseG0.Visible = True
        Me.colSpeseG0.Width = 36
        '
        'colFornitureG0
        '
        Me.colFornitureG0.Caption = "colFornitureG0"
        Me.colFornitureG0.FieldName = "colFornitureG0"
        Me.colFornitureG0.Name = "colFornitureG0"
        Me.colFornitureG0.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colFornitureG0.Visible = True
        Me.colFornitureG0.Width = 42
        '
        'colNoteG0
        '
        Me.colNoteG0.Caption = "colNoteG0"
        Me.colNoteG0.FieldName = "colNoteG0"
        Me.colNoteG0.Name = "colNoteG0"
        Me.colNoteG0.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colNoteG0.Visible = True
        Me.colNoteG0.Width = 50
        '
        'GridBandG1
        '
        Me.GridBandG1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBandG1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandG1.Caption = "MA"
        Me.GridBandG1.Columns.Add(Me.colOre1G1)
        Me.GridBandG1.Columns.Add(Me.colOre2G1)
        Me.GridBandG1.Columns.Add(Me.colOre3G1)
        Me.GridBandG1.Columns.Add(Me.colAssenzeG1)
        Me.GridBandG1.Columns.Add(Me.colSpeseG1)
        Me.GridBandG1.Columns.Add(Me.colFornitureG1)
        Me.GridBandG1.Columns.Add(Me.colNoteG1)
        Me.GridBandG1.Name = "GridBandG1"
        Me.GridBandG1.Width = 267
        '
        'colOre1G1
        '
        Me.colOre1G1.Caption = "colOre1G1"
        Me.colOre1G1.FieldName = "colOre1G1"
        Me.colOre1G1.Name = "colOre1G1"
        Me.colOre1G1.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre1G1.Visible = True
        Me.colOre1G1.Width = 44
        '
        'colOre2G1
        '
        Me.colOre2G1.Caption = "colOre2G1"
        Me.colOre2G1.FieldName = "colOre2G1"
        Me.colOre2G1.Name = "colOre2G1"
        Me.colOre2G1.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre2G1.Visible = True
        Me.colOre2G1.Width = 45
        '
        'colOre3G1
        '
        Me.colOre3G1.Caption = "colOre3G1"
        Me.colOre3G1.FieldName = "colOre3G1"
        Me.colOre3G1.Name = "colOre3G1"
        Me.colOre3G1.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre3G1.Visible = True
        Me.colOre3G1.Width = 43
        '
        'colAssenzeG1
        '
        Me.colAssenzeG1.Caption = "colAssenzeG1"
        Me.colAssenzeG1.FieldName = "colAssenzeG1"
        Me.colAssenzeG1.Name = "colAssenzeG1"
        Me.colAssenzeG1.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colAssenzeG1.Visible = True
        Me.colAssenzeG1.Width = 40
        '
        'colSpeseG1
        '
        Me.colSpeseG1.Caption = "colSpeseG1"
        Me.colSpeseG1.FieldName = "colSpeseG1"
        Me.colSpeseG1.Name = "colSpeseG1"
        Me.colSpeseG1.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSpeseG1.Visible = True
        Me.colSpeseG1.Width = 35
        '
        'colFornitureG1
        '
        Me.colFornitureG1.Caption = "colFornitureG1"
        Me.colFornitureG1.FieldName = "colFornitureG1"
        Me.colFornitureG1.Name = "colFornitureG1"
        Me.colFornitureG1.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colFornitureG1.Visible = True
        Me.colFornitureG1.Width = 30
        '
        'colNoteG1
        '
        Me.colNoteG1.Caption = "colNoteG1"
        Me.colNoteG1.FieldName = "colNoteG1"
        Me.colNoteG1.Name = "colNoteG1"
        Me.colNoteG1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colNoteG1.Visible = True
        Me.colNoteG1.Width = 30
        '
        'GridBandG2
        '
        Me.GridBandG2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBandG2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandG2.Caption = "ME"
        Me.GridBandG2.Columns.Add(Me.colOre1G2)
        Me.GridBandG2.Columns.Add(Me.colNoteG2)
        Me.GridBandG2.Columns.Add(Me.colFornitureG2)
        Me.GridBandG2.Columns.Add(Me.colSpeseG2)
        Me.GridBandG2.Columns.Add(Me.colAssenzeG2)
        Me.GridBandG2.Columns.Add(Me.colOre2G2)
        Me.GridBandG2.Columns.Add(Me.colOre3G2)
        Me.GridBandG2.Name = "GridBandG2"
        Me.GridBandG2.Width = 288
        '
        'colOre1G2
        '
        Me.colOre1G2.Caption = "colOre1G2"
        Me.colOre1G2.FieldName = "colOre1G2"
        Me.colOre1G2.Name = "colOre1G2"
        Me.colOre1G2.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre1G2.Visible = True
        Me.colOre1G2.Width = 46
        '
        'colNoteG2
        '
        Me.colNoteG2.Caption = "colNoteG2"
        Me.colNoteG2.FieldName = "colNoteG2"
        Me.colNoteG2.Name = "colNoteG2"
        Me.colNoteG2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colNoteG2.Visible = True
        Me.colNoteG2.Width = 41
        '
        'colFornitureG2
        '
        Me.colFornitureG2.Caption = "colFornitureG2"
        Me.colFornitureG2.FieldName = "colFornitureG2"
        Me.colFornitureG2.Name = "colFornitureG2"
        Me.colFornitureG2.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colFornitureG2.Visible = True
        Me.colFornitureG2.Width = 43
        '
        'colSpeseG2
        '
        Me.colSpeseG2.Caption = "colSpeseG2"
        Me.colSpeseG2.FieldName = "colSpeseG2"
        Me.colSpeseG2.Name = "colSpeseG2"
        Me.colSpeseG2.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSpeseG2.Visible = True
        Me.colSpeseG2.Width = 41
        '
        'colAssenzeG2
        '
        Me.colAssenzeG2.Caption = "colAssenzeG2"
        Me.colAssenzeG2.FieldName = "colAssenzeG2"
        Me.colAssenzeG2.Name = "colAssenzeG2"
        Me.colAssenzeG2.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colAssenzeG2.Visible = True
        Me.colAssenzeG2.Width = 39
        '
        'colOre2G2
        '
        Me.colOre2G2.Caption = "colOre2G2"
        Me.colOre2G2.FieldName = "colOre2G2"
        Me.colOre2G2.Name = "colOre2G2"
        Me.colOre2G2.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre2G2.Visible = True
        Me.colOre2G2.Width = 36
        '
        'colOre3G2
        '
        Me.colOre3G2.Caption = "colOre3G2"
        Me.colOre3G2.FieldName = "colOre3G2"
        Me.colOre3G2.Name = "colOre3G2"
        Me.colOre3G2.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre3G2.Visible = True
        Me.colOre3G2.Width = 42
        '
        'GridBandG3
        '
        Me.GridBandG3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBandG3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandG3.Caption = "GI"
        Me.GridBandG3.Columns.Add(Me.colFornitureG3)
        Me.GridBandG3.Columns.Add(Me.colOre1G3)
        Me.GridBandG3.Columns.Add(Me.colSpeseG3)
        Me.GridBandG3.Columns.Add(Me.colOre3G3)
        Me.GridBandG3.Columns.Add(Me.colNoteG3)
        Me.GridBandG3.Columns.Add(Me.colAssenzeG3)
        Me.GridBandG3.Columns.Add(Me.colOre2G3)
        Me.GridBandG3.Name = "GridBandG3"
        Me.GridBandG3.Width = 295
        '
        'colFornitureG3
        '
        Me.colFornitureG3.Caption = "colFornitureG3"
        Me.colFornitureG3.FieldName = "colFornitureG3"
        Me.colFornitureG3.Name = "colFornitureG3"
        Me.colFornitureG3.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colFornitureG3.Visible = True
        Me.colFornitureG3.Width = 46
        '
        'colOre1G3
        '
        Me.colOre1G3.Caption = "colOre1G3"
        Me.colOre1G3.FieldName = "colOre1G3"
        Me.colOre1G3.Name = "colOre1G3"
        Me.colOre1G3.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre1G3.Visible = True
        Me.colOre1G3.Width = 42
        '
        'colSpeseG3
        '
        Me.colSpeseG3.Caption = "colSpeseG3"
        Me.colSpeseG3.FieldName = "colSpeseG3"
        Me.colSpeseG3.Name = "colSpeseG3"
        Me.colSpeseG3.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSpeseG3.Visible = True
        Me.colSpeseG3.Width = 36
        '
        'colOre3G3
        '
        Me.colOre3G3.Caption = "colOre3G3"
        Me.colOre3G3.FieldName = "colOre3G3"
        Me.colOre3G3.Name = "colOre3G3"
        Me.colOre3G3.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre3G3.Visible = True
        Me.colOre3G3.Width = 42
        '
        'colNoteG3
        '
        Me.colNoteG3.Caption = "colNoteG3"
        Me.colNoteG3.FieldName = "colNoteG3"
        Me.colNoteG3.Name = "colNoteG3"
        Me.colNoteG3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colNoteG3.Visible = True
        Me.colNoteG3.Width = 44
        '
        'colAssenzeG3
        '
        Me.colAssenzeG3.Caption = "colAssenzeG3"
        Me.colAssenzeG3.FieldName = "colAssenzeG3"
        Me.colAssenzeG3.Name = "colAssenzeG3"
        Me.colAssenzeG3.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colAssenzeG3.Visible = True
        Me.colAssenzeG3.Width = 39
        '
        'colOre2G3
        '
        Me.colOre2G3.Caption = "colOre2G3"
        Me.colOre2G3.FieldName = "colOre2G3"
        Me.colOre2G3.Name = "colOre2G3"
        Me.colOre2G3.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre2G3.Visible = True
        Me.colOre2G3.Width = 46
        '
        'GridBandG4
        '
        Me.GridBandG4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBandG4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandG4.Caption = "VE"
        Me.GridBandG4.Columns.Add(Me.colOre1G4)
        Me.GridBandG4.Columns.Add(Me.colNoteG4)
        Me.GridBandG4.Columns.Add(Me.colSpeseG4)
        Me.GridBandG4.Columns.Add(Me.colFornitureG4)
        Me.GridBandG4.Columns.Add(Me.colOre3G4)
        Me.GridBandG4.Columns.Add(Me.colOre2G4)
        Me.GridBandG4.Columns.Add(Me.colAssenzeG4)
        Me.GridBandG4.Name = "GridBandG4"
        Me.GridBandG4.Width = 292
        '
        'colOre1G4
        '
        Me.colOre1G4.Caption = "colOre1G4"
        Me.colOre1G4.FieldName = "colOre1G4"
        Me.colOre1G4.Name = "colOre1G4"
        Me.colOre1G4.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre1G4.Visible = True
        Me.colOre1G4.Width = 43
        '
        'colNoteG4
        '
        Me.colNoteG4.Caption = "colNoteG4"
        Me.colNoteG4.FieldName = "colNoteG4"
        Me.colNoteG4.Name = "colNoteG4"
        Me.colNoteG4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colNoteG4.Visible = True
        Me.colNoteG4.Width = 46
        '
        'colSpeseG4
        '
        Me.colSpeseG4.Caption = "colSpeseG4"
        Me.colSpeseG4.FieldName = "colSpeseG4"
        Me.colSpeseG4.Name = "colSpeseG4"
        Me.colSpeseG4.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSpeseG4.Visible = True
        Me.colSpeseG4.Width = 45
        '
        'colFornitureG4
        '
        Me.colFornitureG4.Caption = "colFornitureG4"
        Me.colFornitureG4.FieldName = "colFornitureG4"
        Me.colFornitureG4.Name = "colFornitureG4"
        Me.colFornitureG4.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colFornitureG4.Visible = True
        Me.colFornitureG4.Width = 41
        '
        'colOre3G4
        '
        Me.colOre3G4.Caption = "colOre3G4"
        Me.colOre3G4.FieldName = "colOre3G4"
        Me.colOre3G4.Name = "colOre3G4"
        Me.colOre3G4.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre3G4.Visible = True
        Me.colOre3G4.Width = 36
        '
        'colOre2G4
        '
        Me.colOre2G4.Caption = "colOre2G4"
        Me.colOre2G4.FieldName = "colOre2G4"
        Me.colOre2G4.Name = "colOre2G4"
        Me.colOre2G4.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre2G4.Visible = True
        Me.colOre2G4.Width = 44
        '
        'colAssenzeG4
        '
        Me.colAssenzeG4.Caption = "colAssenzeG4"
        Me.colAssenzeG4.FieldName = "colAssenzeG4"
        Me.colAssenzeG4.Name = "colAssenzeG4"
        Me.colAssenzeG4.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colAssenzeG4.Visible = True
        Me.colAssenzeG4.Width = 37
        '
        'GridBandG5
        '
        Me.GridBandG5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBandG5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandG5.Caption = "SA"
        Me.GridBandG5.Columns.Add(Me.colOre3G5)
        Me.GridBandG5.Columns.Add(Me.colSpeseG5)
        Me.GridBandG5.Columns.Add(Me.colOre2G5)
        Me.GridBandG5.Columns.Add(Me.colFornitureG5)
        Me.GridBandG5.Columns.Add(Me.colOre1G5)
        Me.GridBandG5.Columns.Add(Me.colNoteG5)
        Me.GridBandG5.Columns.Add(Me.colAssenzeG5)
        Me.GridBandG5.Name = "GridBandG5"
        Me.GridBandG5.Width = 320
        '
        'colOre3G5
        '
        Me.colOre3G5.Caption = "colOre3G5"
        Me.colOre3G5.FieldName = "colOre3G5"
        Me.colOre3G5.Name = "colOre3G5"
        Me.colOre3G5.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre3G5.Visible = True
        Me.colOre3G5.Width = 49
        '
        'colSpeseG5
        '
        Me.colSpeseG5.Caption = "colSpeseG5"
        Me.colSpeseG5.FieldName = "colSpeseG5"
        Me.colSpeseG5.Name = "colSpeseG5"
        Me.colSpeseG5.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSpeseG5.Visible = True
        Me.colSpeseG5.Width = 53
        '
        'colOre2G5
        '
        Me.colOre2G5.Caption = "colOre2G5"
        Me.colOre2G5.FieldName = "colOre2G5"
        Me.colOre2G5.Name = "colOre2G5"
        Me.colOre2G5.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre2G5.Visible = True
        Me.colOre2G5.Width = 46
        '
        'colFornitureG5
        '
        Me.colFornitureG5.Caption = "colFornitureG5"
        Me.colFornitureG5.FieldName = "colFornitureG5"
        Me.colFornitureG5.Name = "colFornitureG5"
        Me.colFornitureG5.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colFornitureG5.Visible = True
        Me.colFornitureG5.Width = 36
        '
        'colOre1G5
        '
        Me.colOre1G5.Caption = "colOre1G5"
        Me.colOre1G5.FieldName = "colOre1G5"
        Me.colOre1G5.Name = "colOre1G5"
        Me.colOre1G5.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre1G5.Visible = True
        Me.colOre1G5.Width = 42
        '
        'colNoteG5
        '
        Me.colNoteG5.Caption = "colNoteG5"
        Me.colNoteG5.FieldName = "colNoteG5"
        Me.colNoteG5.Name = "colNoteG5"
        Me.colNoteG5.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colNoteG5.Visible = True
        Me.colNoteG5.Width = 45
        '
        'colAssenzeG5
        '
        Me.colAssenzeG5.Caption = "colAssenzeG5"
        Me.colAssenzeG5.FieldName = "colAssenzeG5"
        Me.colAssenzeG5.Name = "colAssenzeG5"
        Me.colAssenzeG5.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colAssenzeG5.Visible = True
        Me.colAssenzeG5.Width = 49
        '
        'GridBandG6
        '
        Me.GridBandG6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBandG6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandG6.Caption = "Giorno 6"
        Me.GridBandG6.Columns.Add(Me.colSpeseG6)
        Me.GridBandG6.Columns.Add(Me.colOre3G6)
        Me.GridBandG6.Columns.Add(Me.colOre1G6)
        Me.GridBandG6.Columns.Add(Me.colOre2G6)
        Me.GridBandG6.Columns.Add(Me.colNoteG6)
        Me.GridBandG6.Columns.Add(Me.colFornitureG6)
        Me.GridBandG6.Columns.Add(Me.colAssenzeG6)
        Me.GridBandG6.Name = "GridBandG6"
        Me.GridBandG6.Width = 303
        '
        'colSpeseG6
        '
        Me.colSpeseG6.Caption = "colSpeseG6"
        Me.colSpeseG6.FieldName = "colSpeseG6"
        Me.colSpeseG6.Name = "colSpeseG6"
        Me.colSpeseG6.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSpeseG6.Visible = True
        Me.colSpeseG6.Width = 48
        '
        'colOre3G6
        '
        Me.colOre3G6.Caption = "colOre3G6"
        Me.colOre3G6.FieldName = "colOre3G6"
        Me.colOre3G6.Name = "colOre3G6"
        Me.colOre3G6.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre3G6.Visible = True
        Me.colOre3G6.Width = 41
        '
        'colOre1G6
        '
        Me.colOre1G6.Caption = "colOre1G6"
        Me.colOre1G6.FieldName = "colOre1G6"
        Me.colOre1G6.Name = "colOre1G6"
        Me.colOre1G6.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre1G6.Visible = True
        Me.colOre1G6.Width = 51
        '
        'colOre2G6
        '
        Me.colOre2G6.Caption = "colOre2G6"
        Me.colOre2G6.FieldName = "colOre2G6"
        Me.colOre2G6.Name = "colOre2G6"
        Me.colOre2G6.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colOre2G6.Visible = True
        Me.colOre2G6.Width = 36
        '
        'colNoteG6
        '
        Me.colNoteG6.Caption = "colNoteG6"
        Me.colNoteG6.FieldName = "colNoteG6"
        Me.colNoteG6.Name = "colNoteG6"
        Me.colNoteG6.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colNoteG6.Visible = True
        Me.colNoteG6.Width = 36
        '
        'colFornitureG6
        '
        Me.colFornitureG6.Caption = "colFornitureG6"
        Me.colFornitureG6.FieldName = "colFornitureG6"
        Me.colFornitureG6.Name = "colFornitureG6"
        Me.colFornitureG6.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colFornitureG6.Visible = True
        Me.colFornitureG6.Width = 43
        '
        'colAssenzeG6
        '
        Me.colAssenzeG6.Caption = "colAssenzeG6"
        Me.colAssenzeG6.FieldName = "colAssenzeG6"
        Me.colAssenzeG6.Name = "colAssenzeG6"
        Me.colAssenzeG6.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colAssenzeG6.Visible = True
        Me.colAssenzeG6.Width = 48
        '
        'BarManager1
        '
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdRaggruppaCategoria, Me.cmdEspandiTutto, Me.cmdComprimiTutto, Me.cmdMostra, Me.cmdMostraAttivi, Me.cmdMostraInattivi, Me.cmdMostraTutti, Me.cmdMostraSabato, Me.cmdMostraDomenica, Me.cmdNuovo, Me.cmdOre1, Me.cmdOre2, Me.cmdOre3})
        Me.BarManager1.MaxItemId = 16
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riPresenze})
        Me.BarManager1.ToolTipController = Me.ToolTipController1
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(274, 283)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cmdNuovo, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdRaggruppaCategoria, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdEspandiTutto, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdComprimiTutto), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdMostra, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cmdOre1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cmdOre2, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cmdOre3, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdMostraSabato, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdMostraDomenica)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar1.Text = "Tools"
        '
        'cmdNuovo
        '
        Me.cmdNuovo.Caption = "Add"
        Me.cmdNuovo.Glyph = My.Resources.Resources.img_AGGIUNGI
        Me.cmdNuovo.Id = 12
        Me.cmdNuovo.Name = "cmdNuovo"
        '
        'cmdRaggruppaCategoria
        '
        Me.cmdRaggruppaCategoria.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdRaggruppaCategoria.Caption = "Categorized"
        Me.cmdRaggruppaCategoria.Glyph = My.Resources.Resources.img_PER_CATEGORIA
        Me.cmdRaggruppaCategoria.Hint = "Show/Hide item categories"
        Me.cmdRaggruppaCategoria.Id = 0
        Me.cmdRaggruppaCategoria.Name = "cmdRaggruppaCategoria"
        '
        'cmdEspandiTutto
        '
        Me.cmdEspandiTutto.Caption = "Expand All"
        Me.cmdEspandiTutto.Glyph = My.Resources.Resources.img_ESPANDI_TUTTO
        Me.cmdEspandiTutto.Hint = "Expand all categories"
        Me.cmdEspandiTutto.Id = 2
        Me.cmdEspandiTutto.Name = "cmdEspandiTutto"
        '
        'cmdComprimiTutto
        '
        Me.cmdComprimiTutto.Caption = "Collapse All"
        Me.cmdComprimiTutto.Glyph = My.Resources.Resources.img_COMPRIMI_TUTTO
        Me.cmdComprimiTutto.Hint = "Collapse all categories"
        Me.cmdComprimiTutto.Id = 3
        Me.cmdComprimiTutto.Name = "cmdComprimiTutto"
        '
        'cmdMostra
        '
        Me.cmdMostra.Caption = "Show:"
        Me.cmdMostra.Hint = "Show active, inactive, or all items"
        Me.cmdMostra.Id = 4
        Me.cmdMostra.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdMostraAttivi), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdMostraInattivi), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdMostraTutti, True)})
        Me.cmdMostra.Name = "cmdMostra"
        '
        'cmdMostraAttivi
        '
        Me.cmdMostraAttivi.Caption = "Active"
        Me.cmdMostraAttivi.Id = 5
        Me.cmdMostraAttivi.Name = "cmdMostraAttivi"
        '
        'cmdMostraInattivi
        '
        Me.cmdMostraInattivi.Caption = "Inactive"
        Me.cmdMostraInattivi.Id = 6
        Me.cmdMostraInattivi.Name = "cmdMostraInattivi"
        '
        'cmdMostraTutti
        '
        Me.cmdMostraTutti.Caption = "All"
        Me.cmdMostraTutti.Id = 7
        Me.cmdMostraTutti.Name = "cmdMostraTutti"
        '
        'cmdOre1
        '
        Me.cmdOre1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdOre1.Caption = "Ore1"
        Me.cmdOre1.Glyph = My.Resources.Resources.img_TIPO_ORE
        Me.cmdOre1.Hint = "Show/Hide regular hours"
        Me.cmdOre1.Id = 13
        Me.cmdOre1.Name = "cmdOre1"
        '
        'cmdOre2
        '
        Me.cmdOre2.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdOre2.Caption = "Ore2"
        Me.cmdOre2.Glyph = My.Resources.Resources.img_TIPO_ORE
        Me.cmdOre2.Hint = "Show/Hide overtime A"
        Me.cmdOre2.Id = 14
        Me.cmdOre2.Name = "cmdOre2"
        '
        'cmdOre3
        '
        Me.cmdOre3.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdOre3.Caption = "Ore3"
        Me.cmdOre3.Glyph = My.Resources.Resources.img_TIPO_ORE
        Me.cmdOre3.Hint = "Show/Hide overtime B"
        Me.cmdOre3.Id = 15
        Me.cmdOre3.Name = "cmdOre3"
        '
        'cmdMostraSabato
        '
        Me.cmdMostraSabato.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdMostraSabato.Caption = "Show Saturdays"
        Me.cmdMostraSabato.Hint = "Show/Hide Saturdays"
        Me.cmdMostraSabato.Id = 10
        Me.cmdMostraSabato.Name = "cmdMostraSabato"
        '
        'cmdMostraDomenica
        '
        Me.cmdMostraDomenica.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdMostraDomenica.Caption = "Show Sundays"
        Me.cmdMostraDomenica.Hint = "Show/Hide Sundays"
        Me.cmdMostraDomenica.Id = 11
        Me.cmdMostraDomenica.Name = "cmdMostraDomenica"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.AutoSize = True
        Me.StandaloneBarDockControl1.AutoSizeInLayoutControl = True
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 46)
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(894, 27)
        Me.ToolTipController1.SetSuperTip(Me.StandaloneBarDockControl1, Nothing)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.ToolTipController1.SetSuperTip(Me.barDockControlTop, Nothing)
        '
        'barDockControlBottom
        '
        Me.ToolTipController1.SetSuperTip(Me.barDockControlBottom, Nothing)
        '
        'barDockControlLeft
        '
        Me.ToolTipController1.SetSuperTip(Me.barDockControlLeft, Nothing)
        '
        'barDockControlRight
        '
        Me.ToolTipController1.SetSuperTip(Me.barDockControlRight, Nothing)
        '
        'riPresenze
        '
        Me.riPresenze.AutoHeight = False
        Me.riPresenze.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riPresenze.Name = "riPresenze"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdAiuto)
        Me.PanelControl1.Controls.Add(Me.cmdApplica)
        Me.PanelControl1.Controls.Add(Me.cmdAnnulla)
        Me.PanelControl1.Controls.Add(Me.cmdOK)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(894, 46)
        Me.ToolTipController1.SetSuperTip(Me.PanelControl1, Nothing)
        Me.PanelControl1.TabIndex = 110
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Location = New System.Drawing.Point(13, 13)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(75, 22)
        Me.cmdAiuto.TabIndex = 0
        Me.cmdAiuto.Text = "?"
        '
        'cmdApplica
        '
        Me.cmdApplica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdApplica.Location = New System.Drawing.Point(808, 13)
        Me.cmdApplica.Name = "cmdApplica"
        Me.cmdApplica.Size = New System.Drawing.Size(75, 22)
        Me.cmdApplica.TabIndex = 3
        Me.cmdApplica.Text = "Apply"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnnulla.Location = New System.Drawing.Point(724, 13)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 22)
        Me.cmdAnnulla.TabIndex = 2
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(640, 13)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 22)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblPrincipale)
        Me.PanelControl2.Controls.Add(Me.cmdVisualizzaPer)
        Me.PanelControl2.Controls.Add(Me.dxPrincipale2)
        Me.PanelControl2.Controls.Add(Me.dxPrincipale1)
        Me.PanelControl2.Controls.Add(Me.lblSettimana)
        Me.PanelControl2.Controls.Add(Me.dxSettimana)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(894, 46)
        Me.ToolTipController1.SetSuperTip(Me.PanelControl2, Nothing)
        Me.PanelControl2.TabIndex = 0
        '
        'lblPrincipale
        '
        Me.lblPrincipale.Appearance.Options.UseTextOptions = True
        Me.lblPrincipale.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPrincipale.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPrincipale.Location = New System.Drawing.Point(5, 20)
        Me.lblPrincipale.Name = "lblPrincipale"
        Me.lblPrincipale.Size = New System.Drawing.Size(83, 13)
        Me.lblPrincipale.TabIndex = 125
        Me.lblPrincipale.Text = "lblPrincipale"
        '
        'cmdVisualizzaPer
        '
        Me.cmdVisualizzaPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdVisualizzaPer.Location = New System.Drawing.Point(735, 12)
        Me.cmdVisualizzaPer.Name = "cmdVisualizzaPer"
        Me.cmdVisualizzaPer.Size = New System.Drawing.Size(147, 28)
        Me.cmdVisualizzaPer.TabIndex = 4
        Me.cmdVisualizzaPer.Text = "View By"
        '
        'dxPrincipale2
        '
        Me.dxPrincipale2.Location = New System.Drawing.Point(710, 10)
        Me.dxPrincipale2.Name = "dxPrincipale2"
        Me.dxPrincipale2.Properties.AllowFocused = False
        Me.dxPrincipale2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dxPrincipale2.Properties.Appearance.Options.UseFont = True
        Me.dxPrincipale2.Properties.AutoHeight = False
        Me.dxPrincipale2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Add", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing)})
        Me.dxPrincipale2.Size = New System.Drawing.Size(150, 26)
        Me.dxPrincipale2.TabIndex = 2
        '
        'dxPrincipale1
        '
        Me.dxPrincipale1.Cursor = System.Windows.Forms.Cursors.Default
        Me.dxPrincipale1.Location = New System.Drawing.Point(94, 10)
        Me.dxPrincipale1.Name = "dxPrincipale1"
        Me.dxPrincipale1.Properties.AllowFocused = False
        Me.dxPrincipale1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dxPrincipale1.Properties.Appearance.Options.UseFont = True
        Me.dxPrincipale1.Properties.AutoHeight = False
        Me.dxPrincipale1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Add", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), "Add")})
        Me.dxPrincipale1.Size = New System.Drawing.Size(240, 26)
        Me.dxPrincipale1.TabIndex = 1
        Me.dxPrincipale1.ToolTip = "Select item"
        '
        'lblSettimana
        '
        Me.lblSettimana.Location = New System.Drawing.Point(364, 20)
        Me.lblSettimana.Name = "lblSettimana"
        Me.lblSettimana.Size = New System.Drawing.Size(31, 13)
        Me.lblSettimana.TabIndex = 122
        Me.lblSettimana.Text = "Week:"
        '
        'dxSettimana
        '
        Me.dxSettimana.Cursor = System.Windows.Forms.Cursors.Default
        Me.dxSettimana.Location = New System.Drawing.Point(401, 10)
        Me.dxSettimana.Name = "dxSettimana"
        Me.dxSettimana.Properties.AllowFocused = False
        Me.dxSettimana.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dxSettimana.Properties.Appearance.Options.UseFont = True
        Me.dxSettimana.Properties.Appearance.Options.UseTextOptions = True
        Me.dxSettimana.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dxSettimana.Properties.AutoHeight = False
        Me.dxSettimana.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing)})
        Me.dxSettimana.Properties.PopupSizeable = False
        Me.dxSettimana.Properties.ShowPopupCloseButton = False
        Me.dxSettimana.Size = New System.Drawing.Size(220, 26)
        Me.dxSettimana.TabIndex = 3
        Me.dxSettimana.ToolTip = "Specify week"
        '
        'frmSettimanali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.StandaloneBarDockControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MinimumSize = New System.Drawing.Size(800, 300)
        Me.Name = "frmSettimanali"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ToolTipController1.SetSuperTip(Me, Nothing)
        Me.Text = "frmSettimanali"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riIcona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riPresenze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dxPrincipale2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxPrincipale1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxSettimana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
