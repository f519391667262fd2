<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCopyright = New DevExpress.XtraEditors.LabelControl
        Me.lblVersioneSopra = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.lblVersione = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.lblChiave = New DevExpress.XtraEditors.LabelControl
        Me.lblNome = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCopyright
        '
        Me.lblCopyright.Appearance.Options.UseTextOptions = True
        Me.lblCopyright.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCopyright.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCopyright.Location = New System.Drawing.Point(140, 245)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(287, 13)
        Me.lblCopyright.TabIndex = 0
        Me.lblCopyright.Tag = ""
        Me.lblCopyright.Text = "Copyright..."
        '
        'lblVersioneSopra
        '
        Me.lblVersioneSopra.Location = New System.Drawing.Point(140, 12)
        Me.lblVersioneSopra.Name = "lblVersioneSopra"
        Me.lblVersioneSopra.Size = New System.Drawing.Size(131, 13)
        Me.lblVersioneSopra.TabIndex = 1
        Me.lblVersioneSopra.Text = "CALSANO Timesheet version:"
        '
        'PanelControl2
        '
        Me.PanelControl2.ContentImage = My.Resources.Resources.img_LOGO_VERTICALE
        Me.PanelControl2.ContentImageAlignement = System.Drawing.ContentAlignment.TopCenter
        Me.PanelControl2.Controls.Add(Me.lblVersione)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 1)
        Me.PanelControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(124, 290)
        Me.PanelControl2.TabIndex = 9
        '
        'lblVersione
        '
        Me.lblVersione.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersione.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblVersione.Appearance.Options.UseFont = True
        Me.lblVersione.Appearance.Options.UseForeColor = True
        Me.lblVersione.Appearance.Options.UseTextOptions = True
        Me.lblVersione.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblVersione.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblVersione.Location = New System.Drawing.Point(0, 248)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.lblVersione.Size = New System.Drawing.Size(115, 19)
        Me.lblVersione.TabIndex = 7
        Me.lblVersione.Text = "Version 2.1.0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(0, 199)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(115, 49)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Calsano" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Timesheet"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Location = New System.Drawing.Point(236, 261)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(88, 13)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.calsano.com"
        '
        'lblChiave
        '
        Me.lblChiave.Appearance.BackColor = System.Drawing.Color.White
        Me.lblChiave.Appearance.BorderColor = System.Drawing.Color.Gray
        Me.lblChiave.Appearance.Options.UseBackColor = True
        Me.lblChiave.Appearance.Options.UseBorderColor = True
        Me.lblChiave.Appearance.Options.UseTextOptions = True
        Me.lblChiave.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblChiave.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblChiave.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblChiave.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblChiave.Location = New System.Drawing.Point(11, 98)
        Me.lblChiave.Name = "lblChiave"
        Me.lblChiave.Size = New System.Drawing.Size(265, 62)
        Me.lblChiave.TabIndex = 12
        Me.lblChiave.Text = "CHIAVE"
        '
        'lblNome
        '
        Me.lblNome.Appearance.BackColor = System.Drawing.Color.White
        Me.lblNome.Appearance.BorderColor = System.Drawing.Color.Gray
        Me.lblNome.Appearance.Options.UseBackColor = True
        Me.lblNome.Appearance.Options.UseBorderColor = True
        Me.lblNome.Appearance.Options.UseTextOptions = True
        Me.lblNome.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNome.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNome.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNome.Location = New System.Drawing.Point(11, 48)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(265, 21)
        Me.lblNome.TabIndex = 13
        Me.lblNome.Text = "NOME"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 30)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl7.TabIndex = 15
        Me.LabelControl7.Text = "License Name:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(11, 81)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl8.TabIndex = 16
        Me.LabelControl8.Text = "License Key:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblNome)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.lblChiave)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Location = New System.Drawing.Point(140, 44)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(287, 173)
        Me.GroupControl1.TabIndex = 17
        Me.GroupControl1.Text = "THIS COPY OF CALSANO TIMESHEET IS LICENSED TO:"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 291)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.lblVersioneSopra)
        Me.Controls.Add(Me.lblCopyright)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About - Calsano Timesheet"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCopyright As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersioneSopra As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVersione As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblChiave As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
End Class
