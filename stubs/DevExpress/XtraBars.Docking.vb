' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraBars.Docking): only the members Calsano uses, written from its callers.

Namespace DevExpress.XtraBars.Docking

Public Enum DockVisibility
    Visible
End Enum

Public Enum DockingStyle
    Left
End Enum

End Namespace
