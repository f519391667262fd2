' Creates, opens and closes the program's Jet database files and loads their tables into the
' shared Com data tables. Nuovo copies a template to a chosen path and Apri takes a chosen or
' given path. Both check the file with NomeFileValido before handing it to ApriDB, which opens the
' one shared connection Com.CN, fills the tables, restores the last view and the five lists, and
' sets the ribbon caption. ChiudiConnessione saves the current view state to settings and to the
' Preferenze table before closing. Helpers split full paths on the last slash or backslash.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports DevExpress.XtraEditors

Module GF

    ''' <summary>
    ''' Returns False when the dialog is cancelled, the demo name is chosen or the template copy
    ''' fails, because each case either returns directly or leaves NomeFile empty, which
    ''' NomeFileValido rejects.
    ''' </summary>
    Public Function Nuovo() As Boolean
        Dim NomeFile As String = ""
        Dim d As New SaveFileDialog
        d.InitialDirectory = FolderFromFileName(My.Settings.UltimoFileUsato)
        d.Filter = "Calsano (*.ti9)|*.ti9"
        If d.ShowDialog = DialogResult.OK Then
            ' Both sides go through UCase, so "sycorax.TI9" in any folder is refused too.
            If UCase(NameOnlyFromFullPath(d.FileName)) = UCase("Sycorax.ti9") Then
                XtraMessageBox.Show("The Sycorax name is reserved for the demo file", "Calsano")
                Return False
            End If
            NomeFile = d.FileName
            Try
                ' The overwrite flag True replaces an existing file at the chosen path with a
                ' fresh template.
                File.Copy(Com.PercorsoProgramma & "DBTemplate.ti_", NomeFile, True)
            Catch ex As Exception
                ' Clearing the name sends a failed copy into the False branch below.
                NomeFile = ""
            End Try
        End If
        If NomeFileValido(NomeFile) Then
            Return ApriDB(NomeFile)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' With no argument the user picks a file, and cancelling returns False. A file locked by
    ''' another process returns False. The file that is already the open connection's source returns
    ''' True without reloading anything.
    ''' </summary>
    Public Function Apri(Optional ByVal NomeFile As String = "") As Boolean

        If NomeFile = "" Then
            Dim d As New OpenFileDialog
            d.InitialDirectory = FolderFromFileName(My.Settings.UltimoFileUsato)
            d.Filter = "Calsano (*.ti9)|*.ti9"
            If d.ShowDialog = DialogResult.OK Then
                NomeFile = d.FileName
            Else
                Return False
            End If
        End If

        ' This check runs first because it briefly closes our own connection to the same file, so
        ' that our own lock is not taken for another process's.
        If FileApertoDaUnAltroProcesso(NomeFile) Then Return False

        If DataBaseAperto() AndAlso Com.CN.DataSource = NomeFile Then
            Return True
        End If

        If NomeFileValido(NomeFile) Then
            Return ApriDB(NomeFile)
        Else
            Return False
        End If

    End Function

    Public Function NomeDemoFile() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Sycorax.ti9")
    End Function

    Public Function FileExists(ByVal FileFullPath As String) As Boolean
        Dim fi As New IO.FileInfo(FileFullPath)

        Return fi.Exists

    End Function

    Public Function FolderExists(ByVal FolderPath As String) As Boolean
        Dim fi As New IO.DirectoryInfo(FolderPath)

        Return fi.Exists

    End Function

    ''' <summary>
    ''' Detects a lock by opening the file with FileShare.None: if that open throws, the message is
    ''' shown and True is returned. A missing file counts as not open. If the file is our own
    ''' database, the connection is closed before the probe and reopened on both paths.
    ''' </summary>
    Public Function FileApertoDaUnAltroProcesso(ByVal NomeFile As String) As Boolean
        If Not FileExists(NomeFile) Then Return False

        Dim nf As System.IO.FileStream
        Dim NomeFileAperto As String = ""

        If DataBaseAperto() AndAlso Com.CN.DataSource = NomeFile Then
            NomeFileAperto = Com.CN.DataSource
            ChiudiConnessione()
        End If

        Try
            ' Se restituisce false, allora il file è libero; se genera 
            ' un errore sul comando FileStream allora il file è già aperto
            nf = New System.IO.FileStream(NomeFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.None)
            nf.Close()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Calsano")
            If NomeFileAperto <> "" Then ApriConnessione(NomeFileAperto)
            Return True
        End Try

        If NomeFileAperto <> "" Then ApriConnessione(NomeFileAperto)
        Return False
    End Function

    Public Function DataBaseAperto() As Boolean
        Return (Com.CN.State = ConnectionState.Open)
    End Function

    Public Sub ApriConnessione(ByVal NomeFile As String)
        ChiudiConnessione()

        Com.CN = New OleDbConnection
        Com.CN.ConnectionString = CreaConnectionString(NomeFile)
        Com.CN.Open()
    End Sub

    Public Sub ChiudiConnessione()
        ' Saving view state needs both an open connection and a current view. Appending "" turns a
        ' Nothing IDs value into an empty string for the parameter.
        If DataBaseAperto() AndAlso FM.currVista IsNot Nothing Then
            My.Settings.TipoDoc = CByte(TipoMDICorrente)
            My.Settings.Modo = FM.currVista.IM.Modo.ToString
            FM.currVista.IM.Periodo.SalvaNeiSettings()
            Dim cmd As New OleDbCommand("UPDATE Preferenze SET IDs=?", Com.CN)
            cmd.Parameters.AddWithValue("IDs", FM.currVista.IM.Fonte.IDs & "")
            cmd.ExecuteNonQuery()
        End If
        ' These steps run even when the connection was never opened. Afterwards Com.CN is always a
        ' new, closed OleDbConnection, so DataBaseAperto and Com.CN.DataSource can still be called
        ' without a null check.
        Com.CN.Close()
        Com.CN.Dispose()
        Com.CN = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Com.CN = New OleDbConnection
    End Sub

    ''' <summary>
    ''' Order matters: the tables are filled before ApriUltimaVista builds a view from them and
    ''' before the five lists load. The function always returns True, and an exception from opening
    ''' reaches the caller. The demo file is never stored as the last used file, so the dialogs keep
    ''' starting in the user's own folder.
    ''' </summary>
    Public Function ApriDB(ByVal NomeFile) As Boolean
        ApriConnessione(NomeFile)
        CaricaTabelle()
        ApriUltimaVista()
        FM.ElencoDIP.Carica()
        FM.ElencoCEN.Carica()
        FM.ElencoASS.Carica()
        FM.ElencoSPE.Carica()
        FM.ElencoFOR.Carica()
        If Not isDemoFile() Then My.Settings.UltimoFileUsato = NomeFile
        If My.Settings.PREF_MostraPercorsoIntero Then
            FM.RibbonControl1.ApplicationCaption = "[" & NomeFile & "]"
            FM.RibbonControl1.ApplicationDocumentCaption = "Calsano"
        Else
            FM.RibbonControl1.ApplicationCaption = "[" & System.IO.Path.GetFileNameWithoutExtension(NomeFile) & "]"
            FM.RibbonControl1.ApplicationDocumentCaption = "Calsano"
        End If
        Return True
    End Function

    Public Function isDemoFile() As Boolean
        ' Returning Nothing from a Boolean function gives False.
        If Com.CN Is Nothing Then Return Nothing

        Return Com.CN.DataSource = NomeDemoFile()
    End Function

    ''' <summary>
    ''' Rebuilds the view that ChiudiConnessione saved. The mode from My.Settings.Modo expands the
    ''' matching navigation group, the period is reloaded from settings, and the source is rebuilt
    ''' from the Preferenze IDs, which CaricaTabelle must already have read. Once the tab is open,
    ''' the other tabs are closed.
    ''' </summary>
    Private Sub ApriUltimaVista()
        Dim tm As Enumeratori.enModo = EnumFromString(GetType(Enumeratori.enModo), My.Settings.Modo)
        Select Case tm
            Case Enumeratori.enModo.Dipendenti : FM.NavBarGroupDIP.Expanded = True
            Case Enumeratori.enModo.Center : FM.NavBarGroupCEN.Expanded = True
            Case Enumeratori.enModo.Assenze : FM.NavBarGroupASS.Expanded = True
            Case Enumeratori.enModo.Spese : FM.NavBarGroupSPE.Expanded = True
            Case Enumeratori.enModo.Forniture : FM.NavBarGroupFOR.Expanded = True
        End Select

        Dim p As New ClassePeriodo
        p.CaricaDaSettings()
        Dim im = New ClasseImpostazioni(tm, p.Clone)
        im.Fonte.AcquisisciDaIDs(Com.Preferenze.IDs)

        Dim ta As Enumeratori.enDOC
        ' A stored TipoDoc that cannot be converted falls back to the Consultazione tab.
        Try
            ta = CByte(My.Settings.TipoDoc)
        Catch ex As Exception
            ta = Enumeratori.enDOC.Consultazione
        End Try
        Select Case ta
            Case Enumeratori.enDOC.Calendario : FM.NuovaTabCAL(im)
            Case Enumeratori.enDOC.Consultazione : FM.NuovaTabCON(im)
            Case Enumeratori.enDOC.Grafico : FM.NuovaTabGRA(im)
            Case Enumeratori.enDOC.Statistica : FM.NuovaTabSTA(im)
            Case Enumeratori.enDOC.TopValues : FM.NuovaTabTOP(im)
        End Select
        FM.cmdChiudiAltreSchede.PerformClick()
    End Sub

    ''' <summary>
    ''' One adapter is reused by swapping its SELECT text. Each table is cleared before Fill, so
    ''' reopening replaces rows instead of appending them. AddWithKey also brings in the primary
    ''' keys.
    ''' </summary>
    Public Sub CaricaTabelle()
        Dim da = New OleDbDataAdapter("", Com.CN)
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey

        da.SelectCommand.CommandText = "SELECT * FROM Preferenze"
        Com.dtPREFERENZE.Clear()
        da.Fill(Com.dtPREFERENZE)
        ' An empty Preferenze table gets one row of defaults, written to the database through
        ' frmPreferenze.Salva, so later code can rely on a row existing.
        If Com.dtPREFERENZE.Rows.Count = 0 Then
            Dim dr = Com.dtPREFERENZE.NewRow
            dr("SimboloValuta") = Com.Preferenze.def_SimboloValuta
            dr("SimboloOre") = Com.Preferenze.def_SimboloOre
            dr("TipoOre1") = Com.Preferenze.def_TipoOre1
            dr("TipoOre2") = Com.Preferenze.def_TipoOre2
            dr("TipoOre3") = Com.Preferenze.def_TipoOre3
            Com.dtPREFERENZE.Rows.Add(dr)
            Dim fp As New frmPreferenze
            fp.Salva()
            fp.Dispose()
        End If

        da.SelectCommand.CommandText = "SELECT * FROM Dipendenti"
        Com.dtDIP.Clear()
        da.Fill(Com.dtDIP)

        da.SelectCommand.CommandText = "SELECT * FROM Center"
        Com.dtCEN.Clear()
        da.Fill(Com.dtCEN)

        da.SelectCommand.CommandText = "SELECT * FROM Assenze"
        Com.dtASS.Clear()
        da.Fill(Com.dtASS)

        da.SelectCommand.CommandText = "SELECT * FROM Spese"
        Com.dtSPE.Clear()
        da.Fill(Com.dtSPE)

        da.SelectCommand.CommandText = "SELECT * FROM Forniture"
        Com.dtFOR.Clear()
        da.Fill(Com.dtFOR)

        da.SelectCommand.CommandText = "SELECT * FROM CategorieDipendenti"
        Com.dtCAT_DIP.Clear()
        da.Fill(Com.dtCAT_DIP)
        RinominaCategoriaNonDefinita(Com.dtCAT_DIP)

        da.SelectCommand.CommandText = "SELECT * FROM CategorieCenter"
        Com.dtCAT_CEN.Clear()
        da.Fill(Com.dtCAT_CEN)
        RinominaCategoriaNonDefinita(Com.dtCAT_CEN)

        da.SelectCommand.CommandText = "SELECT * FROM CategorieAssenze"
        Com.dtCAT_ASS.Clear()
        da.Fill(Com.dtCAT_ASS)
        RinominaCategoriaNonDefinita(Com.dtCAT_ASS)

        da.SelectCommand.CommandText = "SELECT * FROM CategorieSpese"
        Com.dtCAT_SPE.Clear()
        da.Fill(Com.dtCAT_SPE)
        RinominaCategoriaNonDefinita(Com.dtCAT_SPE)

        da.SelectCommand.CommandText = "SELECT * FROM CategorieForniture"
        Com.dtCAT_FOR.Clear()
        da.Fill(Com.dtCAT_FOR)
        RinominaCategoriaNonDefinita(Com.dtCAT_FOR)

    End Sub

    ''' <summary>
    ''' Replaces the name in the row whose ID is 1 with the resource text in memory only.
    ''' AcceptChanges then marks the edit as unchanged, so it is not written back. A table without
    ''' an ID 1 row throws at DefaultView(0).
    ''' </summary>
    Private Sub RinominaCategoriaNonDefinita(ByVal dt As DataTable)
        dt.DefaultView.RowFilter = "ID=1"
        dt.DefaultView(0)("Nome") = My.Resources.s_NON_DEFINITO
        dt.DefaultView.RowFilter = ""
        dt.AcceptChanges()
    End Sub

    ''' <summary>
    ''' A file is valid when Jet can open it and a VERSIONE table can be read. Any exception, such
    ''' as one from a file that is not a database, gives False. The probe uses its own connection,
    ''' separate from Com.CN, and closes it afterwards.
    ''' </summary>
    Public Function NomeFileValido(ByVal NomeFile) As Boolean
        If NomeFile = "" Then Return False

        Dim cn As New OleDbConnection
        Try
            cn.ConnectionString = CreaConnectionString(NomeFile)
            cn.Open()
            Dim da As New OleDbDataAdapter("SELECT * FROM VERSIONE", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            NomeFileValido = True
        Catch ex As Exception
            NomeFileValido = False
        End Try

        If cn.State = ConnectionState.Open Then cn.Close()
    End Function

    ''' <summary>
    ''' For example, "C:\a\b.ti9" gives "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\a\b.ti9".
    ''' </summary>
    Public Function CreaConnectionString(ByVal NomeFile As String) As String
        With New StringBuilder
            .Append("Provider=Microsoft.Jet.OLEDB.4.0")
            .Append(";Data Source=")
            .Append(NomeFile)
            Return .ToString
        End With
    End Function

    ''' <summary>
    ''' The result keeps the trailing backslash or slash, e.g. "C:\a\b.ti9" gives "C:\a\" and
    ''' "/a/b.ti9" gives "/a/". With neither, -1 + 1 = 0 gives an empty string.
    ''' </summary>
    Public Function FolderFromFileName(ByVal FileFullPath As String) As String
        ' The string "\/" is converted to its two characters, so either separator matches.
        Dim pos As Integer = FileFullPath.LastIndexOfAny("\/")
        pos += 1
        Return FileFullPath.Substring(0, pos)
    End Function

    ''' <summary>
    ''' For "C:\a\b.ti9" or "/a/b.ti9" this gives "b.ti9". With no slash or backslash the whole string is returned.
    ''' </summary>
    Public Function NameOnlyFromFullPath(ByVal FileFullPath As String) As String
        Dim pos As Integer = FileFullPath.LastIndexOfAny("\/")
        pos += 1
        Return FileFullPath.Substring(pos, Len(FileFullPath) - pos)
    End Function

End Module
