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

    ''' <summary>Closes every message box the program shows while the action runs.</summary>
    Public Function Messaggi(azione As Action) As List(Of String)
        Dim testi As New List(Of String)
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If f.Visible AndAlso f.GetType.FullName.Contains("MessageBox") Then
                                        testi.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                        f.Close()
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
End Module
