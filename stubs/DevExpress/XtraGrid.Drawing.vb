' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Drawing): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils.Drawing

Namespace DevExpress.XtraGrid.Drawing

Public Class GridInnerElements
    Public Sub DrawObjects(info As Object, cache As GraphicsCache, offset As Point)
    End Sub
End Class

End Namespace
