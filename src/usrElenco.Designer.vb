<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrElenco
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdMostra = New System.Windows.Forms.ToolStripDropDownButton
        Me.cmdMostraAttivi = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMostraNonAttivi = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMostraTutti = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdRaggruppa = New System.Windows.Forms.ToolStripButton
        Me.cmdCommenti = New System.Windows.Forms.ToolStripButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIDCategoria = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdMostra, Me.cmdRaggruppa, Me.cmdCommenti})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(266, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'cmdMostra
        '
        Me.cmdMostra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdMostra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdMostraAttivi, Me.cmdMostraNonAttivi, Me.cmdMostraTutti})
        Me.cmdMostra.Name = "cmdMostra"
        Me.cmdMostra.Size = New System.Drawing.Size(52, 22)
        Me.cmdMostra.Text = "Active"
        Me.cmdMostra.ToolTipText = "Show active, inactive or all items"
        '
        'cmdMostraAttivi
        '
        Me.cmdMostraAttivi.Name = "cmdMostraAttivi"
        Me.cmdMostraAttivi.Size = New System.Drawing.Size(120, 22)
        Me.cmdMostraAttivi.Text = "Active"
        '
        'cmdMostraNonAttivi
        '
        Me.cmdMostraNonAttivi.Name = "cmdMostraNonAttivi"
        Me.cmdMostraNonAttivi.Size = New System.Drawing.Size(120, 22)
        Me.cmdMostraNonAttivi.Text = "Inactive"
        '
        'cmdMostraTutti
        '
        Me.cmdMostraTutti.Name = "cmdMostraTutti"
        Me.cmdMostraTutti.Size = New System.Drawing.Size(120, 22)
        Me.cmdMostraTutti.Text = "All"
        '
        'cmdRaggruppa
        '
        Me.cmdRaggruppa.Image = Global.Calsano.My.Resources.Resources.img_RAGGRUPPA
        Me.cmdRaggruppa.Name = "cmdRaggruppa"
        Me.cmdRaggruppa.Size = New System.Drawing.Size(56, 22)
        Me.cmdRaggruppa.Text = "Group"
        Me.cmdRaggruppa.ToolTipText = "Group by category"
        '
        'cmdCommenti
        '
        Me.cmdCommenti.Image = Global.Calsano.My.Resources.Resources.img_MOSTRA_COMMENTI
        Me.cmdCommenti.Name = "cmdCommenti"
        Me.cmdCommenti.Size = New System.Drawing.Size(80, 22)
        Me.cmdCommenti.Text = "Comments"
        Me.cmdCommenti.ToolTipText = "Show comments"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 25)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(266, 382)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNome, Me.colIDCategoria, Me.colNote})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVertLines = False
        '
        'colNome
        '
        Me.colNome.Caption = "Name"
        Me.colNome.FieldName = "Nome"
        Me.colNome.Name = "colNome"
        Me.colNome.Visible = True
        Me.colNome.VisibleIndex = 0
        '
        'colIDCategoria
        '
        Me.colIDCategoria.Caption = "Category"
        Me.colIDCategoria.FieldName = "IDCategoria"
        Me.colIDCategoria.Name = "colIDCategoria"
        '
        'colNote
        '
        Me.colNote.Caption = "Comments"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        '
        'usrElenco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "usrElenco"
        Me.Size = New System.Drawing.Size(266, 407)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdMostra As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents cmdMostraAttivi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdMostraNonAttivi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdMostraTutti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdRaggruppa As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCommenti As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIDCategoria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
End Class
