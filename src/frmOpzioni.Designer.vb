<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpzioni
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpzioni))
        Me.dxMostraPercorsoIntero = New DevExpress.XtraEditors.CheckEdit
        Me.cmdImpostaPaginaTOP = New DevExpress.XtraEditors.SimpleButton
        Me.cmdImpostaPaginaCAL = New DevExpress.XtraEditors.SimpleButton
        Me.cmdImpostaPaginaSTA = New DevExpress.XtraEditors.SimpleButton
        Me.dxSettimanaAutoSave = New DevExpress.XtraEditors.CheckEdit
        Me.cmdImpostaPaginaCON = New DevExpress.XtraEditors.SimpleButton
        Me.dxImageComboSkin = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.dxApriUltimoFileUsato = New DevExpress.XtraEditors.CheckEdit
        Me.cmdImpostaPaginaGRA = New DevExpress.XtraEditors.SimpleButton
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton
        Me.cmdApplica = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        CType(Me.dxMostraPercorsoIntero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxSettimanaAutoSave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxImageComboSkin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxApriUltimoFileUsato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dxMostraPercorsoIntero
        '
        Me.dxMostraPercorsoIntero.Location = New System.Drawing.Point(5, 34)
        Me.dxMostraPercorsoIntero.Name = "dxMostraPercorsoIntero"
        Me.dxMostraPercorsoIntero.Properties.Caption = "Show full file name on the application title"
        Me.dxMostraPercorsoIntero.Size = New System.Drawing.Size(341, 19)
        Me.dxMostraPercorsoIntero.TabIndex = 1
        '
        'cmdImpostaPaginaTOP
        '
        Me.cmdImpostaPaginaTOP.Location = New System.Drawing.Point(67, 158)
        Me.cmdImpostaPaginaTOP.Name = "cmdImpostaPaginaTOP"
        Me.cmdImpostaPaginaTOP.Size = New System.Drawing.Size(50, 22)
        Me.cmdImpostaPaginaTOP.TabIndex = 4
        Me.cmdImpostaPaginaTOP.Text = "Change"
        '
        'cmdImpostaPaginaCAL
        '
        Me.cmdImpostaPaginaCAL.Location = New System.Drawing.Point(67, 127)
        Me.cmdImpostaPaginaCAL.Name = "cmdImpostaPaginaCAL"
        Me.cmdImpostaPaginaCAL.Size = New System.Drawing.Size(50, 22)
        Me.cmdImpostaPaginaCAL.TabIndex = 3
        Me.cmdImpostaPaginaCAL.Text = "Change"
        '
        'cmdImpostaPaginaSTA
        '
        Me.cmdImpostaPaginaSTA.Location = New System.Drawing.Point(67, 96)
        Me.cmdImpostaPaginaSTA.Name = "cmdImpostaPaginaSTA"
        Me.cmdImpostaPaginaSTA.Size = New System.Drawing.Size(50, 22)
        Me.cmdImpostaPaginaSTA.TabIndex = 2
        Me.cmdImpostaPaginaSTA.Text = "Change"
        '
        'dxSettimanaAutoSave
        '
        Me.dxSettimanaAutoSave.AutoSizeInLayoutControl = True
        Me.dxSettimanaAutoSave.Location = New System.Drawing.Point(5, 63)
        Me.dxSettimanaAutoSave.Name = "dxSettimanaAutoSave"
        Me.dxSettimanaAutoSave.Properties.Caption = "Weekly Entries Auto Save"
        Me.dxSettimanaAutoSave.Size = New System.Drawing.Size(158, 19)
        Me.dxSettimanaAutoSave.TabIndex = 2
        '
        'cmdImpostaPaginaCON
        '
        Me.cmdImpostaPaginaCON.Location = New System.Drawing.Point(67, 34)
        Me.cmdImpostaPaginaCON.Name = "cmdImpostaPaginaCON"
        Me.cmdImpostaPaginaCON.Size = New System.Drawing.Size(50, 22)
        Me.cmdImpostaPaginaCON.TabIndex = 0
        Me.cmdImpostaPaginaCON.Text = "Change"
        '
        'dxImageComboSkin
        '
        Me.dxImageComboSkin.Location = New System.Drawing.Point(68, 94)
        Me.dxImageComboSkin.Name = "dxImageComboSkin"
        Me.dxImageComboSkin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxImageComboSkin.Size = New System.Drawing.Size(280, 20)
        Me.dxImageComboSkin.TabIndex = 4
        '
        'dxApriUltimoFileUsato
        '
        Me.dxApriUltimoFileUsato.Location = New System.Drawing.Point(5, 5)
        Me.dxApriUltimoFileUsato.Name = "dxApriUltimoFileUsato"
        Me.dxApriUltimoFileUsato.Properties.Caption = "Open most recent file at startup"
        Me.dxApriUltimoFileUsato.Size = New System.Drawing.Size(341, 19)
        Me.dxApriUltimoFileUsato.TabIndex = 0
        '
        'cmdImpostaPaginaGRA
        '
        Me.cmdImpostaPaginaGRA.Location = New System.Drawing.Point(67, 65)
        Me.cmdImpostaPaginaGRA.Name = "cmdImpostaPaginaGRA"
        Me.cmdImpostaPaginaGRA.Size = New System.Drawing.Size(50, 22)
        Me.cmdImpostaPaginaGRA.TabIndex = 1
        Me.cmdImpostaPaginaGRA.Text = "Change"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 17)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(131, 384)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(212, 384)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.cmdAnnulla.TabIndex = 3
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdApplica
        '
        Me.cmdApplica.Location = New System.Drawing.Point(293, 384)
        Me.cmdApplica.Name = "cmdApplica"
        Me.cmdApplica.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplica.TabIndex = 4
        Me.cmdApplica.Text = "Apply"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Location = New System.Drawing.Point(12, 384)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(75, 23)
        Me.cmdAiuto.TabIndex = 1
        Me.cmdAiuto.Text = "?"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.cmdImpostaPaginaCON)
        Me.GroupControl1.Controls.Add(Me.cmdImpostaPaginaGRA)
        Me.GroupControl1.Controls.Add(Me.cmdImpostaPaginaSTA)
        Me.GroupControl1.Controls.Add(Me.cmdImpostaPaginaCAL)
        Me.GroupControl1.Controls.Add(Me.cmdImpostaPaginaTOP)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 120)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(346, 215)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Page Setup:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 97)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Skin:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Queries:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 69)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl3.TabIndex = 18
        Me.LabelControl3.Text = "Charts:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 100)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl4.TabIndex = 19
        Me.LabelControl4.Text = "Statistics:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.dxApriUltimoFileUsato)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.dxImageComboSkin)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.dxSettimanaAutoSave)
        Me.PanelControl1.Controls.Add(Me.dxMostraPercorsoIntero)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(356, 339)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(5, 131)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl5.TabIndex = 20
        Me.LabelControl5.Text = "Calendar:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(5, 162)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl6.TabIndex = 21
        Me.LabelControl6.Text = "Top Values:"
        '
        'frmOpzioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 419)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdAiuto)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdApplica)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOpzioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.dxMostraPercorsoIntero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxSettimanaAutoSave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxImageComboSkin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxApriUltimoFileUsato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdImpostaPaginaTOP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImpostaPaginaCAL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImpostaPaginaSTA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImpostaPaginaCON As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dxImageComboSkin As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents dxApriUltimoFileUsato As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdImpostaPaginaGRA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdApplica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dxMostraPercorsoIntero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dxSettimanaAutoSave As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
