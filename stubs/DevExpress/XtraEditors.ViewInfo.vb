' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors.ViewInfo): only the members Calsano uses, written from its callers.
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraEditors.ViewInfo

' Hit test of a ListBoxControl (from its GetViewInfo).
Public Class BaseListBoxViewInfo
    Private ReadOnly List As ListBox
    Friend Sub New(list As ListBox)
        Me.List = list
    End Sub
    ' The item under a point of the list, or Nothing.
    Public Function GetItemInfoByPoint(p As Point) As ItemInfo
        Dim i = List.IndexFromPoint(p)
        Return If(i < 0, Nothing, New ItemInfo With {.Index = i})
    End Function
    Public Class ItemInfo
        Public Property Index As Integer
    End Class
End Class

End Namespace
