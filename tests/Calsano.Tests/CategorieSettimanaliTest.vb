Imports System.Windows.Forms

''' <summary>The categories dialog (frmCategorie) and the weekly entries (frmSettimanali), opened from the ribbon.</summary>
Public Class CategorieSettimanaliTest

    ''' <summary>The handle of the first data row of the view whose field has the value.</summary>
    Private Shared Function Riga(g As DevExpress.XtraGrid.Views.Base.ColumnView, campo As String, valore As Object) As Integer
        ' Matches on ToString, so an Integer argument such as 2 finds a Long or Decimal ID column;
        ' First throws when no row matches, which fails the test.
        Return Enumerable.Range(0, g.DataRowCount).First(Function(i) g.GetDataRow(i)(campo).ToString = valore.ToString)
    End Function

    ''' <summary>Answers Yes to the next message box and keeps its text.</summary>
    Private Shared Sub Conferma(testi As List(Of String))
        ' A Windows Forms timer ticks on the UI thread, so it keeps running inside the modal
        ' message box's own message loop while the calling code is blocked.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                ' The box is found by its type name, and its text is read through
                                ' reflection from a non-public field because the form does not
                                ' expose it publicly.
                                Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.GetType.Name = "MessageBoxForm")
                                If f Is Nothing Then Return
                                ' Disposing stops the timer before the click, so it answers
                                ' exactly one box; a second box would stay open.
                                tm.Dispose()
                                testi.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                ' Removing "&" strips the mnemonic marker, so a button labelled
                                ' "&Yes" still matches.
                                f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick()
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Runs apri, acts on the dialog T it opens, closes it if still open, rethrows what the action threw.</summary>
    Private Shared Sub Dialogo(Of T As Form)(apri As Action, azione As Action(Of T))
        ' The action runs inside the dialog's modal loop, so an exception it throws is kept here
        ' and rethrown only after apri has returned and the dialog is closed.
        Dim errore As Exception = Nothing
        AlDialogo(Of T)(Sub(d)
                            Try
                                azione(d)
                            Catch ex As Exception
                                errore = ex
                            Finally
                                ' Closing the dialog lets apri, which waits for it, return; a
                                ' dialog the action has already closed is left alone.
                                If d.Visible Then d.Close()
                            End Try
                        End Sub)
        apri()
        If errore IsNot Nothing Then Throw errore
    End Sub

    Private Shared Function Righe(sql As String) As DataRow()
        Dim c = Com.CN.CreateCommand()
        c.CommandText = sql
        Dim dt As New DataTable
        ' Load reads every row of the reader into the table, so the returned rows no longer depend
        ' on the reader.
        dt.Load(c.ExecuteReader())
        Return dt.Rows.Cast(Of DataRow).ToArray()
    End Function

    Private Shared Function Elenco(sql As String) As String
        ' Columns are joined with spaces and rows with "|", for example "1 (non definito)|2
        ' Cantieri"; a DBNull joins as an empty string, which gives the double spaces in the
        ' weekly test.
        Return String.Join("|", Righe(sql).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Function

    <Fact>
    Public Sub LaCategoria1NonSiCancellaNeSiRinominaUnaCancellataPortaViaLeSueVoci()
        NuovoFile()
        Esegui(Sub()
                   ' The new file already holds category 1, "(non definito)", as the assert below
                   ' shows, so Operai gets ID 2; Anna is put in 1 and Rossi in 2.
                   Sql("INSERT INTO CategorieDipendenti (Nome) VALUES ('Operai')")
                   Sql("INSERT INTO Dipendenti (Nome, IDCategoria, Attivo) VALUES ('Anna', 1, 1)")
                   Sql("INSERT INTO Dipendenti (Nome, IDCategoria, Attivo) VALUES ('Rossi', 2, 1)")
                   GF.CaricaTabelle()
                   Dim abilitati As New List(Of Boolean), testi As New List(Of String)
                   ' Setup > Categories > Employees.
                   Dialogo(Of frmCategorie)(AddressOf Principale().cmdCategorieDipendenti.PerformClick, Sub(c)
                       Dim g = c.GridView1
                       ' Focuses category 2, then 1, then 2 again, so the last focus is on Operai
                       ' for the delete; the expected flags are True,True for 2, False,False for
                       ' 1, then True,True again.
                       For Each id In {2, 1, 2}
                           g.FocusedRowHandle = Riga(g, "ID", id)
                           abilitati.AddRange({c.cmdCancella.Enabled, c.cmdRinomina.Enabled})
                       Next
                       ' Armed before the click, because the confirmation box is modal and
                       ' PerformClick does not return until the box is answered.
                       Conferma(testi)
                       c.cmdCancella.PerformClick()
                       c.cmdOK.PerformClick()
                   End Sub)
                   Assert.Equal({True, True, False, False, True, True}, abilitati)
                   ' The "1 item" in the text is Rossi, the only employee in Operai.
                   Assert.Equal({"Are you sure you want to delete the category Operai?" & vbNewLine & "1 item related to this category will be also deleted."}, testi)
                   Assert.Equal("1 (non definito)", Elenco("SELECT ID, Nome FROM CategorieDipendenti"))
                   ' Rossi was deleted together with Operai, while Anna stays in category 1.
                   Assert.Equal("Anna 1", Elenco("SELECT Nome, IDCategoria FROM Dipendenti"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ApplicaSalvaLaVoceSpostataInUnAltraCategoriaEOKSoloLeModificheSeguenti()
        NuovoFile()
        Esegui(Sub()
                   Sql("INSERT INTO CategorieCenter (Nome) VALUES ('Cantieri')")
                   Sql("INSERT INTO Center (Nome, IDCategoria, Attivo) VALUES ('Sede', 1, 1)")
                   GF.CaricaTabelle()
                   Dim salvate As String = Nothing, chiuso As Boolean
                   ' Setup > Categories > Centres: a new category and Sede moved, Apply; then Sede moved to the new one, OK.
                   Dim testi = Messaggi(Sub() Dialogo(Of frmCategorie)(AddressOf Principale().cmdCategorieCenter.PerformClick, Sub(c)
                       ' Cantieri was inserted as category 2 and Sede sits in category 1, so h is
                       ' the row of "(non definito)".
                       Dim g = c.GridView1, h = Riga(g, "ID", 1)
                       ' Armed before cmdNuovo opens the name dialog; the new category Uffici
                       ' becomes ID 3.
                       AlDialogo(Of frmNomeCategoria)(Sub(n)
                                                          n.dxNomeCategoria.EditValue = "Uffici"
                                                          n.cmdOK.PerformClick()
                                                      End Sub)
                       c.cmdNuovo.PerformClick()
                       g.FocusedRowHandle = h
                       ' Expands the master rows so that GetDetailView finds the detail view of
                       ' the focused category.
                       c.cmdEspandiTutto.PerformClick()
                       Dim d = CType(g.GetDetailView(h, 0), DevExpress.XtraGrid.Views.Grid.GridView)
                       d.SetRowCellValue(Riga(d, "Nome", "Sede"), "IDCategoria", 2)
                       c.cmdApplica.PerformClick()
                       ' Read after Apply while the dialog is still open, from both the database
                       ' and the in-memory table dtVoci; the expected "Sede 2|2" shows both hold
                       ' Cantieri.
                       salvate = Elenco("SELECT Nome, IDCategoria FROM Center") & "|" & Com.dtVoci(enModo.Center).Rows(0)("IDCategoria").ToString
                       ' h is looked up again because it belonged to category 1 and Sede now sits
                       ' under Cantieri (ID 2).
                       h = Riga(g, "ID", 2)
                       g.FocusedRowHandle = h
                       d = CType(g.GetDetailView(h, 0), DevExpress.XtraGrid.Views.Grid.GridView)
                       d.SetRowCellValue(Riga(d, "Nome", "Sede"), "IDCategoria", 3)
                       c.cmdOK.PerformClick()
                       ' False when OK closed the dialog, so Dialogo's Finally does not close it
                       ' again.
                       chiuso = Not c.Visible
                   End Sub))
                   Assert.Equal("Sede 2|2", salvate)
                   ' Neither Apply nor OK showed a message box during the action.
                   Assert.Empty(testi)
                   Assert.True(chiuso)
                   Assert.Equal("1 (non definito)|2 Cantieri|3 Uffici", Elenco("SELECT ID, Nome FROM CategorieCenter ORDER BY ID"))
                   Assert.Equal("Sede 3", Elenco("SELECT Nome, IDCategoria FROM Center"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LaSettimanaSalvaLeCelleCambiateEScartaLeRigheSenzaOre()
        NuovoFile()
        ' The rows fall in the current week, the week the test expects frmSettimanali to show.
        Dim d0 = Fz.InizioSettimana(Today)
        Esegui(Sub()
                   Sql("INSERT INTO Dipendenti (Nome, Attivo) VALUES ('Anna', 1)")
                   For Each n In {"Sede", "Filiale", "Magazzino"}
                       Sql("INSERT INTO Center (Nome, Attivo) VALUES (?, 1)", n)
                   Next
                   ' Entries 1 and 2: Anna at Sede 8 hours on the first day, at Filiale 4 hours on the second.
                   For Each r In {(1, 0, 8), (2, 1, 4)}
                       ' Each tuple is (centre ID, day offset, hours), for example (2, 1, 4) is
                       ' Filiale on the week's second day; the hours fill both Ore1 and Presenze.
                       Sql("INSERT INTO Registrazioni (Tipo, Data, IDDipendente, IDCenter, Ore1, Presenze) VALUES ('P', ?, 1, ?, ?, ?)", d0.AddDays(r.Item2), r.Item1, r.Item3, r.Item3)
                   Next
                   GF.CaricaTabelle()
                   ' Data Entry > Weekly Entries > Attendance.
                   Dialogo(Of frmSettimanali)(AddressOf Principale().cmdPresenzeSettimanali.PerformClick, Sub(f)
                       ' Chooses employee 1, Anna, whose rows the grid then shows per centre.
                       f.dxPrincipale1.EditValue = 1
                       Dim g = f.BGridView1
                       ' Column names pair the hour or note field with a day offset, for example
                       ' colOre1G0 is Ore1 on day 0: Sede changes from 8 to 6, Filiale's day 1 is
                       ' cleared, Magazzino gets Ore2 3 on day 2 and only a note on day 3.
                       g.SetRowCellValue(Riga(g, "Nome", "Sede"), "colOre1G0", 6D)
                       g.SetRowCellValue(Riga(g, "Nome", "Filiale"), "colOre1G1", Nothing)
                       g.SetRowCellValue(Riga(g, "Nome", "Magazzino"), "colOre2G2", 3D)
                       g.SetRowCellValue(Riga(g, "Nome", "Magazzino"), "colNoteG3", "no hours")
                       ' A day of the shown week picked in the week popup keeps the unsaved edits.
                       f.DateNavigator1.DateTime = d0
                       f.ChiudiPopup()
                       f.cmdOK.PerformClick()
                   End Sub)
                   ' Sede's hours are updated, the emptied Filiale entry is deleted, Magazzino's hours are added (Presenze = the hours' sum) and its day with only a note is not sent.
                   Dim salvate = Righe("SELECT * FROM Registrazioni ORDER BY ID")
                   ' Entry 1 has an empty Ore2, which gives the double space; entry 2 is gone; the
                   ' new Magazzino row has an empty Ore1 and Ore2 = Presenze = 3; there is no row
                   ' for day 3.
                   Assert.Equal({"P 0 1 1 6  6", "P 2 1 3  3 3"},
                                salvate.Select(Function(r) $"{r("Tipo")} {(CDate(r("Data")) - d0).Days} {r("IDDipendente")} {r("IDCenter")} {r("Ore1")} {r("Ore2")} {r("Presenze")}"))
               End Sub)
    End Sub

    <Fact>
    Public Sub UnGiornoConPiuRegistrazioniSiLeggeAncheSullaRigaSelezionata()
        NuovoFile()
        ' d1 is the second day of the current week, the day the colOre1G1 and colNoteG1 columns
        ' cover.
        Dim d1 = Fz.InizioSettimana(Today).AddDays(1)
        Esegui(Sub()
                   Sql("INSERT INTO Dipendenti (Nome, Attivo) VALUES ('Anna', 1)")
                   Sql("INSERT INTO Center (Nome, Attivo) VALUES ('Sede', 1)")
                   ' Two entries of Anna at Sede on the week's second day: 3 and 4 hours.
                   For Each ore In {3, 4}
                       Sql("INSERT INTO Registrazioni (Tipo, Data, IDDipendente, IDCenter, Ore1, Presenze) VALUES ('P', ?, 1, 1, ?, ?)", d1, ore, ore)
                   Next
                   GF.CaricaTabelle()
                   Dim testi As New List(Of String)
                   ' Data Entry > Weekly Entries > Attendance.
                   Dialogo(Of frmSettimanali)(AddressOf Principale().cmdPresenzeSettimanali.PerformClick, Sub(f)
                       f.dxPrincipale1.EditValue = 1
                       ' Lets the grid process the employee change and the focus change, and
                       ' repaint, before anything is drawn.
                       Application.DoEvents()
                       f.BGridView1.FocusedRowHandle = 0
                       Application.DoEvents()
                       ' The day's sum and note cells of the focused row as drawn: their text shows when the cell has more than one colour.
                       Dim dgv = f.GridControl1.Controls.OfType(Of DataGridView).Single
                       Using b As New Drawing.Bitmap(dgv.Width, dgv.Height)
                           dgv.DrawToBitmap(b, New Drawing.Rectangle(Drawing.Point.Empty, dgv.Size))
                           For Each c In {f.colOre1G1, f.colNoteG1}
                               ' The DataGridView column is found by the Tag that points to the
                               ' grid column, and the cell's rectangle is taken on row 0.
                               Dim r = dgv.GetCellDisplayRectangle(dgv.Columns.Cast(Of DataGridViewColumn).Single(Function(x) x.Tag Is c).Index, 0, True)
                               ' A 2-pixel inset skips the borders and gridlines, so a blank cell
                               ' gives a single colour and drawn text gives more than one.
                               Dim colori = From x In Enumerable.Range(r.Left + 2, r.Width - 4) From y In Enumerable.Range(r.Top + 2, r.Height - 4) Select b.GetPixel(x, y)
                               testi.Add(f.BGridView1.GetRowCellValue(0, c) & " " & (colori.Distinct.Count > 1))
                           Next
                       End Using
                   End Sub)
                   ' 7 is the two entries' hours added together, 3 + 4; the note cell holds "***"
                   ' for the day with several entries, and both cells are drawn with text.
                   Assert.Equal({"7 True", "*** True"}, testi)
               End Sub)
    End Sub

End Class
