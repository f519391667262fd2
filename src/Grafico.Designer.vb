<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Grafico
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
        Dim GalleryDropDownGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim GalleryItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem2 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem3 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SeriesPoint1 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("A", New Object() {5})
        Dim SeriesPoint9 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("B", New Object() {13})
        Dim SeriesPoint10 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("C", New Object() {45})
        Dim SeriesPoint11 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("D", New Object() {33})
        Dim SeriesPoint12 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("E", New Object() {12})
        Dim SeriesPoint13 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("F", New Object() {25})
        Dim SeriesPoint14 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("G", New Object() {50})
        Dim SeriesPoint15 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("H", New Object() {29})
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SeriesPoint2 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("A", New Object() {5})
        Dim SeriesPoint3 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("B", New Object() {13})
        Dim SeriesPoint4 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("C", New Object() {45})
        Dim SeriesPoint5 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("D", New Object() {33})
        Dim SeriesPoint6 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("E", New Object() {12})
        Dim SeriesPoint7 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("F", New Object() {25})
        Dim SeriesPoint8 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("G", New Object() {50})
        Dim SeriesPoint16 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("H", New Object() {29})
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Grafico))
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.ChartControl2 = New DevExpress.XtraCharts.ChartControl
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.lblChart1 = New DevExpress.XtraEditors.LabelControl
        Me.lblChart2 = New DevExpress.XtraEditors.LabelControl
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.cmdPercento = New DevExpress.XtraBars.BarButtonItem
        Me.cmdLabel = New DevExpress.XtraBars.BarButtonGroup
        Me.cmdLabelInside = New DevExpress.XtraBars.BarButtonItem
        Me.cmdLabelOutside = New DevExpress.XtraBars.BarButtonItem
        Me.cmdLabelTwoColumns = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSortByValue = New DevExpress.XtraBars.BarButtonItem
        Me.cmdArgomentoMasterDetail = New DevExpress.XtraBars.BarButtonItem
        Me.cmdArgomentoMese = New DevExpress.XtraBars.BarButtonItem
        Me.cmdArgomentoSettimana = New DevExpress.XtraBars.BarButtonItem
        Me.cmdArgomentoGiorno = New DevExpress.XtraBars.BarButtonItem
        Me.cmdExplodeNone = New DevExpress.XtraBars.BarButtonItem
        Me.cmdExplodeAll = New DevExpress.XtraBars.BarButtonItem
        Me.cmdExplodeMax = New DevExpress.XtraBars.BarButtonItem
        Me.cmdExplode = New DevExpress.XtraBars.BarButtonGroup
        Me.cmdCrescente = New DevExpress.XtraBars.BarButtonItem
        Me.cmdDecrescente = New DevExpress.XtraBars.BarButtonItem
        Me.cmdValori = New DevExpress.XtraBars.BarButtonItem
        Me.cmdModificaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.cmdTipoGrafico = New DevExpress.XtraBars.BarButtonItem
        Me.GalleryDropDown1 = New DevExpress.XtraBars.Ribbon.GalleryDropDown(Me.components)
        Me.cmdVisualizza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAiuto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdEditMenu = New DevExpress.XtraBars.BarSubItem
        Me.cmdModificaTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdCancellaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiPresenza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiAssenza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiSpesa = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiFornitura = New DevExpress.XtraBars.BarButtonItem
        Me.cmdRaggruppamentoOLD = New DevExpress.XtraBars.BarSubItem
        Me.cmdRaggruppamento = New DevExpress.XtraBars.BarEditItem
        Me.riRaggruppamento = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.DT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GalleryDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riRaggruppamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartControl1
        '
        Me.ChartControl1.AppearanceName = "Light"
        Me.ChartControl1.BorderOptions.Visible = False
        XyDiagram2.AxisX.Label.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisX.Range.SideMarginsEnabled = True
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.Range.SideMarginsEnabled = True
        Me.ChartControl1.Diagram = XyDiagram2
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.OptionsPrint.SizeMode = DevExpress.XtraCharts.Printing.PrintSizeMode.Stretch
        Me.ChartControl1.PaletteName = "Office"
        Series2.Name = "Series 1"
        Series2.Points.AddRange(New DevExpress.XtraCharts.SeriesPoint() {SeriesPoint1, SeriesPoint9, SeriesPoint10, SeriesPoint11, SeriesPoint12, SeriesPoint13, SeriesPoint14, SeriesPoint15})
        Series2.LegendPointOptions = PointOptions1
        Series2.SynchronizePointOptions = False
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2}
        Me.ChartControl1.Size = New System.Drawing.Size(945, 191)
        Me.ChartControl1.TabIndex = 114
        '
        'ChartControl2
        '
        Me.ChartControl2.AppearanceName = "Light"
        Me.ChartControl2.BorderOptions.Visible = False
        XyDiagram1.AxisX.Label.Font = New System.Drawing.Font("Tahoma", 7.0!)
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        Me.ChartControl2.Diagram = XyDiagram1
        Me.ChartControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl2.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl2.Name = "ChartControl2"
        Me.ChartControl2.OptionsPrint.SizeMode = DevExpress.XtraCharts.Printing.PrintSizeMode.Stretch
        Me.ChartControl2.PaletteName = "Office"
        Series1.Name = "Series 1"
        Series1.Points.AddRange(New DevExpress.XtraCharts.SeriesPoint() {SeriesPoint2, SeriesPoint3, SeriesPoint4, SeriesPoint5, SeriesPoint6, SeriesPoint7, SeriesPoint8, SeriesPoint16})
        Series1.LegendPointOptions = PointOptions2
        Series1.SynchronizePointOptions = False
        Me.ChartControl2.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartControl2.Size = New System.Drawing.Size(945, 93)
        Me.ChartControl2.TabIndex = 115
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 359)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.AppearanceCaption.ForeColor = System.Drawing.Color.Red
        Me.SplitContainerControl1.Panel1.AppearanceCaption.Options.UseForeColor = True
        Me.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ChartControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblChart1)
        Me.SplitContainerControl1.Panel1.Text = "Master"
        Me.SplitContainerControl1.Panel2.AppearanceCaption.ForeColor = System.Drawing.Color.Red
        Me.SplitContainerControl1.Panel2.AppearanceCaption.Options.UseForeColor = True
        Me.SplitContainerControl1.Panel2.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.ChartControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.lblChart2)
        Me.SplitContainerControl1.Panel2.Text = "Detail"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(949, 324)
        Me.SplitContainerControl1.SplitterPosition = 208
        Me.SplitContainerControl1.TabIndex = 116
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'lblChart1
        '
        Me.lblChart1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblChart1.Appearance.Options.UseBackColor = True
        Me.lblChart1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblChart1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblChart1.Location = New System.Drawing.Point(0, 191)
        Me.lblChart1.Name = "lblChart1"
        Me.lblChart1.Size = New System.Drawing.Size(945, 13)
        Me.lblChart1.TabIndex = 115
        Me.lblChart1.Text = "LabelControl1"
        '
        'lblChart2
        '
        Me.lblChart2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblChart2.Appearance.Options.UseBackColor = True
        Me.lblChart2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblChart2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblChart2.Location = New System.Drawing.Point(0, 93)
        Me.lblChart2.Name = "lblChart2"
        Me.lblChart2.Size = New System.Drawing.Size(945, 13)
        Me.lblChart2.TabIndex = 116
        Me.lblChart2.Text = "LabelControl2"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonKeyTip = ""
        Me.RibbonControl1.ApplicationIcon = Nothing
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdPercento, Me.cmdLabel, Me.cmdLabelInside, Me.cmdLabelOutside, Me.cmdLabelTwoColumns, Me.cmdSortByValue, Me.cmdArgomentoMasterDetail, Me.cmdArgomentoMese, Me.cmdArgomentoSettimana, Me.cmdArgomentoGiorno, Me.cmdExplodeNone, Me.cmdExplodeAll, Me.cmdExplodeMax, Me.cmdExplode, Me.cmdCrescente, Me.cmdDecrescente, Me.cmdValori, Me.cmdModificaSelezionati, Me.cmdTipoGrafico, Me.cmdVisualizza, Me.cmdAiuto, Me.cmdEditMenu, Me.cmdModificaTutto, Me.cmdCancellaSelezionati, Me.cmdAggiungiPresenza, Me.cmdAggiungiAssenza, Me.cmdAggiungiSpesa, Me.cmdAggiungiFornitura, Me.cmdRaggruppamentoOLD, Me.cmdRaggruppamento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 244)
        Me.RibbonControl1.MaxItemId = 54
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riRaggruppamento})
        Me.RibbonControl1.SelectedPage = Me.RibbonPage1
        Me.RibbonControl1.Size = New System.Drawing.Size(949, 115)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'cmdPercento
        '
        Me.cmdPercento.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdPercento.Caption = "Percent"
        Me.cmdPercento.Glyph = My.Resources.Resources.img_GRAFICO_PERCENTO
        Me.cmdPercento.Hint = "Show pie/doughnut chart values in percentages"
        Me.cmdPercento.Id = 2
        Me.cmdPercento.LargeGlyph = My.Resources.Resources.img_GRAFICO_PERCENTO_LARGE
        Me.cmdPercento.Name = "cmdPercento"
        '
        'cmdLabel
        '
        Me.cmdLabel.Caption = "Label"
        Me.cmdLabel.Id = 4
        Me.cmdLabel.ItemLinks.Add(Me.cmdLabelInside)
        Me.cmdLabel.ItemLinks.Add(Me.cmdLabelOutside)
        Me.cmdLabel.ItemLinks.Add(Me.cmdLabelTwoColumns)
        Me.cmdLabel.Name = "cmdLabel"
        Me.cmdLabel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cmdLabelInside
        '
        Me.cmdLabelInside.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdLabelInside.Caption = "Inside"
        Me.cmdLabelInside.Glyph = CType(resources.GetObject("cmdLabelInside.Glyph"), System.Drawing.Image)
        Me.cmdLabelInside.Id = 5
        Me.cmdLabelInside.Name = "cmdLabelInside"
        '
        'cmdLabelOutside
        '
        Me.cmdLabelOutside.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdLabelOutside.Caption = "Outside"
        Me.cmdLabelOutside.Glyph = CType(resources.GetObject("cmdLabelOutside.Glyph"), System.Drawing.Image)
        Me.cmdLabelOutside.Id = 6
        Me.cmdLabelOutside.Name = "cmdLabelOutside"
        '
        'cmdLabelTwoColumns
        '
        Me.cmdLabelTwoColumns.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdLabelTwoColumns.Caption = "Two Columns"
        Me.cmdLabelTwoColumns.Glyph = CType(resources.GetObject("cmdLabelTwoColumns.Glyph"), System.Drawing.Image)
        Me.cmdLabelTwoColumns.Id = 7
        Me.cmdLabelTwoColumns.Name = "cmdLabelTwoColumns"
        '
        'cmdSortByValue
        '
        Me.cmdSortByValue.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSortByValue.Caption = "Sort by Value"
        Me.cmdSortByValue.Hint = "Toggle sorting the data by X-axis and Y-axis values"
        Me.cmdSortByValue.Id = 8
        Me.cmdSortByValue.LargeGlyph = My.Resources.Resources.img_GRAFICO_SORT_VALORI_LARGE
        Me.cmdSortByValue.Name = "cmdSortByValue"
        '
        'cmdArgomentoMasterDetail
        '
        Me.cmdArgomentoMasterDetail.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdArgomentoMasterDetail.Caption = "Master Detail"
        Me.cmdArgomentoMasterDetail.Id = 9
        Me.cmdArgomentoMasterDetail.Name = "cmdArgomentoMasterDetail"
        '
        'cmdArgomentoMese
        '
        Me.cmdArgomentoMese.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdArgomentoMese.Caption = "By Month"
        Me.cmdArgomentoMese.Id = 11
        Me.cmdArgomentoMese.Name = "cmdArgomentoMese"
        '
        'cmdArgomentoSettimana
        '
        Me.cmdArgomentoSettimana.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdArgomentoSettimana.Caption = "By Week"
        Me.cmdArgomentoSettimana.Id = 14
        Me.cmdArgomentoSettimana.Name = "cmdArgomentoSettimana"
        '
        'cmdArgomentoGiorno
        '
        Me.cmdArgomentoGiorno.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdArgomentoGiorno.Caption = "By Day"
        Me.cmdArgomentoGiorno.Id = 15
        Me.cmdArgomentoGiorno.Name = "cmdArgomentoGiorno"
        '
        'cmdExplodeNone
        '
        Me.cmdExplodeNone.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdExplodeNone.Caption = "None"
        Me.cmdExplodeNone.Glyph = My.Resources.Resources.img_Neutro16x16
        Me.cmdExplodeNone.Id = 20
        Me.cmdExplodeNone.Name = "cmdExplodeNone"
        '
        'cmdExplodeAll
        '
        Me.cmdExplodeAll.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdExplodeAll.Caption = "All"
        Me.cmdExplodeAll.Glyph = CType(resources.GetObject("cmdExplodeAll.Glyph"), System.Drawing.Image)
        Me.cmdExplodeAll.Id = 21
        Me.cmdExplodeAll.Name = "cmdExplodeAll"
        '
        'cmdExplodeMax
        '
        Me.cmdExplodeMax.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdExplodeMax.Caption = "Max"
        Me.cmdExplodeMax.Glyph = CType(resources.GetObject("cmdExplodeMax.Glyph"), System.Drawing.Image)
        Me.cmdExplodeMax.Id = 22
        Me.cmdExplodeMax.Name = "cmdExplodeMax"
        '
        'cmdExplode
        '
        Me.cmdExplode.Caption = "Explode"
        Me.cmdExplode.Id = 23
        Me.cmdExplode.ItemLinks.Add(Me.cmdExplodeAll)
        Me.cmdExplode.ItemLinks.Add(Me.cmdExplodeNone)
        Me.cmdExplode.ItemLinks.Add(Me.cmdExplodeMax)
        Me.cmdExplode.Name = "cmdExplode"
        Me.cmdExplode.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cmdCrescente
        '
        Me.cmdCrescente.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdCrescente.Caption = "Ascending"
        Me.cmdCrescente.Glyph = My.Resources.Resources.img_SORT_AZ
        Me.cmdCrescente.Hint = "Sort in ascending order"
        Me.cmdCrescente.Id = 36
        Me.cmdCrescente.Name = "cmdCrescente"
        '
        'cmdDecrescente
        '
        Me.cmdDecrescente.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdDecrescente.Caption = "Descending"
        Me.cmdDecrescente.Glyph = My.Resources.Resources.img_SORT_ZA
        Me.cmdDecrescente.Hint = "Sort in descending order"
        Me.cmdDecrescente.Id = 37
        Me.cmdDecrescente.Name = "cmdDecrescente"
        '
        'cmdValori
        '
        Me.cmdValori.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdValori.Caption = "Labels"
        Me.cmdValori.Glyph = My.Resources.Resources.img_GRAFICO_ETICHETTE
        Me.cmdValori.Hint = "Show/Hide labels"
        Me.cmdValori.Id = 38
        Me.cmdValori.LargeGlyph = My.Resources.Resources.img_GRAFICO_ETICHETTE_LARGE
        Me.cmdValori.Name = "cmdValori"
        '
        'cmdModificaSelezionati
        '
        Me.cmdModificaSelezionati.Caption = "Edit Selected"
        Me.cmdModificaSelezionati.Id = 39
        Me.cmdModificaSelezionati.Name = "cmdModificaSelezionati"
        '
        'cmdTipoGrafico
        '
        Me.cmdTipoGrafico.ActAsDropDown = True
        Me.cmdTipoGrafico.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.cmdTipoGrafico.Caption = "Chart Type"
        Me.cmdTipoGrafico.DropDownControl = Me.GalleryDropDown1
        Me.cmdTipoGrafico.Hint = "Select bar, pie, or doughnut chart"
        Me.cmdTipoGrafico.Id = 41
        Me.cmdTipoGrafico.LargeGlyph = My.Resources.Resources.img_Neutro32x32
        Me.cmdTipoGrafico.Name = "cmdTipoGrafico"
        '
        'GalleryDropDown1
        '
        Me.GalleryDropDown1.Gallery.ColumnCount = 1
        GalleryDropDownGroup1.Caption = "Group1"
        GalleryItem1.Caption = "Bar"
        GalleryItem1.Description = "Bar"
        GalleryItem1.Image = My.Resources.Resources.img_TIPO_GRAFICO_BARRA
        GalleryItem2.Caption = "Pie"
        GalleryItem2.Description = "Pie"
        GalleryItem2.Image = My.Resources.Resources.img_TIPO_GRAFICO_TORTA
        GalleryItem3.Caption = "Doughnut"
        GalleryItem3.Description = "Doughnut"
        GalleryItem3.Image = My.Resources.Resources.img_TIPO_GRAFICO_CIAMBELLA
        GalleryDropDownGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem1, GalleryItem2, GalleryItem3})
        Me.GalleryDropDown1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryDropDownGroup1})
        Me.GalleryDropDown1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.GalleryDropDown1.Gallery.ShowGroupCaption = False
        Me.GalleryDropDown1.Gallery.ShowItemText = True
        Me.GalleryDropDown1.Name = "GalleryDropDown1"
        Me.GalleryDropDown1.Ribbon = Me.RibbonControl1
        '
        'cmdVisualizza
        '
        Me.cmdVisualizza.Caption = "View"
        Me.cmdVisualizza.Id = 42
        Me.cmdVisualizza.Name = "cmdVisualizza"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Caption = "Help"
        Me.cmdAiuto.Glyph = My.Resources.Resources.img_AIUTO
        Me.cmdAiuto.Id = 43
        Me.cmdAiuto.LargeGlyph = My.Resources.Resources.img_AIUTO_LARGE
        Me.cmdAiuto.Name = "cmdAiuto"
        '
        'cmdEditMenu
        '
        Me.cmdEditMenu.Caption = "Edit"
        Me.cmdEditMenu.Glyph = My.Resources.Resources.img_EDIT
        Me.cmdEditMenu.Hint = "Edit selected data or edit all the data in the current view"
        Me.cmdEditMenu.Id = 44
        Me.cmdEditMenu.LargeGlyph = My.Resources.Resources.img_EDIT_LARGE
        Me.cmdEditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaTutto), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaSelezionati), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCancellaSelezionati)})
        Me.cmdEditMenu.Name = "cmdEditMenu"
        '
        'cmdModificaTutto
        '
        Me.cmdModificaTutto.Caption = "Edit All"
        Me.cmdModificaTutto.Id = 45
        Me.cmdModificaTutto.Name = "cmdModificaTutto"
        '
        'cmdCancellaSelezionati
        '
        Me.cmdCancellaSelezionati.Caption = "Delete"
        Me.cmdCancellaSelezionati.Id = 46
        Me.cmdCancellaSelezionati.Name = "cmdCancellaSelezionati"
        Me.cmdCancellaSelezionati.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cmdAggiungiPresenza
        '
        Me.cmdAggiungiPresenza.Caption = "Add Attendance"
        Me.cmdAggiungiPresenza.Id = 48
        Me.cmdAggiungiPresenza.Name = "cmdAggiungiPresenza"
        '
        'cmdAggiungiAssenza
        '
        Me.cmdAggiungiAssenza.Caption = "Add Absence"
        Me.cmdAggiungiAssenza.Id = 49
        Me.cmdAggiungiAssenza.Name = "cmdAggiungiAssenza"
        '
        'cmdAggiungiSpesa
        '
        Me.cmdAggiungiSpesa.Caption = "Add Expense"
        Me.cmdAggiungiSpesa.Id = 50
        Me.cmdAggiungiSpesa.Name = "cmdAggiungiSpesa"
        '
        'cmdAggiungiFornitura
        '
        Me.cmdAggiungiFornitura.Caption = "Add Cost"
        Me.cmdAggiungiFornitura.Id = 51
        Me.cmdAggiungiFornitura.Name = "cmdAggiungiFornitura"
        '
        'cmdRaggruppamentoOLD
        '
        Me.cmdRaggruppamentoOLD.Caption = "Grouping"
        Me.cmdRaggruppamentoOLD.Hint = "Group data by day, week, month, or show total value for each item"
        Me.cmdRaggruppamentoOLD.Id = 52
        Me.cmdRaggruppamentoOLD.LargeGlyph = My.Resources.Resources.img_GRAFICO_RAGGRUPPAMENTO_LARGE
        Me.cmdRaggruppamentoOLD.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdArgomentoMasterDetail), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdArgomentoGiorno, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdArgomentoSettimana), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdArgomentoMese)})
        Me.cmdRaggruppamentoOLD.Name = "cmdRaggruppamentoOLD"
        '
        'cmdRaggruppamento
        '
        Me.cmdRaggruppamento.Edit = Me.riRaggruppamento
        Me.cmdRaggruppamento.Id = 53
        Me.cmdRaggruppamento.Name = "cmdRaggruppamento"
        ToolTipTitleItem1.Text = "Grouping"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Group data by day, week, month, or show total value for each item"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdRaggruppamento.SuperTip = SuperToolTip1
        Me.cmdRaggruppamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.cmdRaggruppamento.Width = 95
        '
        'riRaggruppamento
        '
        Me.riRaggruppamento.AutoHeight = False
        Me.riRaggruppamento.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riRaggruppamento.Name = "riRaggruppamento"
        Me.riRaggruppamento.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup8, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup5, Me.RibbonPageGroup7, Me.RibbonPageGroup1, Me.RibbonPageGroup6})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "View"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowMinimize = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.cmdEditMenu)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        Me.RibbonPageGroup8.Text = "Data"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowMinimize = False
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Period"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Series"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowMinimize = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdRaggruppamentoOLD)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdRaggruppamento)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Grouping"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdSortByValue)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdCrescente)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdDecrescente)
        Me.RibbonPageGroup7.KeyTip = ""
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Text = "Sort"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdTipoGrafico)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdValori, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdPercento)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdLabel)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdExplode)
        Me.RibbonPageGroup1.KeyTip = ""
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Options"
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
        'Grafico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(949, 683)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "Grafico"
        Me.Controls.SetChildIndex(Me.RibbonControl1, 0)
        Me.Controls.SetChildIndex(Me.SplitContainerControl1, 0)
        CType(Me.DT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GalleryDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riRaggruppamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents ChartControl2 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdPercento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdLabel As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents cmdLabelInside As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdLabelOutside As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdLabelTwoColumns As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdSortByValue As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdArgomentoMasterDetail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdArgomentoMese As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdArgomentoSettimana As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdArgomentoGiorno As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdExplodeNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdExplodeAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdExplodeMax As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdExplode As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents cmdCrescente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdDecrescente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdValori As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblChart1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChart2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdModificaSelezionati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdTipoGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GalleryDropDown1 As DevExpress.XtraBars.Ribbon.GalleryDropDown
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
    Friend WithEvents cmdRaggruppamentoOLD As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdRaggruppamento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riRaggruppamento As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
