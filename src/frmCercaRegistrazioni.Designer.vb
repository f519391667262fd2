<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCercaRegistrazioni
    Inherits DevExpress.XtraEditors.XtraForm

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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dxPrincipale = New DevExpress.XtraEditors.LookUpEdit
        Me.dxControparte = New DevExpress.XtraEditors.LookUpEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        Me.lblControparte = New DevExpress.XtraEditors.LabelControl
        Me.lblPrincipale = New DevExpress.XtraEditors.LabelControl
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        CType(Me.dxPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxControparte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dxPrincipale
        '
        Me.dxPrincipale.Location = New System.Drawing.Point(115, 46)
        Me.dxPrincipale.Name = "dxPrincipale"
        Me.dxPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxPrincipale.Properties.DropDownRows = 20
        Me.dxPrincipale.Properties.NullText = "(select)"
        Me.dxPrincipale.Size = New System.Drawing.Size(201, 20)
        Me.dxPrincipale.TabIndex = 0
        '
        'dxControparte
        '
        Me.dxControparte.Location = New System.Drawing.Point(115, 78)
        Me.dxControparte.Name = "dxControparte"
        Me.dxControparte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxControparte.Properties.DropDownRows = 20
        Me.dxControparte.Properties.NullText = "(select)"
        Me.dxControparte.Size = New System.Drawing.Size(201, 20)
        Me.dxControparte.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdAnnulla)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 292)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(341, 51)
        Me.PanelControl1.TabIndex = 111
        Me.PanelControl1.Visible = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnnulla.Location = New System.Drawing.Point(155, 13)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 22)
        Me.cmdAnnulla.TabIndex = 14
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(248, 132)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 22)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Search"
        '
        'lblControparte
        '
        Me.lblControparte.Appearance.Image = My.Resources.Resources.img_QUADRATO_AZZURRO
        Me.lblControparte.Appearance.Options.UseImage = True
        Me.lblControparte.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblControparte.Location = New System.Drawing.Point(8, 78)
        Me.lblControparte.Name = "lblControparte"
        Me.lblControparte.Size = New System.Drawing.Size(87, 20)
        Me.lblControparte.TabIndex = 113
        Me.lblControparte.Text = "LabelControl2"
        '
        'lblPrincipale
        '
        Me.lblPrincipale.Appearance.Image = My.Resources.Resources.img_QUADRATO_AZZURRO
        Me.lblPrincipale.Appearance.Options.UseImage = True
        Me.lblPrincipale.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPrincipale.Location = New System.Drawing.Point(8, 46)
        Me.lblPrincipale.Name = "lblPrincipale"
        Me.lblPrincipale.Size = New System.Drawing.Size(87, 20)
        Me.lblPrincipale.TabIndex = 112
        Me.lblPrincipale.Text = "LabelControl1"
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup1.Location = New System.Drawing.Point(2, 20)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(10, "Last 10"), New DevExpress.XtraEditors.Controls.RadioGroupItem(20, "Last 20"), New DevExpress.XtraEditors.Controls.RadioGroupItem(50, "Last 50"), New DevExpress.XtraEditors.Controls.RadioGroupItem(100, "Last 100")})
        Me.RadioGroup1.Size = New System.Drawing.Size(321, 124)
        Me.RadioGroup1.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblPrincipale)
        Me.GroupControl1.Controls.Add(Me.dxControparte)
        Me.GroupControl1.Controls.Add(Me.lblControparte)
        Me.GroupControl1.Controls.Add(Me.dxPrincipale)
        Me.GroupControl1.Location = New System.Drawing.Point(7, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(325, 114)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Items"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.RadioGroup1)
        Me.GroupControl2.Location = New System.Drawing.Point(7, 181)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(325, 146)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Last Entries"
        '
        'frmCercaRegistrazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 343)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCercaRegistrazioni"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        CType(Me.dxPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxControparte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dxPrincipale As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dxControparte As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblControparte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrincipale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
End Class
