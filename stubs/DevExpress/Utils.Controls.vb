' Stand-in for the DevExpress WinForms suite (namespace DevExpress.Utils.Controls): only the members Calsano uses, written from its callers.

Namespace DevExpress.Utils.Controls

Public Enum ExpandButtonMode
    [Default]
    Inverted
End Enum

End Namespace
