<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TopValues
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
        Me.colPosizione = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNomePrincipale = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPresenze = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOre1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOre2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOre3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAssenze = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSpese = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colForniture = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.cmdEditMenu = New DevExpress.XtraBars.BarSubItem
        Me.cmdModificaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPosizione, Me.colNomePrincipale, Me.colPresenze, Me.colOre1, Me.colOre2, Me.colOre3, Me.colAssenze, Me.colSpese, Me.colForniture})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colPosizione
        '
        Me.colPosizione.Caption = "#"
        Me.colPosizione.FieldName = "Posizione"
        Me.colPosizione.Name = "colPosizione"
        Me.colPosizione.Visible = True
        Me.colPosizione.VisibleIndex = 0
        '
        'colNomePrincipale
        '
        Me.colNomePrincipale.FieldName = "NomePrincipale"
        Me.colNomePrincipale.Name = "colNomePrincipale"
        Me.colNomePrincipale.Visible = True
        Me.colNomePrincipale.VisibleIndex = 1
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
        Me.colPresenze.VisibleIndex = 2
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
        Me.colOre1.VisibleIndex = 3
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
        Me.colOre2.VisibleIndex = 4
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
        Me.colOre3.VisibleIndex = 5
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
        Me.colAssenze.VisibleIndex = 6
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
        Me.colSpese.VisibleIndex = 7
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
        Me.colForniture.VisibleIndex = 8
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdEditMenu, Me.cmdModificaSelezionati})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.SelectedPage = Me.RibbonPage1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'cmdEditMenu
        '
        Me.cmdEditMenu.Caption = "Edit"
        Me.cmdEditMenu.Glyph = My.Resources.Resources.img_EDIT
        Me.cmdEditMenu.Hint = "Edit the entries of the selected rows"
        Me.cmdEditMenu.LargeGlyph = My.Resources.Resources.img_EDIT_LARGE
        Me.cmdEditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaSelezionati)})
        Me.cmdEditMenu.Name = "cmdEditMenu"
        '
        'cmdModificaSelezionati
        '
        Me.cmdModificaSelezionati.Caption = "Edit Selected"
        Me.cmdModificaSelezionati.Name = "cmdModificaSelezionati"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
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
        'TopValues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(918, 734)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "TopValues"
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
    Friend WithEvents colPosizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomePrincipale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPresenze As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOre1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOre2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOre3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAssenze As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSpese As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colForniture As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdEditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdModificaSelezionati As DevExpress.XtraBars.BarButtonItem
End Class
