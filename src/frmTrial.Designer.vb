<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrial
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cmdAcquista = New DevExpress.XtraEditors.SimpleButton
        Me.cmdChiave = New DevExpress.XtraEditors.SimpleButton
        Me.cmdContinua = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblTrialValida = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lblCopyright = New DevExpress.XtraEditors.LabelControl
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.lblGiorni = New DevExpress.XtraEditors.LabelControl
        Me.lblTrialScaduta = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.lblVersione = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(264, 14)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Thank you for choosing CALSANO Timesheet!"
        '
        'cmdAcquista
        '
        Me.cmdAcquista.AllowFocus = False
        Me.cmdAcquista.Location = New System.Drawing.Point(7, 328)
        Me.cmdAcquista.Name = "cmdAcquista"
        Me.cmdAcquista.Size = New System.Drawing.Size(115, 28)
        Me.cmdAcquista.TabIndex = 0
        Me.cmdAcquista.Text = "Buy License"
        '
        'cmdChiave
        '
        Me.cmdChiave.AllowFocus = False
        Me.cmdChiave.Location = New System.Drawing.Point(129, 328)
        Me.cmdChiave.Name = "cmdChiave"
        Me.cmdChiave.Size = New System.Drawing.Size(115, 28)
        Me.cmdChiave.TabIndex = 1
        Me.cmdChiave.Text = "Enter License key"
        '
        'cmdContinua
        '
        Me.cmdContinua.AllowFocus = False
        Me.cmdContinua.Location = New System.Drawing.Point(252, 328)
        Me.cmdContinua.Name = "cmdContinua"
        Me.cmdContinua.Size = New System.Drawing.Size(172, 28)
        Me.cmdContinua.TabIndex = 2
        Me.cmdContinua.Text = "Continue trial"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(217, 26)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Trial version"
        '
        'lblTrialValida
        '
        Me.lblTrialValida.Appearance.Options.UseTextOptions = True
        Me.lblTrialValida.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTrialValida.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTrialValida.Location = New System.Drawing.Point(12, 103)
        Me.lblTrialValida.Name = "lblTrialValida"
        Me.lblTrialValida.Size = New System.Drawing.Size(263, 35)
        Me.lblTrialValida.TabIndex = 5
        Me.lblTrialValida.Text = "This is a fully functional evaluation version of Calsano." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The evaluation version expires on"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lblCopyright)
        Me.PanelControl1.Controls.Add(Me.LinkLabel1)
        Me.PanelControl1.Controls.Add(Me.lblGiorni)
        Me.PanelControl1.Controls.Add(Me.lblTrialScaduta)
        Me.PanelControl1.Controls.Add(Me.lblTrialValida)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(120, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(310, 307)
        Me.PanelControl1.TabIndex = 7
        '
        'lblCopyright
        '
        Me.lblCopyright.Appearance.Options.UseTextOptions = True
        Me.lblCopyright.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCopyright.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCopyright.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCopyright.Location = New System.Drawing.Point(12, 269)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(286, 13)
        Me.lblCopyright.TabIndex = 9
        Me.lblCopyright.Text = "Copyright..."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Location = New System.Drawing.Point(98, 285)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(88, 13)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.vendor.example"
        '
        'lblGiorni
        '
        Me.lblGiorni.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGiorni.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblGiorni.Appearance.Options.UseFont = True
        Me.lblGiorni.Appearance.Options.UseForeColor = True
        Me.lblGiorni.Appearance.Options.UseTextOptions = True
        Me.lblGiorni.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblGiorni.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblGiorni.Location = New System.Drawing.Point(12, 56)
        Me.lblGiorni.Name = "lblGiorni"
        Me.lblGiorni.Size = New System.Drawing.Size(264, 41)
        Me.lblGiorni.TabIndex = 7
        Me.lblGiorni.Text = "Day 14 of 30-day evaluation period. "
        '
        'lblTrialScaduta
        '
        Me.lblTrialScaduta.Appearance.Options.UseTextOptions = True
        Me.lblTrialScaduta.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTrialScaduta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTrialScaduta.Location = New System.Drawing.Point(12, 144)
        Me.lblTrialScaduta.Name = "lblTrialScaduta"
        Me.lblTrialScaduta.Size = New System.Drawing.Size(263, 87)
        Me.lblTrialScaduta.TabIndex = 6
        Me.lblTrialScaduta.Text = "Your evaluation period has expired." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You will not be able" & _
            " to save new entries." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please consider buying a license t" & _
            "o continue using Calsano without limitations."
        '
        'PanelControl2
        '
        Me.PanelControl2.ContentImage = My.Resources.Resources.img_LOGO_VERTICALE
        Me.PanelControl2.ContentImageAlignement = System.Drawing.ContentAlignment.TopCenter
        Me.PanelControl2.Controls.Add(Me.lblVersione)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(121, 307)
        Me.PanelControl2.TabIndex = 8
        '
        'lblVersione
        '
        Me.lblVersione.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch, CType(0, Byte))
        Me.lblVersione.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblVersione.Appearance.Options.UseFont = True
        Me.lblVersione.Appearance.Options.UseForeColor = True
        Me.lblVersione.Appearance.Options.UseTextOptions = True
        Me.lblVersione.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblVersione.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblVersione.Location = New System.Drawing.Point(0, 248)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.lblVersione.Size = New System.Drawing.Size(115, 19)
        Me.lblVersione.TabIndex = 7
        Me.lblVersione.Text = "Version 1.1"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(0, 199)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(115, 49)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Calsano" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Timesheet"
        '
        'frmTrial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdContinua)
        Me.Controls.Add(Me.cmdChiave)
        Me.Controls.Add(Me.cmdAcquista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrial"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trial version notification"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAcquista As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdChiave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdContinua As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTrialValida As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTrialScaduta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGiorni As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersione As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCopyright As DevExpress.XtraEditors.LabelControl
End Class
