<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoci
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoci))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dxStato = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lblAttivo = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblNome = New DevExpress.XtraEditors.LabelControl
        Me.dxCategoria = New DevExpress.XtraEditors.LookUpEdit
        Me.dxNome = New DevExpress.XtraEditors.TextEdit
        Me.dxDescrizione = New DevExpress.XtraEditors.MemoEdit
        Me.dxID = New DevExpress.XtraEditors.TextEdit
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.cmdApplica = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.cmdSalva_e_Nuovo = New DevExpress.XtraEditors.SimpleButton
        Me.cmdAiuto = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1.SuspendLayout()
        CType(Me.dxStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.dxStato)
        Me.Panel1.Controls.Add(Me.lblAttivo)
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Controls.Add(Me.lblNome)
        Me.Panel1.Controls.Add(Me.dxCategoria)
        Me.Panel1.Controls.Add(Me.dxNome)
        Me.Panel1.Controls.Add(Me.dxDescrizione)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(369, 295)
        Me.Panel1.TabIndex = 0
        '
        'dxStato
        '
        Me.dxStato.Location = New System.Drawing.Point(110, 272)
        Me.dxStato.Name = "dxStato"
        Me.dxStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxStato.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Active", True, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inactive", False, 1)})
        Me.dxStato.Properties.SmallImages = Me.ImageCollection1
        Me.dxStato.Size = New System.Drawing.Size(245, 20)
        Me.dxStato.TabIndex = 3
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'lblAttivo
        '
        Me.lblAttivo.Location = New System.Drawing.Point(13, 275)
        Me.lblAttivo.Name = "lblAttivo"
        Me.lblAttivo.Size = New System.Drawing.Size(35, 13)
        Me.lblAttivo.TabIndex = 12
        Me.lblAttivo.Text = "Status:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 71)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Comments:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 42)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "Category:"
        '
        'lblNome
        '
        Me.lblNome.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblNome.Location = New System.Drawing.Point(13, 16)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(31, 13)
        Me.lblNome.TabIndex = 9
        Me.lblNome.Text = "Name:"
        '
        'dxCategoria
        '
        Me.dxCategoria.Location = New System.Drawing.Point(110, 39)
        Me.dxCategoria.Name = "dxCategoria"
        Me.dxCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxCategoria.Size = New System.Drawing.Size(245, 20)
        Me.dxCategoria.TabIndex = 1
        '
        'dxNome
        '
        Me.dxNome.Location = New System.Drawing.Point(110, 13)
        Me.dxNome.Name = "dxNome"
        Me.dxNome.Size = New System.Drawing.Size(245, 20)
        Me.dxNome.TabIndex = 0
        '
        'dxDescrizione
        '
        Me.dxDescrizione.Location = New System.Drawing.Point(13, 90)
        Me.dxDescrizione.Name = "dxDescrizione"
        Me.dxDescrizione.Size = New System.Drawing.Size(342, 175)
        Me.dxDescrizione.TabIndex = 2
        '
        'dxID
        '
        Me.dxID.Enabled = False
        Me.dxID.Location = New System.Drawing.Point(62, 316)
        Me.dxID.Name = "dxID"
        Me.dxID.Size = New System.Drawing.Size(76, 20)
        Me.dxID.TabIndex = 8
        Me.dxID.Visible = False
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Buttons.CancelEdit.ImageIndex = 11
        Me.DataNavigator1.Buttons.NextPage.Visible = False
        Me.DataNavigator1.Buttons.PrevPage.Visible = False
        Me.DataNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataNavigator1.Location = New System.Drawing.Point(0, 329)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(369, 25)
        Me.DataNavigator1.TabIndex = 16
        Me.DataNavigator1.Text = "DataNavigator1"
        Me.DataNavigator1.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.End
        '
        'cmdApplica
        '
        Me.cmdApplica.Location = New System.Drawing.Point(144, 313)
        Me.cmdApplica.Name = "cmdApplica"
        Me.cmdApplica.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplica.TabIndex = 2
        Me.cmdApplica.Text = "Apply"
        Me.cmdApplica.Visible = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(287, 317)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.cmdAnnulla.TabIndex = 4
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(206, 317)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'cmdSalva_e_Nuovo
        '
        Me.cmdSalva_e_Nuovo.Location = New System.Drawing.Point(107, 317)
        Me.cmdSalva_e_Nuovo.Name = "cmdSalva_e_Nuovo"
        Me.cmdSalva_e_Nuovo.Size = New System.Drawing.Size(92, 23)
        Me.cmdSalva_e_Nuovo.TabIndex = 2
        Me.cmdSalva_e_Nuovo.Text = "Save and New"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Location = New System.Drawing.Point(13, 317)
        Me.cmdAiuto.Name = "cmdAiuto"
        Me.cmdAiuto.Size = New System.Drawing.Size(67, 23)
        Me.cmdAiuto.TabIndex = 1
        Me.cmdAiuto.Text = "?"
        '
        'frmVoci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 354)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdAiuto)
        Me.Controls.Add(Me.cmdSalva_e_Nuovo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdApplica)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.dxID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVoci"
        Me.ShowInTaskbar = False
        Me.Text = "frmVoci"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dxStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dxCategoria As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dxNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dxID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dxDescrizione As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents cmdApplica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAttivo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dxStato As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdSalva_e_Nuovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAiuto As DevExpress.XtraEditors.SimpleButton

End Class
