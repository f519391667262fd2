' Stand-in for the DevExpress WinForms suite (namespace DevExpress.Utils.Menu): only the members Calsano uses, written from its callers.

Namespace DevExpress.Utils.Menu

Public Class DXMenuItem
    Public Sub New()
    End Sub
End Class

Public Class DXMenuItemCollection
    Public Sub New()
    End Sub
    Public Sub Clear()
    End Sub
End Class

Public Class DXSubMenuItem
    Inherits DevExpress.Utils.Menu.DXMenuItem
    Public Sub New()
    End Sub
    Public ReadOnly Property Items As DXMenuItemCollection = New DXMenuItemCollection()
End Class

End Namespace
