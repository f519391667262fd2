' Stand-in for the DevExpress WinForms suite (namespace DevExpress.Skins): only the members Calsano uses, written from its callers.

Namespace DevExpress.Skins

Public Class SkinContainer
    Public Sub New()
    End Sub
    Public Property SkinName As String
    Friend Color As Color
End Class

Public Class SkinContainerCollection
    Implements System.Collections.IEnumerable
    Public Sub New()
    End Sub
    Friend ReadOnly List As New ArrayList
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.GetEnumerator()
    End Function
    Friend Sub Add(name As String, color As Color)
        List.Add(New SkinContainer With {.SkinName = name, .Color = color})
    End Sub
    Friend Function ColorOf(name As String) As Color
        For Each s As SkinContainer In List
            If String.Equals(s.SkinName, name, StringComparison.OrdinalIgnoreCase) Then Return s.Color
        Next
        Return SystemColors.Control
    End Function
End Class

Public Class SkinManager
    Public Sub New()
        For Each s In {"Caramel|#E6D2AA", "Money Twins|#B4D2F0", "Lilian|#DCD2E6", "Office 2007 Blue|#BED7F0", "Office 2007 Black|#505050",
                       "Office 2007 Silver|#DCDCE1", "McSkin|#C8C8C8", "Black|#3C3C3C", "Blue|#A0BEE6"}
            Skins.Add(s.Split("|"c)(0), ColorTranslator.FromHtml(s.Split("|"c)(1)))
        Next
    End Sub
    Public Shared ReadOnly Property [Default] As SkinManager = New SkinManager()
    Public ReadOnly Property Skins As SkinContainerCollection = New SkinContainerCollection()
    ''' <summary>
    ''' This does nothing here, while in the library it turns on skinned form title bars and borders
    ''' except under Windows Vista.
    ''' </summary>
    Public Shared Sub EnableFormSkinsIfNotVista()
    End Sub
End Class

End Namespace
