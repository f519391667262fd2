Imports System.Windows.Forms

''' <summary>The rules of the dialogs, each driven through its own editors and buttons.</summary>
Public Class DialoghiTest
    ''' <summary>
    ''' Shared by Al and Dialogo. Al's handler stores the exception thrown inside a dialog's action
    ''' here. Dialogo clears it before opening and rethrows it after the messages are collected. As
    ''' a result, a failed assertion inside a modal dialog still fails the test.
    ''' </summary>
    Private Shared Errore As Exception

    ''' <summary>As AlDialogo; what the action throws closes the dialog and is kept for Dialogo.</summary>
    Private Shared Sub Al(Of T As Form)(azione As Action(Of T))
        AlDialogo(Of T)(Sub(d)
            Try
                azione(d)
            Catch ex As Exception
                ' Only the first exception is kept. A later one, such as one from a nested Al in
                ' the same dialog, does not hide the failure that came first.
                If Errore Is Nothing Then Errore = ex
                ' Closing the dialog ends its ShowDialog, so control gets back to Dialogo, which
                ' can then rethrow.
                d.Close()
            End Try
        End Sub)
    End Sub

    ''' <summary>Runs apri, acts on the dialog T it opens and returns the messages shown.</summary>
    Private Shared Function Dialogo(Of T As Form)(apri As Action, azione As Action(Of T)) As String
        ' Cleared first, so an exception left by an earlier call is not rethrown by this one.
        Errore = Nothing
        ' The handler is set up before apri runs, because apri is what opens the dialog.
        Al(azione)
        Dim testi = Messaggi(apri)
        ' Rethrown only after Messaggi has returned. The collected texts are then dropped.
        If Errore IsNot Nothing Then Throw Errore
        ' The texts are joined with "|", so a test compares one string such as "Calsano:
        ' Incomplete data|Calsano: Incomplete data".
        Return String.Join("|", testi)
    End Function

    Private Shared Function Righe(sql As String) As String()
        Dim dt As New DataTable
        Dim c = Com.CN.CreateCommand() : c.CommandText = sql
        dt.Load(c.ExecuteReader())
        ' Each row becomes its values joined by spaces. Dates become short date strings, so they
        ' match giorno.ToShortDateString. A DBNull becomes an empty string, which is why an
        ' expected row can hold two spaces together.
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToShortDateString, x)))).ToArray()
    End Function

    ''' <summary>
    ''' With no name or a blank one, each OK shows "Incomplete data", sets "Required" on the Nome
    ''' column and leaves the dialog open. Save and New then stores Bianchi and clears the name.
    ''' Cancel closes the dialog without a second save.
    ''' </summary>
    <Fact>
    Public Sub UnaVoceSenzaNomeERifiutataSalvaENuovaRiparteVuota()
        NuovoFile()
        Esegui(Sub()
            Dim errori As New List(Of Object)
            Dim testi = Dialogo(Of frmVoci)(AddressOf Principale().cmdNuovoDipendente.PerformClick,
                Sub(d)
                    ' Nothing and a string of spaces are both tried, and each must give the column
                    ' error, so a blank name counts as missing.
                    For Each nome In {Nothing, "   "}
                        d.dxNome.EditValue = nome
                        d.cmdOK.PerformClick()
                        ' The column error is read from the DataRow behind the current item of the
                        ' error provider's BindingSource.
                        errori.Add(CType(CType(d.DxErrorProvider1.DataSource, BindingSource).Current, DataRowView).Row.GetColumnError("Nome"))
                    Next
                    ' Still True after two refused OKs, because a refusal keeps the dialog open.
                    errori.Add(d.Visible)
                    d.dxNome.EditValue = "Bianchi"
                    d.cmdSalva_e_Nuovo.PerformClick()
                    ' DBNull.Value after Save and New shows that the form starts an empty record
                    ' and does not keep Bianchi.
                    errori.Add(d.dxNome.EditValue)
                    d.cmdAnnulla.PerformClick()
                End Sub)
            Assert.Equal("Calsano: Incomplete data|Calsano: Incomplete data", testi)
            Assert.Equal({"Required", "Required", True, DBNull.Value}, errori)
            ' Only Bianchi is written. Neither the refused attempts nor the cancelled empty record
            ' reach the table.
            Assert.Equal({"Bianchi"}, Righe("SELECT Nome FROM Dipendenti"))
        End Sub)
    End Sub

    <Fact>
    Public Sub UnNomeDiCategoriaVuotoNonDefinitoDuplicatoONonAlfabeticoERifiutato()
        NuovoFile()
        Esegui(Sub()
            Dim stato As New List(Of Boolean)
            Dim testi = Dialogo(Of frmCategorie)(AddressOf Principale().cmdCategorieDipendenti.PerformClick,
                Sub(c)
                    ' Registered before cmdNuovo is clicked, since that click opens the name
                    ' dialog. The loop below registers one handler for each later click.
                    Al(Of frmNomeCategoria)(Sub(n)
                        For Each nome In {Nothing, "  ", "(NOT Defined)"}
                            ' Nothing is skipped rather than assigned, so the first sample is OK's
                            ' state on the untouched dialog.
                            If nome IsNot Nothing Then n.dxNomeCategoria.EditValue = nome
                            ' Gives False for the empty and blank names and True for "(NOT
                            ' Defined)". That name is refused only when OK is pressed.
                            stato.Add(n.cmdOK.Enabled)
                        Next
                        n.cmdOK.PerformClick()
                        ' True, because the "Invalid name" refusal leaves the same dialog open,
                        ' which then takes Drivers.
                        stato.Add(n.Visible)
                        n.dxNomeCategoria.EditValue = "Drivers"
                        n.cmdOK.PerformClick()
                    End Sub)
                    c.cmdNuovo.PerformClick()
                    ' DRIVERS differs from Drivers in case only and gets "Duplicate name". "9
                    ' lives" gets "Invalid name". These give the second and third messages.
                    For Each nome In {"DRIVERS", "9 lives"}
                        Al(Of frmNomeCategoria)(Sub(n)
                            n.dxNomeCategoria.EditValue = nome
                            n.cmdOK.PerformClick()
                        End Sub)
                        c.cmdNuovo.PerformClick()
                    Next
                    c.cmdOK.PerformClick()
                End Sub)
            Assert.Equal({False, False, True, True}, stato)
            Assert.Equal("Calsano: Invalid name|Calsano: Duplicate name|Calsano: Invalid name", testi)
            ' ID > 1 leaves out the category with ID 1 that a new file already holds, so only the
            ' accepted name is counted.
            Assert.Equal({"Drivers"}, Righe("SELECT Nome FROM CategorieDipendenti WHERE ID > 1"))
        End Sub)
    End Sub

    <Fact>
    Public Sub UnaRegistrazioneIncompletaERifiutataOKESalvaENuovaLaSalvano()
        NuovoFile()
        Esegui(Sub()
            Sql("INSERT INTO Dipendenti (Nome) VALUES ('Rossi')")
            Sql("INSERT INTO Center (Nome) VALUES ('Hotel')")
            ' Reloads the tables after the raw inserts, so that the employee and the centre can be
            ' chosen in the dialog as ID 1.
            GF.CaricaTabelle()
            Dim giorno = Date.Today.AddDays(-3), dopo As Object() = Nothing
            Dim testi = Dialogo(Of frmAggiungiRegistrazioni)(AddressOf Principale().cmdAggiungiPresenze.PerformClick,
                Sub(d)
                    d.dxPrincipale.EditValue = 1
                    ' OK with only the principal set gives the first "Incomplete data".
                    d.cmdOK.PerformClick()
                    d.dxControparte.EditValue = 1
                    ' With a counterpart set but Numero1 at 0, Save and New gives the second
                    ' "Incomplete data".
                    d.dxNumero1.EditValue = 0
                    d.cmdSalva_e_Nuovo.PerformClick()
                    d.dxData.EditValue = giorno
                    d.dxNumero1.EditValue = 8 : d.dxNumero3.EditValue = 2 : d.dxNote.EditValue = "night"
                    d.cmdSalva_e_Nuovo.PerformClick()
                    ' Taken after the saving Save and New. The dialog is still open, and the date
                    ' and principal are kept. The counterpart, the numbers and the note are reset
                    ' to DBNull.
                    dopo = {d.Visible, d.dxData.EditValue, d.dxPrincipale.EditValue, d.dxControparte.EditValue, d.dxNumero1.EditValue, d.dxNumero3.EditValue, d.dxNote.EditValue}
                    d.dxControparte.EditValue = 1 : d.dxNumero2.EditValue = 3
                    d.cmdOK.PerformClick()
                End Sub)
            Assert.Equal("Calsano: Incomplete data|Calsano: Incomplete data", testi)
            Assert.Equal({True, giorno, 1, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value}, dopo)
            Dim g = giorno.ToShortDateString
            ' In the first row, Ore2 is empty and Presenze 10 equals Ore1 8 plus Ore3 2. In the
            ' second row, Presenze 3 equals Ore2 alone, and the empty note leaves a trailing
            ' space.
            Assert.Equal({$"P {g} 1 1 8  2 10 night", $"P {g} 1 1  3  3 "},
                Righe("SELECT Tipo, Data, IDDipendente, IDCenter, Ore1, Ore2, Ore3, Presenze, Note FROM Registrazioni ORDER BY ID"))
        End Sub)
    End Sub

    <Fact>
    Public Sub UnaChiaveInventataERifiutataEIlTrialResta()
        Esegui(Sub()
            Principale()
            ' The stored key is read first, to check at the end that a refused key leaves it as it
            ' was.
            Dim chiave = Licenza.LeggiChiave(), stato As New List(Of Boolean)
            Dim testi = Dialogo(Of frmTrial)(Sub() Call New frmTrial().ShowDialog(),
                Sub(t)
                    Al(Of frmChiave)(Sub(c)
                        stato.Add(c.cmdOK.Enabled)
                        c.dxChiave.EditValue = "ABCD-1234-EFGH-5678"
                        ' With a key filled in, a blank name keeps OK disabled and a real name
                        ' enables it.
                        For Each nome In {" ", "Mario Rossi"}
                            c.dxNome.EditValue = nome
                            stato.Add(c.cmdOK.Enabled)
                        Next
                        c.cmdOK.PerformClick()
                    End Sub)
                    t.cmdChiave.PerformClick()
                    ' The trial notice stays open after the refusal. Continue then closes it, so
                    ' ShowDialog returns.
                    stato.Add(t.Visible)
                    t.cmdContinua.PerformClick()
                End Sub)
            Assert.Equal({False, False, True, True}, stato)
            Assert.Equal("Calsano: License key not valid", testi)
            Assert.Equal(chiave, Licenza.LeggiChiave())
            Assert.True(Licenza.Trial() AndAlso Licenza.TrialValida())
        End Sub)
    End Sub

    <Fact>
    Public Sub LePreferenzeConIDefaultVannoNelFileEAnnullaNonSalva()
        NuovoFile()
        Esegui(Sub()
            Dim f = Principale()
            Dialogo(Of frmPreferenze)(AddressOf f.cmdPreferenze.PerformClick,
                Sub(p)
                    p.dxIntestazione.EditValue = "Acme Ltd"
                    p.dxTipoOre1.EditValue = "Day"
                    ' Each default button replaces the value typed just before it, so neither x
                    ' nor y reaches the file.
                    p.dxTipoOre2.EditValue = "x" : p.cmdDefaultTipoOre2.PerformClick()
                    p.dxSimboloOre.EditValue = "y" : p.cmdDefaultSimboloOre.PerformClick()
                    p.cmdOK.PerformClick()
                End Sub)
            ' This dialog is cancelled after a change, and the file still holds Acme Ltd.
            Dialogo(Of frmPreferenze)(AddressOf f.cmdPreferenze.PerformClick,
                Sub(p)
                    p.dxIntestazione.EditValue = "Other"
                    p.cmdAnnulla.PerformClick()
                End Sub)
            Assert.Equal({"Acme Ltd Day Overtime hrs"}, Righe("SELECT Intestazione, TipoOre1, TipoOre2, SimboloOre FROM Preferenze"))
            ' The value pressed with OK is also held in memory, not only in the file.
            Assert.Equal("Day", Com.Preferenze.TipoOre1)
        End Sub)
    End Sub

    <Fact>
    Public Sub LeOpzioniSonoSalvateEApplicate()
        Dim nome = NuovoFile()
        Dim s = Calsano.My.MySettingsProperty.Settings
        ' These settings are shared by the whole process, so they are put back in Finally even
        ' when an assertion fails.
        Dim prima = {s.PREF_MostraPercorsoIntero, s.PREF_SkinName}
        Try
            Esegui(Sub()
                Dim f = Principale()
                ' Each pass uses a different skin as well as a different flag, so the second pass
                ' proves that both settings are written again.
                For Each intero In {True, False}
                    Dim pelle = If(intero, "Lilian", "Caramel")
                    Dialogo(Of frmOpzioni)(AddressOf f.cmdOpzioniProgramma.PerformClick,
                        Sub(o)
                            o.dxMostraPercorsoIntero.EditValue = intero
                            o.dxImageComboSkin.EditValue = pelle
                            o.cmdOK.PerformClick()
                        End Sub)
                    Assert.Equal({intero, pelle}, {s.PREF_MostraPercorsoIntero, s.PREF_SkinName})
                    ' With the flag on, the caption is the full path in brackets. With it off, a
                    ' path ending in a.ti9 gives "[a]".
                    Assert.Equal("[" & If(intero, nome, IO.Path.GetFileNameWithoutExtension(nome)) & "]", f.RibbonControl1.ApplicationCaption)
                Next
            End Sub)
        Finally
            s.PREF_MostraPercorsoIntero = prima(0) : s.PREF_SkinName = prima(1)
        End Try
    End Sub

End Class

