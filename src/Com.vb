Imports DevExpress.XtraEditors

Module Com
    ''' <summary>
    ''' A single connection shared by every caller; nothing in this module opens or closes it.
    ''' </summary>
    Public CN As New OleDb.OleDbConnection
    Public RM As New Resources.ResourceManager("Calsano.Resources", Reflection.Assembly.GetExecutingAssembly)
    ''' <summary>
    ''' The five entry tables returned by dtVoci; the lookup setup methods expect each to have an ID
    ''' column and a Nome column.
    ''' </summary>
    Public dtDIP As New DataTable("Dipendenti")
    Public dtCEN As New DataTable("Center")
    Public dtASS As New DataTable("Assenze")
    Public dtSPE As New DataTable("Spese")
    Public dtFOR As New DataTable("Forniture")
    ''' <summary>
    ''' The five category tables returned by dtCategoria; they need the same ID and Nome columns as
    ''' the entry tables.
    ''' </summary>
    Public dtCAT_DIP As New DataTable("CategorieDipendenti")
    Public dtCAT_CEN As New DataTable("CategorieCenter")
    Public dtCAT_ASS As New DataTable("CategorieAssenze")
    Public dtCAT_SPE As New DataTable("CategorieSpese")
    Public dtCAT_FOR As New DataTable("CategorieForniture")
    Public dtPREFERENZE As New DataTable("Preferenze")

    Public ModalitàTest As Boolean = False

    Public Preferenze As New ClassePreferenze

    ''' <summary>
    ''' Each kind of entry gets a numbered pair of colours plus a lighter "Chiaro" shade, and hours
    ''' have three such sets.
    ''' </summary>
    Public ColorePresenze1 As Color = Color.FromArgb(119, 169, 229)
    Public ColorePresenze2 As Color = Color.FromArgb(51, 90, 136)
    Public ColorePresenzeChiaro As Color = Color.FromArgb(219, 229, 241)

    Public ColoreOre1_1 As Color = Color.FromArgb(129, 179, 239)
    Public ColoreOre1_2 As Color = Color.FromArgb(101, 140, 186)
    Public ColoreOre1Chiaro As Color = Color.FromArgb(219, 229, 241)
    Public ColoreOre2_1 As Color = Color.FromArgb(99, 149, 209)
    Public ColoreOre2_2 As Color = Color.FromArgb(71, 110, 156)
    Public ColoreOre2Chiaro As Color = Color.FromArgb(209, 219, 231)
    Public ColoreOre3_1 As Color = Color.FromArgb(69, 119, 179)
    Public ColoreOre3_2 As Color = Color.FromArgb(41, 80, 126)
    Public ColoreOre3Chiaro As Color = Color.FromArgb(199, 209, 221)

    Public ColoreAssenze1 As Color = Color.FromArgb(242, 100, 100)
    Public ColoreAssenze2 As Color = Color.FromArgb(189, 72, 72)
    Public ColoreAssenzeChiaro As Color = Color.FromArgb(242, 218, 218)

    Public ColoreSpese1 As Color = Color.FromArgb(155, 187, 89)
    Public ColoreSpese2 As Color = Color.FromArgb(111, 137, 56)
    Public ColoreSpeseChiaro As Color = Color.FromArgb(234, 240, 220)

    Public ColoreForniture1 As Color = Color.FromArgb(243, 197, 12)
    Public ColoreForniture2 As Color = Color.FromArgb(175, 141, 8)

    Public ColoreVociDipendenti1 As Color = Color.FromArgb(213, 228, 255)
    Public ColoreVociDipendenti2 As Color = Color.FromArgb(54, 92, 168)
    Public ColoreVociCenter1 As Color = Color.FromArgb(255, 255, 115)
    Public ColoreVociCenter2 As Color = Color.FromArgb(128, 128, 0)
    Public ColoreVociAssenze1 As Color = Color.FromArgb(255, 185, 185)
    Public ColoreVociAssenze2 As Color = Color.FromArgb(143, 36, 36)
    Public ColoreVociSpese1 As Color = Color.FromArgb(192, 224, 192)
    Public ColoreVociSpese2 As Color = Color.FromArgb(64, 112, 64)
    Public ColoreVociForniture1 As Color = Color.FromArgb(255, 185, 115)
    Public ColoreVociForniture2 As Color = Color.FromArgb(107, 54, 0)

    ''' <summary>
    ''' This light shade for Forniture follows the same pattern as the other "Chiaro" colours, even
    ''' though it is declared apart from its pair.
    ''' </summary>
    Public ColoreFornitureChiaro As Color = Color.FromArgb(253, 244, 207)

    ''' <summary>
    ''' Argomento is a topic ID in Calsano.chm in the program folder.
    ''' </summary>
    Public Sub Aiuto(ByVal Proprietario As Form, ByVal Argomento As String)
        ' The file name is appended straight onto PercorsoProgramma, so that result has to end in
        ' a path separator.
        Help.ShowHelp(Proprietario, PercorsoProgramma() & "Calsano.chm", HelpNavigator.TopicId, Argomento)
    End Sub

    ''' <summary>Opens a web page in the browser: Mono on Unix opens no URL by itself, xdg-open does.</summary>
    Public Sub ApriSito(ByVal Url As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", Url) Else Process.Start(Url)
    End Sub

    Public Sub GettingStarted()
        Try
            ' The PDF is handed to whatever viewer the system associates with the file type; any
            ' failure here, including a missing file, ends in the catch below and shows the same
            ' message.
            Process.Start(PercorsoProgramma() & "Getting Started.pdf")
        Catch ex As Exception
            XtraMessageBox.Show("This document requires Adobe Reader. To view this document, please download Adobe Reader from: http://www.adobe.com/", "Calsano")
        End Try
    End Sub

    ''' <summary>
    ''' Only Added or Modified rows are taken, and Select copies them into an array first, so
    ''' removing rows from dt.Rows inside the loop does not disturb the enumeration. Rows whose Tipo
    ''' is not P, A, S or F are never touched. Example: an "A" row with Assenze 0 and Note "" is
    ''' discarded, but the same row with Note "call back" is kept.
    ''' </summary>
    Public Sub ScartaRigheZero(ByVal dt As DataTable)
        Dim drA() As DataRow = dt.Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
        Dim dr As DataRow

        For Each dr In drA
            Select Case dr.Item("Tipo")
                Case "P"
                    'PRESENZE
                    If (dr.Item("Ore1") Is DBNull.Value OrElse dr.Item("Ore1") = 0) _
                        AndAlso (dr.Item("Ore2") Is DBNull.Value OrElse dr.Item("Ore2") = 0) _
                        AndAlso (dr.Item("Ore3") Is DBNull.Value OrElse dr.Item("Ore3") = 0) Then
                        If dr.RowState = DataRowState.Added Then
                            'Se la riga non è ancora sul database semplicemente va cancellata
                            dt.Rows.Remove(dr)
                        Else
                            'Se la riga è modificata va eliminata sul Database
                            dr.Delete()
                        End If
                    End If
                Case "A"
                    'ASSENZE
                    If (dr.Item("Assenze") Is DBNull.Value OrElse dr.Item("Assenze") = 0) Then
                        If dr.Item("Note") Is DBNull.Value OrElse dr.Item("Note") = "" Then
                            If dr.RowState = DataRowState.Added Then
                                'Se la riga non è ancora sul database semplicemente va cancellata
                                dt.Rows.Remove(dr)
                            Else
                                'Se la riga è modificata va eliminata sul Database
                                dr.Delete()
                            End If
                        End If
                    End If
                Case "S"
                    'SPESE
                    If (dr.Item("Spese") Is DBNull.Value OrElse dr.Item("Spese") = 0) Then
                        If dr.Item("Note") Is DBNull.Value OrElse dr.Item("Note") = "" Then
                            If dr.RowState = DataRowState.Added Then
                                'Se la riga non è ancora sul database semplicemente va cancellata
                                dt.Rows.Remove(dr)
                            Else
                                'Se la riga è modificata va eliminata sul Database
                                dr.Delete()
                            End If
                        End If
                    End If
                Case "F"
                    'FORNITURE
                    If (dr.Item("Forniture") Is DBNull.Value OrElse dr.Item("Forniture") = 0) Then
                        If dr.Item("Note") Is DBNull.Value OrElse dr.Item("Note") = "" Then
                            If dr.RowState = DataRowState.Added Then
                                'Se la riga non è ancora sul database semplicemente va cancellata
                                dt.Rows.Remove(dr)
                            Else
                                'Se la riga è modificata va eliminata sul Database
                                dr.Delete()
                            End If
                        End If
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Callers such as Aiuto and GettingStarted append a file name directly to this result.
    ''' </summary>
    Public Function PercorsoProgramma() As String
        PercorsoProgramma = PercorsoConSlash(My.Application.Info.DirectoryPath)
    End Function

    ''' <summary>
    ''' Its signature fits OleDbDataAdapter.RowUpdated, which runs once for each row the adapter
    ''' sends. It has two jobs: after a successful insert it reads back the new autonumber, and when
    ''' a row fails it decides through e.Status whether the batch stops or goes on.
    ''' </summary>
    Public Sub da_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        Dim cmd As OleDb.OleDbCommand
        Dim dbex As OleDb.OleDbException
        Dim ErrorState As String


        If e.StatementType = StatementType.Insert AndAlso e.Status = UpdateStatus.Continue Then
            'restore Autonumber value
            cmd = New OleDb.OleDbCommand("SELECT @@IDENTITY")
            cmd.Connection = e.Command.Connection
            cmd.Transaction = e.Command.Transaction
            e.Row.Item("ID") = CInt(cmd.ExecuteScalar)
        ElseIf e.Status = UpdateStatus.ErrorsOccurred Then
            'manage errors
            If TypeOf e.Errors Is OleDb.OleDbException Then
                dbex = e.Errors
                ' Only the first error in the collection is looked at, and the choice rests on its
                ' SQLState text.
                ErrorState = dbex.Errors(0).SQLState

                Select Case ErrorState
                    Case "3022" 'duplicate name

                        ' ClearErrors removes any earlier marks so that only the Nome error shows.
                        ' SkipAllRemainingRows then stops the batch, and every later row keeps its
                        ' pending changes for another attempt.
                        e.Row.ClearErrors()
                        e.Row.SetColumnError("Nome", "Duplicate name")
                        e.Row.RowError = "Duplicate name"
                        e.Status = UpdateStatus.SkipAllRemainingRows

                    Case Else 'some other error

                        ' Any other database error keeps this row's local changes, leaves the
                        ' message on the row and stops the rest of the batch.
                        e.Row.RowError = dbex.Errors(0).Message
                        e.Status = UpdateStatus.SkipAllRemainingRows
                End Select
            End If
            'an error occured because of concurrency
            If TypeOf e.Errors Is DBConcurrencyException Then
                If e.StatementType = StatementType.Update Then
                    'usare Delete() e non RejectChanges() per eliminare la riga subito
                    e.Row.Delete()
                    ' When Delete is followed by AcceptChanges, the row leaves the table at once
                    ' and no further command is sent for it. Setting Continue lets the rest of the
                    ' batch go on.
                    e.Row.AcceptChanges()
                    e.Status = UpdateStatus.Continue
                End If

                If e.StatementType = StatementType.Delete Then
                    'the delete was successful, so accept the delete
                    e.Row.AcceptChanges()
                    e.Status = UpdateStatus.Continue
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' The editor stores the ID and shows the Nome. It is bound to a new DataView over the shared
    ''' table for Modo, sorted by name, so rows added to that table later appear without calling
    ''' this again.
    ''' </summary>
    Public Sub ImpostaDxVoci(ByVal Modo As enModo, ByVal dxVoce As DevExpress.XtraEditors.LookUpEdit, _
    ByVal TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles)
        With dxVoce.Properties
            .DisplayMember = "Nome"
            .ValueMember = "ID"
            ' The columns are cleared first, so calling this again on the same editor does not add
            ' a second Nome column.
            .Columns.Clear()
            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome"))
            .ShowHeader = False
            .ShowFooter = False
            Dim dv As New DataView(dtVoci(Modo))
            dv.Sort = "Nome"
            .DataSource = dv
            .NullText = "(select)"
            .DropDownRows = 20
            .TextEditStyle = TextEditStyle
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        End With
    End Sub

    ''' <summary>
    ''' Hours editor: the spin buttons are removed and the range is 0 to 99. The mask allows up to
    ''' two integer digits and, after the culture's decimal separator (\R.), up to two decimals.
    ''' Example: "12.25" is accepted, and "123" cannot be typed.
    ''' </summary>
    Public Sub ImpostaDxOre(ByVal dxOre As DevExpress.XtraEditors.SpinEdit)
        With dxOre.Properties
            .Buttons.Clear()
            .MinValue = 0
            .MaxValue = 99
            .IsFloatValue = True
            .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            .Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
            .Mask.EditMask = "\d{0,2}(\R.\d{0,2})?"
            ' The value is still shown in mask form when the editor is not being edited, unlike
            ' ImpostaDxSpese, which formats its display separately.
            .Mask.UseMaskAsDisplayFormat = True
            .NullText = ""
        End With
    End Sub

    ''' <summary>
    ''' Amount editor: the six integer digits the mask allows match MaxValue 999999, and the n2
    ''' display format shows 5 as 5.00, with the culture's separators.
    ''' </summary>
    Public Sub ImpostaDxSpese(ByVal dxSpese As DevExpress.XtraEditors.SpinEdit)
        With dxSpese.Properties
            .Buttons.Clear()
            .MinValue = 0
            .MaxValue = 999999
            .IsFloatValue = True
            .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            .Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
            .Mask.EditMask = "\d{0,6}(\R.\d{0,2})?"
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .DisplayFormat.FormatString = "n2"
            .Mask.UseMaskAsDisplayFormat = False
            .NullText = ""
        End With
    End Sub

    ''' <summary>
    ''' Uses the same range and mask as the expense editor but sets no display format.
    ''' </summary>
    Public Sub ImpostaDxForniture(ByVal dxForniture As DevExpress.XtraEditors.SpinEdit)
        With dxForniture.Properties
            .Buttons.Clear()
            .MinValue = 0
            .MaxValue = 999999
            .IsFloatValue = True
            .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            .Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
            .Mask.EditMask = "\d{0,6}(\R.\d{0,2})?"
            .NullText = ""
        End With
    End Sub

    ''' <summary>
    ''' Grid repository-item counterparts of the standalone editors, with the same ranges and masks.
    ''' They set no display format.
    ''' </summary>
    Public Sub ImpostaRiOre(ByVal riOre As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit)
        With riOre
            .Buttons.Clear()
            .MinValue = 0
            .MaxValue = 99
            .IsFloatValue = True
            .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            .Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
            .Mask.EditMask = "\d{0,2}(\R.\d{0,2})?"
            .NullText = ""
        End With
    End Sub

    Public Sub ImpostaRiSpese(ByVal riSpese As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit)
        With riSpese
            .Buttons.Clear()
            .MinValue = 0
            .MaxValue = 999999
            .IsFloatValue = True
            .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            .Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
            .Mask.EditMask = "\d{0,6}(\R.\d{0,2})?"
            .NullText = ""
        End With
    End Sub

    Public Sub ImpostaRiForniture(ByVal riForniture As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit)
        With riForniture
            .Buttons.Clear()
            .MinValue = 0
            .MaxValue = 999999
            .IsFloatValue = True
            .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            .Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
            .Mask.EditMask = "\d{0,6}(\R.\d{0,2})?"
            .NullText = ""
        End With
    End Sub


    ''' <summary>
    ''' Configures a grid column's lookup the same way ImpostaDxVoci configures a standalone editor,
    ''' with a fresh sorted view over the entries for Modo.
    ''' </summary>
    Public Sub ImpostaRiVoce(ByVal Modo As enModo, ByVal riVoce As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, _
    ByVal TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles)
        With riVoce
            .DisplayMember = "Nome"
            .ValueMember = "ID"
            .Columns.Clear()
            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome"))
            .ShowHeader = False
            .ShowFooter = False
            Dim dv As New DataView(dtVoci(Modo))
            dv.Sort = "Nome"
            .DataSource = dv
            .NullText = "(select)"
            .DropDownRows = 20
            .TextEditStyle = TextEditStyle
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        End With
    End Sub

    ''' <summary>
    ''' Uses the same lookup setup as ImpostaRiVoce, but bound to the category table for Modo.
    ''' </summary>
    Public Sub ImpostaRiCategoria(ByVal Modo As enModo, ByVal riCategoria As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, _
    ByVal TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles)
        With riCategoria
            .DisplayMember = "Nome"
            .ValueMember = "ID"
            .Columns.Clear()
            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome"))
            .ShowHeader = False
            .ShowFooter = False
            Dim dv As New DataView(dtCategoria(Modo))
            dv.Sort = "Nome"
            .DataSource = dv
            .NullText = "(select)"
            .DropDownRows = 20
            .TextEditStyle = TextEditStyle
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        End With
    End Sub

    Private Sub ImpostaRiCercaVoce(ByVal Modo As enModo, ByVal riVoce As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, _
       ByVal TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles)
        With riVoce
            .DisplayMember = "Nome"
            .ValueMember = "ID"
            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome"))
            .ShowHeader = False
            .ShowFooter = False
            Dim dv As New DataView(dtVoci(Modo))
            dv.Sort = "Nome"
            .DataSource = dv
            .NullText = "(select)"
            .DropDownRows = 20
            .TextEditStyle = TextEditStyle
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        End With
    End Sub

    ''' <summary>
    ''' The list grids are refreshed first. The MDI children are then copied into a separate list
    ''' before any Requery, so forms that open or close during Requery or PostImposta do not change
    ''' the collection being enumerated. Children that are not VistaBase are skipped, and
    ''' PostImposta runs only when EseguiImposta is True.
    ''' </summary>
    Public Sub RefreshTutto(Optional ByVal EseguiImposta As Boolean = False)
        Dim frm As Form

        RefreshVoci()

        Dim al As New ArrayList

        For Each frm In My.Application.OpenForms
            If frm.IsMdiChild Then
                al.Add(frm)
            End If
        Next

        Dim v As VistaBase

        FM.WaitForm.Mostra()
        For i As Integer = 0 To al.Count - 1
            v = TryCast(al.Item(i), VistaBase)
            If Not v Is Nothing Then
                v.Requery()
                If EseguiImposta Then
                    v.PostImposta()
                End If
            End If
        Next
        FM.WaitForm.Nascondi()
    End Sub

    Public Sub RefreshVoci()
        ' RefreshData redraws each of the five list grids from the data already in memory and does
        ' not reload anything from the database.
        FM.ElencoDIP.GridView1.RefreshData()
        FM.ElencoCEN.GridView1.RefreshData()
        FM.ElencoASS.GridView1.RefreshData()
        FM.ElencoSPE.GridView1.RefreshData()
        FM.ElencoFOR.GridView1.RefreshData()
    End Sub

    ''' <summary>
    ''' Export asks for its options first, saves through a file dialog and then opens the exported
    ''' file. The PDF's application property is set as well.
    ''' </summary>
    Public Sub ImpostaExportOptions(ByVal Opzioni As DevExpress.XtraPrinting.ExportOptions)
        With Opzioni
            .PrintPreview.ShowOptionsBeforeExport = True
            .Pdf.DocumentOptions.Application = "Calsano"
            .PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            .PrintPreview.ActionAfterExport = DevExpress.XtraPrinting.ActionAfterExport.Open
        End With
    End Sub

    ''' <summary>
    ''' Given the registration kind and the mode of the view it is seen from, returns the mode on
    ''' the other side. Example: Dipendenti with "P" gives Center, and Center with "P" gives
    ''' Dipendenti. For Assenze, Spese and Forniture, Tipo is ignored. A pair not listed, such as
    ''' Dipendenti with "F", reaches no Return, so the function gives enModo's default value of 0.
    ''' </summary>
    Public Function ModoControparte(ByVal Tipo As String, ByVal ModoPrincipale As enModo) As enModo
        Select Case ModoPrincipale
            Case enModo.Dipendenti
                If Tipo = "P" Then Return enModo.Center
                If Tipo = "A" Then Return enModo.Assenze
                If Tipo = "S" Then Return enModo.Spese
            Case enModo.Center
                If Tipo = "P" Then Return enModo.Dipendenti
                If Tipo = "F" Then Return enModo.Forniture
            Case enModo.Assenze
                Return enModo.Dipendenti
            Case enModo.Spese
                Return enModo.Dipendenti
            Case enModo.Forniture
                Return enModo.Center
        End Select
    End Function

    ''' <summary>
    ''' Maps a mode to its shared entries table; any value outside the five cases returns Nothing.
    ''' </summary>
    Public Function dtVoci(ByVal Modo As enModo) As System.Data.DataTable
        dtVoci = Nothing
        Select Case Modo
            Case enModo.Dipendenti
                dtVoci = dtDIP
            Case enModo.Center
                dtVoci = dtCEN
            Case enModo.Assenze
                dtVoci = dtASS
            Case enModo.Spese
                dtVoci = dtSPE
            Case enModo.Forniture
                dtVoci = dtFOR
        End Select
    End Function

    ''' <summary>
    ''' Maps a mode to its shared category table; any value outside the five cases returns Nothing.
    ''' </summary>
    Public Function dtCategoria(ByVal Modo As enModo) As System.Data.DataTable
        dtCategoria = Nothing
        Select Case Modo
            Case enModo.Dipendenti
                dtCategoria = dtCAT_DIP
            Case enModo.Center
                dtCategoria = dtCAT_CEN
            Case enModo.Assenze
                dtCategoria = dtCAT_ASS
            Case enModo.Spese
                dtCategoria = dtCAT_SPE
            Case enModo.Forniture
                dtCategoria = dtCAT_FOR
        End Select
    End Function

    ''' <summary>
    ''' Dipendenti fills the principal editor for P, A and S, and Center fills it for F; the other
    ''' mode of each kind goes to the counterpart. Example: Tipo "P" with Modo Center sets
    ''' dxControparte. Any pair not listed leaves both editors unchanged.
    ''' </summary>
    Public Sub ImpostaPrincipaleControparte(ByVal f As frmAggiungiRegistrazioni, ByVal Tipo As String, ByVal Modo As enModo, ByVal Value As Object)
        Select Case Tipo
            Case "P"
                If Modo = enModo.Dipendenti Then f.dxPrincipale.EditValue = Value
                If Modo = enModo.Center Then f.dxControparte.EditValue = Value
            Case "A"
                If Modo = enModo.Dipendenti Then f.dxPrincipale.EditValue = Value
                If Modo = enModo.Assenze Then f.dxControparte.EditValue = Value
            Case "S"
                If Modo = enModo.Dipendenti Then f.dxPrincipale.EditValue = Value
                If Modo = enModo.Spese Then f.dxControparte.EditValue = Value
            Case "F"
                If Modo = enModo.Center Then f.dxPrincipale.EditValue = Value
                If Modo = enModo.Forniture Then f.dxControparte.EditValue = Value
        End Select
    End Sub

End Module
