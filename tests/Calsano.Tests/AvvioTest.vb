Imports System.Windows.Forms

''' <summary>The start: main window, trial bookkeeping, Start dialog.</summary>
Public Class AvvioTest

    <Fact>
    Public Sub LaPartenzaCreaLaFinestraERegistraIlTrial()
        Esegui(Sub()
                   Dim f As FM = Principale()
                   Assert.NotNull(f.WaitForm)
                   ' The constructor writes the install and last-use dates on a first run.
                   Assert.NotEqual(Licenza.DataNulla(), Licenza.LeggiDataInstallazione())
                   Assert.Equal(Fz.Oggi(), CDate(Licenza.LeggiDataUltimoUtilizzo()))
                   Assert.True(Licenza.Trial())
                   Assert.True(Licenza.TrialValida())
               End Sub)
    End Sub

    <Fact>
    Public Sub EsciDalDialogoStartRestituisceCancel()
        Esegui(Sub()
                   Principale()
                   Dim s As New frmStart
                   AlDialogo(Of frmStart)(Sub(d) d.cmdEsci.PerformClick())
                   Assert.Equal(DialogResult.Cancel, s.ShowDialog())
               End Sub)
    End Sub

End Class
