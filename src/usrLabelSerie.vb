''' <summary>
''' One "Title: description" line of a view's header (Items, Period, Series). A click on the
''' description raises DescrizioneClick.
''' </summary>
Public Class usrLabelSerie
    Public Event DescrizioneClick()

    Public Sub TitoloDescrizione(ByVal Titolo As String, ByVal Descrizione As String)
        lblTitolo.Text = Titolo
        lblDescrizione.Text = Descrizione
        ' Both labels size themselves to their text; the description follows the title.
        lblDescrizione.Left = lblTitolo.Right
    End Sub

    Private Sub lblDescrizione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescrizione.Click
        RaiseEvent DescrizioneClick()
    End Sub
End Class
