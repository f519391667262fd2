Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

''' <summary>The period menu of a view: GestionePeriodo's commands and ClassePeriodo's rules.</summary>
Public Class PeriodoTest

    ''' <summary>
    ''' Builds a GestionePeriodo over a new ClassePeriodo and unused editors, then clicks the chosen
    ''' command. Each call therefore starts from a default period.
    ''' </summary>
    Private Shared Function Scegli(comando As Func(Of GestionePeriodo, BarButtonItem)) As ClassePeriodo
        Dim risultato As ClassePeriodo = Nothing
        Esegui(Sub()
                   Principale()
                   Dim gp As New GestionePeriodo(New ClassePeriodo, New RepositoryItemButtonEdit, New BarEditItem, New RepositoryItemButtonEdit, New BarEditItem)
                   comando(gp).PerformClick()
                   ' Copied out through risultato, because the Esegui action returns nothing.
                   risultato = gp.Periodo
               End Sub)
        Return risultato
    End Function

    <Fact>
    Public Sub PeriodiCorrenti()
        Dim oggi As Date = Date.Today
        Dim p = Scegli(Function(g) g.cmdOggi)
        Assert.Equal(oggi, p.DaData) : Assert.Equal(oggi, p.AData) : Assert.Equal("Today", p.NomePeriodo)

        p = Scegli(Function(g) g.cmdSettimanaCorrente)
        Assert.Equal(Fz.InizioSettimana(oggi), p.DaData)
        Assert.Equal(p.DaData.AddDays(6), p.AData)

        p = Scegli(Function(g) g.cmdMeseCorrente)
        Assert.Equal(New Date(oggi.Year, oggi.Month, 1), p.DaData)
        ' The first of the next month minus one day gives the month's last day, whether it has 28,
        ' 29, 30 or 31 days.
        Assert.Equal(New Date(oggi.Year, oggi.Month, 1).AddMonths(1).AddDays(-1), p.AData)
        Assert.Equal("Current month", p.NomePeriodo)

        p = Scegli(Function(g) g.cmdTrimestreCorrenteAdOggi)
        ' For May, (5 - 1) \ 3 * 3 + 1 = 4, so the quarter starts on April 1.
        Assert.Equal(New Date(oggi.Year, ((oggi.Month - 1) \ 3) * 3 + 1, 1), p.DaData)
        Assert.Equal(oggi, p.AData)

        p = Scegli(Function(g) g.cmdSemestreCorrente)
        ' Before July the half runs from January 1 to June 30, and otherwise from July 1 to
        ' December 31.
        Assert.Equal(New Date(oggi.Year, IIf(oggi.Month < 7, 1, 7), 1), p.DaData)
        Assert.Equal(New Date(oggi.Year, IIf(oggi.Month < 7, 6, 12), IIf(oggi.Month < 7, 30, 31)), p.AData)

        p = Scegli(Function(g) g.cmdAnnoCorrente)
        Assert.Equal(New Date(oggi.Year, 1, 1), p.DaData)
        Assert.Equal(New Date(oggi.Year, 12, 31), p.AData)
    End Sub

    <Fact>
    Public Sub PeriodiScorsiEFrecce()
        Dim oggi As Date = Date.Today
        Dim mese As New Date(oggi.Year, oggi.Month, 1)

        Dim p = Scegli(Function(g) g.cmdMeseScorso)
        Assert.Equal(mese.AddMonths(-1), p.DaData)
        Assert.Equal(mese.AddDays(-1), p.AData)
        ' The name is the month and year as "MMMM yyyy" writes them in the current culture.
        Assert.Equal(mese.AddMonths(-1).ToString("MMMM yyyy"), p.NomePeriodo)

        p = Scegli(Function(g) g.cmdTrimestreScorso)
        Dim trimestre As New Date(oggi.Year, ((oggi.Month - 1) \ 3) * 3 + 1, 1)
        Assert.Equal(trimestre.AddMonths(-3), p.DaData)
        ' The last quarter ends the day before the current quarter starts.
        Assert.Equal(trimestre.AddDays(-1), p.AData)

        ' "Last year to date" runs from last year's first day up to today.
        p = Scegli(Function(g) g.cmdAnnoScorsoAdOggi)
        Assert.Equal(New Date(oggi.Year - 1, 1, 1), p.DaData)
        Assert.Equal(oggi, p.AData)
        Assert.EndsWith(" to Date", p.NomePeriodo)

        ' The arrows move the current range by one step and keep it.
        p = New ClassePeriodo(enRange.Mese)
        ' Shift + 1 moves a month range one month ahead and keeps Range and AdOggi. From June this
        ' gives July 1 to July 31.
        p.SetRange(p.Range, p.Shift + 1, p.AdOggi)
        Assert.Equal(mese.AddMonths(1), p.DaData)
        Assert.Equal(mese.AddMonths(2).AddDays(-1), p.AData)
    End Sub

End Class
