<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostaPagina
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
        Me.dxTop = New DevExpress.XtraEditors.SpinEdit
        Me.dxLeft = New DevExpress.XtraEditors.SpinEdit
        Me.dxBottom = New DevExpress.XtraEditors.SpinEdit
        Me.dxRight = New DevExpress.XtraEditors.SpinEdit
        Me.GroupControlMargini = New DevExpress.XtraEditors.GroupControl
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.dxLandscape = New DevExpress.XtraEditors.RadioGroup
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton
        CType(Me.dxTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxBottom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlMargini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlMargini.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dxLandscape.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dxTop
        '
        Me.dxTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxTop.Location = New System.Drawing.Point(105, 38)
        Me.dxTop.Name = "dxTop"
        Me.dxTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing)})
        Me.dxTop.Size = New System.Drawing.Size(78, 20)
        Me.dxTop.TabIndex = 0
        '
        'dxLeft
        '
        Me.dxLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxLeft.Location = New System.Drawing.Point(6, 64)
        Me.dxLeft.Name = "dxLeft"
        Me.dxLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing)})
        Me.dxLeft.Size = New System.Drawing.Size(78, 20)
        Me.dxLeft.TabIndex = 1
        '
        'dxBottom
        '
        Me.dxBottom.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxBottom.Location = New System.Drawing.Point(105, 96)
        Me.dxBottom.Name = "dxBottom"
        Me.dxBottom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing)})
        Me.dxBottom.Size = New System.Drawing.Size(78, 20)
        Me.dxBottom.TabIndex = 2
        '
        'dxRight
        '
        Me.dxRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dxRight.Location = New System.Drawing.Point(209, 64)
        Me.dxRight.Name = "dxRight"
        Me.dxRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing)})
        Me.dxRight.Size = New System.Drawing.Size(78, 20)
        Me.dxRight.TabIndex = 3
        '
        'GroupControlMargini
        '
        Me.GroupControlMargini.Controls.Add(Me.Label4)
        Me.GroupControlMargini.Controls.Add(Me.Label3)
        Me.GroupControlMargini.Controls.Add(Me.Label2)
        Me.GroupControlMargini.Controls.Add(Me.Label1)
        Me.GroupControlMargini.Controls.Add(Me.dxLeft)
        Me.GroupControlMargini.Controls.Add(Me.dxTop)
        Me.GroupControlMargini.Controls.Add(Me.dxBottom)
        Me.GroupControlMargini.Controls.Add(Me.dxRight)
        Me.GroupControlMargini.Location = New System.Drawing.Point(12, 12)
        Me.GroupControlMargini.Name = "GroupControlMargini"
        Me.GroupControlMargini.Size = New System.Drawing.Size(299, 140)
        Me.GroupControlMargini.TabIndex = 6
        Me.GroupControlMargini.Text = "Margins:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(102, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Bottom"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(206, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Right"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(102, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Top"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Left"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.dxLandscape)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 158)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(299, 75)
        Me.GroupControl1.TabIndex = 9
        Me.GroupControl1.Text = "Orientation:"
        '
        'dxLandscape
        '
        Me.dxLandscape.Location = New System.Drawing.Point(5, 32)
        Me.dxLandscape.Name = "dxLandscape"
        Me.dxLandscape.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dxLandscape.Properties.Appearance.Options.UseBackColor = True
        Me.dxLandscape.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dxLandscape.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Portrait"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Landscape")})
        Me.dxLandscape.Size = New System.Drawing.Size(281, 28)
        Me.dxLandscape.TabIndex = 0
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(236, 254)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 22)
        Me.cmdAnnulla.TabIndex = 16
        Me.cmdAnnulla.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(155, 254)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 22)
        Me.cmdOK.TabIndex = 15
        Me.cmdOK.Text = "OK"
        '
        'frmImpostaPagina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 289)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControlMargini)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImpostaPagina"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Page Setup"
        CType(Me.dxTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxBottom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlMargini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlMargini.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.dxLandscape.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dxTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dxLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dxBottom As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dxRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControlMargini As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dxLandscape As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
End Class
