' Stand-in for the DevExpress WinForms suite (namespace DevExpress.LookAndFeel): only the members Calsano uses, written from its callers.
Imports DevExpress.Skins
Imports DevExpress.Utils.Drawing

Namespace DevExpress.LookAndFeel

Public Class BaseLookAndFeelPainters
    Public Sub New()
    End Sub
    Friend Sub New(color As Color)
        GroupPanel = New ObjectPainter(0, color)
        Border = New ObjectPainter(1, color)
        Button = New ObjectPainter(2, color)
    End Sub
    Public ReadOnly Property Border As ObjectPainter = New ObjectPainter()
    Public ReadOnly Property Button As ObjectPainter = New ObjectPainter()
    Public ReadOnly Property GroupPanel As ObjectPainter = New ObjectPainter()
End Class

Public Class DefaultLookAndFeel
    Inherits System.ComponentModel.Component
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public ReadOnly Property LookAndFeel As UserLookAndFeel = New UserLookAndFeel()
End Class

Public Enum LookAndFeelStyle
    Flat
    Style3D
End Enum

Public Class UserLookAndFeel
    Friend SkinName As String
    Public Sub New()
    End Sub
    ' Painters in the colour of the current skin.
    Public ReadOnly Property Painter As BaseLookAndFeelPainters
        Get
            ' Each read builds painters that draw plain shapes in the colour listed for SkinName,
            ' while the library's painters draw the skin's own images.
            Return New BaseLookAndFeelPainters(SkinManager.Default.Skins.ColorOf(SkinName))
        End Get
    End Property
    Public Property Style As LookAndFeelStyle
    Public Property UseDefaultLookAndFeel As Boolean
    Public Sub SetSkinStyle(skinName As String)
        Me.SkinName = skinName
    End Sub
End Class

End Namespace
