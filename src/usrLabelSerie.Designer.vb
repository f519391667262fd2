<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrLabelSerie
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.lblTitolo = New System.Windows.Forms.Label
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.ToolTipController1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        Me.lblTitolo.AutoSize = True
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitolo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitolo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(40, 13)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Titolo:"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblDescrizione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDescrizione.Location = New System.Drawing.Point(40, 0)
        Me.lblDescrizione.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(62, 13)
        Me.lblDescrizione.TabIndex = 1
        Me.lblDescrizione.Text = "Descrizione"
        '
        'usrLabelSerie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblDescrizione)
        Me.Controls.Add(Me.lblTitolo)
        Me.Name = "usrLabelSerie"
        Me.Size = New System.Drawing.Size(112, 16)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents ToolTipController1 As System.Windows.Forms.ToolTip
End Class
