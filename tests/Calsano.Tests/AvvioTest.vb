Imports System.IO
Imports System.Windows.Forms

''' <summary>The start: main window, trial bookkeeping, Start dialog, settings kept for the next start.</summary>
Public Class AvvioTest

    <Fact>
    Public Sub LaPartenzaCreaLaFinestraERegistraIlTrial()
        Esegui(Sub()
                   Dim f As FM = Principale()
                   Assert.NotNull(f.WaitForm)
                   ' The constructor writes the install and last-use dates on a first run.
                   Assert.NotEqual(Licenza.DataNulla(), Licenza.LeggiDataInstallazione())
                   ' The stored last-use value goes through CDate before the comparison, so it
                   ' must convert to a Date; a run that crosses midnight could see it differ from
                   ' today.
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
                   ' Set up before ShowDialog, because ShowDialog returns only once the dialog has
                   ' closed; the click on Esci is what closes it here.
                   AlDialogo(Of frmStart)(Sub(d) d.cmdEsci.PerformClick())
                   Assert.Equal(DialogResult.Cancel, s.ShowDialog())
               End Sub)
    End Sub

    <Fact>
    Public Sub ControllaAggiornamentiPassaLIndirizzoConLaVersioneAXdgOpen()
        ' A stand-in xdg-open first on PATH records the address it is handed.
        Dim cartella = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))).FullName
        Dim registro = Path.Combine(cartella, "url")
        ' The script writes to a .tmp file and then renames it, so the polling loop below never
        ' reads a half-written file; echo adds a newline, which the Trim at the assert removes.
        File.WriteAllText(Path.Combine(cartella, "xdg-open"), $"#!/bin/sh{vbLf}echo ""$@"" > {registro}.tmp && mv {registro}.tmp {registro}{vbLf}")
        ' Without the execute bit the shell lookup would skip this file and find the system
        ' xdg-open; WaitForExit makes sure the bit is set before the button is clicked.
        Process.Start("chmod", "+x " & Path.Combine(cartella, "xdg-open")).WaitForExit()
        Dim percorso = Environment.GetEnvironmentVariable("PATH")
        ' ':' is the Unix PATH separator, and the folder goes in front so its script is found
        ' first; the change applies to the whole test process until it is restored in Finally.
        Environment.SetEnvironmentVariable("PATH", cartella & ":" & percorso)
        Try
            Esegui(Sub() Principale().cmdControllaAggiornamenti.PerformClick())
            ' Polls up to 50 times at 100 ms, about 5 seconds, because the launch may finish after
            ' the click returns; if the file never appears, ReadAllText throws and the test fails.
            For i = 1 To 50
                If File.Exists(registro) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("http://www.product.example/check/version.php?&major=2&minor=1&build=0", File.ReadAllText(registro).Trim())
        Finally
            ' Restored even when the assert fails, so later tests in the process start with the
            ' normal PATH.
            Environment.SetEnvironmentVariable("PATH", percorso)
        End Try
    End Sub

    <Fact>
    Public Sub LeImpostazioniSoloLetteSiSalvanoColLoroDefault()
        Esegui(Sub()
                   Dim s = Calsano.My.MySettingsProperty.Settings
                   Assert.Equal("Caramel", s.PREF_SkinName)
                   s.Save()
                   ' The file Mono's settings provider has just written in HOME; removed at the end so
                   ' that no later run starts from this run's settings.
                   Dim f = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories).OrderBy(Function(x) IO.File.GetLastWriteTimeUtc(x)).Last()
                   Try
                       ' Lists each setting saved with a blank value whose default is not blank;
                       ' any such name makes Assert.Empty fail.
                       Dim vuote = From e In Xml.Linq.XDocument.Load(f).Descendants("setting")
                                   Where e.Element("value").Value.Trim() = "" AndAlso CStr(s.Properties(e.Attribute("name").Value).DefaultValue) <> ""
                                   Select e.Attribute("name").Value
                       Assert.Empty(vuote)
                       ' Reload rereads the saved file, so the next check sees the written value
                       ' and not the value held in memory.
                       s.Reload()
                       Assert.Equal("Caramel", s.PREF_SkinName)
                   Finally
                       IO.File.Delete(f)
                   End Try
               End Sub)
    End Sub

End Class
