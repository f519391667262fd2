<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Consultazione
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colData = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNomePrincipale = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrefixControparte = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNomeControparte = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTipo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPresenze = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOre1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOre2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOre3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAssenze = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSpese = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colForniture = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.cmdEditMenu = New DevExpress.XtraBars.BarSubItem
        Me.cmdModificaTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdModificaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.cmdCancellaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSubTotali = New DevExpress.XtraBars.BarButtonItem
        Me.cmdRaggruppa = New DevExpress.XtraBars.BarButtonItem
        Me.cmdDataLunga = New DevExpress.XtraBars.BarButtonItem
        Me.cmdGriglia = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        CType(Me.DT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colData, Me.colNomePrincipale, Me.colPrefixControparte, Me.colNomeControparte, Me.colTipo, Me.colPresenze, Me.colOre1, Me.colOre2, Me.colOre3, Me.colAssenze, Me.colSpese, Me.colForniture, Me.colNote})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colData
        '
        Me.colData.FieldName = "DataTesto"
        Me.colData.Name = "colData"
        Me.colData.Visible = True
        Me.colData.VisibleIndex = 0
        '
        'colNomePrincipale
        '
        Me.colNomePrincipale.FieldName = "NomePrincipale"
        Me.colNomePrincipale.Name = "colNomePrincipale"
        Me.colNomePrincipale.Visible = True
        Me.colNomePrincipale.VisibleIndex = 1
        '
        'colPrefixControparte
        '
        Me.colPrefixControparte.FieldName = "PrefixControparte"
        Me.colPrefixControparte.Name = "colPrefixControparte"
        Me.colPrefixControparte.Visible = True
        Me.colPrefixControparte.VisibleIndex = 2
        '
        'colNomeControparte
        '
        Me.colNomeControparte.FieldName = "NomeControparte"
        Me.colNomeControparte.Name = "colNomeControparte"
        Me.colNomeControparte.Visible = True
        Me.colNomeControparte.VisibleIndex = 3
        '
        'colTipo
        '
        Me.colTipo.FieldName = "TipoTesto"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.Visible = True
        Me.colTipo.VisibleIndex = 4
        '
        'colPresenze
        '
        Me.colPresenze.DisplayFormat.FormatString = "n2"
        Me.colPresenze.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPresenze.FieldName = "Presenze"
        Me.colPresenze.Name = "colPresenze"
        Me.colPresenze.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colPresenze.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colPresenze.Visible = True
        Me.colPresenze.VisibleIndex = 5
        '
        'colOre1
        '
        Me.colOre1.DisplayFormat.FormatString = "n2"
        Me.colOre1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOre1.FieldName = "Ore1"
        Me.colOre1.Name = "colOre1"
        Me.colOre1.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colOre1.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colOre1.Visible = True
        Me.colOre1.VisibleIndex = 6
        '
        'colOre2
        '
        Me.colOre2.DisplayFormat.FormatString = "n2"
        Me.colOre2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOre2.FieldName = "Ore2"
        Me.colOre2.Name = "colOre2"
        Me.colOre2.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colOre2.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colOre2.Visible = True
        Me.colOre2.VisibleIndex = 7
        '
        'colOre3
        '
        Me.colOre3.DisplayFormat.FormatString = "n2"
        Me.colOre3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOre3.FieldName = "Ore3"
        Me.colOre3.Name = "colOre3"
        Me.colOre3.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colOre3.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colOre3.Visible = True
        Me.colOre3.VisibleIndex = 8
        '
        'colAssenze
        '
        Me.colAssenze.DisplayFormat.FormatString = "n2"
        Me.colAssenze.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAssenze.FieldName = "Assenze"
        Me.colAssenze.Name = "colAssenze"
        Me.colAssenze.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colAssenze.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colAssenze.Visible = True
        Me.colAssenze.VisibleIndex = 9
        '
        'colSpese
        '
        Me.colSpese.DisplayFormat.FormatString = "n2"
        Me.colSpese.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSpese.FieldName = "Spese"
        Me.colSpese.Name = "colSpese"
        Me.colSpese.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colSpese.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colSpese.Visible = True
        Me.colSpese.VisibleIndex = 10
        '
        'colForniture
        '
        Me.colForniture.DisplayFormat.FormatString = "n2"
        Me.colForniture.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colForniture.FieldName = "Forniture"
        Me.colForniture.Name = "colForniture"
        Me.colForniture.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colForniture.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colForniture.Visible = True
        Me.colForniture.VisibleIndex = 11
        '
        'colNote
        '
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 12
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdEditMenu, Me.cmdModificaTutto, Me.cmdModificaSelezionati, Me.cmdCancellaSelezionati, Me.cmdSubTotali, Me.cmdRaggruppa, Me.cmdDataLunga, Me.cmdGriglia})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.SelectedPage = Me.RibbonPage1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'cmdEditMenu
        '
        Me.cmdEditMenu.Caption = "Edit"
        Me.cmdEditMenu.Glyph = My.Resources.Resources.img_EDIT
        Me.cmdEditMenu.Hint = "Edit selected data or edit all the data in the current view"
        Me.cmdEditMenu.LargeGlyph = My.Resources.Resources.img_EDIT_LARGE
        Me.cmdEditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaTutto), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaSelezionati), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCancellaSelezionati)})
        Me.cmdEditMenu.Name = "cmdEditMenu"
        '
        'cmdModificaTutto
        '
        Me.cmdModificaTutto.Caption = "Edit All"
        Me.cmdModificaTutto.Name = "cmdModificaTutto"
        '
        'cmdModificaSelezionati
        '
        Me.cmdModificaSelezionati.Caption = "Edit Selected"
        Me.cmdModificaSelezionati.Name = "cmdModificaSelezionati"
        '
        'cmdCancellaSelezionati
        '
        Me.cmdCancellaSelezionati.Caption = "Delete"
        Me.cmdCancellaSelezionati.Name = "cmdCancellaSelezionati"
        '
        'cmdSubTotali
        '
        Me.cmdSubTotali.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSubTotali.Caption = "Subtotals"
        Me.cmdSubTotali.Glyph = My.Resources.Resources.img_SUBTOTALI
        Me.cmdSubTotali.Hint = "Show/Hide subtotals"
        Me.cmdSubTotali.LargeGlyph = My.Resources.Resources.img_SUBTOTALI_LARGE
        Me.cmdSubTotali.Name = "cmdSubTotali"
        '
        'cmdRaggruppa
        '
        Me.cmdRaggruppa.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdRaggruppa.Caption = "Group"
        Me.cmdRaggruppa.Glyph = My.Resources.Resources.img_RAGGRUPPA
        Me.cmdRaggruppa.Hint = "Group by counterpart type"
        Me.cmdRaggruppa.LargeGlyph = My.Resources.Resources.img_RAGGRUPPA_LARGE
        Me.cmdRaggruppa.Name = "cmdRaggruppa"
        '
        'cmdDataLunga
        '
        Me.cmdDataLunga.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdDataLunga.Caption = "Long Date"
        Me.cmdDataLunga.Glyph = My.Resources.Resources.img_DATA_LUNGA
        Me.cmdDataLunga.Hint = "Show dates in long format"
        Me.cmdDataLunga.LargeGlyph = My.Resources.Resources.img_DATA_LUNGA_LARGE
        Me.cmdDataLunga.Name = "cmdDataLunga"
        '
        'cmdGriglia
        '
        Me.cmdGriglia.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdGriglia.Caption = "Rows"
        Me.cmdGriglia.Glyph = My.Resources.Resources.img_GRIGLIA
        Me.cmdGriglia.Hint = "Show/Hide the entries (only totals when hidden)"
        Me.cmdGriglia.LargeGlyph = My.Resources.Resources.img_GRIGLIA_LARGE
        Me.cmdGriglia.Name = "cmdGriglia"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdEditMenu)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Data"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.cmdSubTotali)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.cmdRaggruppa)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.cmdDataLunga)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.cmdGriglia)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Options"
        '
        'Consultazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(918, 734)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "Consultazione"
        Me.Controls.SetChildIndex(Me.RibbonControl1, 0)
        Me.Controls.SetChildIndex(Me.GridControl1, 0)
        CType(Me.DT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomePrincipale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrefixControparte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomeControparte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPresenze As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOre1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOre2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOre3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAssenze As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSpese As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colForniture As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdEditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdModificaTutto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdModificaSelezionati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCancellaSelezionati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSubTotali As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdRaggruppa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdDataLunga As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdGriglia As DevExpress.XtraBars.BarButtonItem
End Class
