<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Statistica
    Inherits Calsano.VistaBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim PivotGridGroup3 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.FieldPrefixControparte = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldNomeControparte = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldAnno = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldIntervallo = New DevExpress.XtraPivotGrid.PivotGridField
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl
        Me.FieldPrefixPrincipale = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldIDPrincipale = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldNomePrincipale = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldIDControparte = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldPresenze = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldAssenze = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldSpese = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldForniture = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldOre1 = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldOre2 = New DevExpress.XtraPivotGrid.PivotGridField
        Me.FieldOre3 = New DevExpress.XtraPivotGrid.PivotGridField
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.cmdDettagliata = New DevExpress.XtraBars.BarButtonItem
        Me.cmdModificaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSubTotali = New DevExpress.XtraBars.BarButtonItem
        Me.cmdVisualizza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAiuto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdEditMenu = New DevExpress.XtraBars.BarSubItem
        Me.cmdModificaTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdCancellaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiPresenza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiAssenza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiSpesa = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiFornitura = New DevExpress.XtraBars.BarButtonItem
        Me.cmdIntervalloOLD = New DevExpress.XtraBars.BarEditItem
        Me.riIntervallo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.cmdEspandiTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdComprimiTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdIntervallo = New DevExpress.XtraBars.BarSubItem
        Me.cmdNessunIntervallo = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSettimana = New DevExpress.XtraBars.BarButtonItem
        Me.cmdGiornoDellaSettimana = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMese = New DevExpress.XtraBars.BarButtonItem
        Me.cmdTrimestre = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAnno = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroupPERIOD = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.DT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riIntervallo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FieldPrefixControparte
        '
        Me.FieldPrefixControparte.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.FieldPrefixControparte.AreaIndex = 1
        Me.FieldPrefixControparte.FieldName = "PrefixControparte"
        Me.FieldPrefixControparte.Name = "FieldPrefixControparte"
        Me.FieldPrefixControparte.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldPrefixControparte.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        '
        'FieldNomeControparte
        '
        Me.FieldNomeControparte.Appearance.Value.ForeColor = System.Drawing.Color.DarkBlue
        Me.FieldNomeControparte.Appearance.Value.Options.UseForeColor = True
        Me.FieldNomeControparte.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.FieldNomeControparte.AreaIndex = 2
        Me.FieldNomeControparte.FieldName = "NomeControparte"
        Me.FieldNomeControparte.Name = "FieldNomeControparte"
        Me.FieldNomeControparte.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldNomeControparte.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldNomeControparte.TotalsVisibility = DevExpress.XtraPivotGrid.PivotTotalsVisibility.None
        Me.FieldNomeControparte.Width = 150
        '
        'FieldAnno
        '
        Me.FieldAnno.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.FieldAnno.AreaIndex = 0
        Me.FieldAnno.Caption = "Anno"
        Me.FieldAnno.FieldName = "Data"
        Me.FieldAnno.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear
        Me.FieldAnno.Name = "FieldAnno"
        Me.FieldAnno.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldAnno.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldAnno.UnboundFieldName = "PivotGridFieldAnno"
        '
        'FieldIntervallo
        '
        Me.FieldIntervallo.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.FieldIntervallo.AreaIndex = 1
        Me.FieldIntervallo.Caption = "Intervallo"
        Me.FieldIntervallo.FieldName = "Data"
        Me.FieldIntervallo.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
        Me.FieldIntervallo.Name = "FieldIntervallo"
        Me.FieldIntervallo.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldIntervallo.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldIntervallo.UnboundFieldName = "PivotGridField6"
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.PivotGridControl1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.PivotGridControl1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.PivotGridControl1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.PivotGridControl1.Appearance.SelectedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.PivotGridControl1.Appearance.SelectedCell.ForeColor = System.Drawing.Color.Black
        Me.PivotGridControl1.Appearance.SelectedCell.Options.UseBackColor = True
        Me.PivotGridControl1.Appearance.SelectedCell.Options.UseForeColor = True
        Me.PivotGridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PivotGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.FieldPrefixPrincipale, Me.FieldIDPrincipale, Me.FieldNomePrincipale, Me.FieldPrefixControparte, Me.FieldIDControparte, Me.FieldAnno, Me.FieldIntervallo, Me.FieldNomeControparte, Me.FieldPresenze, Me.FieldAssenze, Me.FieldSpese, Me.FieldForniture, Me.FieldOre1, Me.FieldOre2, Me.FieldOre3})
        PivotGridGroup3.Fields.Add(Me.FieldPrefixControparte)
        PivotGridGroup3.Fields.Add(Me.FieldNomeControparte)
        PivotGridGroup3.Hierarchy = Nothing
        Me.PivotGridControl1.Groups.AddRange(New DevExpress.XtraPivotGrid.PivotGridGroup() {PivotGridGroup3})
        Me.PivotGridControl1.Location = New System.Drawing.Point(0, 357)
        Me.PivotGridControl1.MenuManager = Me.RibbonControl1
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.OptionsMenu.EnableFieldValueMenu = False
        Me.PivotGridControl1.OptionsMenu.EnableHeaderAreaMenu = False
        Me.PivotGridControl1.OptionsMenu.EnableHeaderMenu = False
        Me.PivotGridControl1.OptionsSelection.MaxHeight = 1
        Me.PivotGridControl1.OptionsSelection.MultiSelect = False
        Me.PivotGridControl1.OptionsView.ShowColumnHeaders = False
        Me.PivotGridControl1.OptionsView.ShowDataHeaders = False
        Me.PivotGridControl1.OptionsView.ShowFilterHeaders = False
        Me.PivotGridControl1.OptionsView.ShowGrandTotalsForSingleValues = True
        Me.PivotGridControl1.Size = New System.Drawing.Size(918, 377)
        Me.PivotGridControl1.TabIndex = 107
        '
        'FieldPrefixPrincipale
        '
        Me.FieldPrefixPrincipale.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.FieldPrefixPrincipale.AreaIndex = 1
        Me.FieldPrefixPrincipale.FieldName = "PrefixPrincipale"
        Me.FieldPrefixPrincipale.Name = "FieldPrefixPrincipale"
        Me.FieldPrefixPrincipale.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldPrefixPrincipale.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldPrefixPrincipale.Visible = False
        '
        'FieldIDPrincipale
        '
        Me.FieldIDPrincipale.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.FieldIDPrincipale.AreaIndex = 0
        Me.FieldIDPrincipale.FieldName = "IDPrincipale"
        Me.FieldIDPrincipale.Name = "FieldIDPrincipale"
        Me.FieldIDPrincipale.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldIDPrincipale.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldIDPrincipale.Visible = False
        '
        'FieldNomePrincipale
        '
        Me.FieldNomePrincipale.AllowedAreas = DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea
        Me.FieldNomePrincipale.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.FieldNomePrincipale.AreaIndex = 0
        Me.FieldNomePrincipale.FieldName = "NomePrincipale"
        Me.FieldNomePrincipale.Name = "FieldNomePrincipale"
        Me.FieldNomePrincipale.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldNomePrincipale.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldNomePrincipale.Width = 150
        '
        'FieldIDControparte
        '
        Me.FieldIDControparte.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.FieldIDControparte.AreaIndex = 1
        Me.FieldIDControparte.FieldName = "IDControparte"
        Me.FieldIDControparte.Name = "FieldIDControparte"
        Me.FieldIDControparte.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldIDControparte.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldIDControparte.Visible = False
        '
        'FieldPresenze
        '
        Me.FieldPresenze.Appearance.Header.Options.UseTextOptions = True
        Me.FieldPresenze.Appearance.Header.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FieldPresenze.Appearance.Value.Options.UseTextOptions = True
        Me.FieldPresenze.Appearance.Value.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FieldPresenze.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FieldPresenze.AreaIndex = 0
        Me.FieldPresenze.Caption = "Presenze"
        Me.FieldPresenze.CellFormat.FormatString = "n2"
        Me.FieldPresenze.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldPresenze.FieldName = "Presenze"
        Me.FieldPresenze.GrandTotalCellFormat.FormatString = "n2"
        Me.FieldPresenze.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldPresenze.Name = "FieldPresenze"
        Me.FieldPresenze.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldPresenze.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        '
        'FieldAssenze
        '
        Me.FieldAssenze.Appearance.Header.Options.UseTextOptions = True
        Me.FieldAssenze.Appearance.Header.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FieldAssenze.Appearance.Value.Options.UseTextOptions = True
        Me.FieldAssenze.Appearance.Value.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FieldAssenze.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FieldAssenze.AreaIndex = 1
        Me.FieldAssenze.Caption = "Assenze"
        Me.FieldAssenze.CellFormat.FormatString = "n2"
        Me.FieldAssenze.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldAssenze.FieldName = "Assenze"
        Me.FieldAssenze.GrandTotalCellFormat.FormatString = "n2"
        Me.FieldAssenze.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldAssenze.Name = "FieldAssenze"
        Me.FieldAssenze.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldAssenze.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        '
        'FieldSpese
        '
        Me.FieldSpese.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FieldSpese.AreaIndex = 2
        Me.FieldSpese.Caption = "Spese"
        Me.FieldSpese.CellFormat.FormatString = "n2"
        Me.FieldSpese.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldSpese.FieldName = "Spese"
        Me.FieldSpese.GrandTotalCellFormat.FormatString = "n2"
        Me.FieldSpese.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldSpese.Name = "FieldSpese"
        Me.FieldSpese.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldSpese.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        '
        'FieldForniture
        '
        Me.FieldForniture.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FieldForniture.AreaIndex = 3
        Me.FieldForniture.CellFormat.FormatString = "n2"
        Me.FieldForniture.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldForniture.FieldName = "Forniture"
        Me.FieldForniture.GrandTotalCellFormat.FormatString = "n2"
        Me.FieldForniture.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldForniture.Name = "FieldForniture"
        Me.FieldForniture.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldForniture.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        '
        'FieldOre1
        '
        Me.FieldOre1.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FieldOre1.AreaIndex = 4
        Me.FieldOre1.Caption = "Ore1"
        Me.FieldOre1.CellFormat.FormatString = "n2"
        Me.FieldOre1.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldOre1.FieldName = "Ore1"
        Me.FieldOre1.GrandTotalCellFormat.FormatString = "n2"
        Me.FieldOre1.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldOre1.Name = "FieldOre1"
        Me.FieldOre1.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldOre1.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldOre1.UseNativeFormat = DevExpress.Utils.DefaultBoolean.[True]
        '
        'FieldOre2
        '
        Me.FieldOre2.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FieldOre2.AreaIndex = 5
        Me.FieldOre2.Caption = "Ore2"
        Me.FieldOre2.CellFormat.FormatString = "n2"
        Me.FieldOre2.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldOre2.FieldName = "Ore2"
        Me.FieldOre2.GrandTotalCellFormat.FormatString = "n2"
        Me.FieldOre2.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldOre2.Name = "FieldOre2"
        Me.FieldOre2.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldOre2.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldOre2.UseNativeFormat = DevExpress.Utils.DefaultBoolean.[False]
        '
        'FieldOre3
        '
        Me.FieldOre3.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.FieldOre3.AreaIndex = 6
        Me.FieldOre3.Caption = "Ore3"
        Me.FieldOre3.CellFormat.FormatString = "n2"
        Me.FieldOre3.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldOre3.FieldName = "Ore3"
        Me.FieldOre3.GrandTotalCellFormat.FormatString = "n2"
        Me.FieldOre3.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FieldOre3.Name = "FieldOre3"
        Me.FieldOre3.Options.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldOre3.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.[False]
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonKeyTip = ""
        Me.RibbonControl1.ApplicationIcon = Nothing
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdDettagliata, Me.cmdModificaSelezionati, Me.cmdSubTotali, Me.cmdVisualizza, Me.cmdAiuto, Me.cmdEditMenu, Me.cmdModificaTutto, Me.cmdCancellaSelezionati, Me.cmdAggiungiPresenza, Me.cmdAggiungiAssenza, Me.cmdAggiungiSpesa, Me.cmdAggiungiFornitura, Me.cmdIntervalloOLD, Me.cmdEspandiTutto, Me.cmdComprimiTutto, Me.cmdIntervallo, Me.cmdNessunIntervallo, Me.cmdSettimana, Me.cmdGiornoDellaSettimana, Me.cmdMese, Me.cmdTrimestre, Me.cmdAnno})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 242)
        Me.RibbonControl1.MaxItemId = 33
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riIntervallo})
        Me.RibbonControl1.SelectedPage = Me.RibbonPage1
        Me.RibbonControl1.Size = New System.Drawing.Size(918, 115)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'cmdDettagliata
        '
        Me.cmdDettagliata.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdDettagliata.Caption = "Details"
        Me.cmdDettagliata.Glyph = My.Resources.Resources.img_MOSTRA_DETTAGLI
        Me.cmdDettagliata.Hint = "Show/Hide details"
        Me.cmdDettagliata.Id = 7
        Me.cmdDettagliata.LargeGlyph = My.Resources.Resources.img_MOSTRA_DETTAGLI_LARGE
        Me.cmdDettagliata.Name = "cmdDettagliata"
        '
        'cmdModificaSelezionati
        '
        Me.cmdModificaSelezionati.Caption = "Edit Selected"
        Me.cmdModificaSelezionati.Id = 8
        Me.cmdModificaSelezionati.Name = "cmdModificaSelezionati"
        '
        'cmdSubTotali
        '
        Me.cmdSubTotali.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSubTotali.Caption = "Subtotals"
        Me.cmdSubTotali.Glyph = My.Resources.Resources.img_SUBTOTALI
        Me.cmdSubTotali.Hint = "Show/Hide subtotals"
        Me.cmdSubTotali.Id = 11
        Me.cmdSubTotali.LargeGlyph = My.Resources.Resources.img_SUBTOTALI_LARGE
        Me.cmdSubTotali.Name = "cmdSubTotali"
        '
        'cmdVisualizza
        '
        Me.cmdVisualizza.Caption = "View"
        Me.cmdVisualizza.Id = 12
        Me.cmdVisualizza.Name = "cmdVisualizza"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Caption = "Help"
        Me.cmdAiuto.Glyph = My.Resources.Resources.img_AIUTO
        Me.cmdAiuto.Id = 13
        Me.cmdAiuto.LargeGlyph = My.Resources.Resources.img_AIUTO_LARGE
        Me.cmdAiuto.Name = "cmdAiuto"
        '
        'cmdEditMenu
        '
        Me.cmdEditMenu.Caption = "Edit"
        Me.cmdEditMenu.Glyph = My.Resources.Resources.img_EDIT
        Me.cmdEditMenu.Hint = "Edit selected data or edit all the data in the current view"
        Me.cmdEditMenu.Id = 14
        Me.cmdEditMenu.LargeGlyph = My.Resources.Resources.img_EDIT_LARGE
        Me.cmdEditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaTutto), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaSelezionati), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCancellaSelezionati)})
        Me.cmdEditMenu.Name = "cmdEditMenu"
        ToolTipTitleItem2.Text = "Edit"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        Me.cmdEditMenu.SuperTip = SuperToolTip3
        '
        'cmdModificaTutto
        '
        Me.cmdModificaTutto.Caption = "Edit All"
        Me.cmdModificaTutto.Id = 15
        Me.cmdModificaTutto.Name = "cmdModificaTutto"
        '
        'cmdCancellaSelezionati
        '
        Me.cmdCancellaSelezionati.Caption = "Delete"
        Me.cmdCancellaSelezionati.Id = 16
        Me.cmdCancellaSelezionati.Name = "cmdCancellaSelezionati"
        Me.cmdCancellaSelezionati.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cmdAggiungiPresenza
        '
        Me.cmdAggiungiPresenza.Caption = "Add Attendance"
        Me.cmdAggiungiPresenza.Id = 17
        Me.cmdAggiungiPresenza.Name = "cmdAggiungiPresenza"
        '
        'cmdAggiungiAssenza
        '
        Me.cmdAggiungiAssenza.Caption = "Add Absence"
        Me.cmdAggiungiAssenza.Id = 18
        Me.cmdAggiungiAssenza.Name = "cmdAggiungiAssenza"
        '
        'cmdAggiungiSpesa
        '
        Me.cmdAggiungiSpesa.Caption = "Add Expense"
        Me.cmdAggiungiSpesa.Id = 19
        Me.cmdAggiungiSpesa.Name = "cmdAggiungiSpesa"
        '
        'cmdAggiungiFornitura
        '
        Me.cmdAggiungiFornitura.Caption = "Add Cost"
        Me.cmdAggiungiFornitura.Id = 20
        Me.cmdAggiungiFornitura.Name = "cmdAggiungiFornitura"
        '
        'cmdIntervalloOLD
        '
        Me.cmdIntervalloOLD.Edit = Me.riIntervallo
        Me.cmdIntervalloOLD.Id = 22
        Me.cmdIntervalloOLD.Name = "cmdIntervalloOLD"
        Me.cmdIntervalloOLD.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.cmdIntervalloOLD.Width = 100
        '
        'riIntervallo
        '
        Me.riIntervallo.AutoHeight = False
        Me.riIntervallo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riIntervallo.Name = "riIntervallo"
        Me.riIntervallo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'cmdEspandiTutto
        '
        Me.cmdEspandiTutto.Caption = "Espand All"
        Me.cmdEspandiTutto.Glyph = My.Resources.Resources.img_ESPANDI_TUTTO
        Me.cmdEspandiTutto.Hint = "Expand to show all groups within item"
        Me.cmdEspandiTutto.Id = 23
        Me.cmdEspandiTutto.Name = "cmdEspandiTutto"
        '
        'cmdComprimiTutto
        '
        Me.cmdComprimiTutto.Caption = "Collapse All"
        Me.cmdComprimiTutto.Glyph = My.Resources.Resources.img_COMPRIMI_TUTTO
        Me.cmdComprimiTutto.Hint = "Collapse to hide all groups within item"
        Me.cmdComprimiTutto.Id = 24
        Me.cmdComprimiTutto.Name = "cmdComprimiTutto"
        '
        'cmdIntervallo
        '
        Me.cmdIntervallo.Caption = "Date Interval"
        Me.cmdIntervallo.Hint = "Select period of aggregation"
        Me.cmdIntervallo.Id = 26
        Me.cmdIntervallo.LargeGlyph = My.Resources.Resources.img_STATISTICHE_INTERVALLO_LARGE
        Me.cmdIntervallo.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdNessunIntervallo), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdSettimana, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdGiornoDellaSettimana), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdMese), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdTrimestre), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAnno)})
        Me.cmdIntervallo.Name = "cmdIntervallo"
        '
        'cmdNessunIntervallo
        '
        Me.cmdNessunIntervallo.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdNessunIntervallo.Caption = "None"
        Me.cmdNessunIntervallo.Id = 27
        Me.cmdNessunIntervallo.Name = "cmdNessunIntervallo"
        '
        'cmdSettimana
        '
        Me.cmdSettimana.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSettimana.Caption = "Week"
        Me.cmdSettimana.Id = 28
        Me.cmdSettimana.Name = "cmdSettimana"
        '
        'cmdGiornoDellaSettimana
        '
        Me.cmdGiornoDellaSettimana.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdGiornoDellaSettimana.Caption = "Day of Week"
        Me.cmdGiornoDellaSettimana.Id = 29
        Me.cmdGiornoDellaSettimana.Name = "cmdGiornoDellaSettimana"
        '
        'cmdMese
        '
        Me.cmdMese.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdMese.Caption = "Month"
        Me.cmdMese.Id = 30
        Me.cmdMese.Name = "cmdMese"
        '
        'cmdTrimestre
        '
        Me.cmdTrimestre.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdTrimestre.Caption = "Quarter"
        Me.cmdTrimestre.Id = 31
        Me.cmdTrimestre.Name = "cmdTrimestre"
        '
        'cmdAnno
        '
        Me.cmdAnno.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdAnno.Caption = "Year"
        Me.cmdAnno.Id = 32
        Me.cmdAnno.Name = "cmdAnno"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup5, Me.RibbonPageGroupPERIOD, Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup6})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "View"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowMinimize = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdEditMenu)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Data"
        '
        'RibbonPageGroupPERIOD
        '
        Me.RibbonPageGroupPERIOD.AllowMinimize = False
        Me.RibbonPageGroupPERIOD.KeyTip = ""
        Me.RibbonPageGroupPERIOD.Name = "RibbonPageGroupPERIOD"
        Me.RibbonPageGroupPERIOD.ShowCaptionButton = False
        Me.RibbonPageGroupPERIOD.Text = "Period"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.KeyTip = ""
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Series"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowMinimize = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdIntervalloOLD)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdIntervallo)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Date Interval"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.cmdDettagliata)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.cmdSubTotali)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.cmdEspandiTutto, True)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.cmdComprimiTutto)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "Grouping"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdAiuto)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Help"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiPresenza)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiAssenza)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiSpesa)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiFornitura)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdModificaSelezionati, True)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdCancellaSelezionati)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdVisualizza, True)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl1
        '
        'Statistica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(918, 734)
        Me.Controls.Add(Me.PivotGridControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "Statistica"
        Me.Controls.SetChildIndex(Me.RibbonControl1, 0)
        Me.Controls.SetChildIndex(Me.PivotGridControl1, 0)
        CType(Me.DT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riIntervallo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PivotGridControl1 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents FieldPrefixPrincipale As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldIDPrincipale As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldNomePrincipale As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldPrefixControparte As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldIDControparte As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldNomeControparte As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupPERIOD As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdDettagliata As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdModificaSelezionati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FieldPresenze As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldAssenze As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldSpese As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldForniture As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldOre1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldOre2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldOre3 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldAnno As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldIntervallo As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents cmdSubTotali As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdVisualizza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAiuto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdEditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdModificaTutto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCancellaSelezionati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiPresenza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiAssenza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiSpesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiFornitura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdIntervalloOLD As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riIntervallo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents cmdEspandiTutto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdComprimiTutto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdIntervallo As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdNessunIntervallo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSettimana As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdGiornoDellaSettimana As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMese As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdTrimestre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnno As DevExpress.XtraBars.BarButtonItem
End Class
