' Stand-in for the DevExpress WinForms suite (namespace DevExpress.UserSkins): only the members Calsano uses, written from its callers.

Namespace DevExpress.UserSkins

Public Class BonusSkins
    Public Sub New()
    End Sub
    Public Shared Sub Register()
    End Sub
End Class

Public Class OfficeSkins
    Public Sub New()
    End Sub
    Public Shared Sub Register()
    End Sub
End Class

End Namespace
