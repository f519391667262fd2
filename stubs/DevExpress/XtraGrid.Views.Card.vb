' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Views.Card): only the members Calsano uses, written from its callers.
Namespace DevExpress.XtraGrid.Views.Card

Public Class CardView
    Inherits DevExpress.XtraGrid.Views.Base.ColumnView
End Class

End Namespace
