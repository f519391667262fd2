Imports System.Data.Common
Imports System.IO
Imports System.Windows.Forms
Imports Res = Calsano.My.Resources.Resources

''' <summary>The data file: New and Open File, saving an item, RegistrazioniBASE, the demo file.</summary>
Public Class FileTest

    ''' <summary>The rows of a statement run on the program's open connection.</summary>
    Private Shared Function Righe(sql As String) As List(Of DataRow)
        Dim cmd As DbCommand = Com.CN.CreateCommand()
        cmd.CommandText = sql
        Dim dt As New DataTable
        dt.Load(cmd.ExecuteReader())
        Return dt.Rows.Cast(Of DataRow).ToList()
    End Function

    ''' <summary>Adds an item with the main window's New command; returns the row's error if the save fails.</summary>
    Private Shared Function NuovaVoce(comando As DevExpress.XtraBars.BarButtonItem, nome As String) As String
        Dim errore = ""
        AlDialogo(Of frmVoci)(Sub(d)
                                  d.dxNome.EditValue = nome
                                  d.cmdOK.PerformClick()
                                  If d.Visible Then
                                      Dim riga = CType(CType(d.DxErrorProvider1.DataSource, BindingSource).Current, DataRowView).Row
                                      errore = riga.RowError & "/" & riga.GetColumnError("Nome")
                                      d.cmdAnnulla.PerformClick()
                                  End If
                              End Sub)
        comando.PerformClick()
        Return errore
    End Function

    ''' <summary>Saves an entry of 8 (hours or amount) with the Add entry dialog.</summary>
    Private Shared Sub NuovaRegistrazione(tipo As String, data As Date, principale As Integer, controparte As Integer)
        Dim f As New frmAggiungiRegistrazioni(tipo, True)
        f.Show()
        f.dxData.EditValue = data
        f.dxPrincipale.EditValue = principale
        f.dxControparte.EditValue = controparte
        f.dxNumero1.EditValue = 8
        Assert.True(f.Salva())
        f.Close()
    End Sub

    <Fact>
    Public Sub UnNuovoFileDalModelloEValidoECaricaLeSueTabelle()
        Dim nome = NuovoFile()
        Esegui(Sub()
                   Assert.True(GF.NomeFileValido(nome))
                   Assert.Equal(nome, Com.CN.DataSource)
                   Assert.NotEmpty(Principale().MdiChildren)
                   Assert.Single(Com.dtPREFERENZE.Rows)
                   For Each m As enModo In [Enum].GetValues(GetType(enModo))
                       ' No items; only the category "(not defined)", ID 1, of IDCategoria's type.
                       Assert.Empty(Com.dtVoci(m).Rows)
                       Dim cat = Com.dtCategoria(m).Rows.Cast(Of DataRow).Single()
                       Assert.Equal({"1", Res.s_NON_DEFINITO}, {cat("ID").ToString, cat("Nome")})
                       Assert.Equal(cat("ID").GetType, Com.dtVoci(m).Columns("IDCategoria").DataType)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub UnFileMancanteONonDatabaseERifiutato()
        Dim aperto = NuovoFile()
        Dim mancante = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".ti9")
        Dim testo = Path.ChangeExtension(mancante, ".txt.ti9")
        File.WriteAllText(testo, "not a database")
        Esegui(Sub()
                   For Each nome In {mancante, testo}
                       Assert.False(GF.NomeFileValido(nome), nome)
                       Assert.False(GF.Apri(nome), nome)
                       Assert.Equal(aperto, Com.CN.DataSource)
                       Assert.True(GF.DataBaseAperto())
                   Next
                   Assert.False(File.Exists(mancante))
               End Sub)
    End Sub

    <Fact>
    Public Sub UnaVoceSalvataDueVolteConUnNomeHaLErroreNomeDuplicato()
        NuovoFile()
        Esegui(Sub()
                   Dim f = Principale()
                   Assert.Equal("", NuovaVoce(f.cmdNuovoDipendente, "Rossi"))
                   Dim id = Com.dtDIP.Rows(0)("ID").ToString
                   ' The names differ in case only, which Jet does not tell apart; a message box shows the error.
                   Dim errore As String = Nothing
                   Assert.Single(Messaggi(Sub() errore = NuovaVoce(f.cmdNuovoDipendente, "rossi")))
                   Assert.Equal("Duplicate name/Duplicate name", errore)
                   ' The file holds the first save only, under the ID read back into the list.
                   GF.CaricaTabelle()
                   Dim r = Assert.Single(Com.dtDIP.Rows.Cast(Of DataRow))
                   Assert.Equal({id, "Rossi"}, {r("ID").ToString, r("Nome")})
               End Sub)
    End Sub

    <Fact>
    Public Sub RegistrazioniBASEDaIlModoLeSueRigheTraLeDate()
        NuovoFile()
        Esegui(Sub()
                   Dim f = Principale()
                   ' Views load when shown, so the main window is shown; its trial notice's Continue just closes it.
                   If Not f.Visible Then
                       AlDialogo(Of frmTrial)(Sub(t) t.Close())
                       f.Show()
                   End If
                   NuovaVoce(f.cmdNuovoDipendente, "Rossi") : NuovaVoce(f.cmdNuovoCenter, "Hotel")
                   NuovaVoce(f.cmdNuovaAssenza, "Illness") : NuovaVoce(f.cmdNuovaSpesa, "Meal") : NuovaVoce(f.cmdNuovaFornitura, "Filters")
                   Dim id = Function(t As DataTable) CInt(t.Rows(0)("ID"))
                   Dim d As Date = Date.Today.AddDays(-10)
                   NuovaRegistrazione("P", d.AddDays(-1), id(Com.dtDIP), id(Com.dtCEN))
                   NuovaRegistrazione("P", d, id(Com.dtDIP), id(Com.dtCEN))
                   NuovaRegistrazione("A", d.AddDays(1), id(Com.dtDIP), id(Com.dtASS))
                   NuovaRegistrazione("S", d.AddDays(2), id(Com.dtDIP), id(Com.dtSPE))
                   NuovaRegistrazione("F", d.AddDays(3), id(Com.dtCEN), id(Com.dtFOR))
                   NuovaRegistrazione("F", d.AddDays(4), id(Com.dtCEN), id(Com.dtFOR))

                   ' Each mode's Statistic view over [d, d+3]: type, day, principal, counterpart, its kind.
                   Dim attese As New Dictionary(Of enModo, String()) From {
                       {enModo.Dipendenti, {$"P 0 Rossi Hotel {Res.s_CENTER}", $"A 1 Rossi Illness {Res.s_ASSENZA}", $"S 2 Rossi Meal {Res.s_SPESA}"}},
                       {enModo.Center, {$"P 0 Hotel Rossi {Res.s_DIPENDENTE}", $"F 3 Hotel Filters {Res.s_FORNITURA}"}},
                       {enModo.Assenze, {$"A 1 Illness Rossi {Res.s_DIPENDENTE}"}},
                       {enModo.Spese, {$"S 2 Meal Rossi {Res.s_DIPENDENTE}"}},
                       {enModo.Forniture, {$"F 3 Filters Hotel {Res.s_CENTER}"}}}
                   For Each m In attese.Keys
                       Dim im As New ClasseImpostazioni(m, New ClassePeriodo(d, d.AddDays(3)))
                       im.Fonte.AcquisisciDaIDs(Com.dtVoci(m).Rows(0)("ID").ToString)
                       f.NuovaTabSTA(im)
                       Dim v = f.MdiChildren.OfType(Of Statistica).Last()
                       Dim righe = CType(v.PivotGridControl1.DataSource, DataView).Table.Rows.Cast(Of DataRow).OrderBy(Function(r) r("Data"))
                       Assert.Equal(attese(m), righe.Select(Function(r) $"{r("Tipo")} {(CDate(r("Data")) - d).Days} {r("NomePrincipale")} {r("NomeControparte")} {r("PrefixControparte")}"))
                       v.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub IlNomeDelFileDemoERiservatoEIlDemoSiRiconosceDalSuoPercorso()
        Dim aperto = NuovoFile()
        Dim cartella = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))).FullName
        Esegui(Sub()
                   ' New File named as the demo is refused in any folder, and nothing is written.
                   ' Mono's Save dialog keeps its file name box in a private field of its FileDialog.
                   Dim creato As Boolean = True, fl = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   Dim testi = Messaggi(Sub() Premi("DialogForm", "Save", Sub() creato = GF.Nuovo(), Sub(d)
                       Dim fd = d.GetType.GetField("owner", fl).GetValue(d)
                       CType(GetType(FileDialog).GetField("fileNameComboBox", fl).GetValue(fd), ComboBox).Text = Path.Combine(cartella, "sycorax.ti9")
                   End Sub))
                   Assert.Equal({"Calsano: The Sycorax name is reserved for the demo file"}, testi)
                   Assert.False(creato)
                   Assert.Empty(Directory.GetFiles(cartella))
                   Assert.Equal(aperto, Com.CN.DataSource)
                   ' The demo opened by its path, as Open Existing File gives it, is known as the demo and not remembered.
                   Dim demo = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Sycorax.ti9")
                   File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DBTemplate.ti_"), demo, True)
                   Assert.True(GF.Apri(demo))
                   Assert.True(GF.isDemoFile())
                   Assert.Equal(aperto, Calsano.My.MySettings.Default.UltimoFileUsato)
               End Sub)
    End Sub

    ''' <summary>Open Demo File, the action done in its dialog; answers Yes to message boxes, closes others.</summary>
    Private Shared Function FileDemo(azione As Action(Of frmDemo)) As List(Of String)
        AlDialogo(Of frmDemo)(azione)
        Return Messaggi(Sub() Principale().cmdApriDemoFile.PerformClick(), True)
    End Function

    <Fact>
    Public Sub IlFileDemoSiGeneraSiApreESiRifaAncheAperto()
        NuovoFile()
        Esegui(Sub()
                   If GF.FileExists(GF.NomeDemoFile) Then File.Delete(GF.NomeDemoFile)
                   ' The dialog's file opens in one view tab, the other file's tab closed.
                   Finestra()
                   Assert.Empty(FileDemo(Sub(d) d.cmdOK.PerformClick()))
                   Assert.True(GF.isDemoFile())
                   Assert.Single(Principale().MdiChildren)
                   Assert.Equal("Sycorax", Com.Preferenze.Intestazione)
                   ' Employees, centres, expenses, absences, supplies: "(not defined)" and 9, 7, 3, 2, 5 categories; items.
                   Dim modi = [Enum].GetValues(GetType(enModo)).Cast(Of enModo)
                   Assert.Equal({10, 8, 4, 3, 6}, modi.Select(Function(m) Com.dtCategoria(m).Rows.Count))
                   Assert.Equal({56, 57, 4, 3, 4}, modi.Select(Function(m) Com.dtVoci(m).Rows.Count))

                   ' ~2000 entries, a year back to a month ahead, each with its type's items and amount only.
                   Dim reg = Righe("SELECT * FROM Registrazioni")
                   Assert.InRange(reg.Count, 1800, 2001)
                   Dim piene As New Dictionary(Of String, String) From {{"P", "IDDipendente IDCenter Presenze"}, {"A", "IDDipendente IDAssenza Assenze"}, {"S", "IDDipendente IDSpesa Spese"}, {"F", "IDCenter IDFornitura Forniture"}}
                   Dim colonne = "IDDipendente IDCenter IDAssenza IDSpesa IDFornitura Presenze Assenze Spese Forniture".Split(" "c)
                   For Each r In reg
                       Assert.Equal(piene(r("Tipo")), String.Join(" ", colonne.Where(Function(c) r(c) IsNot DBNull.Value)))
                       Assert.InRange(CDate(r("Data")), Date.Today.AddDays(-365), Date.Today.AddDays(30))
                   Next
                   ' Notes on each type; those of absences on "Unspecified" only.
                   Dim annotate = reg.Where(Function(r) r("Note") IsNot DBNull.Value).ToList()
                   Assert.Equal({"A", "F", "P", "S"}, annotate.Select(Function(r) CStr(r("Tipo"))).Distinct().OrderBy(Function(t) t))
                   Assert.All(annotate.Where(Function(r) r("Tipo") = "A"), Sub(r) Assert.Equal("Unspecified", Com.dtASS.Rows.Find(r("IDAssenza"))("Nome")))

                   ' Generate new up-to-date demo file, once confirmed, makes it anew while it is open.
                   Dim firma = Function() String.Join(";", Righe("SELECT Data FROM Registrazioni WHERE ID < 50").Select(Function(r) r(0)))
                   Dim prima = firma()
                   Assert.StartsWith("Generate new up-to-date demo file: ", Assert.Single(FileDemo(Sub(d) d.cmdGenera.PerformClick())))
                   Assert.True(GF.isDemoFile())
                   Assert.Single(Principale().MdiChildren)
                   Assert.NotEqual(prima, firma())
               End Sub)
    End Sub

End Class
