''' <summary>
''' Groups the four option objects of the views. New creates each one, which loads its values from
''' My.Settings, and Clone copies each one through its own Clone.
''' </summary>
Public Class ClasseOpzioni

    Public Consultazione As ClasseOpzioniCON
    Public Grafico As ClasseOpzioniGRA
    Public Calendario As ClasseOpzioniCAL
    Public Statistica As ClasseOpzioniSTA

    Public Sub New()
        Me.Consultazione = New ClasseOpzioniCON
        Me.Grafico = New ClasseOpzioniGRA
        Me.Calendario = New ClasseOpzioniCAL
        Me.Statistica = New ClasseOpzioniSTA
    End Sub

    Public Function Clone() As ClasseOpzioni
        Dim r As New ClasseOpzioni
        r.Consultazione = Me.Consultazione.Clone()
        r.Grafico = Me.Grafico.Clone()
        r.Calendario = Me.Calendario.Clone()
        r.Statistica = Me.Statistica.Clone()
        Return r
    End Function

End Class
