<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWait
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.picClessidra = New System.Windows.Forms.PictureBox
        Me.lblAttendere = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.picClessidra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblAttendere)
        Me.PanelControl1.Controls.Add(Me.picClessidra)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(180, 56)
        Me.PanelControl1.TabIndex = 0
        '
        'picClessidra
        '
        Me.picClessidra.Image = Global.Calsano.My.Resources.Resources.img_CLESSIDRA
        Me.picClessidra.Location = New System.Drawing.Point(12, 12)
        Me.picClessidra.Name = "picClessidra"
        Me.picClessidra.Size = New System.Drawing.Size(32, 32)
        Me.picClessidra.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picClessidra.TabIndex = 0
        Me.picClessidra.TabStop = False
        '
        'lblAttendere
        '
        Me.lblAttendere.Location = New System.Drawing.Point(56, 21)
        Me.lblAttendere.Name = "lblAttendere"
        Me.lblAttendere.Size = New System.Drawing.Size(110, 13)
        Me.lblAttendere.TabIndex = 1
        Me.lblAttendere.Text = "Please wait..."
        '
        'frmWait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(180, 56)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWait"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calsano"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.picClessidra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents picClessidra As System.Windows.Forms.PictureBox
    Friend WithEvents lblAttendere As DevExpress.XtraEditors.LabelControl
End Class
