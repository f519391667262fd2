Imports System.Windows.Forms
Imports DevExpress.XtraScheduler
Imports R = Calsano.My.Resources.Resources

''' <summary>The Calendar view: the appointments CreaDataSource makes and the Edit Selected rules.</summary>
Public Class CalendarioTest

    Private Shared ReadOnly Giorno As New Date(2024, 3, 11)

    ''' <summary>
    ''' A new file, reopened by GF.Apri, where employee 1 (Rossi) has entry 1, attendance on Giorno at job Cantiere (8 =
    ''' 6 + 2 hours, note "turno"), entry 2, an absence of 4 hours the day after, entry 3, an expense
    ''' of 12 the day after that; employee 2 (Bianchi) has entry 4, an expense of 5 on Giorno. The
    ''' Calendar view of both employees (all series, grouped attendance) is opened as FM opens it, in
    ''' the main window on screen (views load when shown).
    ''' </summary>
    Private Shared Function Apri() As Calendario
        Dim nome = NuovoFile()
        Dim v As Calendario = Nothing
        Esegui(Sub()
                   Sql("INSERT INTO Dipendenti (ID, Nome) VALUES (1, 'Rossi')")
                   Sql("INSERT INTO Dipendenti (ID, Nome) VALUES (2, 'Bianchi')")
                   Sql("INSERT INTO Center (ID, Nome) VALUES (1, 'Cantiere')")
                   Sql("INSERT INTO Assenze (ID, Nome) VALUES (1, 'Ferie')")
                   Sql("INSERT INTO Spese (ID, Nome) VALUES (1, 'Treno')")
                   Sql("INSERT INTO Registrazioni (ID, Tipo, Data, IDDipendente, IDCenter, Ore1, Ore2, Presenze, Note) VALUES (1, 'P', ?, 1, 1, 6, 2, 8, 'turno')", Giorno)
                   Sql("INSERT INTO Registrazioni (ID, Tipo, Data, IDDipendente, IDAssenza, Assenze) VALUES (2, 'A', ?, 1, 1, 4)", Giorno.AddDays(1))
                   Sql("INSERT INTO Registrazioni (ID, Tipo, Data, IDDipendente, IDSpesa, Spese) VALUES (3, 'S', ?, 1, 1, 12)", Giorno.AddDays(2))
                   Sql("INSERT INTO Registrazioni (ID, Tipo, Data, IDDipendente, IDSpesa, Spese) VALUES (4, 'S', ?, 2, 1, 5)", Giorno)
                   GF.ChiudiConnessione()
                   Assert.True(GF.Apri(nome))
                   Dim im As New ClasseImpostazioni(enModo.Dipendenti, New ClassePeriodo(Giorno, Giorno.AddDays(6)))
                   im.Fonte.Aggiungi(enModo.Dipendenti, New ArrayList From {1, 2})
                   im.Serie.Presenze = True : im.Serie.Assenze = True : im.Serie.Spese = True
                   im.Presenze.Dettagliate = False : im.Presenze.Ore1 = False : im.Presenze.Ore2 = False : im.Presenze.Ore3 = False
                   im.Presenze.Raggruppate = True
                   im.Opzioni.Calendario.DescrizioneLunga = False
                   im.Opzioni.Calendario.ActiveView = SchedulerViewType.Week
                   Dim f = Finestra()
                   Dim prima = f.MdiChildren
                   f.NuovaTabCAL(im)
                   v = f.MdiChildren.Except(prima).OfType(Of Calendario).Single()
               End Sub)
        Return v
    End Function

    ''' <summary>"entry label resource subject" of each appointment, in order.</summary>
    Private Shared Function Appuntamenti(v As Calendario) As String()
        Return v.SchedulerStorage1.Appointments.Items.Select(Function(a)
                                                                 Dim r = CType(a.GetRow(v.SchedulerStorage1), DataRowView).Row
                                                                 Return String.Join(" ", r("ID"), r("LabelID"), a.ResourceId, a.Subject)
                                                             End Function).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub UnAppuntamentoPerSerieMostrata()
        Dim v = Apri()
        Esegui(Sub()
                   Dim h = " " & Preferenze.SimboloOre & ")", e = " " & Preferenze.SimboloValuta & ")"
                   Assert.Equal({"1 0 1 Cantiere (8" & h, "2 4 1 Ferie (4" & h, "3 5 1 Treno (12" & e, "4 5 2 Treno (5" & e}, Appuntamenti(v))
                   Assert.All(v.SchedulerStorage1.Appointments.Items, Sub(a) Assert.True(a.AllDay))

                   ' Detailed attendance: one per hour type that has a value (Ore3 is empty); expenses hidden.
                   v.IM.Presenze.Raggruppate = False : v.IM.Presenze.Dettagliate = True : v.IM.Serie.Spese = False
                   v.Requery()
                   Assert.Equal({"1 1 1 Cantiere (6" & h, "1 2 1 Cantiere (2" & h, "2 4 1 Ferie (4" & h}, Appuntamenti(v))

                   ' Full Description: counterpart kind, name, amount and note on their own lines.
                   v.cmdDescrizioneLunga.PerformClick()
                   Dim p = v.SchedulerStorage1.Appointments.Items.First(Function(a) CType(a.GetRow(v.SchedulerStorage1), DataRowView).Row("LabelID") = "2")
                   Assert.Equal(R.s_CENTER & ":" & vbCrLf & "Cantiere" & vbCrLf & Preferenze.TipoOre2 & ": 2" & vbCrLf & "turno", p.Subject)

                   ' A new period takes a view that shows none of its days to its first day.
                   v.SchedulerControl1.ActiveViewType = SchedulerViewType.Day
                   v.IM.Periodo = New ClassePeriodo(#4/1/2024#, #4/30/2024#)
                   v.Requery()
                   Assert.Equal(#4/1/2024#, v.SchedulerControl1.Start)
                   v.Close()
               End Sub)
    End Sub

    ''' <summary>The entries the Edit Selected dialog opens with.</summary>
    Private Shared Function Modifica(v As Calendario) As String
        Dim ids As String = "no dialog"
        AlDialogo(Of frmRegistrazioni)(Sub(d)
                                           ids = String.Join(",", d.XtraTabControl1.TabPages.Cast(Of Control).SelectMany(Function(p) p.Controls.OfType(Of usrRegistrazioni)).SelectMany(Function(u) CType(u.GridControl1.DataSource, DataView).Cast(Of DataRowView)).Select(Function(r) CInt(r("ID"))).OrderBy(Function(i) i))
                                           d.Close()
                                       End Sub)
        v.cmdModificaSelezionati.PerformClick()
        Return ids
    End Function

    <Fact>
    Public Sub ModificaSelezionatiPrendeLAppuntamentoOIlGiornoDellaRisorsa()
        Dim v = Apri()
        Esegui(Sub()
                   Dim s = v.SchedulerControl1
                   Dim rossi = s.SelectedResource
                   Assert.Equal("1", CStr(rossi.Id))
                   ' Days without an appointment selected: every entry of the selected employee in
                   ' them, not Bianchi's entry 4 on the same first day.
                   s.ActiveView.SetSelection(New TimeInterval With {.Start = Giorno, .End = Giorno.AddDays(3)}, rossi)
                   Assert.Equal("1,2,3", Modifica(v))

                   ' One appointment selected: only its entry, whatever the selected days.
                   s.SelectedAppointments.Add(s.Storage.Appointments.Items.First(Function(a) CType(a.GetRow(s.Storage), DataRowView).Row("ID") = 2))
                   Assert.Equal("2", Modifica(v))

                   ' A day with nothing of the selected employee.
                   s.ActiveView.SetSelection(New TimeInterval With {.Start = Giorno.AddDays(3), .End = Giorno.AddDays(4)}, rossi)
                   Assert.Contains("No data selected", String.Join("|", Messaggi(Sub() v.cmdModificaSelezionati.PerformClick())))
                   v.Close()
               End Sub)
    End Sub

End Class
