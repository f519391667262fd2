<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Me.cmdEsci = New DevExpress.XtraEditors.SimpleButton
        Me.cmdNuovo = New DevExpress.XtraEditors.SimpleButton
        Me.cmdApri = New DevExpress.XtraEditors.DropDownButton
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdApriFileEsistente = New DevExpress.XtraBars.BarButtonItem
        Me.cmdApriDemoFile = New DevExpress.XtraBars.BarButtonItem
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdEsci
        '
        Me.cmdEsci.Location = New System.Drawing.Point(12, 205)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(203, 56)
        Me.cmdEsci.TabIndex = 1
        Me.cmdEsci.Text = "Exit"
        '
        'cmdNuovo
        '
        Me.cmdNuovo.Image = My.Resources.Resources.img_NUOVO_FILE_LARGE
        Me.cmdNuovo.Location = New System.Drawing.Point(12, 30)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(203, 56)
        Me.cmdNuovo.TabIndex = 3
        Me.cmdNuovo.Text = "New File..."
        '
        'cmdApri
        '
        Me.cmdApri.DropDownControl = Me.PopupMenu1
        Me.cmdApri.Image = PrintRibbonControllerResources.RibbonPrintPreview_OpenLarge
        Me.cmdApri.Location = New System.Drawing.Point(12, 92)
        Me.cmdApri.MenuManager = Me.BarManager1
        Me.cmdApri.Name = "cmdApri"
        Me.cmdApri.ShowArrowButton = False
        Me.cmdApri.Size = New System.Drawing.Size(203, 56)
        Me.cmdApri.TabIndex = 4
        Me.cmdApri.Text = "Open File..."
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdApriFileEsistente), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdApriDemoFile)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'cmdApriFileEsistente
        '
        Me.cmdApriFileEsistente.Caption = "Open Existing File..."
        Me.cmdApriFileEsistente.Id = 0
        Me.cmdApriFileEsistente.Name = "cmdApriFileEsistente"
        '
        'cmdApriDemoFile
        '
        Me.cmdApriDemoFile.Caption = "Open Demo File..."
        Me.cmdApriDemoFile.Id = 1
        Me.cmdApriDemoFile.Name = "cmdApriDemoFile"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdApriFileEsistente, Me.cmdApriDemoFile})
        Me.BarManager1.MaxItemId = 2
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.Location = New System.Drawing.Point(9, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(84, 13)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Getting Started "
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 273)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.cmdApri)
        Me.Controls.Add(Me.cmdNuovo)
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStart"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Start - Calsano"
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdEsci As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNuovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdApri As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cmdApriFileEsistente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdApriDemoFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
