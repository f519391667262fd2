' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraTab.ViewInfo): only the members Calsano uses, written from its callers.

Namespace DevExpress.XtraTab.ViewInfo

Public Class BaseTabHitInfo
    Public Sub New()
    End Sub
    Public Property HitTest As XtraTabHitTest
End Class

Public Enum XtraTabHitTest
    None
    PageHeader
End Enum

End Namespace
