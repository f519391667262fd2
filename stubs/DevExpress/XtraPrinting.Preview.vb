' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPrinting.Preview): only the members Calsano uses, written from its callers.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control

Namespace DevExpress.XtraPrinting.Preview

' A preview ribbon button: setting ContextSpecifier to the controller makes a click run Command on its PrintControl.
Public Class PrintPreviewBarItem
    Inherits DevExpress.XtraBars.BarButtonItem
    Private mContext As Object
    Public Property Command As PrintingSystemCommand
    Public Property ContextSpecifier As Object
        Get
            Return mContext
        End Get
        Set(value As Object)
            mContext = value
            Dim c = TryCast(value, PrintRibbonController)
            If c IsNot Nothing Then c.Items.Add(Me)
        End Set
    End Property
End Class

Public Class PrintPreviewRibbonPage
    Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    Public Property ContextSpecifier As Object
End Class

Public Class PrintPreviewRibbonPageGroup
    Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Public Property ContextSpecifier As Object
    Public Property Kind As PrintPreviewRibbonPageGroupKind
End Class

Public Enum PrintPreviewRibbonPageGroupKind
    Background
    Document
    Export
    Navigation
    PageSetup
    Print
    Zoom
End Enum

' A status bar text the controller keeps up to date: Type "CurrentPageNo", "TotalPageNo" or "ZoomFactor".
Public Class PrintPreviewStaticItem
    Inherits DevExpress.XtraBars.BarStaticItem
    Public Property Type As String
End Class

' Binds the preview ribbon's buttons and status bar to the PrintControl.
Public Class PrintRibbonController
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Friend ReadOnly Items As New List(Of PrintPreviewBarItem)
    Private mControl As PrintControl
    Public Property RibbonControl As RibbonControl
    Public Property RibbonStatusBar As RibbonStatusBar
    Public Property PrintControl As PrintControl
        Get
            Return mControl
        End Get
        Set(value As PrintControl)
            mControl = value
            ' Setting Nothing throws here, since the handler is attached to value unchecked, and
            ' each set adds a handler without removing the old one; DevExpress's property accepts
            ' Nothing.
            AddHandler value.Changed, AddressOf ShowStatus
        End Set
    End Property

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        For Each it In Items
            Dim cmd = it
            ' Every button is enabled once and never updated; DevExpress's controller enables and
            ' disables commands as the document changes.
            it.Enabled = True
            AddHandler it.ItemClick, Sub(s, e) mControl?.ExecCommand(cmd.Command)
        Next
        ShowStatus(Nothing, Nothing)
    End Sub

    Private Sub ShowStatus(sender As Object, e As EventArgs)
        If RibbonStatusBar Is Nothing OrElse mControl Is Nothing Then Return
        For Each x In RibbonStatusBar.ItemLinks
            Dim s = TryCast(x.Item, PrintPreviewStaticItem)
            If s Is Nothing Then Continue For
            Select Case s.Type
                Case "CurrentPageNo" : s.Caption = "Current Page: " & If(mControl.Count = 0, "none", CStr(mControl.Cur + 1))
                Case "TotalPageNo" : s.Caption = "Total Pages: " & mControl.Count
                Case "ZoomFactor" : s.Caption = "Zoom Factor: " & CInt(mControl.Zoom * 100) & "%"
            End Select
        Next
    End Sub
End Class

End Namespace
