<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDaA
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
        Me.dxAData = New DevExpress.XtraEditors.DateEdit()
        Me.dxDaData = New DevExpress.XtraEditors.DateEdit()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblA = New DevExpress.XtraEditors.LabelControl()
        Me.lblDa = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dxAData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxAData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxDaData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxDaData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dxAData
        '
        Me.dxAData.AllowDrop = True
        Me.dxAData.EditValue = Nothing
        Me.dxAData.Location = New System.Drawing.Point(71, 61)
        Me.dxAData.Name = "dxAData"
        Me.dxAData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dxAData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxAData.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dxAData.Size = New System.Drawing.Size(143, 20)
        Me.dxAData.TabIndex = 1
        '
        'dxDaData
        '
        Me.dxDaData.AllowDrop = True
        Me.dxDaData.EditValue = Nothing
        Me.dxDaData.Location = New System.Drawing.Point(71, 31)
        Me.dxDaData.Name = "dxDaData"
        Me.dxDaData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dxDaData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dxDaData.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dxDaData.Size = New System.Drawing.Size(143, 20)
        Me.dxDaData.TabIndex = 0
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(158, 117)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.cmdAnnulla.TabIndex = 2
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(77, 117)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblA)
        Me.GroupControl1.Controls.Add(Me.lblDa)
        Me.GroupControl1.Controls.Add(Me.dxDaData)
        Me.GroupControl1.Controls.Add(Me.dxAData)
        Me.GroupControl1.Location = New System.Drawing.Point(9, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(224, 93)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Date Range:"
        '
        'lblA
        '
        Me.lblA.Location = New System.Drawing.Point(9, 64)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(16, 13)
        Me.lblA.TabIndex = 1
        Me.lblA.Text = "To:"
        '
        'lblDa
        '
        Me.lblDa.Location = New System.Drawing.Point(9, 34)
        Me.lblDa.Name = "lblDa"
        Me.lblDa.Size = New System.Drawing.Size(28, 13)
        Me.lblDa.TabIndex = 0
        Me.lblDa.Text = "From:"
        '
        'frmDaA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 149)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDaA"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "From... To..."
        CType(Me.dxAData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxAData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxDaData.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxDaData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dxAData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dxDaData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDa As DevExpress.XtraEditors.LabelControl
End Class
