<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferenze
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
        Me.cmdDefaultTipoOre3 = New DevExpress.XtraEditors.SimpleButton
        Me.cmdDefaultTipoOre2 = New DevExpress.XtraEditors.SimpleButton
        Me.cmdDefaultTipoOre1 = New DevExpress.XtraEditors.SimpleButton
        Me.cmdDefaultSimboloOre = New DevExpress.XtraEditors.SimpleButton
        Me.cmdDefaultSimboloValuta = New DevExpress.XtraEditors.SimpleButton
        Me.dxSimboloValuta = New DevExpress.XtraEditors.TextEdit
        Me.dxTipoOre3 = New DevExpress.XtraEditors.TextEdit
        Me.dxTipoOre2 = New DevExpress.XtraEditors.TextEdit
        Me.dxTipoOre1 = New DevExpress.XtraEditors.TextEdit
        Me.dxIntestazione = New DevExpress.XtraEditors.TextEdit
        Me.dxSimboloOre = New DevExpress.XtraEditors.TextEdit
        Me.cmdApplica = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        CType(Me.dxSimboloValuta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxTipoOre3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxTipoOre2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxTipoOre1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxIntestazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxSimboloOre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdDefaultTipoOre3
        '
        Me.cmdDefaultTipoOre3.Location = New System.Drawing.Point(264, 173)
        Me.cmdDefaultTipoOre3.Name = "cmdDefaultTipoOre3"
        Me.cmdDefaultTipoOre3.Size = New System.Drawing.Size(110, 22)
        Me.cmdDefaultTipoOre3.TabIndex = 10
        Me.cmdDefaultTipoOre3.Text = "Default"
        '
        'cmdDefaultTipoOre2
        '
        Me.cmdDefaultTipoOre2.Location = New System.Drawing.Point(264, 141)
        Me.cmdDefaultTipoOre2.Name = "cmdDefaultTipoOre2"
        Me.cmdDefaultTipoOre2.Size = New System.Drawing.Size(110, 22)
        Me.cmdDefaultTipoOre2.TabIndex = 8
        Me.cmdDefaultTipoOre2.Text = "Default"
        '
        'cmdDefaultTipoOre1
        '
        Me.cmdDefaultTipoOre1.Location = New System.Drawing.Point(264, 109)
        Me.cmdDefaultTipoOre1.Name = "cmdDefaultTipoOre1"
        Me.cmdDefaultTipoOre1.Size = New System.Drawing.Size(110, 22)
        Me.cmdDefaultTipoOre1.TabIndex = 6
        Me.cmdDefaultTipoOre1.Text = "Default"
        '
        'cmdDefaultSimboloOre
        '
        Me.cmdDefaultSimboloOre.Location = New System.Drawing.Point(264, 77)
        Me.cmdDefaultSimboloOre.Name = "cmdDefaultSimboloOre"
        Me.cmdDefaultSimboloOre.Size = New System.Drawing.Size(110, 22)
        Me.cmdDefaultSimboloOre.TabIndex = 4
        Me.cmdDefaultSimboloOre.Text = "Default"
        '
        'cmdDefaultSimboloValuta
        '
        Me.cmdDefaultSimboloValuta.Location = New System.Drawing.Point(264, 45)
        Me.cmdDefaultSimboloValuta.Name = "cmdDefaultSimboloValuta"
        Me.cmdDefaultSimboloValuta.Size = New System.Drawing.Size(110, 22)
        Me.cmdDefaultSimboloValuta.TabIndex = 2
        Me.cmdDefaultSimboloValuta.Text = "Default"
        '
        'dxSimboloValuta
        '
        Me.dxSimboloValuta.Location = New System.Drawing.Point(101, 47)
        Me.dxSimboloValuta.Name = "dxSimboloValuta"
        Me.dxSimboloValuta.Size = New System.Drawing.Size(155, 20)
        Me.dxSimboloValuta.TabIndex = 1
        '
        'dxTipoOre3
        '
        Me.dxTipoOre3.Location = New System.Drawing.Point(101, 175)
        Me.dxTipoOre3.Name = "dxTipoOre3"
        Me.dxTipoOre3.Size = New System.Drawing.Size(155, 20)
        Me.dxTipoOre3.TabIndex = 9
        '
        'dxTipoOre2
        '
        Me.dxTipoOre2.Location = New System.Drawing.Point(101, 143)
        Me.dxTipoOre2.Name = "dxTipoOre2"
        Me.dxTipoOre2.Size = New System.Drawing.Size(155, 20)
        Me.dxTipoOre2.TabIndex = 7
        '
        'dxTipoOre1
        '
        Me.dxTipoOre1.Location = New System.Drawing.Point(101, 111)
        Me.dxTipoOre1.Name = "dxTipoOre1"
        Me.dxTipoOre1.Size = New System.Drawing.Size(155, 20)
        Me.dxTipoOre1.TabIndex = 5
        '
        'dxIntestazione
        '
        Me.dxIntestazione.Location = New System.Drawing.Point(101, 14)
        Me.dxIntestazione.Name = "dxIntestazione"
        Me.dxIntestazione.Size = New System.Drawing.Size(273, 20)
        Me.dxIntestazione.TabIndex = 0
        '
        'dxSimboloOre
        '
        Me.dxSimboloOre.Location = New System.Drawing.Point(101, 79)
        Me.dxSimboloOre.Name = "dxSimboloOre"
        Me.dxSimboloOre.Size = New System.Drawing.Size(155, 20)
        Me.dxSimboloOre.TabIndex = 3
        '
        'cmdApplica
        '
        Me.cmdApplica.Location = New System.Drawing.Point(313, 11)
        Me.cmdApplica.Name = "cmdApplica"
        Me.cmdApplica.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplica.TabIndex = 3
        Me.cmdApplica.Text = "Apply"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(232, 11)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.cmdAnnulla.TabIndex = 2
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(151, 11)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdAiuto)
        Me.PanelControl1.Controls.Add(Me.cmdOK)
        Me.PanelControl1.Controls.Add(Me.cmdAnnulla)
        Me.PanelControl1.Controls.Add(Me.cmdApplica)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 350)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(396, 46)
        Me.PanelControl1.TabIndex = 7
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Location = New System.Drawing.Point(12, 11)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(75, 23)
        Me.cmdAiuto.TabIndex = 0
        Me.cmdAiuto.Text = "?"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "Company Name:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 50)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Currency Symbol:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 82)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl3.TabIndex = 18
        Me.LabelControl3.Text = "Hours Symbol:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 114)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl4.TabIndex = 19
        Me.LabelControl4.Text = "Regular hours:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 146)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl5.TabIndex = 20
        Me.LabelControl5.Text = "Overtime A:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(9, 178)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl6.TabIndex = 21
        Me.LabelControl6.Text = "Overtime B:"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.dxIntestazione)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.dxTipoOre1)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.cmdDefaultSimboloOre)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.dxTipoOre2)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.cmdDefaultTipoOre1)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.dxSimboloOre)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.cmdDefaultTipoOre2)
        Me.PanelControl2.Controls.Add(Me.dxTipoOre3)
        Me.PanelControl2.Controls.Add(Me.cmdDefaultSimboloValuta)
        Me.PanelControl2.Controls.Add(Me.dxSimboloValuta)
        Me.PanelControl2.Controls.Add(Me.cmdDefaultTipoOre3)
        Me.PanelControl2.Location = New System.Drawing.Point(6, 12)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(384, 293)
        Me.PanelControl2.TabIndex = 0
        '
        'frmPreferenze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 396)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPreferenze"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        CType(Me.dxSimboloValuta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxTipoOre3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxTipoOre2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxTipoOre1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxIntestazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxSimboloOre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dxSimboloOre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdApplica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dxTipoOre3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dxTipoOre2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dxTipoOre1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dxIntestazione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dxSimboloValuta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdDefaultTipoOre3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDefaultTipoOre2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDefaultTipoOre1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDefaultSimboloOre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDefaultSimboloValuta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
