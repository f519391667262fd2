<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiungiRegistrazioni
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
        Me.dxData = New DevExpress.XtraEditors.DateEdit
        Me.dxControparte = New DevExpress.XtraEditors.LookUpEdit
        Me.dxNumero1 = New DevExpress.XtraEditors.SpinEdit
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton
        Me.dxPrincipale = New DevExpress.XtraEditors.LookUpEdit
        Me.dxNumero2 = New DevExpress.XtraEditors.SpinEdit
        Me.dxNumero3 = New DevExpress.XtraEditors.SpinEdit
        Me.lblData = New DevExpress.XtraEditors.LabelControl
        Me.dxNote = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblNote = New DevExpress.XtraEditors.LabelControl
        Me.lblNumero3 = New DevExpress.XtraEditors.LabelControl
        Me.lblNumero2 = New DevExpress.XtraEditors.LabelControl
        Me.lblNumero1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lblTitolo = New DevExpress.XtraEditors.LabelControl
        Me.lblPrincipale = New DevExpress.XtraEditors.LabelControl
        Me.lblControparte = New DevExpress.XtraEditors.LabelControl
        Me.cmdSalva_e_Nuovo = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton
        Me.cmdModoGriglia = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        CType(Me.dxData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxControparte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNumero1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNumero2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNumero3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dxData
        '
        Me.dxData.EditValue = Nothing
        Me.dxData.Location = New System.Drawing.Point(136, 21)
        Me.dxData.Name = "dxData"
        Me.dxData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dxData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxData.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dxData.Size = New System.Drawing.Size(116, 20)
        Me.dxData.TabIndex = 0
        '
        'dxControparte
        '
        Me.dxControparte.Location = New System.Drawing.Point(136, 75)
        Me.dxControparte.Name = "dxControparte"
        Me.dxControparte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Add", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing)})
        Me.dxControparte.Properties.DropDownRows = 20
        Me.dxControparte.Properties.NullText = "(select)"
        Me.dxControparte.Size = New System.Drawing.Size(239, 20)
        Me.dxControparte.TabIndex = 2
        '
        'dxNumero1
        '
        Me.dxNumero1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxNumero1.Location = New System.Drawing.Point(247, 29)
        Me.dxNumero1.Name = "dxNumero1"
        Me.dxNumero1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dxNumero1.Size = New System.Drawing.Size(110, 20)
        Me.dxNumero1.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(225, 328)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(72, 23)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(303, 328)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 23)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        '
        'dxPrincipale
        '
        Me.dxPrincipale.Location = New System.Drawing.Point(137, 49)
        Me.dxPrincipale.Name = "dxPrincipale"
        Me.dxPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Add", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing)})
        Me.dxPrincipale.Properties.DropDownRows = 20
        Me.dxPrincipale.Properties.NullText = "(select)"
        Me.dxPrincipale.Size = New System.Drawing.Size(238, 20)
        Me.dxPrincipale.TabIndex = 1
        '
        'dxNumero2
        '
        Me.dxNumero2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxNumero2.Location = New System.Drawing.Point(247, 55)
        Me.dxNumero2.Name = "dxNumero2"
        Me.dxNumero2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dxNumero2.Size = New System.Drawing.Size(110, 20)
        Me.dxNumero2.TabIndex = 1
        '
        'dxNumero3
        '
        Me.dxNumero3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxNumero3.Location = New System.Drawing.Point(247, 81)
        Me.dxNumero3.Name = "dxNumero3"
        Me.dxNumero3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dxNumero3.Size = New System.Drawing.Size(110, 20)
        Me.dxNumero3.TabIndex = 2
        '
        'lblData
        '
        Me.lblData.Location = New System.Drawing.Point(12, 24)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(27, 13)
        Me.lblData.TabIndex = 9
        Me.lblData.Text = "Date:"
        '
        'dxNote
        '
        Me.dxNote.Location = New System.Drawing.Point(124, 122)
        Me.dxNote.Name = "dxNote"
        Me.dxNote.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxNote.Size = New System.Drawing.Size(233, 20)
        Me.dxNote.TabIndex = 3
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(9, 125)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 17
        Me.lblNote.Text = "lblNote"
        '
        'lblNumero3
        '
        Me.lblNumero3.Location = New System.Drawing.Point(9, 84)
        Me.lblNumero3.Name = "lblNumero3"
        Me.lblNumero3.Size = New System.Drawing.Size(53, 13)
        Me.lblNumero3.TabIndex = 16
        Me.lblNumero3.Text = "lblNumero3"
        '
        'lblNumero2
        '
        Me.lblNumero2.Location = New System.Drawing.Point(9, 58)
        Me.lblNumero2.Name = "lblNumero2"
        Me.lblNumero2.Size = New System.Drawing.Size(53, 13)
        Me.lblNumero2.TabIndex = 15
        Me.lblNumero2.Text = "lblNumero2"
        '
        'lblNumero1
        '
        Me.lblNumero1.Location = New System.Drawing.Point(9, 32)
        Me.lblNumero1.Name = "lblNumero1"
        Me.lblNumero1.Size = New System.Drawing.Size(53, 13)
        Me.lblNumero1.TabIndex = 14
        Me.lblNumero1.Text = "lblNumero1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lblTitolo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(383, 10)
        Me.PanelControl1.TabIndex = 21
        Me.PanelControl1.Visible = False
        '
        'lblTitolo
        '
        Me.lblTitolo.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lblTitolo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTitolo.Appearance.Options.UseFont = True
        Me.lblTitolo.Appearance.Options.UseForeColor = True
        Me.lblTitolo.Location = New System.Drawing.Point(12, 6)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(42, 21)
        Me.lblTitolo.TabIndex = 3
        Me.lblTitolo.Text = "Titolo"
        Me.lblTitolo.Visible = False
        '
        'lblPrincipale
        '
        Me.lblPrincipale.Appearance.Image = My.Resources.Resources.img_QUADRATO_AZZURRO
        Me.lblPrincipale.Appearance.Options.UseImage = True
        Me.lblPrincipale.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPrincipale.Location = New System.Drawing.Point(7, 49)
        Me.lblPrincipale.Name = "lblPrincipale"
        Me.lblPrincipale.Size = New System.Drawing.Size(87, 20)
        Me.lblPrincipale.TabIndex = 113
        Me.lblPrincipale.Text = "LabelControl1"
        '
        'lblControparte
        '
        Me.lblControparte.Appearance.Image = My.Resources.Resources.img_QUADRATO_AZZURRO
        Me.lblControparte.Appearance.Options.UseImage = True
        Me.lblControparte.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblControparte.Location = New System.Drawing.Point(7, 75)
        Me.lblControparte.Name = "lblControparte"
        Me.lblControparte.Size = New System.Drawing.Size(87, 20)
        Me.lblControparte.TabIndex = 114
        Me.lblControparte.Text = "LabelControl1"
        '
        'cmdSalva_e_Nuovo
        '
        Me.cmdSalva_e_Nuovo.Location = New System.Drawing.Point(130, 328)
        Me.cmdSalva_e_Nuovo.Name = "cmdSalva_e_Nuovo"
        Me.cmdSalva_e_Nuovo.Size = New System.Drawing.Size(89, 23)
        Me.cmdSalva_e_Nuovo.TabIndex = 6
        Me.cmdSalva_e_Nuovo.Text = "Save and New"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Location = New System.Drawing.Point(12, 328)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(82, 23)
        Me.cmdAiuto.TabIndex = 5
        Me.cmdAiuto.Text = "?"
        '
        'cmdModoGriglia
        '
        Me.cmdModoGriglia.Location = New System.Drawing.Point(12, 299)
        Me.cmdModoGriglia.Name = "cmdModoGriglia"
        Me.cmdModoGriglia.Size = New System.Drawing.Size(82, 23)
        Me.cmdModoGriglia.TabIndex = 4
        Me.cmdModoGriglia.Text = "Edit Mode"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.dxNumero1)
        Me.GroupControl1.Controls.Add(Me.lblNumero1)
        Me.GroupControl1.Controls.Add(Me.dxNumero2)
        Me.GroupControl1.Controls.Add(Me.lblNumero2)
        Me.GroupControl1.Controls.Add(Me.dxNote)
        Me.GroupControl1.Controls.Add(Me.dxNumero3)
        Me.GroupControl1.Controls.Add(Me.lblNote)
        Me.GroupControl1.Controls.Add(Me.lblNumero3)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 112)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(363, 162)
        Me.GroupControl1.TabIndex = 3
        '
        'frmAggiungiRegistrazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 359)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.cmdModoGriglia)
        Me.Controls.Add(Me.cmdAiuto)
        Me.Controls.Add(Me.cmdSalva_e_Nuovo)
        Me.Controls.Add(Me.lblControparte)
        Me.Controls.Add(Me.lblPrincipale)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.dxPrincipale)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.dxControparte)
        Me.Controls.Add(Me.dxData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAggiungiRegistrazioni"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add"
        CType(Me.dxData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxControparte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNumero1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNumero2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNumero3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dxData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dxControparte As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dxNumero1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dxPrincipale As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dxNumero2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dxNumero3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitolo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dxNote As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPrincipale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblControparte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdSalva_e_Nuovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdModoGriglia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
End Class
