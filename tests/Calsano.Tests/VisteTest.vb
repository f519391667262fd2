Imports System.Windows.Forms

''' <summary>The Query (Consultazione) and Top Values views on the test file's entries.</summary>
Public Class VisteTest

    ''' <summary>Opens a view as FM opens it: the given employees, March 2024, attendance and absences.</summary>
    Private Shared Function Apri(nuovaTab As Action(Of ClasseImpostazioni), ParamArray dipendenti() As Integer) As VistaBase
        ' The view covers March 2024 only, so Anna's attendance of 1 April in the test file never
        ' appears in any of these tests.
        Dim im As New ClasseImpostazioni(enModo.Dipendenti, New ClassePeriodo(#3/1/2024#, #3/31/2024#))
        im.Fonte.Sostituisci(enModo.Dipendenti, New ArrayList(dipendenti))
        im.Serie.Presenze = True : im.Serie.Assenze = True : im.Serie.Spese = False
        ' Each option is set here, so every view opens the same way whatever an earlier test
        ' toggled.
        With im.Opzioni.Consultazione
            .DataLunga = False : .SubTotali = False : .RaggruppaTipo = False : .MostraRighe = True
        End With
        ' The helper takes the main window's current view to be the tab that nuovaTab has just
        ' opened.
        nuovaTab(im)
        Return Finestra().currVista
    End Function

    ''' <summary>The rows the view's grid shows, the given fields separated by spaces.</summary>
    Private Shared Function Righe(g As DevExpress.XtraGrid.Views.Grid.GridView, ParamArray campi() As String) As String()
        ' A null cell joins as an empty string, so attendance with no absence ends in a space
        ' ("Attendance 8 ") and an absence shows two spaces ("Absences  8").
        Return Enumerable.Range(0, g.DataRowCount).Select(Function(i) String.Join(" ", campi.Select(Function(c) g.GetRowCellValue(i, c)))).ToArray
    End Function

    ''' <summary>The rows the grid shows (groups and footer too), their filled cells separated by spaces.</summary>
    Private Shared Function Mostrate(g As DevExpress.XtraGrid.GridControl) As String()
        ' Lets pending messages run, so the inner DataGridView holds the grid's current rows
        ' before they are read.
        Application.DoEvents()
        ' Empty cells are dropped, so a group row reads "Job (3) 22.00 0.00" and the footer reads
        ' "22.00 8.00".
        Return g.Controls.OfType(Of DataGridView).Single.Rows.Cast(Of DataGridViewRow).Select(
            Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)).Where(Function(t) t <> ""))).ToArray
    End Function

    <Fact>
    Public Sub ConsultazioneMostraLeRegistrazioniDelleVociNelPeriodo()
        FileDiProva()
        Esegui(Sub()
                   ' Only employee 1, Anna, is chosen, so the rows are her entries of 4, 5 and 6
                   ' March, in date order.
                   Dim v = CType(Apri(AddressOf Principale().NuovaTabCON, 1), Consultazione)
                   Dim g = v.GridView1
                   Assert.Equal({#3/4/2024# & " Anna Job Sede Attendance 8 ", #3/5/2024# & " Anna Job Sede Attendance 4 ", #3/6/2024# & " Anna Absence Ferie Absences  8"},
                                Righe(g, "DataTesto", "NomePrincipale", "PrefixControparte", "NomeControparte", "TipoTesto", "Presenze", "Assenze"))
                   ' Series and options act on the rows shown.
                   v.cmdSerieAssenze.PerformClick()
                   ' With absences off, the absence of 6 March drops out and two rows remain.
                   Assert.Equal(2, g.DataRowCount)
                   v.cmdDataLunga.PerformClick()
                   Assert.Equal(#3/4/2024#.ToLongDateString, g.GetRowCellValue(0, "DataTesto"))
                   v.cmdSubTotali.PerformClick()
                   Assert.Equal(1, g.GroupCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConsultazioneMostraISubtotaliDiOgniVoceDentroIlTipo()
        FileDiProva()
        Esegui(Sub()
                   ' Anna and Carla together give 8 + 4 + 10 = 22 attendance hours in three
                   ' entries, plus Anna's 8 hours of absence in one entry.
                   Dim v = CType(Apri(AddressOf Principale().NuovaTabCON, 1, 3), Consultazione)
                   ' With grouping by type and subtotals on, the Grid button leaves only the group
                   ' rows and the footer.
                   v.cmdRaggruppa.PerformClick() : v.cmdSubTotali.PerformClick() : v.cmdGriglia.PerformClick()
                   Assert.Equal({"Absence (1) 0.00 8.00", "Job (3) 22.00 0.00", "22.00 8.00"}, Mostrate(v.GridControl1))
                   ' Without grouping, the entries show whatever Rows says.
                   v.cmdRaggruppa.PerformClick() : v.cmdSubTotali.PerformClick()
                   ' Anna's three entries, Carla's one and the totals row make five.
                   Assert.Equal(5, Mostrate(v.GridControl1).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConsultazioneETopValuesMostranoLeOreDelFiltroPresenze()
        FileDiProva()
        Esegui(Sub()
                   ' Anna's attendance entries now hold 2 in Ore1, while their Presenze values
                   ' stay 8 and 4.
                   Sql("UPDATE Registrazioni SET Ore1 = 2 WHERE IDDipendente = 1 AND Tipo = 'P'")
                   Dim t = CType(Apri(AddressOf Principale().NuovaTabTOP, 1, 2, 3), TopValues)
                   ' Ranking by Ore1 puts Anna at 2 + 2 = 4, below Bruno's 6. Bruno is counted
                   ' even though he is inactive, because he was chosen.
                   t.cmdPresenze.EditValue = enPresenze.Ore1
                   Assert.Equal({"1 Carla 10.00 0.00", "2 Bruno 6.00 0.00", "3 Anna 4.00 8.00", "20.00 8.00"}, Mostrate(t.GridControl1))
                   ' A new Query view takes the saved choice.
                   Dim c = CType(Apri(AddressOf Principale().NuovaTabCON, 1), Consultazione)
                   ' The totals row shows Anna's Ore1 sum of 4, not the Presenze sum of 12.
                   Assert.Equal("4.00 8.00", Mostrate(c.GridControl1).Last)
                   ' Back to Grouped, which the other tests expect.
                   c.cmdPresenze.EditValue = enPresenze.Raggruppate
               End Sub)
    End Sub

    <Fact>
    Public Sub TopValuesOrdinaLeVociPerTotaleEModificaQuelleDiUnaRiga()
        FileDiProva()
        Esegui(Sub()
                   Dim v = CType(Apri(AddressOf Principale().NuovaTabTOP, 1, 2, 3), TopValues)
                   Dim g = v.GridView1
                   ' By Presenze, Anna's 8 + 4 = 12 leads Carla's 10 and Bruno's 6.
                   Assert.Equal({"1 Anna 12 8", "2 Carla 10 0", "3 Bruno 6 0"}, Righe(g, "Posizione", "NomePrincipale", "Presenze", "Assenze"))
                   ' Edit Selected opens the row's entries of the period and series.
                   Dim voci As String = ""
                   ' The handler is set before the click because the modal dialog holds
                   ' PerformClick until it closes. It reads the IDs of the table under the
                   ' attendance tab's grid, then cancels.
                   AlDialogo(Of frmRegistrazioni)(Sub(d)
                                                      voci = String.Join(",", CType(d.XtraTabPagePRE.Controls.OfType(Of usrRegistrazioni).Single.GridControl1.DataSource, DataView).Table.Select("", "ID").Select(Function(r) r("ID")))
                                                      d.cmdAnnulla.PerformClick()
                                                  End Sub)
                   g.FocusedRowHandle = 0
                   v.cmdModificaSelezionati.PerformClick()
                   ' Entries 1, 3 and 5 are Anna's two March attendances and her absence. Entry 6,
                   ' dated April, is left out.
                   Assert.Equal("1,3,5", voci)
               End Sub)
    End Sub

End Class
