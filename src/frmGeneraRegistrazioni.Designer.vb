<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneraRegistrazioni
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
        Me.dxDaData = New DevExpress.XtraEditors.DateEdit()
        Me.dxAData = New DevExpress.XtraEditors.DateEdit()
        Me.dxControparte = New DevExpress.XtraEditors.LookUpEdit()
        Me.dxNumero1 = New DevExpress.XtraEditors.SpinEdit()
        Me.cmdGenera = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dxPrincipale = New DevExpress.XtraEditors.LookUpEdit()
        Me.dxNumero2 = New DevExpress.XtraEditors.SpinEdit()
        Me.dxNumero3 = New DevExpress.XtraEditors.SpinEdit()
        Me.lblDa = New DevExpress.XtraEditors.LabelControl()
        Me.lblA = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dxNote = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumero3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumero2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumero1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTitolo = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrincipale = New DevExpress.XtraEditors.LabelControl()
        Me.lblControparte = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dxDaData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxDaData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxAData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxAData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxControparte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNumero1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNumero2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNumero3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dxNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dxDaData
        '
        Me.dxDaData.EditValue = Nothing
        Me.dxDaData.Location = New System.Drawing.Point(118, 24)
        Me.dxDaData.Name = "dxDaData"
        Me.dxDaData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dxDaData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxDaData.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dxDaData.Size = New System.Drawing.Size(108, 20)
        Me.dxDaData.TabIndex = 0
        '
        'dxAData
        '
        Me.dxAData.EditValue = Nothing
        Me.dxAData.Location = New System.Drawing.Point(118, 50)
        Me.dxAData.Name = "dxAData"
        Me.dxAData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dxAData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxAData.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dxAData.Size = New System.Drawing.Size(108, 20)
        Me.dxAData.TabIndex = 1
        '
        'dxControparte
        '
        Me.dxControparte.Location = New System.Drawing.Point(119, 111)
        Me.dxControparte.Name = "dxControparte"
        Me.dxControparte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxControparte.Properties.DropDownRows = 20
        Me.dxControparte.Properties.NullText = "(select)"
        Me.dxControparte.Size = New System.Drawing.Size(223, 20)
        Me.dxControparte.TabIndex = 3
        '
        'dxNumero1
        '
        Me.dxNumero1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxNumero1.Location = New System.Drawing.Point(220, 30)
        Me.dxNumero1.Name = "dxNumero1"
        Me.dxNumero1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dxNumero1.Size = New System.Drawing.Size(110, 20)
        Me.dxNumero1.TabIndex = 0
        '
        'cmdGenera
        '
        Me.cmdGenera.Location = New System.Drawing.Point(195, 320)
        Me.cmdGenera.Name = "cmdGenera"
        Me.cmdGenera.Size = New System.Drawing.Size(75, 23)
        Me.cmdGenera.TabIndex = 6
        Me.cmdGenera.Text = "Generate"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(276, 320)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        '
        'dxPrincipale
        '
        Me.dxPrincipale.Location = New System.Drawing.Point(119, 85)
        Me.dxPrincipale.Name = "dxPrincipale"
        Me.dxPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxPrincipale.Properties.DropDownRows = 20
        Me.dxPrincipale.Properties.NullText = "(select)"
        Me.dxPrincipale.Size = New System.Drawing.Size(223, 20)
        Me.dxPrincipale.TabIndex = 2
        '
        'dxNumero2
        '
        Me.dxNumero2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxNumero2.Location = New System.Drawing.Point(220, 56)
        Me.dxNumero2.Name = "dxNumero2"
        Me.dxNumero2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dxNumero2.Size = New System.Drawing.Size(110, 20)
        Me.dxNumero2.TabIndex = 1
        '
        'dxNumero3
        '
        Me.dxNumero3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxNumero3.Location = New System.Drawing.Point(220, 82)
        Me.dxNumero3.Name = "dxNumero3"
        Me.dxNumero3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dxNumero3.Size = New System.Drawing.Size(110, 20)
        Me.dxNumero3.TabIndex = 2
        '
        'lblDa
        '
        Me.lblDa.Location = New System.Drawing.Point(12, 27)
        Me.lblDa.Name = "lblDa"
        Me.lblDa.Size = New System.Drawing.Size(23, 13)
        Me.lblDa.TabIndex = 9
        Me.lblDa.Text = "lblDa"
        '
        'lblA
        '
        Me.lblA.Location = New System.Drawing.Point(12, 53)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(17, 13)
        Me.lblA.TabIndex = 11
        Me.lblA.Text = "lblA"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.dxNote)
        Me.GroupControl1.Controls.Add(Me.lblNote)
        Me.GroupControl1.Controls.Add(Me.lblNumero3)
        Me.GroupControl1.Controls.Add(Me.lblNumero2)
        Me.GroupControl1.Controls.Add(Me.lblNumero1)
        Me.GroupControl1.Controls.Add(Me.dxNumero1)
        Me.GroupControl1.Controls.Add(Me.dxNumero2)
        Me.GroupControl1.Controls.Add(Me.dxNumero3)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 153)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(339, 153)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Values per day:"
        '
        'dxNote
        '
        Me.dxNote.Location = New System.Drawing.Point(106, 120)
        Me.dxNote.Name = "dxNote"
        Me.dxNote.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxNote.Size = New System.Drawing.Size(224, 20)
        Me.dxNote.TabIndex = 3
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(5, 123)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 17
        Me.lblNote.Text = "lblNote"
        '
        'lblNumero3
        '
        Me.lblNumero3.Location = New System.Drawing.Point(5, 85)
        Me.lblNumero3.Name = "lblNumero3"
        Me.lblNumero3.Size = New System.Drawing.Size(53, 13)
        Me.lblNumero3.TabIndex = 16
        Me.lblNumero3.Text = "lblNumero3"
        '
        'lblNumero2
        '
        Me.lblNumero2.Location = New System.Drawing.Point(5, 59)
        Me.lblNumero2.Name = "lblNumero2"
        Me.lblNumero2.Size = New System.Drawing.Size(53, 13)
        Me.lblNumero2.TabIndex = 15
        Me.lblNumero2.Text = "lblNumero2"
        '
        'lblNumero1
        '
        Me.lblNumero1.Location = New System.Drawing.Point(5, 33)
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
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(359, 10)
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
        '
        'lblPrincipale
        '
        Me.lblPrincipale.Appearance.Image = Global.Calsano.My.Resources.Resources.img_QUADRATO_AZZURRO
        Me.lblPrincipale.Appearance.Options.UseImage = True
        Me.lblPrincipale.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPrincipale.Location = New System.Drawing.Point(12, 85)
        Me.lblPrincipale.Name = "lblPrincipale"
        Me.lblPrincipale.Size = New System.Drawing.Size(87, 20)
        Me.lblPrincipale.TabIndex = 113
        Me.lblPrincipale.Text = "LabelControl1"
        '
        'lblControparte
        '
        Me.lblControparte.Appearance.Image = Global.Calsano.My.Resources.Resources.img_QUADRATO_AZZURRO
        Me.lblControparte.Appearance.Options.UseImage = True
        Me.lblControparte.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblControparte.Location = New System.Drawing.Point(12, 111)
        Me.lblControparte.Name = "lblControparte"
        Me.lblControparte.Size = New System.Drawing.Size(87, 20)
        Me.lblControparte.TabIndex = 114
        Me.lblControparte.Text = "LabelControl1"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Location = New System.Drawing.Point(12, 320)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(75, 23)
        Me.cmdAiuto.TabIndex = 5
        Me.cmdAiuto.Text = "?"
        '
        'frmGeneraRegistrazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(359, 354)
        Me.Controls.Add(Me.cmdAiuto)
        Me.Controls.Add(Me.lblControparte)
        Me.Controls.Add(Me.lblPrincipale)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.lblDa)
        Me.Controls.Add(Me.dxPrincipale)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdGenera)
        Me.Controls.Add(Me.dxControparte)
        Me.Controls.Add(Me.dxAData)
        Me.Controls.Add(Me.dxDaData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGeneraRegistrazioni"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate"
        CType(Me.dxDaData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxDaData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxAData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxAData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxControparte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNumero1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNumero2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNumero3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dxNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dxDaData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dxAData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dxControparte As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dxNumero1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cmdGenera As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dxPrincipale As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dxNumero2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dxNumero3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblDa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitolo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dxNote As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPrincipale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblControparte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton
End Class
