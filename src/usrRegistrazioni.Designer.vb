<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrRegistrazioni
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
        Me.cmdCerca = New System.Windows.Forms.ToolStripButton
        Me.cmdGenera = New System.Windows.Forms.ToolStripButton
        Me.cmdCopiaDaSopra = New System.Windows.Forms.ToolStripButton
        Me.cmdCancella = New System.Windows.Forms.ToolStripButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdCerca, Me.cmdGenera, Me.cmdCopiaDaSopra, Me.cmdCancella})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(783, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'cmdCerca
        '
        Me.cmdCerca.Image = Global.Calsano.My.Resources.Resources.img_CERCA
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(70, 22)
        Me.cmdCerca.Text = "Search..."
        Me.cmdCerca.ToolTipText = "Load the last entries of the chosen items"
        '
        'cmdGenera
        '
        Me.cmdGenera.Image = Global.Calsano.My.Resources.Resources.img_GENERA
        Me.cmdGenera.Name = "cmdGenera"
        Me.cmdGenera.Size = New System.Drawing.Size(80, 22)
        Me.cmdGenera.Text = "Generate..."
        Me.cmdGenera.ToolTipText = "Add one entry per day over a period"
        '
        'cmdCopiaDaSopra
        '
        Me.cmdCopiaDaSopra.Image = Global.Calsano.My.Resources.Resources.img_COPIA_DA_SOPRA
        Me.cmdCopiaDaSopra.Name = "cmdCopiaDaSopra"
        Me.cmdCopiaDaSopra.Size = New System.Drawing.Size(110, 22)
        Me.cmdCopiaDaSopra.Text = "Copy From Above"
        Me.cmdCopiaDaSopra.ToolTipText = "Copy the value of the cell above into the current cell"
        '
        'cmdCancella
        '
        Me.cmdCancella.Image = Global.Calsano.My.Resources.Resources.img_CANCELLA
        Me.cmdCancella.Name = "cmdCancella"
        Me.cmdCancella.Size = New System.Drawing.Size(60, 22)
        Me.cmdCancella.Text = "Delete"
        Me.cmdCancella.ToolTipText = "Delete the selected entries"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 25)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(783, 378)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'usrRegistrazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "usrRegistrazioni"
        Me.Size = New System.Drawing.Size(783, 403)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdCerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdGenera As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCopiaDaSopra As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdCancella As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
