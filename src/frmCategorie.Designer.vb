<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategorie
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
        Me.components = New System.ComponentModel.Container
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategorie))
        Me.GridView2 = New Calsano.MyGridView
        Me.colIcona = New DevExpress.XtraGrid.Columns.GridColumn
        Me.riIcona = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colNomeVoce = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIDCategoria = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridControl1 = New Calsano.MyGridControl
        Me.GridView1 = New Calsano.MyGridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNomeCategoria = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cmdEspandiTutto = New DevExpress.XtraEditors.SimpleButton
        Me.cmdNuovo = New DevExpress.XtraEditors.SimpleButton
        Me.cmdCancella = New DevExpress.XtraEditors.SimpleButton
        Me.cmdApplica = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        Me.cmdComprimiTutto = New DevExpress.XtraEditors.SimpleButton
        Me.cmdRinomina = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riIcona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView2
        '
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIcona, Me.colNomeVoce, Me.colIDCategoria})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableColumnMenu = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.OptionsView.ShowVertLines = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colNomeVoce, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView2.SynchronizeClones = False
        Me.GridView2.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        '
        'colIcona
        '
        Me.colIcona.Caption = "GridColumn1"
        Me.colIcona.ColumnEdit = Me.riIcona
        Me.colIcona.FieldName = "colIcona"
        Me.colIcona.Name = "colIcona"
        Me.colIcona.OptionsColumn.AllowEdit = False
        Me.colIcona.OptionsColumn.FixedWidth = True
        Me.colIcona.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Me.colIcona.Visible = True
        Me.colIcona.VisibleIndex = 0
        Me.colIcona.Width = 25
        '
        'riIcona
        '
        Me.riIcona.AutoHeight = False
        Me.riIcona.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Separator)})
        Me.riIcona.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", False, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.riIcona.Name = "riIcona"
        Me.riIcona.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'colNomeVoce
        '
        Me.colNomeVoce.Caption = "Name"
        Me.colNomeVoce.FieldName = "Nome"
        Me.colNomeVoce.Name = "colNomeVoce"
        Me.colNomeVoce.OptionsColumn.AllowEdit = False
        Me.colNomeVoce.Visible = True
        Me.colNomeVoce.VisibleIndex = 1
        '
        'colIDCategoria
        '
        Me.colIDCategoria.Caption = "IDCategoria"
        Me.colIDCategoria.FieldName = "IDCategoria"
        Me.colIDCategoria.Name = "colIDCategoria"
        Me.colIDCategoria.OptionsColumn.AllowSize = False
        Me.colIDCategoria.OptionsColumn.FixedWidth = True
        Me.colIDCategoria.Visible = True
        Me.colIDCategoria.VisibleIndex = 2
        Me.colIDCategoria.Width = 60
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "Relazione1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riIcona})
        Me.GridControl1.Size = New System.Drawing.Size(315, 463)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colNomeCategoria})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowVertLines = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colNomeCategoria, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.Caption = "GridColumn3"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowFocus = False
        '
        'colNomeCategoria
        '
        Me.colNomeCategoria.Caption = "Category Name"
        Me.colNomeCategoria.FieldName = "Nome"
        Me.colNomeCategoria.Name = "colNomeCategoria"
        Me.colNomeCategoria.Visible = True
        Me.colNomeCategoria.VisibleIndex = 0
        '
        'cmdEspandiTutto
        '
        Me.cmdEspandiTutto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEspandiTutto.Location = New System.Drawing.Point(327, 116)
        Me.cmdEspandiTutto.Name = "cmdEspandiTutto"
        Me.cmdEspandiTutto.Size = New System.Drawing.Size(75, 23)
        Me.cmdEspandiTutto.TabIndex = 4
        Me.cmdEspandiTutto.Text = "Expand All"
        '
        'cmdNuovo
        '
        Me.cmdNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNuovo.Location = New System.Drawing.Point(327, 6)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(75, 23)
        Me.cmdNuovo.TabIndex = 1
        Me.cmdNuovo.Text = "Add"
        '
        'cmdCancella
        '
        Me.cmdCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancella.Location = New System.Drawing.Point(327, 65)
        Me.cmdCancella.Name = "cmdCancella"
        Me.cmdCancella.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancella.TabIndex = 3
        Me.cmdCancella.Text = "Delete"
        '
        'cmdApplica
        '
        Me.cmdApplica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdApplica.Location = New System.Drawing.Point(327, 428)
        Me.cmdApplica.Name = "cmdApplica"
        Me.cmdApplica.Size = New System.Drawing.Size(75, 22)
        Me.cmdApplica.TabIndex = 9
        Me.cmdApplica.Text = "Apply"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnnulla.Location = New System.Drawing.Point(327, 400)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 22)
        Me.cmdAnnulla.TabIndex = 8
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(327, 372)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 22)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        '
        'cmdComprimiTutto
        '
        Me.cmdComprimiTutto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdComprimiTutto.Location = New System.Drawing.Point(327, 145)
        Me.cmdComprimiTutto.Name = "cmdComprimiTutto"
        Me.cmdComprimiTutto.Size = New System.Drawing.Size(75, 23)
        Me.cmdComprimiTutto.TabIndex = 5
        Me.cmdComprimiTutto.Text = "Collapse All"
        '
        'cmdRinomina
        '
        Me.cmdRinomina.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRinomina.Location = New System.Drawing.Point(327, 35)
        Me.cmdRinomina.Name = "cmdRinomina"
        Me.cmdRinomina.Size = New System.Drawing.Size(75, 23)
        Me.cmdRinomina.TabIndex = 2
        Me.cmdRinomina.Text = "Rename"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAiuto.Location = New System.Drawing.Point(327, 330)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(75, 22)
        Me.cmdAiuto.TabIndex = 6
        Me.cmdAiuto.Text = "?"
        '
        'frmCategorie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdAiuto)
        Me.Controls.Add(Me.cmdRinomina)
        Me.Controls.Add(Me.cmdComprimiTutto)
        Me.Controls.Add(Me.cmdApplica)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancella)
        Me.Controls.Add(Me.cmdNuovo)
        Me.Controls.Add(Me.cmdEspandiTutto)
        Me.Controls.Add(Me.GridControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(300, 400)
        Me.Name = "frmCategorie"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categories"
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riIcona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As Calsano.MyGridControl
    Friend WithEvents GridView2 As Calsano.MyGridView
    Friend WithEvents colIDCategoria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomeVoce As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As Calsano.MyGridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomeCategoria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdEspandiTutto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNuovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancella As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdApplica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colIcona As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riIcona As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdComprimiTutto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRinomina As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton
End Class
