' Dialog that adds one record to the Registrazioni table. The record kind comes from the Tipo code
' passed to the constructor: "P" for presences, "A" for absences, "S" for expenses, "F" for
' supplies. Load configures the labels, colours, lookup sources and how many number fields show
' for that kind. Convalida then checks the input, and Salva inserts the row inside a transaction
' on the shared connection CN. The grid button instead hands an unsaved row to frmRegistrazioni,
' and the lookup buttons open frmVoci so a missing entry can be created and the list reloaded.
#Region "Option"
Option Explicit On
#End Region

#Region "Imports"
Imports System.Data.OleDb
#End Region

''' <summary>
''' Each instance handles a single Tipo, fixed at construction. Every Select Case in the class
''' branches on it, so a Tipo outside "P", "A", "S" and "F" leaves the designer defaults and saves
''' no kind-specific columns.
''' </summary>
Public Class frmAggiungiRegistrazioni

#Region "Dichiarazioni"
    ''' <summary>
    ''' Record kind code. It is written to the Tipo column and also filters the notes suggestions.
    ''' </summary>
    Dim Tipo As String
    ''' <summary>
    ''' When False, OK closes the dialog with DialogResult.OK without writing anything, so the
    ''' caller can act on the entered values instead.
    ''' </summary>
    Dim SalvaSuDB As Boolean
#End Region

#Region "New"
    ''' <summary>
    ''' InitializeComponent runs before the fields are stored. Load runs later, so both values are
    ''' already set when the controls are configured.
    ''' </summary>
    Public Sub New(ByVal Tipo As String, ByVal SalvaSuDB As Boolean)
        InitializeComponent()

        Me.Tipo = Tipo
        Me.SalvaSuDB = SalvaSuDB
    End Sub
#End Region

#Region "Load"
    Private Sub frmAggiungiRegistrazioni_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' A date already set on the control is kept, and only an empty editor defaults to today.
        If dxData.EditValue Is Nothing OrElse dxData.EditValue Is System.DBNull.Value Then
            dxData.EditValue = Today
        End If

        lblNote.Text = My.Resources.s_NOTE & ":"

        ' Notes suggestions depend only on Tipo, so they are loaded once here and reloaded after
        ' each "save and new".
        ImpostaDxNote()

        ' In every case dxPrincipale and dxControparte are bound to lookups, their second button
        ' gets a tooltip and the number labels are set. Only "P" keeps all three number editors
        ' visible; the other kinds hide the second and third.
        Select Case Tipo
            '------------------------------
            '--- PRESENZE
            '------------------------------
            Case "P"
                Me.Text = "Add (" & My.Resources.s_PRESENZE & ")"

                lblTitolo.Text = "Add " & My.Resources.s_PRESENZE

                PanelControl1.Appearance.BackColor = ColorePresenze1
                PanelControl1.Appearance.BackColor2 = ColorePresenze2

                ' Presence rows link an employee (principal) to a center (counterpart), matching
                ' the IDDipendente and IDCenter columns that Salva fills.
                ImpostaDxVoci(enModo.Dipendenti, dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)
                ImpostaDxVoci(enModo.Center, dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)

                dxPrincipale.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_DIPENDENTE)
                dxControparte.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_CENTER)

                lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                lblControparte.Text = My.Resources.s_CENTER & ":"

                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_GIALLO

                ' The three hour labels come from the preferences, so the visible captions for
                ' Ore1 to Ore3 can be renamed without changing this form.
                lblNumero1.Text = Preferenze.TipoOre1 & ":"
                lblNumero2.Text = Preferenze.TipoOre2 & ":"
                lblNumero3.Text = Preferenze.TipoOre3 & ":"

                ImpostaDxOre(dxNumero1)
                ImpostaDxOre(dxNumero2)
                ImpostaDxOre(dxNumero3)

                '------------------------------
                '--- ASSENZE
                '------------------------------
            Case "A"
                Me.Text = "Add (" & My.Resources.s_ASSENZE & ")"

                lblTitolo.Text = "Add " & My.Resources.s_ASSENZE

                PanelControl1.Appearance.BackColor = ColoreAssenze1
                PanelControl1.Appearance.BackColor2 = ColoreAssenze2

                ImpostaDxVoci(enModo.Dipendenti, dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)
                ImpostaDxVoci(enModo.Assenze, dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)

                dxPrincipale.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_DIPENDENTE)
                dxControparte.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_VOCE_ASSENZA)

                lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                lblControparte.Text = My.Resources.s_VOCE_ASSENZA & ":"

                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_ROSSO

                lblNumero1.Text = My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre & ":"
                lblNumero2.Visible = False
                lblNumero3.Visible = False

                ImpostaDxOre(dxNumero1)
                dxNumero2.Visible = False
                dxNumero3.Visible = False

                '------------------------------
                '--- SPESE
                '------------------------------
            Case "S"
                Me.Text = "Add (" & My.Resources.s_SPESE & ")"

                lblTitolo.Text = "Add " & My.Resources.s_SPESE

                PanelControl1.Appearance.BackColor = ColoreSpese1
                PanelControl1.Appearance.BackColor2 = ColoreSpese2

                ImpostaDxVoci(enModo.Dipendenti, dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)
                ImpostaDxVoci(enModo.Spese, dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)

                dxPrincipale.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_DIPENDENTE)
                dxControparte.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_VOCE_SPESA)

                lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                lblControparte.Text = My.Resources.s_VOCE_SPESA & ":"

                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_VERDE

                lblNumero1.Text = My.Resources.s_SPESE & " " & Preferenze.SimboloValuta & ":"
                lblNumero2.Visible = False
                lblNumero3.Visible = False

                ImpostaDxSpese(dxNumero1)
                dxNumero2.Visible = False
                dxNumero3.Visible = False

                '------------------------------
                '--- FORNITURE
                '------------------------------
            Case "F"
                Me.Text = "Add (" & My.Resources.s_FORNITURE & ")"

                lblTitolo.Text = "Add " & My.Resources.s_FORNITURE

                PanelControl1.Appearance.BackColor = ColoreForniture1
                PanelControl1.Appearance.BackColor2 = ColoreForniture2

                ' Supplies are the only kind whose principal lookup is a center instead of an
                ' employee. Salva and dxVoce_ButtonClick follow the same mapping.
                ImpostaDxVoci(enModo.Center, dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)
                ImpostaDxVoci(enModo.Forniture, dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)

                dxPrincipale.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_CENTER)
                dxControparte.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_VOCE_FORNITURA)

                lblPrincipale.Text = My.Resources.s_CENTER & ":"
                lblControparte.Text = My.Resources.s_VOCE_FORNITURA & ":"

                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_GIALLO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_ARANCIONE

                lblNumero1.Text = My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta & ":"
                lblNumero2.Visible = False
                lblNumero3.Visible = False

                ImpostaDxForniture(dxNumero1)
                dxNumero2.Visible = False
                dxNumero3.Visible = False
        End Select
    End Sub
#End Region

#Region "Metodi"
    ''' <summary>
    ''' Fills the notes combo with the distinct notes already used for this Tipo, so earlier texts
    ''' can be picked again.
    ''' </summary>
    Private Sub ImpostaDxNote()
        Dim da As OleDbDataAdapter
        Dim sSQL As String
        Dim dt As New DataTable

        ' GROUP BY on the only selected column returns each distinct note once, including a single
        ' null group when some rows have no note.
        sSQL = "Select Note FROM Registrazioni Where Tipo=? GROUP BY Note"

        da = New OleDbDataAdapter(sSQL, CN)
        da.SelectCommand.Parameters.AddWithValue("Tipo", If(Tipo, ""))
        ' AddWithKey makes Fill load column metadata, so the MaxLength read below reflects the
        ' database column length and the editor cannot accept a longer note.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        da.Fill(dt)

        With dxNote.Properties
            .MaxLength = dt.Columns("Note").MaxLength
            .Items.Clear()

            For Each r As DataRow In dt.Rows
                ' Null and blank notes are skipped, so the combo lists only real text.
                If r("Note") IsNot System.DBNull.Value AndAlso Trim(r("Note")) <> "" Then
                    .Items.Add(r("Note").ToString)
                End If
            Next

            .Sorted = True
            ' Standard style keeps the combo editable, so a new note can be typed as well as
            ' picked.
            .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        End With
    End Sub
#End Region

#Region "Save"
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Nothing is saved or closed while a required value is missing; Convalida has already
        ' shown the message.
        If Not Convalida() Then Exit Sub

        If SalvaSuDB Then
            ' Refresh happens only when the insert committed; a False from Salva skips it.
            If Salva() Then
                ' Refresh degli Objects
                RefreshTutto(False)
            End If
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the dialog open after a successful insert so several records can be entered in a row.
    ''' </summary>
    Private Sub cmdSalva_e_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva_e_Nuovo.Click
        If Not Convalida() Then Exit Sub
        If Salva() Then
            ' Refresh degli Objects
            RefreshTutto(False)

            ' Cancello la voce di controparte e le ore, così si può inserire una nuova registrazione per lo stesso dipendente/center o per futuri dipendenti/center
            dxControparte.EditValue = System.DBNull.Value
            ' Date and principal are left as they are, so the next record reuses them.
            dxNumero1.EditValue = System.DBNull.Value
            dxNumero2.EditValue = System.DBNull.Value
            dxNumero3.EditValue = System.DBNull.Value
            dxNote.EditValue = System.DBNull.Value

            ' Reloading picks up the note just saved, so it is offered in the suggestions for the
            ' next record.
            ImpostaDxNote()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the insert committed. It returns False when the limit check stops it
    ''' or when the updated table reports row errors. Any exception from the update is rethrown
    ''' after the rollback.
    ''' </summary>
    Public Function Salva() As Boolean
        ' Blocco l'utente se ha superato il limite massimo di registrazioni per la versione trial
        If LimiteTrialOltrepassato() Then Return False

        Dim Success As Boolean = False
        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        Dim cmb As OleDbCommandBuilder
        Dim r As DataRow
        Dim tx As OleDbTransaction

        da = New OleDbDataAdapter("select * from Registrazioni", CN)
        dt = New DataTable
        ' FillSchema loads only the column definitions, not existing data, so dt holds just the
        ' new row and the update issues exactly one INSERT.
        da.FillSchema(dt, SchemaType.Source)
        ' Sets the seed for the local ID value of the new row before any row is created.
        dt.Columns("ID").AutoIncrementSeed = Cos.AutoIncrementSeed
        ' The RowUpdated handler runs for the inserted row during da.Update below.
        AddHandler da.RowUpdated, AddressOf da_RowUpdated
        cmb = New OleDbCommandBuilder(da)
        cmb.QuotePrefix = "["
        cmb.QuoteSuffix = "]"
        ' With OverwriteChanges the generated UPDATE and DELETE match rows by primary key only.
        ' SetAllValues False makes UPDATE set only changed columns.
        cmb.ConflictOption = ConflictOption.OverwriteChanges
        cmb.SetAllValues = False
        ' With AcceptChangesDuringUpdate False the row keeps its Added state after Update. With
        ' ContinueUpdateOnError False the first failing row raises an exception instead of only
        ' being flagged.
        da.AcceptChangesDuringUpdate = False
        da.ContinueUpdateOnError = False

        da.InsertCommand = cmb.GetInsertCommand
        da.UpdateCommand = cmb.GetUpdateCommand
        da.DeleteCommand = cmb.GetDeleteCommand

        ' CN must already be open here. Every generated command gets the transaction because a
        ' command on a connection with a pending transaction has to be enlisted in it.
        tx = CN.BeginTransaction
        da.InsertCommand.Transaction = tx
        da.UpdateCommand.Transaction = tx
        da.DeleteCommand.Transaction = tx

        r = dt.NewRow()
        r.Item("Tipo") = Tipo
        r.Item("Data") = dxData.EditValue

        ' Each kind fills only its own foreign keys and amount column; the other kind-specific
        ' columns stay at their schema defaults.
        Select Case Tipo
            Case "P"
                ' Dipendente e Center
                r.Item("IDDipendente") = dxPrincipale.EditValue
                r.Item("IDCenter") = dxControparte.EditValue
                ' Ore
                r.Item("Ore1") = zn(dxNumero1.EditValue)            ' Ore Normali
                r.Item("Ore2") = zn(dxNumero2.EditValue)            ' Ore Eccezionali
                r.Item("Ore3") = zn(dxNumero3.EditValue)            ' Ore Straordinarie

                ' The stored hour values are read back as numbers so the total can be computed
                ' from what will actually be saved.
                Dim t1 As Double = nz(r.Item("Ore1"))
                Dim t2 As Double = nz(r.Item("Ore2"))
                Dim t3 As Double = nz(r.Item("Ore3"))

                ' Totale Ore
                Dim t As Double = t1 + t2 + t3
                ' A zero total is stored as null instead of 0, for example when every hour field
                ' is empty. Ore1 = 8, Ore2 = 2 and Ore3 empty give Presenze = 10.
                If t = 0 Then
                    r.Item("Presenze") = System.DBNull.Value
                Else
                    r.Item("Presenze") = t
                End If
            Case "A"
                ' Dipendente
                r.Item("IDDipendente") = dxPrincipale.EditValue
                ' Assenza
                r.Item("IDAssenza") = dxControparte.EditValue
                ' Quantità
                r.Item("Assenze") = zn(dxNumero1.EditValue)
            Case "S"
                ' Dipendente
                r.Item("IDDipendente") = dxPrincipale.EditValue
                ' Spesa
                r.Item("IDSpesa") = dxControparte.EditValue
                ' Importo
                r.Item("Spese") = zn(dxNumero1.EditValue)
            Case "F"
                ' Center
                r.Item("IDCenter") = dxPrincipale.EditValue
                ' Fornitura
                r.Item("IDFornitura") = dxControparte.EditValue
                ' Importo
                r.Item("Forniture") = zn(dxNumero1.EditValue)
        End Select

        ' Note is copied as entered, so an empty combo passes its empty EditValue through.
        r.Item("Note") = dxNote.EditValue
        dt.Rows.Add(r)

        Try
            ' The single Added row makes Update execute InsertCommand inside the transaction.
            da.Update(dt)
        Catch
            tx.Rollback()
            Throw
        End Try
        ' When Update throws, the transaction is rolled back above and the exception goes on to the caller.
        If Not dt.HasErrors Then
            tx.Commit()
            Return True
        Else
            tx.Rollback()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Shows one generic message and stops at the first missing value: date, then principal, then
    ''' counterpart, then the amounts.
    ''' </summary>
    Public Function Convalida() As Boolean
        ' Controlla la compilazione di tutti i dati obbligatori
        ' Controlla la validità di tutti i dati compilati

        If dxData.EditValue Is Nothing OrElse dxData.EditValue Is System.DBNull.Value Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Incomplete data", "Calsano")
            Return False
        End If
        If dxPrincipale.EditValue Is Nothing OrElse dxPrincipale.EditValue Is System.DBNull.Value Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Incomplete data", "Calsano")
            Return False
        End If
        If dxControparte.EditValue Is Nothing OrElse dxControparte.EditValue Is System.DBNull.Value Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Incomplete data", "Calsano")
            Return False
        End If

        If Tipo = "P" Then
            ' For presences one non-zero hour field is enough. For example Ore1 empty, Ore2 = 0
            ' and Ore3 = 4 passes, but all three empty or zero fails.
            If (dxNumero1.EditValue Is Nothing OrElse dxNumero1.EditValue Is System.DBNull.Value OrElse dxNumero1.EditValue = 0) AndAlso (dxNumero2.EditValue Is Nothing OrElse dxNumero2.EditValue Is System.DBNull.Value OrElse dxNumero2.EditValue = 0) AndAlso (dxNumero3.EditValue Is Nothing OrElse dxNumero3.EditValue Is System.DBNull.Value OrElse dxNumero3.EditValue = 0) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Incomplete data", "Calsano")
                Return False
            End If
        Else
            ' The other kinds use only the first number editor, which must be non-empty and
            ' non-zero.
            If (dxNumero1.EditValue Is Nothing OrElse dxNumero1.EditValue Is System.DBNull.Value OrElse dxNumero1.EditValue = 0) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Incomplete data", "Calsano")
                Return False
            End If
        End If

        Return True
    End Function
#End Region

#Region "Varie"
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A typed 0 in any of the three number editors is turned into null. An entered zero is
    ''' therefore stored as empty and treated as missing by Convalida.
    ''' </summary>
    Private Sub dxNumeri_ParseEditValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles dxNumero3.ParseEditValue, dxNumero2.ParseEditValue, dxNumero1.ParseEditValue
        If e.Value Is Nothing OrElse e.Value Is System.DBNull.Value OrElse e.Value = 0 Then
            e.Value = System.DBNull.Value
            e.Handled = True
        End If
    End Sub
#End Region

#Region "Griglia"
    ''' <summary>
    ''' Switches to entering through the grid form, carrying over what has already been typed in
    ''' this dialog.
    ''' </summary>
    Private Sub cmdModoGriglia_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdModoGriglia.Click
        ' Sposto la Maschera verso l'alto, per nasconderla dalla vista
        Me.Top = 0 - (Me.Height * 2)

        ' Istanzio il DataTable dove vado a inserire le registrazioni
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("Select * from Registrazioni", CN)
        ' FillSchema gives the table the Registrazioni columns, so NewRow has every field. The row
        ' is never added to the table or saved here.
        da.FillSchema(dt, SchemaType.Source)

        Dim r As DataRow = dt.NewRow
        ' IIf maps only Nothing to null; a DBNull already in the editor passes through unchanged.
        r.Item("Data") = IIf(dxData.EditValue Is Nothing, System.DBNull.Value, dxData.EditValue)

        ' Only the fields of the current kind are copied. Tipo itself is not set on the row but
        ' passed separately to frmRegistrazioni.
        Select Case Tipo
            Case "P"
                ' Dipendente e Center
                r.Item("IDDipendente") = IIf(dxPrincipale.EditValue Is Nothing, System.DBNull.Value, dxPrincipale.EditValue)
                r.Item("IDCenter") = IIf(dxControparte.EditValue Is Nothing, System.DBNull.Value, dxControparte.EditValue)

                r.Item("Ore1") = IIf(dxNumero1.EditValue Is Nothing, System.DBNull.Value, dxNumero1.EditValue)
                r.Item("Ore2") = IIf(dxNumero2.EditValue Is Nothing, System.DBNull.Value, dxNumero2.EditValue)
                r.Item("Ore3") = IIf(dxNumero3.EditValue Is Nothing, System.DBNull.Value, dxNumero3.EditValue)

                r.Item("Note") = IIf(dxNote.EditValue Is Nothing, System.DBNull.Value, dxNote.EditValue)
            Case "A"
                r.Item("IDDipendente") = IIf(dxPrincipale.EditValue Is Nothing, System.DBNull.Value, dxPrincipale.EditValue)
                r.Item("IDAssenza") = IIf(dxControparte.EditValue Is Nothing, System.DBNull.Value, dxControparte.EditValue)

                r.Item("Assenze") = IIf(dxNumero1.EditValue Is Nothing, System.DBNull.Value, dxNumero1.EditValue)

                r.Item("Note") = IIf(dxNote.EditValue Is Nothing, System.DBNull.Value, dxNote.EditValue)
            Case "S"
                r.Item("IDDipendente") = IIf(dxPrincipale.EditValue Is Nothing, System.DBNull.Value, dxPrincipale.EditValue)
                r.Item("IDSpesa") = IIf(dxControparte.EditValue Is Nothing, System.DBNull.Value, dxControparte.EditValue)

                r.Item("Spese") = IIf(dxNumero1.EditValue Is Nothing, System.DBNull.Value, dxNumero1.EditValue)

                r.Item("Note") = IIf(dxNote.EditValue Is Nothing, System.DBNull.Value, dxNote.EditValue)
            Case "F"
                ' Center
                r.Item("IDCenter") = IIf(dxPrincipale.EditValue Is Nothing, System.DBNull.Value, dxPrincipale.EditValue)
                r.Item("IDFornitura") = IIf(dxControparte.EditValue Is Nothing, System.DBNull.Value, dxControparte.EditValue)

                r.Item("Forniture") = IIf(dxNumero1.EditValue Is Nothing, System.DBNull.Value, dxNumero1.EditValue)

                r.Item("Note") = IIf(dxNote.EditValue Is Nothing, System.DBNull.Value, dxNote.EditValue)
        End Select


        Dim f As New frmRegistrazioni("", Tipo, r)
        f.ShowDialog()

        ' Closing after the grid dialog returns means this dialog never saves anything on this
        ' path.
        Me.Close()
    End Sub
#End Region

#Region "Aiuto"
    Private Sub cmdAiuto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        Aiuto(Me, "100029")
    End Sub
#End Region

    ''' <summary>
    ''' Shared by both lookups. The glyph button opens the new-entry form for the lookup that was
    ''' clicked and reloads it when an entry is added.
    ''' </summary>
    Private Sub dxVoce_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dxControparte.ButtonClick, dxPrincipale.ButtonClick
        Dim dx As DevExpress.XtraEditors.LookUpEdit = sender

        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
            ' Recupero la modalità e visualizzo il form d'inserimento nuova voce
            Dim Modo As enModo

            ' The principal lookup holds employees for "P", "A" and "S" and centers for "F",
            ' mirroring Load. Any other Tipo does nothing.
            Select Case Tipo
                Case "P", "A", "S"
                    Modo = enModo.Dipendenti
                Case "F"
                    Modo = enModo.Center
                Case Else
                    Exit Sub
            End Select

            ' For the counterpart lookup the mode is remapped through ModoControparte using Tipo
            ' and the principal mode.
            If dx.Name = dxControparte.Name Then Modo = ModoControparte(Tipo, Modo)

            Dim f As New frmVoci(Modo, "", False, "")
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Rebinding the lookup with the same mode shows the entry just created; a
                ' cancelled form leaves the list as it was.
                ImpostaDxVoci(Modo, dx, DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor)
            End If
            f.Dispose()
        End If
    End Sub
End Class
