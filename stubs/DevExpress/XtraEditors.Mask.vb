' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors.Mask): only the members Calsano uses, written from its callers.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraEditors.Mask

Public Enum AutoCompleteType
    None
End Enum

' A RegEx mask limits what can be typed: the text must stay a match (or the start of one) of EditMask.
Public Class MaskProperties
    Private mType As MaskType, IsRegEx As Boolean
    Public Property AutoComplete As AutoCompleteType
    Public Property EditMask As String
    Public Property UseMaskAsDisplayFormat As Boolean
    Public Property MaskType As MaskType
        Get
            Return mType
        End Get
        Set(value As MaskType)
            mType = value
            IsRegEx = value = MaskType.RegEx
        End Set
    End Property

    ' \R. in the mask stands for the decimal separator of the current culture.
    Friend Function Accepts(text As String) As Boolean
        If Not IsRegEx OrElse String.IsNullOrEmpty(EditMask) Then Return True
        Dim p = EditMask.Replace("\R.", Regex.Escape(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
        Return Regex.IsMatch(text, "^(?:" & p & ")$")
    End Function
End Class

Public Enum MaskType
    RegEx
End Enum

End Namespace
