Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one UI thread with a message loop, as the program runs, drives the modal
''' dialogs that the program opens, and makes data files from the program's template.
''' </summary>
Public Module UI
    Private Ponte As Control

    Private Sub Avvia()
        If Ponte IsNot Nothing Then Exit Sub
        Dim pronto As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Ponte = New Control()
                                Ponte.CreateControl()
                                Dim h = Ponte.Handle
                                pronto.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        pronto.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread and rethrows what it throws.</summary>
    Public Sub Esegui(azione As Action)
        Avvia()
        Dim errore As Exception = Nothing
        Ponte.Invoke(Sub()
                         Try
                             azione()
                         Catch ex As Exception
                             errore = ex
                         End Try
                     End Sub)
        If errore IsNot Nothing Then Throw New Exception(errore.Message, errore)
    End Sub

    ''' <summary>
    ''' When the next form of type T is shown (a modal dialog included), runs the action on it.
    ''' </summary>
    Public Sub AlDialogo(Of T As Form)(azione As Action(Of T))
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If TypeOf f Is T AndAlso f.Visible Then
                                        tm.Stop()
                                        tm.Dispose()
                                        azione(DirectCast(f, T))
                                        Exit Sub
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' Closes every message box the program shows while the action runs, or answers Yes where a box
    ''' asks and Sì is set.
    ''' </summary>
    Public Function Messaggi(azione As Action, Optional Sì As Boolean = False) As List(Of String)
        Dim testi As New List(Of String)
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If f.Visible AndAlso f.GetType.FullName.Contains("MessageBox") Then
                                        ' Mono's message box draws its text, which it keeps in msgbox_text.
                                        Dim testo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)
                                        testi.Add(f.Text & ": " & If(testo, String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))))
                                        Dim bottoneSì = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Yes")
                                        If Sì AndAlso bottoneSì IsNot Nothing Then bottoneSì.PerformClick() Else f.Close()
                                        Exit Sub
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            azione()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Return testi
    End Function

    ''' <summary>Runs apri; a form it shows whose type name holds tipo gets azione, then a click on its button pulsante.</summary>
    Public Sub Premi(tipo As String, pulsante As String, apri As Action, Optional azione As Action(Of Form) = Nothing)
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
            Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.GetType.Name.Contains(tipo))
            If f Is Nothing Then Return
            tm.Stop()
            azione?.Invoke(f)
            f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = pulsante).PerformClick()
        End Sub
        tm.Start()
        apri()
        tm.Dispose()
    End Sub

    ''' <summary>The main window, made as the program's start makes it.</summary>
    Public Function Principale() As FM
        Return Calsano.My.MyProject.Forms.FM
    End Function

    ''' <summary>
    ''' A new data file copied from the program's template (as New File does), opened by the
    ''' program's own GF.Apri.
    ''' </summary>
    Public Function NuovoFile() As String
        Dim nome As String = Path.Combine(Path.GetTempPath(), "calsano-" & Guid.NewGuid.ToString("N") & ".ti9")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DBTemplate.ti_"), nome)
        Esegui(Sub()
                   Principale()
                   Assert.True(GF.Apri(nome))
               End Sub)
        Return nome
    End Function

    ''' <summary>
    ''' The main window on screen with the open file's lists and views, as the program's start
    ''' leaves it (trial notice closed, panes shown).
    ''' </summary>
    Public Function Finestra() As FM
        Dim f As FM = Principale()
        If Not f.Visible Then
            AlDialogo(Of frmTrial)(Sub(d) d.Close())
            f.Show()
            f.GetType.GetMethod("VisualizzaControlli", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
        End If
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Runs Jet SQL with ? parameters on the open file and returns the first value.</summary>
    Public Function Sql(testo As String, ParamArray valori() As Object) As Object
        Dim c = Com.CN.CreateCommand()
        c.CommandText = testo
        For Each v In valori
            Dim p = c.CreateParameter()
            p.Value = v
            c.Parameters.Add(p)
        Next
        Return c.ExecuteScalar()
    End Function

    ''' <summary>
    ''' A new file, reopened by GF.Apri and shown in the main window, with employees 1 Anna, 2 Bruno
    ''' (inactive) and 3 Carla, centre 1 Sede, absence 1 Ferie and entries 1-6: attendance on
    ''' 4 March 2024 Anna 8 and Bruno 6, on 5 March Anna 4 and Carla 10; Anna's absence of 8 on
    ''' 6 March; Anna's attendance of 9 on 1 April.
    ''' </summary>
    Public Function FileDiProva() As String
        Dim nome As String = NuovoFile()
        Esegui(Sub()
                   For Each n In {"Anna", "Bruno", "Carla"}
                       Sql("INSERT INTO Dipendenti (Nome, Attivo) VALUES (?, ?)", n, n <> "Bruno")
                   Next
                   Sql("INSERT INTO Center (Nome) VALUES ('Sede')")
                   Sql("INSERT INTO Assenze (Nome) VALUES ('Ferie')")
                   For Each r In {(1, 4, 8), (2, 4, 6), (1, 5, 4), (3, 5, 10), (1, 6, 8), (1, 32, 9)}
                       Dim p As Boolean = r.Item2 <> 6
                       Sql("INSERT INTO Registrazioni (Tipo, Data, IDDipendente, IDCenter, IDAssenza, Ore1, Presenze, Assenze) VALUES (?, ?, ?, ?, ?, ?, ?, ?)",
                           If(p, "P", "A"), New Date(2024, 3, 1).AddDays(r.Item2 - 1), r.Item1, If(p, 1, DBNull.Value), If(p, DBNull.Value, 1),
                           If(p, r.Item3, DBNull.Value), If(p, r.Item3, DBNull.Value), If(p, DBNull.Value, r.Item3))
                   Next
                   GF.ChiudiConnessione()
                   Assert.True(GF.Apri(nome))
                   Finestra()
               End Sub)
        Return nome
    End Function

    ''' <summary>Selects the rows of a grid that the test picks, as clicks with Ctrl do.</summary>
    Public Sub Seleziona(g As DevExpress.XtraGrid.GridControl, scelta As Func(Of DataRow, Boolean))
        Application.DoEvents()
        For Each r As DataGridViewRow In g.Controls.OfType(Of DataGridView).Single.Rows
            Dim d = TryCast(r.Tag, DataRow)
            r.Cells(0).Selected = d IsNot Nothing AndAlso scelta(d)
        Next
    End Sub
End Module
