''' <summary>The entries editor (usrRegistrazioni in frmRegistrazioni) with its Search and Generate.</summary>
Public Class RegistrazioniTest

    ''' <summary>The editor on a tab of frmRegistrazioni.</summary>
    Private Shared Function Editor(pagina As System.Windows.Forms.Control) As usrRegistrazioni
        ' Single throws unless the tab holds exactly one editor, so a tab without an editor or
        ' with two fails here rather than later in the test.
        Return pagina.Controls.OfType(Of usrRegistrazioni).Single
    End Function

    ''' <summary>
    ''' One dialog session makes every kind of change: a changed hour, a deleted row and two typed
    ''' rows. Only OK writes them, so the assertions read the database after the dialog is gone.
    ''' </summary>
    <Fact>
    Public Sub SalvaScriveRigheAggiunteCambiateECancellate()
        ' The assertions assume the file already holds entries 1 to 6, so new rows are the ones
        ' with ID greater than 6.
        FileDiProva()
        Esegui(Sub()
                   AlDialogo(Of frmRegistrazioni)(
                       Sub(d)
                           ' The Attendance tab is used, which is why the new row is later checked
                           ' with Tipo='P'.
                           Dim ed = Editor(d.XtraTabPagePRE)
                           Dim g = ed.GridView1
                           ' Row 0 is entry 1. Adding 2 hours here makes its Presenze 10 once
                           ' saved.
                           g.SetRowCellValue(0, "Ore2", 2)
                           Seleziona(ed.GridControl1, Function(r) r("ID") = 3)
                           ed.cmdCancella.PerformClick()
                           ' Rows typed in the new-item row (DevExpress's NewItemRowHandle).
                           g.SetRowCellValue(Integer.MinValue + 1, "IDDipendente", 3)
                           ' After typing in the new-item row, the focused handle is that new row,
                           ' so Ore3 goes to the same row as employee 3. Its Presenze therefore
                           ' becomes 5.
                           g.SetRowCellValue(g.FocusedRowHandle, "Ore3", 5)
                           ' This second new row gets an employee but no hours. Because it is
                           ' dropped on save, exactly one row with ID above 6 is expected.
                           g.SetRowCellValue(Integer.MinValue + 1, "IDDipendente", 2)
                           d.cmdOK.PerformClick()
                       End Sub)
                   ' The dialog action above is only registered, and it runs when this call opens
                   ' the editor on entries 1 and 3.
                   Finestra().currVista.ModificaSelezionati("1,3")
                   ' Presenze is the sum of the hours; the new row without hours is dropped.
                   Assert.Equal(10.0, Sql("SELECT Presenze FROM Registrazioni WHERE ID=1"))
                   ' The deleted entry 3 must be gone from the table, not just hidden in the grid.
                   Assert.Equal(0L, CLng(Sql("SELECT COUNT(*) FROM Registrazioni WHERE ID=3")))
                   Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM Registrazioni WHERE ID>6")))
                   ' The new row takes the editor's type and today's date.
                   Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM Registrazioni WHERE ID>6 AND Tipo='P' AND IDDipendente=3 AND Presenze=5 AND Data=?", Today)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Opening the editor on an absence alone should show only the Absences tab, with its grid
    ''' visible and holding that one entry.
    ''' </summary>
    <Fact>
    Public Sub SoloAssenzeApronoLaGrigliaDelleAssenze()
        FileDiProva()
        Dim titolo As String = "", visibile As Boolean, righe As Integer
        Esegui(Sub()
                   AlDialogo(Of frmRegistrazioni)(
                       Sub(d)
                           Dim ed = Editor(d.XtraTabPageASS)
                           ' These values are copied out inside the handler because the dialog is
                           ' closed before the assertions run outside Esegui.
                           titolo = d.Text : visibile = ed.GridControl1.Visible : righe = ed.GridView1.DataRowCount
                           ' Cancel leaves the file unchanged, so this test writes nothing.
                           d.cmdAnnulla.PerformClick()
                       End Sub)
                   ' Entry 5 is Anna's absence: the Attendance tab, selected at first, is removed.
                   Finestra().currVista.ModificaSelezionati("5")
               End Sub)
        Assert.Equal("Edit (Absences)", titolo)
        Assert.True(visibile)
        Assert.Equal(1, righe)
    End Sub

    ''' <summary>
    ''' Entering and leaving the new row without typing must not create a row. A later typed row
    ''' must still get the date chosen beforehand.
    ''' </summary>
    <Fact>
    Public Sub EntrareEUscireDaUnaCellaDellaNuovaRigaNonCambiaNulla()
        FileDiProva()
        Dim righe As Integer = -1
        Esegui(Sub()
                   AlDialogo(Of frmAggiungiRegistrazioni)(
                       Sub(a)
                           ' The date is set in the Add dialog before Edit Mode opens the editor
                           ' from it. The nested handler runs when cmdModoGriglia is clicked.
                           a.dxData.EditValue = #3/7/2024#
                           AlDialogo(Of frmRegistrazioni)(
                               Sub(d)
                                   Dim ed = Editor(d.XtraTabPagePRE), g = ed.GridView1
                                   ' A click into the new row's Date cell (it starts editing) and out again, without typing.
                                   Dim dgv = ed.GridControl1.Controls.OfType(Of System.Windows.Forms.DataGridView).Single
                                   ' The grid's last row is its new row, and cell 0 is its Date
                                   ' cell.
                                   dgv.CurrentCell = dgv.Rows(dgv.Rows.Count - 1).Cells(0)
                                   ' BeginEdit(True) opens the cell's editor with its text
                                   ' selected, as a click would.
                                   dgv.BeginEdit(True)
                                   ' DoEvents lets the pending messages of the edit start run
                                   ' before focus leaves the cell.
                                   System.Windows.Forms.Application.DoEvents()
                                   dgv.CurrentCell = dgv.Rows(dgv.Rows.Count - 1).Cells(3)
                                   ' DataRowCount excludes the new-item row, so 0 means the visit
                                   ' left no data row behind.
                                   righe = g.DataRowCount
                                   ' Then typed in the new row, which takes the date given before Edit Mode.
                                   g.SetRowCellValue(Integer.MinValue + 1, "IDDipendente", 3)
                                   g.SetRowCellValue(g.FocusedRowHandle, "Ore1", 5)
                                   d.cmdOK.PerformClick()
                               End Sub)
                           a.cmdModoGriglia.PerformClick()
                       End Sub)
                   ' Data Entry > Add > Attendance, then Edit Mode.
                   Finestra().cmdAggiungiPresenze.PerformClick()
                   Assert.Equal(0, righe)
                   ' The saved row carries the date given in the Add dialog, 7 March 2024, not
                   ' today's date.
                   Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM Registrazioni WHERE ID>6 AND IDDipendente=3 AND Ore1=5 AND Data=?", #3/7/2024#)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Generate makes one row per day of the period, and it refuses a period that is too long or
    ''' reversed.
    ''' </summary>
    <Fact>
    Public Sub GeneraAggiungeUnaRigaPerGiornoDelPeriodo()
        FileDiProva()
        Dim avvisi As New List(Of String)
        Dim righe As String() = Nothing
        Esegui(Sub()
                   AlDialogo(Of frmRegistrazioni)(
                       Sub(d)
                           Dim ed = Editor(d.XtraTabPageASS)
                           AlDialogo(Of frmGeneraRegistrazioni)(
                               Sub(g)
                                   g.dxPrincipale.EditValue = 3
                                   g.dxControparte.EditValue = 1
                                   ' The resulting rows show Principale as IDDipendente 3,
                                   ' Controparte as IDAssenza 1 and Numero1 as Assenze 4.
                                   g.dxNumero1.EditValue = 4D
                                   g.dxDaData.EditValue = #3/10/2024#
                                   ' 31 days, then an end before the start, are refused.
                                   g.dxAData.EditValue = #4/10/2024#
                                   ' Messaggi returns the texts of the messages shown during the
                                   ' click. Each refused attempt adds one warning.
                                   avvisi.AddRange(Messaggi(Sub() g.cmdGenera.PerformClick()))
                                   g.dxAData.EditValue = #3/9/2024#
                                   avvisi.AddRange(Messaggi(Sub() g.cmdGenera.PerformClick()))
                                   g.dxAData.EditValue = #3/12/2024#
                                   ' From 10 to 12 March, inclusive, gives three rows for days 10,
                                   ' 11 and 12.
                                   g.cmdGenera.PerformClick()
                               End Sub)
                           ' The editor's Generate opens the dialog handled above, and the
                           ' generated rows land in this editor's grid.
                           ed.cmdGenera.PerformClick()
                           righe = Enumerable.Range(0, ed.GridView1.DataRowCount).Select(Function(i) ed.GridView1.GetDataRow(i)).
                               Select(Function(r) $"{r("Tipo")} {CDate(r("Data")).Day} {r("IDDipendente")} {r("IDAssenza")} {r("Assenze")}").ToArray
                           ' Cancel discards the generated rows, so only the grid contents are
                           ' checked, not the table.
                           d.cmdAnnulla.PerformClick()
                       End Sub)
                   ' Data Entry > Absences > Edit.
                   Finestra().cmdModificaAssenze.PerformClick()
               End Sub)
        Assert.Equal(2, avvisi.Count)
        Assert.Contains("Period too long", avvisi(0))
        Assert.Contains("Invalid dates", avvisi(1))
        Assert.Equal({"A 10 3 1 4", "A 11 3 1 4", "A 12 3 1 4"}, righe)
    End Sub

    <Fact>
    Public Sub CercaCaricaLeUltimeRegistrazioniDellaVoceScelta()
        FileDiProva()
        Esegui(Sub()
                   ' Entries 7 to 17: eleven more attendances of Carla.
                   For i = 1 To 11
                       ' The new rows get IDs 7 to 17, one per day from 1 to 11 May 2024, all for
                       ' employee 3 and type 'P'.
                       Sql("INSERT INTO Registrazioni (Tipo, Data, IDDipendente, IDCenter, Ore1, Presenze) VALUES ('P', ?, 3, 1, 1, 1)", New Date(2024, 5, i))
                   Next
                   Dim testo As String = "", trovate As String = ""
                   AlDialogo(Of frmRegistrazioni)(
                       Sub(d)
                           Dim ed = Editor(d.XtraTabPagePRE)
                           AlDialogo(Of frmCercaRegistrazioni)(
                               Sub(c)
                                   c.dxPrincipale.EditValue = 3
                                   ' A value of 10 becomes TOP 10 in the query.
                                   c.RadioGroup1.EditValue = 10
                                   c.cmdOK.PerformClick()
                                   testo = c.sql.ToString
                               End Sub)
                           ed.cmdCerca.PerformClick()
                           ' The rows are sorted by ID so the check does not depend on the DESC
                           ' order of the query.
                           trovate = String.Join(",", CType(ed.GridControl1.DataSource, DataView).Table.Select("", "ID").Select(Function(r) r("ID")))
                           d.cmdAnnulla.PerformClick()
                       End Sub)
                   Finestra().cmdModificaPresenze.PerformClick()
                   Assert.Equal("SELECT TOP 10 * FROM Registrazioni WHERE Tipo='P' AND IDDipendente=3 ORDER BY ID DESC", testo)
                   ' TOP 10 by descending ID keeps the ten newest of Carla's entries, 17 down to
                   ' 8. Entry 7 and her older entries fall outside the limit.
                   Assert.Equal("8,9,10,11,12,13,14,15,16,17", trovate)
                   ' For costs the first item is a centre.
                   Dim f As New frmCercaRegistrazioni("F", 1, 2, 20)
                   ' The handler only presses OK, so the query is built from the constructor's
                   ' values unchanged.
                   AlDialogo(Of frmCercaRegistrazioni)(Sub(c) c.cmdOK.PerformClick())
                   f.ShowDialog()
                   Assert.Equal("SELECT TOP 20 * FROM Registrazioni WHERE Tipo='F' AND IDCenter=1 AND IDFornitura=2 ORDER BY ID DESC", f.sql.ToString)
               End Sub)
    End Sub

End Class
