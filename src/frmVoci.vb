' Adds or edits rows of one of five tables, chosen by Modo, working on DT, a private copy of the
' shared table Com.dtVoci(Modo). On load it copies the rows whose ID is in IDs into DT and binds
' the editors, navigator and error provider through BS. When no row matches, it appends a blank
' row. The OK and save-and-new buttons check only the current row, through ConvalidaRigaCorrente
' and ConvalidaNome. Salva then writes DT to the database in one transaction and merges it back
' into the shared table.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils


Public Class frmVoci
    ''' <summary>
    ''' Has the same schema as Com.dtVoci(Modo); edits stay here until Salva merges them, so
    ''' cancelling leaves the shared table untouched.
    ''' </summary>
    Private WithEvents DT As DataTable

    'NOTE:
    '
    'Tabelle interessate:
    'Dipendenti
    'Center
    'Assenze
    'Spese
    'Forniture
    '--------------------------------------------------------------
    Private IDs As String       'Contiene l'elenco degli ID selezionati.
    ''' <summary>
    ''' Picks the title, icon, category list, shown controls and the database table Salva writes to.
    ''' </summary>
    Private Modo As Enumeratori.enModo
    ''' <summary>
    ''' Every editor, the navigator and the error provider share this source, so its Current row is
    ''' the one being edited and validated.
    ''' </summary>
    Private WithEvents BS As New BindingSource
    Private Navigabile As Boolean
    Private NomeDefault As String


    ''' <summary>
    ''' An empty IDs becomes "-1", which matches no row and makes the form open in add mode. Any
    ''' other IDs value is put straight into an IN filter, so it must be a comma-separated list of
    ''' IDs.
    ''' </summary>
    Public Sub New(ByVal Modo As Enumeratori.enModo, _
                    ByVal IDs As String, _
                    ByVal Navigabile As Boolean, _
                    Optional ByVal NomeDefault As String = "")

        InitializeComponent()

        StartPosition = FormStartPosition.CenterScreen

        'ID delle voci selezionate
        If IDs.Length = 0 Then
            Me.IDs = "-1"
        Else
            Me.IDs = IDs
        End If

        Me.Navigabile = False
        Me.Modo = Modo
        Me.NomeDefault = NomeDefault

        ' Save-and-new is offered only when no default name is given.
        cmdSalva_e_Nuovo.Visible = (NomeDefault = "")
    End Sub

    Private Sub frmVoci_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' "-1" is the add-mode marker set by the constructor.
        If IDs = "-1" Then
            Me.Text = My.Resources.s_Aggiungi
        Else
            Me.Text = My.Resources.s_Modifica
        End If

        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                Me.Text &= " (" & My.Resources.s_DIPENDENTI & ")"
                Me.Icon = System.Drawing.Icon.FromHandle(New Bitmap(My.Resources.img_QUADRATO_AZZURRO).GetHicon())
                ' Only Dipendenti and Center add images to ImageCollection1; the other modes add
                ' none.
                With ImageCollection1
                    .AddImage(My.Resources.img_QUADRATO_AZZURRO)
                    .AddImage(My.Resources.img_QUADRATO_AZZURRO_SPENTO)
                End With


            Case Enumeratori.enModo.Center
                Me.Text &= " (" & My.Resources.s_CENTERS & ")"
                Me.Icon = System.Drawing.Icon.FromHandle(New Bitmap(My.Resources.img_QUADRATO_GIALLO).GetHicon())
                With ImageCollection1
                    .AddImage(My.Resources.img_QUADRATO_GIALLO)
                    .AddImage(My.Resources.img_QUADRATO_GIALLO_SPENTO)
                End With

            Case Enumeratori.enModo.Assenze
                Me.Text &= " (" & My.Resources.s_VOCI_ASSENZA & ")"
                Me.Icon = System.Drawing.Icon.FromHandle(New Bitmap(My.Resources.img_QUADRATO_ROSSO).GetHicon())
            Case Enumeratori.enModo.Spese
                Me.Text &= " (" & My.Resources.s_VOCI_SPESA & ")"
                Me.Icon = System.Drawing.Icon.FromHandle(New Bitmap(My.Resources.img_QUADRATO_VERDE).GetHicon())
            Case Enumeratori.enModo.Forniture
                Me.Text &= " (" & My.Resources.s_VOCI_FORNITURA & ")"
                Me.Icon = System.Drawing.Icon.FromHandle(New Bitmap(My.Resources.img_QUADRATO_ARANCIONE).GetHicon())
        End Select


        With dxCategoria.Properties
            .DisplayMember = "Nome"
            .ValueMember = "ID"

            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome"))
            .ShowHeader = False
            .ShowFooter = False
            .DropDownRows = 10

            ' The lookup lists Com.dtCategoria(Modo) sorted by name, shows Nome and stores ID into
            ' the bound IDCategoria column.
            Dim VistaCategoria As New DataView(Com.dtCategoria(Modo))
            VistaCategoria.Sort = "Nome"

            .DataSource = VistaCategoria
            .NullText = "(select)"
            .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        End With

        ' Clone copies only the schema, so DT starts empty.
        DT = Com.dtVoci(Modo).Clone

        Dim DR As DataRow

        ' ImportRow keeps each row's state, and AcceptChanges then marks it Unchanged, so only
        ' later user edits reach Salva. For example, IDs "3,7" imports two Unchanged rows.
        For Each DR In Com.dtVoci(Modo).Select("ID IN(" & IDs & ")")
            DT.ImportRow(DR)
            DT.AcceptChanges()
        Next

        ' New rows take ID values starting at Cos.AutoIncrementSeed.
        DT.Columns.Item("ID").AutoIncrementSeed = Cos.AutoIncrementSeed

        'VALORI AL MOMENTO DI INSERIMENTO
        If NomeDefault <> "" Then
            ' Default values apply only to rows added afterwards, such as the blank row below and
            ' the row from save-and-new.
            DT.Columns("Nome").DefaultValue = NomeDefault
        End If

        If Modo = Enumeratori.enModo.Dipendenti Or Modo = Enumeratori.enModo.Center Then
            DT.Columns("Attivo").DefaultValue = True
        End If

        ' Every new row starts with category ID 1.
        DT.Columns("IDCategoria").DefaultValue = 1

        'Imposta la lunghezza massima a video (per evitare l’inserimento di dati troppo
        'lunghi) secondo la definizione della tabella di Access.
        dxNome.Properties.MaxLength = DT.Columns("Nome").MaxLength

        '---------------------
        'GRUPPO SORGENTE DATI
        '---------------------
        BS.DataSource = DT
        BS.Sort = "Nome"
        DataNavigator1.DataSource = BS
        ' The error provider shows the column errors that ConvalidaNome sets on the bound row.
        DxErrorProvider1.DataSource = BS
        '---------------------------
        'GRUPPO BIND DEI CONTROLLI
        '---------------------------
        dxID.DataBindings.Add("EditValue", BS, "ID", False, DataSourceUpdateMode.OnPropertyChanged)
        dxNome.DataBindings.Add("EditValue", BS, "Nome", False, DataSourceUpdateMode.OnPropertyChanged)
        dxCategoria.DataBindings.Add("EditValue", BS, "IDCategoria", False, DataSourceUpdateMode.OnPropertyChanged)
        dxDescrizione.DataBindings.Add("EditValue", BS, "Note", False, DataSourceUpdateMode.OnPropertyChanged)

        ' Only these two modes bind and show the Attivo column.
        If Modo = Enumeratori.enModo.Dipendenti Or Modo = Enumeratori.enModo.Center Then
            dxStato.DataBindings.Add("EditValue", BS, "Attivo", False, DataSourceUpdateMode.OnPropertyChanged)
            lblAttivo.Visible = True
            dxStato.Visible = True
        Else
            lblAttivo.Visible = False
            dxStato.Visible = False

        End If

        ' When no ID matched, for example with IDs "-1", one blank row is added with the defaults
        ' above.
        If BS.Count = 0 Then
            BS.AddNew()
        End If

        DataNavigator1.Visible = Navigabile

    End Sub

    Private Sub BS_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BS.CurrentChanged
        ' Disables the editors when no rows are left.
        Panel1.Enabled = (BS.Count > 0)
    End Sub

    ''' <summary>
    ''' Clears errors on a deleted row so they no longer count toward DT.HasErrors, which Salva
    ''' checks.
    ''' </summary>
    Private Sub DT_RowDeleted(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles DT.RowDeleted
        'se l'utente annulla l'eliminazione direttamente dalla tabella.
        e.Row.ClearErrors()
    End Sub

    Private Sub dxID_FormatEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles dxID.FormatEditValue
        Dim DRV As DataRowView = TryCast(BS.Current, DataRowView)

        If DRV IsNot Nothing AndAlso DRV.IsNew Then
        End If
    End Sub

    ''' <summary>
    ''' Moving, appending or ending an edit first validates the current row. Answering Yes marks the
    ''' click handled, so the user stays on the invalid row. Answering No drops the errors and
    ''' cancels the pending edit before the navigator acts.
    ''' </summary>
    Private Sub DataNavigator1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles DataNavigator1.ButtonClick
        If CurrentDRV() Is Nothing Then
            Exit Sub
        End If

        Select Case e.Button.ButtonType
            Case NavigatorButtonType.First, _
                 NavigatorButtonType.PrevPage, _
                 NavigatorButtonType.Prev, _
                 NavigatorButtonType.Next, _
                 NavigatorButtonType.NextPage, _
                 NavigatorButtonType.Last, _
                 NavigatorButtonType.Append, _
                 NavigatorButtonType.EndEdit
                If Not ConvalidaRigaCorrente() Then
                    If XtraMessageBox.Show("Invalid data.", "Calsano", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        e.Handled = True
                    Else
                        CurrentDRV.Row.ClearErrors()
                        BS.CancelEdit()
                    End If

                End If

            ' The edit is being reverted, so its errors no longer apply.
            Case NavigatorButtonType.CancelEdit
                CurrentDRV.Row.ClearErrors()
        End Select
    End Sub

    Private Function CurrentDRV() As DataRowView
        Return TryCast(BS.Current, DataRowView)
    End Function

    ''' <summary>
    ''' Having no current row counts as valid. Old errors are cleared first, so only the checks in
    ''' this call decide the result. The name is read from the editor rather than from the row, and
    ''' the error provider is refreshed before the row's HasErrors is tested.
    ''' </summary>
    Private Function ConvalidaRigaCorrente() As Boolean

        If CurrentDRV() Is Nothing Then
            Return True
        End If

        CurrentDRV().Row.ClearErrors()

        'RICHIESTO
        ConvalidaNome(dxNome.EditValue)

        DxErrorProvider1.UpdateBinding()

        Return Not CurrentDRV.Row.HasErrors
    End Function

    Private Sub dxNome_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dxNome.Validating
    End Sub

    ''' <summary>
    ''' A value that is Nothing or DBNull, or text that is empty or only spaces, gets the required
    ''' message on Nome. For example, "  " trims to "" and fails, while "A" passes.
    ''' </summary>
    Private Sub ConvalidaNome(ByVal Valore As Object)

        CurrentDRV.Row.SetColumnError("Nome", "")

        If Valore Is Nothing OrElse Valore Is DBNull.Value Then
            'Richiesto
            CurrentDRV.Row.SetColumnError("Nome", My.Resources.s_RICHIESTO)
            Exit Sub
        Else
            Dim Testo As String = Convert.ToString(Valore)
            If Trim(Testo) = "" Then
                'Richiesto
                CurrentDRV.Row.SetColumnError("Nome", My.Resources.s_RICHIESTO)
                Exit Sub
            Else
                'uno o più caratteri
            End If
        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Pushes the editor values into the row before it is checked and before DT.GetChanges is
        ' tested.
        BS.EndEdit()

        'Controlla se la riga corrente è convalidata
        'Other rows could be invalid, however this might be not clear for a user
        'since only the current row is validated automatically 
        If Not ConvalidaRigaCorrente() Then
            XtraMessageBox.Show("Incomplete data", "Calsano")
            Exit Sub
        End If

        ' With no pending changes the form closes without touching the database.
        If (DT.GetChanges Is Nothing) Then
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else

            ' The refresh and close happen only after a successful save; on failure the form stays
            ' open with the row errors shown by Salva.
            If Salva() Then
                Com.RefreshTutto(False)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub



    Private Sub cmdSalva_e_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva_e_Nuovo.Click
        BS.EndEdit()

        'Controlla se la riga corrente è convalidata
        'Other rows could be invalid, however this might be not clear for a user
        'since only the current row is validated automatically 
        If Not ConvalidaRigaCorrente() Then
            XtraMessageBox.Show("Incomplete data", "Calsano")
            Exit Sub
        End If

        ' Follows the same validate-and-save path as OK, but stays open and moves to a fresh row
        ' carrying the defaults set on load.
        If Salva() Then
            Com.RefreshTutto(False)

            ' Mono's BindingSource.AddNew does not move to the new row, so Position is set here.
            BS.Position = BS.IndexOf(BS.AddNew())
            ' Replaces "Edit" with "Add" in the title, since the form is now adding a row.
            Me.Text = Replace(Me.Text, "Edit", "Add")
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when every change in DT was written and committed. If the adapter throws,
    ''' the transaction is rolled back and the exception reaches the caller.
    ''' </summary>
    Public Function Salva() As Boolean
        Dim Salvato As Boolean = False
        Dim daVoci As New OleDb.OleDbDataAdapter("", Com.CN)
        Dim TransactionVoci As OleDb.OleDbTransaction

        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                daVoci.SelectCommand.CommandText = "select * from Dipendenti"
            Case Enumeratori.enModo.Center
                daVoci.SelectCommand.CommandText = "select * from Center"
            Case Enumeratori.enModo.Assenze
                daVoci.SelectCommand.CommandText = "select * from Assenze"
            Case Enumeratori.enModo.Spese
                daVoci.SelectCommand.CommandText = "select * from Spese"
            Case Enumeratori.enModo.Forniture
                daVoci.SelectCommand.CommandText = "select * from Forniture"
        End Select

        AddHandler daVoci.RowUpdated, AddressOf Com.da_RowUpdated

        ' The builder derives the insert, update and delete commands from the select statement.
        ' Brackets quote the table and column names. OverwriteChanges makes update and delete
        ' match rows by key only, and SetAllValues False makes an update write only the changed
        ' columns.
        Dim CBVoci As New OleDb.OleDbCommandBuilder(daVoci)
        CBVoci.QuotePrefix = "["
        CBVoci.QuoteSuffix = "]"
        CBVoci.ConflictOption = ConflictOption.OverwriteChanges
        CBVoci.SetAllValues = False

        'Accetta le modifiche del dataset dopo quelle fatte nel database.
        daVoci.AcceptChangesDuringUpdate = False

        'Si ferma alla prima riga che s'incontra con un errore
        daVoci.ContinueUpdateOnError = False

        daVoci.InsertCommand = CBVoci.GetInsertCommand
        daVoci.UpdateCommand = CBVoci.GetUpdateCommand
        daVoci.DeleteCommand = CBVoci.GetDeleteCommand

        ' Needs Com.CN to be open. Each generated command must join the transaction, or it would
        ' fail on a connection with an open transaction.
        TransactionVoci = Com.CN.BeginTransaction

        daVoci.InsertCommand.Transaction = TransactionVoci
        daVoci.UpdateCommand.Transaction = TransactionVoci
        daVoci.DeleteCommand.Transaction = TransactionVoci

        Try
            daVoci.Update(DT)
        Catch
            TransactionVoci.Rollback()
            Throw
        End Try

        ' Commits only when no row carries an error; otherwise nothing written in this call is
        ' kept.
        If Not DT.HasErrors Then
            TransactionVoci.Commit()

            ' AcceptChangesDuringUpdate is False, so DT still holds its row states here. Merge
            ' with preserveChanges False copies DT's values over the shared rows. Accepting
            ' changes in both tables then stops a second save from resending the same rows.
            Com.dtVoci(Modo).BeginLoadData()
            Com.dtVoci(Modo).Merge(DT, False)
            Com.dtVoci(Modo).AcceptChanges()
            Com.dtVoci(Modo).EndLoadData()

            DT.AcceptChanges()
            Salvato = True
        Else
            TransactionVoci.Rollback()

            Dim drv As DataRowView
            ' Shows one message per row with errors, moving to each row first, so the position
            ' ends on the last such row.
            For Each drv In BS.List
                If drv.Row.HasErrors Then
                    BS.Position = BS.IndexOf(drv)
                    XtraMessageBox.Show(drv.Row.RowError, "Calsano")
                End If
            Next

        End If

        Return Salvato
    End Function

    Private Sub cmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        ' Opens help for this form using the help ID "100032".
        Com.Aiuto(Me, "100032")
    End Sub
End Class
