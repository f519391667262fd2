Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraCharts

''' <summary>The Statistic and Chart views: the sums they compute, their period and grouping rules.</summary>
Public Class StatisticaGraficoTest

    ''' <summary>
    ''' Da is Wednesday 13 March 2024, and A is 20 days later, on Tuesday 2 April.
    ''' </summary>
    Private Shared ReadOnly Da As New Date(2024, 3, 13), A As New Date(2024, 4, 2)

    ' A view (P A S; by year; master/detail bars) from Da (Wed) to A = Da+20 (Tue) of Rossi and Bianchi in a
    ' new file with entries 1-8 (type, day, employee, counterpart, value): 1 (Da's week), 7 (A's week), 8 lie outside.
    Private Shared Function Apri(Of T As VistaBase)() As T
        ' The test builds its own data in a new file. It relies on the inserted names taking IDs
        ' in insertion order: Rossi 1, Bianchi 2, Cantiere 1, Hotel 2.
        NuovoFile()
        Dim v As T = Nothing
        Esegui(Sub()
                   For Each s In {"Dipendenti Rossi", "Dipendenti Bianchi", "Center Cantiere", "Center Hotel", "Assenze Ferie", "Spese Treno"}
                       ' Each string splits into a table name and the single name inserted into
                       ' it.
                       Sql($"INSERT INTO {s.Split()(0)} (Nome) VALUES ('{s.Split()(1)}')")
                   Next
                   ' Inside the period are Rossi's attendance 4+3=7 and absence 4, and Bianchi's
                   ' attendance 5 and expense 12. Entry 1 falls on Monday 11 March, entry 7 on 3
                   ' April, and entry 8 on 20 April.
                   For Each r In {("P", -2, 1, 1, 8), ("P", 0, 1, 1, 4), ("P", 0, 1, 2, 3), ("A", 20, 1, 1, 4), ("S", 0, 2, 1, 12), ("P", 7, 2, 1, 5), ("S", 21, 2, 1, 7), ("S", 38, 2, 1, 100)}
                       Registra(r.Item1, Da.AddDays(r.Item2), r.Item3, r.Item4, r.Item5)
                   Next
                   GF.CaricaTabelle()
                   Dim im As New ClasseImpostazioni(enModo.Dipendenti, New ClassePeriodo(Da, A))
                   im.Fonte.Aggiungi(enModo.Dipendenti, New ArrayList From {1, 2})
                   With im.Serie : .Presenze = True : .Assenze = True : .Spese = True : End With
                   im.Presenze.Clear() : im.Presenze.Raggruppate = True
                   With im.Opzioni.Statistica : .GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear : .Dettagliata = False : .SubTotali = True : End With
                   With im.Opzioni.Grafico : .Tipo = "Bar" : .Argomento = "Master/Detail" : .SortByValue = False : .Crescente = True : .Valori = True : .Percento = False : End With
                   If GetType(T) Is GetType(Statistica) Then Finestra().NuovaTabSTA(im) Else Finestra().NuovaTabGRA(im)
                   v = Finestra().currVista
               End Sub)
        Return v
    End Function

    Private Shared Sub Registra(tipo As String, data As Date, dipendente As Integer, voce As Integer, valore As Double)
        ' The type letter picks the column pair by its position in "PAS". For example, "A" gives
        ' index 1, which is IDAssenza and Assenze. Any other letter gives -1 and an out-of-range
        ' error.
        Dim c = {"IDCenter, Presenze", "IDAssenza, Assenze", "IDSpesa, Spese"}("PAS".IndexOf(tipo))
        Sql($"INSERT INTO Registrazioni (Tipo, Data, IDDipendente, {c}) VALUES (?, ?, ?, ?, ?)", tipo, data, dipendente, voce, valore)
    End Sub

    ' Non-empty pivot cells shown, "row values header=text", like the pattern; no total columns.
    Private Shared Function Celle(v As Statistica, Optional modello As String = "*") As String()
        ' The frozen columns are the row headers, so their count n is where the data cells begin.
        Dim g = v.PivotGridControl1.Controls.OfType(Of DataGridView).Single(), n = g.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Frozen), r As New List(Of String)
        For y = 0 To g.RowCount - 1
            For x = n To g.ColumnCount - 1
                ' Line feeds in a header become "/", giving headers such as "2024/Attendance hrs".
                Dim h As String = g.Columns(x).HeaderText.Replace(vbLf, "/"), t As String = g(x, y).Value
                ' The row labels are joined with "|", so a detailed row can read "|Job:|Cantiere".
                Dim c = String.Join("|", Enumerable.Range(0, n).Select(Function(i) g(i, y).Value)) & $" {h}={t}"
                ' The default pattern "*" keeps every non-empty cell. Total columns are skipped,
                ' but rows labelled "Grand Total" are kept.
                If t <> "" AndAlso Not h.Contains("Total") AndAlso c Like modello Then r.Add(c)
            Next
        Next
        Return r.ToArray()
    End Function

    ' "series: argument=value ..." of the chart's data series, points by argument.
    Private Shared Function Serie(c As ChartControl) As String()
        ' The line series is left out; elsewhere series 0 is a LineSeriesView whose sorting orders
        ' the axis. Points are listed by argument so the order does not depend on the chart.
        Return (From s In c.Series Where Not TypeOf s.View Is LineSeriesView
                Select s.Name & ":" & String.Concat(s.Points.OrderBy(Function(p) p.Argument).Select(Function(p) $" {p.Argument}={p.Values(0)}"))).ToArray()
    End Function

    ' Draws the chart and clicks a point of that argument.
    Private Shared Sub Clic(c As ChartControl, argomento As String)
        ' The chart is drawn first so that CalcHitInfo has a laid-out chart to hit-test.
        c.DrawToBitmap(New Bitmap(c.Width, c.Height), c.ClientRectangle)
        ' Every third pixel is probed, and the first point with a Tag and the wanted argument is
        ' used. First throws if none is found.
        Dim q = (From x In Enumerable.Range(0, c.Width \ 3) From y In Enumerable.Range(0, c.Height \ 3) Let p = c.CalcHitInfo(3 * x, 3 * y).SeriesPoint
                 Where p?.Tag IsNot Nothing AndAlso p.Argument = argomento Select New Point(3 * x, 3 * y)).First()
        ' OnMouseUp is protected, so it is invoked through reflection as a left click at the found
        ' point.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, q.X, q.Y, 0)})
    End Sub

    ' The labels drawn for the first series' points.
    Private Shared Function Etichette(c As ChartControl) As String
        ' The labels are collected only while this draw runs, and the handler is removed right
        ' after it.
        Dim t As New List(Of String), h As CustomDrawSeriesPointEventHandler = Sub(s, e) If e.Series Is c.Series(0) Then t.Add(e.LabelText)
        AddHandler c.CustomDrawSeriesPoint, h
        c.DrawToBitmap(New Bitmap(c.Width, c.Height), c.ClientRectangle)
        RemoveHandler c.CustomDrawSeriesPoint, h
        Return If(c.Series(0).Label.Visible, String.Join("|", t), "hidden")
    End Function

    ' What Edit Selected opens: its dialog's entry IDs, or its message.
    Private Shared Function Modifica(comando As DevExpress.XtraBars.BarButtonItem) As String
        ' The command's dialog is modal, so this timer polls every 100 ms for a visible editor,
        ' reads its IDs from every tab, and closes it.
        Dim ids = "", tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each d In Application.OpenForms.OfType(Of frmRegistrazioni).Where(Function(f) f.Visible).ToList()
                                    ids = String.Join(",", From p In d.XtraTabControl1.TabPages.Cast(Of Control) From u In p.Controls.OfType(Of usrRegistrazioni)
                                                           From r In CType(u.GridControl1.DataSource, DataView).Cast(Of DataRowView) Order By r("ID") Select r("ID"))
                                    d.Close()
                                Next
                            End Sub
        tm.Start()
        Dim testi = Messaggi(Sub() comando.PerformClick())
        tm.Dispose()
        ' Normally only one part is non-empty: the IDs when the editor opened, or the message text
        ' when it did not.
        Return ids & String.Join("", testi)
    End Function

    <Fact>
    Public Sub StatisticaSommaPerVoceEIntervallo()
        Dim v = Apri(Of Statistica)()
        Esegui(Sub()
                   ' The totals match the data: Rossi's attendance 4+3=7, Bianchi's 5, and a grand
                   ' total of 12.
                   Assert.Equal({"Bianchi 2024/Attendance hrs=5.00", $"Bianchi 2024/Expenses {Com.Preferenze.SimboloValuta}=12.00", "Rossi 2024/Attendance hrs=7.00", "Rossi 2024/Absences hrs=4.00",
                                 "Grand Total 2024/Attendance hrs=12.00", "Grand Total 2024/Absences hrs=4.00", $"Grand Total 2024/Expenses {Com.Preferenze.SimboloValuta}=12.00"}, Celle(v))
                   ' Each interval regroups the dates (Grand Total attendance): Da and Da+7 share a weekday.
                   Dim W = Function(d As Date) $"2024/Week {Fz.NumeroSettimana(d)} ({Fz.NomeSettimana(Fz.InizioSettimana(d))})/Attendance hrs="
                   ' Da and Da+7 are both Wednesdays, so the weekday grouping merges them into 12.
                   ' Weeks split them into 7 and 5, and all attendance falls in quarter 1.
                   For Each x In {(v.cmdNessunIntervallo, {"Attendance hrs=12.00"}), (v.cmdGiornoDellaSettimana, {$"{Da:dddd}/Attendance hrs=12.00"}),
                                  (v.cmdSettimana, {W(Da) & "7.00", W(Da.AddDays(7)) & "5.00"}), (v.cmdTrimestre, {"2024/Qtr 1/Attendance hrs=12.00"})}
                       x.Item1.PerformClick()
                       Assert.Equal(x.Item2.Select(Function(s) "Grand Total " & s), Celle(v, "Grand*Attendance*"))
                   Next
                   v.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub StatisticaModificaCellaEDettagliata()
        Dim v = Apri(Of Statistica)()
        Esegui(Sub()
                   ' Cells (data field, row): Rossi's attendance is entries 2 and 3; his expenses none.
                   v.PivotGridControl1.Cells.FocusedCell = New Point(0, 1)
                   Assert.Equal("2,3", Modifica(v.cmdModificaSelezionati))
                   ' Field 2 is expenses, and Rossi has none, so a message is shown instead of the
                   ' editor.
                   v.PivotGridControl1.Cells.FocusedCell = New Point(2, 1)
                   Assert.Contains("No data selected", Modifica(v.cmdModificaSelezionati))

                   v.cmdDettagliata.PerformClick()
                   ' The detailed view splits attendance by centre: Bianchi's Cantiere 5, and
                   ' Rossi's Cantiere 4 and Hotel 3.
                   Assert.Equal({"|Job:|Cantiere 2024/Attendance hrs=5.00", "Bianchi Total|| 2024/Attendance hrs=5.00", "|Job:|Cantiere 2024/Attendance hrs=4.00",
                                 "||Hotel 2024/Attendance hrs=3.00", "Rossi Total|| 2024/Attendance hrs=7.00", "Grand Total|| 2024/Attendance hrs=12.00"},
                                Celle(v, "*Attendance*"))
                   v.cmdSubTotali.PerformClick()
                   ' The pattern matches labels starting with B or R that contain " Total". None
                   ' should remain once subtotals are off.
                   Assert.Empty(Celle(v, "[BR]* Total*"))
                   v.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GraficoPerVoceEDettaglioAlClic()
        Dim g = Apri(Of Grafico)()
        Esegui(Sub()
                   ' There is one series per entry type, and its arguments are employees.
                   Assert.Equal({"Presenze: Bianchi=5 Rossi=7", "Assenze: Rossi=4", "Spese: Bianchi=12"}, Serie(g.ChartControl1))
                   ' The detail chart shows the clicked item's counterparts, type letter first.
                   Clic(g.ChartControl1, "Bianchi")
                   ' Bianchi has no absences, so that series is empty.
                   Assert.Equal({"Presenze: CCantiere=5", "Assenze:", "Spese: STreno=12"}, Serie(g.ChartControl2))
                   ' Entries 5 and 6 are Bianchi's only ones inside the period; 7 and 8 lie after
                   ' A.
                   Assert.Equal("5,6", Modifica(g.cmdModificaSelezionati))
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GraficoPerGiornoSettimanaMese()
        Dim g = Apri(Of Grafico)()
        Esegui(Sub()
                   ' W(d) builds the argument expected for the week containing d, as the point
                   ' labels show it.
                   Dim W = Function(d As Date) Fz.DataAAAAMMGG(Fz.FineSettimana(d))
                   g.cmdArgomentoGiorno.PerformClick()
                   ' By day, 13 March sums entries 2 and 3 to 7, and entry 6 gives 20 March.
                   Assert.Equal({"Presenze: 20240313=7 20240320=5", "Assenze: 20240402=4", "Spese: 20240313=12"}, Serie(g.ChartControl1))
                   ' By week whole weeks count (entries 1 and 7 join); a point is the week's last day.
                   g.cmdArgomentoSettimana.PerformClick()
                   ' Whole weeks pull in entry 1 (8+4+3=15) and entry 7, which makes Spese 7 in
                   ' A's week.
                   Assert.Equal({$"Presenze: {W(Da)}=15 {W(Da.AddDays(7))}=5", $"Assenze: {W(A)}=4", $"Spese: {W(Da)}=12 {W(A)}=7"}, Serie(g.ChartControl1))
                   Clic(g.ChartControl1, W(Da))
                   ' The week's entries include entry 1, even though it lies before Da.
                   Assert.Equal("1,2,3,5", Modifica(g.cmdModificaSelezionati))
                   g.cmdArgomentoMese.PerformClick()
                   ' By month, March attendance is 8+4+3+5=20 and April expenses are 7+100=107.
                   Assert.Equal({"Presenze: 20240301=20", "Assenze: 20240401=4", "Spese: 20240301=12 20240401=107"}, Serie(g.ChartControl1))

                   ' A week across New Year is one point.
                   Registra("P", #12/31/2024#, 1, 1, 4) : Registra("P", #1/2/2025#, 1, 1, 3)
                   ' The period is replaced so that only the two new entries, 4 and 3 hours, fall
                   ' inside it.
                   g.IM.Periodo = New ClassePeriodo(#12/31/2024#, #1/2/2025#)
                   g.cmdArgomentoSettimana.PerformClick()
                   ' 31 December and 2 January share a week, so they sum to one point of 7.
                   Assert.Equal({$"Presenze: {W(#1/2/2025#)}=7", "Assenze:", "Spese:"}, Serie(g.ChartControl1))
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GraficoOrdineEtichettePercento()
        Dim g = Apri(Of Grafico)()
        Esegui(Sub()
                   ' Primi lists the arguments of series 0 in their current order.
                   Dim c = g.ChartControl1, Primi = Function() String.Join(" ", c.Series(0).Points.Select(Function(p) p.Argument))
                   ' By argument: a first series of the arguments sorts the axis; by value: the points.
                   Assert.IsType(Of LineSeriesView)(c.Series(0).View)
                   Assert.Equal(SortingMode.Ascending, c.Series(0).SeriesPointsSorting)
                   g.cmdSortByValue.PerformClick()
                   ' With sorting by value, series 0 is the data series, and its points run in
                   ' ascending order: Bianchi 5, then Rossi 7.
                   Assert.Equal("Presenze", c.Series(0).Name)
                   Assert.Equal("Bianchi Rossi", Primi())
                   g.cmdDecrescente.PerformClick()
                   Assert.Equal("Rossi Bianchi", Primi())

                   ' Pie labels: item and value, or percent; none with Labels off.
                   g.IM.Opzioni.Grafico.Tipo = "Pie"
                   ' Tipo is changed on the options directly, and PostImposta is called before the
                   ' labels are read.
                   g.PostImposta()
                   Assert.Equal($"Rossi: {Preferenze.SimboloOre} 7|Bianchi: {Preferenze.SimboloOre} 5", Etichette(c))
                   g.cmdPercento.PerformClick()
                   ' The percentages are 7 of 12 and 5 of 12 hours, formatted with P2.
                   Assert.Equal($"Rossi: {7 / 12:P2}|Bianchi: {5 / 12:P2}", Etichette(c))
                   g.cmdValori.PerformClick()
                   ' With labels turned off, Etichette reports "hidden" regardless of what was
                   ' drawn.
                   Assert.Equal("hidden", Etichette(c))
                   g.Close()
               End Sub)
    End Sub

End Class
