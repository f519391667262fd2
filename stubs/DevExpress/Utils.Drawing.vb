' Stand-in for the DevExpress WinForms suite (namespace DevExpress.Utils.Drawing): only the members Calsano uses, written from its callers.
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils.Drawing

Public Class GraphicsCache
    Implements IDisposable
    Friend ReadOnly Graphics As Graphics
    Public Sub New(g As Graphics)
        Graphics = g
    End Sub
    Public Sub New()
    End Sub
    ' Nothing is cached here, and the Graphics stays its caller's.
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class ObjectInfoArgs
    Public Sub New()
    End Sub
End Class

' Draws a skin's element as a plain shape in the skin's colour.
Public Class ObjectPainter
    Private ReadOnly kind As Integer, color As Color
    Public Sub New()
    End Sub
    Friend Sub New(kind As Integer, color As Color)
        Me.kind = kind
        Me.color = color
    End Sub
    Public Sub DrawObject(e As ObjectInfoArgs)
        Dim a = TryCast(e, StyleObjectInfoArgs)
        If a Is Nothing OrElse a.Cache Is Nothing Then Return
        Dim g = a.Cache.Graphics, r = a.Bounds
        Select Case kind
            Case 0
                Using b As New SolidBrush(color)
                    g.FillRectangle(b, r)
                End Using
            Case 1
                g.DrawRectangle(Pens.DimGray, r.X, r.Y, r.Width - 1, r.Height - 1)
            Case Else
                Using b As New LinearGradientBrush(r, Color.White, color, LinearGradientMode.Vertical)
                    g.FillRectangle(b, r)
                End Using
                g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width - 1, r.Height - 1)
        End Select
    End Sub
End Class

Public Enum ObjectState
    Pressed
End Enum

Public Class StyleObjectInfoArgs
    Inherits DevExpress.Utils.Drawing.ObjectInfoArgs
    Friend ReadOnly Cache As GraphicsCache
    Public Sub New(cache As GraphicsCache)
        Me.Cache = cache
    End Sub
    Public Sub New()
    End Sub
    Public Property Bounds As Rectangle
End Class

End Namespace
