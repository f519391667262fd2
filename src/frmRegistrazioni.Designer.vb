<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistrazioni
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPagePRE = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPageASS = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPageSPE = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPageFOR = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdApplica = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AppearancePage.HeaderActive.ForeColor = System.Drawing.Color.Red
        Me.XtraTabControl1.AppearancePage.HeaderActive.Options.UseForeColor = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPagePRE
        Me.XtraTabControl1.Size = New System.Drawing.Size(792, 434)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPagePRE, Me.XtraTabPageASS, Me.XtraTabPageSPE, Me.XtraTabPageFOR})
        '
        'XtraTabPagePRE
        '
        Me.XtraTabPagePRE.Name = "XtraTabPagePRE"
        Me.XtraTabPagePRE.Size = New System.Drawing.Size(783, 403)
        Me.XtraTabPagePRE.Text = "Presenze"
        '
        'XtraTabPageASS
        '
        Me.XtraTabPageASS.Name = "XtraTabPageASS"
        Me.XtraTabPageASS.Size = New System.Drawing.Size(783, 397)
        Me.XtraTabPageASS.Text = "Assenze"
        '
        'XtraTabPageSPE
        '
        Me.XtraTabPageSPE.Name = "XtraTabPageSPE"
        Me.XtraTabPageSPE.Size = New System.Drawing.Size(783, 397)
        Me.XtraTabPageSPE.Text = "Spese"
        '
        'XtraTabPageFOR
        '
        Me.XtraTabPageFOR.Name = "XtraTabPageFOR"
        Me.XtraTabPageFOR.Size = New System.Drawing.Size(783, 397)
        Me.XtraTabPageFOR.Text = "Forniture"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdAiuto)
        Me.PanelControl1.Controls.Add(Me.cmdApplica)
        Me.PanelControl1.Controls.Add(Me.cmdAnnulla)
        Me.PanelControl1.Controls.Add(Me.cmdOK)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 434)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(792, 39)
        Me.PanelControl1.TabIndex = 2
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Location = New System.Drawing.Point(12, 9)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(75, 22)
        Me.cmdAiuto.TabIndex = 0
        Me.cmdAiuto.Text = "?"
        '
        'cmdApplica
        '
        Me.cmdApplica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdApplica.Location = New System.Drawing.Point(707, 9)
        Me.cmdApplica.Name = "cmdApplica"
        Me.cmdApplica.Size = New System.Drawing.Size(75, 22)
        Me.cmdApplica.TabIndex = 3
        Me.cmdApplica.Text = "Apply"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnnulla.Location = New System.Drawing.Point(626, 9)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 22)
        Me.cmdAnnulla.TabIndex = 2
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(545, 9)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 22)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'frmRegistrazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 473)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.MinimumSize = New System.Drawing.Size(600, 300)
        Me.Name = "frmRegistrazioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPagePRE As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageASS As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageSPE As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageFOR As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdApplica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton
End Class
