' Edits a set of rows from the Registrazioni table, loaded by a comma-separated ID list, in one
' dialog with a tab for each entry type (P, A, S, F). Carica fills one shared DataTable, and Load
' gives each tab a usrRegistrazioni grid over a DataView of that table filtered by type. Tabs with
' no rows and not the requested type are hidden. The selected tab sets Tipo, which is the default
' type for new rows and decides which grid EndEditRigaCorrente commits. OK and Apply post the open
' edit, then Salva writes every pending change in one transaction.
Option Infer Off
Option Explicit On

Public Class frmRegistrazioni
    ''' <summary>
    ''' The single table behind all four tab views, so an edit in any tab lands here and Salva sends
    ''' all of them together.
    ''' </summary>
    Private DT As New DataTable
    Private Tipo As String               '"","P","A","S","F"
    ''' <summary>
    ''' Stays Nothing when its tab is hidden, which is why EndEditRigaCorrente tests it before use.
    ''' </summary>
    Private regPRE As usrRegistrazioni
    Private regASS As usrRegistrazioni
    Private regSPE As usrRegistrazioni
    Private regFOR As usrRegistrazioni
    ''' <summary>
    ''' Stays True until the end of Load, so tab changes made while tabs are added, hidden and
    ''' preselected do not run ImpostaTipo through the page-changed handler.
    ''' </summary>
    Private NoAction As Boolean = True   'durante l'inizializzazione non deve lavorare
    Public RigaDefault As DataRow       'default values for new rows
    Sub New(ByVal IDs As String, Optional ByVal SeNuovoRecordIndicaIlTipo As String = "", Optional ByVal RigaDefault As DataRow = Nothing)
        InitializeComponent()
        Me.Size = My.Settings.REG_Size
        Carica(IDs)
        Tipo = SeNuovoRecordIndicaIlTipo
        '-----------
        If Tipo = "" Then
            ' With no type requested and no rows found, the window is placed above the top of the
            ' screen so it stays out of view while Load shows the message and closes it.
            If DT.Rows.Count = 0 Then
                Me.StartPosition = Windows.Forms.FormStartPosition.Manual
                Me.Top = -Me.Height * 2
            End If
        Else
            ImpostaTipo(Tipo)
        End If
        Me.RigaDefault = RigaDefault
    End Sub

    Private Sub frmRegistrazioni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.REG_Size = Me.Size
    End Sub

    Private Sub frmRegistrazioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Tipo = "" AndAlso DT.Rows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("No data selected", "Calsano")
            Me.Close() : Return
        End If
        '-----Traduzione tabs---
        XtraTabPagePRE.Text = My.Resources.s_PRESENZE
        XtraTabPageASS.Text = My.Resources.s_ASSENZE
        XtraTabPageSPE.Text = My.Resources.s_SPESE
        XtraTabPageFOR.Text = My.Resources.s_FORNITURE
        '-----Carico
        Dim dvPRE As New DataView(DT) : dvPRE.RowFilter = "Tipo='P'"
        ' A tab is built when it is the requested type or has loaded rows. For example, two 'A'
        ' rows and no requested type leave only the ASS tab visible.
        If Tipo = "P" Or dvPRE.Count > 0 Then
            regPRE = New usrRegistrazioni : XtraTabPagePRE.Controls.Add(regPRE) : regPRE.Dock = DockStyle.Fill
            regPRE.Inizializza(Me, dvPRE, "P")
        Else
            XtraTabPagePRE.PageVisible = False
        End If
        '---
        Dim dvASS As New DataView(DT) : dvASS.RowFilter = "Tipo='A'"
        If Tipo = "A" Or dvASS.Count > 0 Then
            regASS = New usrRegistrazioni : XtraTabPageASS.Controls.Add(regASS) : regASS.Dock = DockStyle.Fill
            regASS.Inizializza(Me, dvASS, "A")
        Else
            XtraTabPageASS.PageVisible = False
        End If
        '---
        Dim dvSPE As New DataView(DT) : dvSPE.RowFilter = "Tipo='S'"
        If Tipo = "S" Or dvSPE.Count > 0 Then
            regSPE = New usrRegistrazioni : XtraTabPageSPE.Controls.Add(regSPE) : regSPE.Dock = DockStyle.Fill
            regSPE.Inizializza(Me, dvSPE, "S")
        Else
            XtraTabPageSPE.PageVisible = False
        End If
        '---
        Dim dvFOR As New DataView(DT) : dvFOR.RowFilter = "Tipo='F'"
        If Tipo = "F" Or dvFOR.Count > 0 Then
            regFOR = New usrRegistrazioni : XtraTabPageFOR.Controls.Add(regFOR) : regFOR.Dock = DockStyle.Fill
            regFOR.Inizializza(Me, dvFOR, "F")
        Else
            XtraTabPageFOR.PageVisible = False
        End If
        '--------
        Dim n As Integer = 0
        For Each page As DevExpress.XtraTab.XtraTabPage In Me.XtraTabControl1.TabPages
            If page.PageVisible Then n += 1
        Next
        ' With one visible tab the header is hidden and the title names that tab's type instead.
        If n = 1 Then
            Me.XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
            If XtraTabPagePRE.PageVisible Then Me.Text = "Edit (" & My.Resources.s_PRESENZE & ")"
            If XtraTabPageASS.PageVisible Then Me.Text = "Edit (" & My.Resources.s_ASSENZE & ")"
            If XtraTabPageSPE.PageVisible Then Me.Text = "Edit (" & My.Resources.s_SPESE & ")"
            If XtraTabPageFOR.PageVisible Then Me.Text = "Edit (" & My.Resources.s_FORNITURE & ")"
        Else
            Me.Text = "Edit Entries"
        End If
        ' Selects the first type with rows in the order P, A, S, F. If no view has rows, the type
        ' set in the constructor is kept.
        If dvPRE.Count > 0 Then ImpostaTipo("P") : GoTo TipoScelto
        If dvASS.Count > 0 Then ImpostaTipo("A") : GoTo TipoScelto
        If dvSPE.Count > 0 Then ImpostaTipo("S") : GoTo TipoScelto
        If dvFOR.Count > 0 Then ImpostaTipo("F")
TipoScelto:
        NoAction = False
    End Sub

    Private Sub Carica(ByVal IDs As String)
        ' Each comma-separated part is kept only if it parses as a Long and is rewritten in
        ' canonical form, so "12, x, 007" becomes "12,7". Only digits reach the SQL text, and -1
        ' keeps the IN list from being empty.
        If IDs.Length = 0 Then IDs = "-1"
        Dim ListaID As New List(Of String)
        Dim Numero As Long
        For Each Parte As String In IDs.Split(","c)
            If Long.TryParse(Parte.Trim(), Numero) Then ListaID.Add(Numero.ToString())
        Next
        If ListaID.Count = 0 Then ListaID.Add("-1")
        'Uso data adapters così posso fare inserimenti e modifiche e cancellazioni in batch
        Dim da As New OleDb.OleDbDataAdapter("Select * from Registrazioni WHERE ID IN(" & String.Join(",", ListaID.ToArray()) & ")", CN)
        ' AddWithKey loads the primary key and autoincrement settings, so new rows get an ID from
        ' the seed set below.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        DT.Clear()
        da.Fill(DT)
        DT.Columns("ID").AutoIncrementSeed = Cos.AutoIncrementSeed
        DT.Columns("Data").DefaultValue = Today
    End Sub
    Private Sub ImpostaTipo(ByVal QualeTipo As String)
        Select Case QualeTipo
            Case "P"
                Tipo = "P"
                ' The column default gives rows added in the grid the type of the current tab. Any
                ' other value leaves everything unchanged.
                DT.Columns("Tipo").DefaultValue = "P"
                ' Selecting the page raises SelectedPageChanged, which calls back here. That page
                ' is then already selected, so the call goes no further.
                If XtraTabControl1.SelectedTabPage IsNot XtraTabPagePRE Then XtraTabControl1.SelectedTabPage = XtraTabPagePRE

            Case "A"
                Tipo = "A"
                DT.Columns("Tipo").DefaultValue = "A"
                If XtraTabControl1.SelectedTabPage IsNot XtraTabPageASS Then XtraTabControl1.SelectedTabPage = XtraTabPageASS
            Case "S"
                Tipo = "S"
                DT.Columns("Tipo").DefaultValue = "S"
                If XtraTabControl1.SelectedTabPage IsNot XtraTabPageSPE Then XtraTabControl1.SelectedTabPage = XtraTabPageSPE
            Case "F"
                Tipo = "F"
                DT.Columns("Tipo").DefaultValue = "F"
                If XtraTabControl1.SelectedTabPage IsNot XtraTabPageFOR Then XtraTabControl1.SelectedTabPage = XtraTabPageFOR
        End Select
    End Sub
    Private Sub XtraTabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        If NoAction Then Exit Sub
        Select Case True
            Case e.Page Is XtraTabPagePRE : ImpostaTipo("P")
            Case e.Page Is XtraTabPageASS : ImpostaTipo("A")
            Case e.Page Is XtraTabPageSPE : ImpostaTipo("S")
            Case e.Page Is XtraTabPageFOR : ImpostaTipo("F")
        End Select
    End Sub
    '---------------------------------------------------------------
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' A failed row validation keeps the dialog open with nothing saved.
        If Not EndEditRigaCorrente() Then Exit Sub
        If DT.GetChanges IsNot Nothing Then
            Com.ScartaRigheZero(DT)
            ' If Salva returns False, the form stays open and the changes stay pending.
            If Salva() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                RefreshTutto(False)
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.Close()
    End Sub

    Private Sub cmdApplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica.Click
        If Not EndEditRigaCorrente() Then Exit Sub
        If DT.GetChanges IsNot Nothing Then
            Com.ScartaRigheZero(DT)
            ' Same as OK but keeps the dialog open. After a successful save only later edits are
            ' pending.
            If Salva() Then RefreshTutto(False)
        End If
    End Sub
    ''' <summary>
    ''' Pushes the open cell editor into its row and ends the row edit, only for the grid of the
    ''' current Tipo. It returns False when the grid rejects the row, and True when the type has no
    ''' grid.
    ''' </summary>
    Private Function EndEditRigaCorrente() As Boolean
        Select Case True
            Case Tipo = "P"
                If regPRE IsNot Nothing Then
                    regPRE.GridView1.PostEditor()
                    If Not regPRE.GridView1.UpdateCurrentRow Then Return False
                End If
            Case Tipo = "A"
                If regASS IsNot Nothing Then
                    regASS.GridView1.PostEditor()
                    If Not regASS.GridView1.UpdateCurrentRow Then Return False
                End If
            Case Tipo = "S"
                If regSPE IsNot Nothing Then
                    regSPE.GridView1.PostEditor()
                    If Not regSPE.GridView1.UpdateCurrentRow Then Return False
                End If
            Case Tipo = "F"
                If regFOR IsNot Nothing Then
                    regFOR.GridView1.PostEditor()
                    If Not regFOR.GridView1.UpdateCurrentRow Then Return False
                End If
        End Select
        Return True
    End Function

    Public Function Salva() As Boolean
        ' When LimiteTrialOltrepassato is True, nothing is written and False is returned.
        If LimiteTrialOltrepassato() Then Return False
        '------calcolo lo spacchettamento delle ore---
        Dim Ore1, Ore2, Ore3, Tot As Double
        For Each dr As DataRow In DT.Rows
            ' Deleted and unchanged rows are skipped. Their values are not read, and deleted rows
            ' are still removed by Update.
            If dr.RowState <> DataRowState.Added AndAlso dr.RowState <> DataRowState.Modified Then Continue For
            If dr.Item("Tipo") = "P" Then
                Ore1 = CDbl(nz(dr.Item("Ore1")))
                Ore2 = CDbl(nz(dr.Item("Ore2")))
                Ore3 = CDbl(nz(dr.Item("Ore3")))
                ' For example, Ore1 = 8, Ore2 = 1.5 and Ore3 null give Presenze = 9.5. A total of
                ' 0 stores null instead of 0.
                Tot = Ore1 + Ore2 + Ore3
                If Tot = 0 Then
                    dr.Item("Presenze") = System.DBNull.Value
                Else
                    dr.Item("Presenze") = Tot
                End If
            End If
        Next
        '-----------------
        Dim Ok As Boolean
        Ok = False
        ' This query is only used so the command builder can derive the INSERT, UPDATE and DELETE
        ' commands for the table.
        Dim da As New OleDb.OleDbDataAdapter("Select * from Registrazioni", CN)
        AddHandler da.RowUpdated, AddressOf da_RowUpdated
        Dim cb As New OleDb.OleDbCommandBuilder(da)
        cb.QuotePrefix = "[" : cb.QuoteSuffix = "]"
        ' OverwriteChanges matches rows by key only. SetAllValues False makes UPDATE set only the
        ' columns that changed.
        cb.ConflictOption = ConflictOption.OverwriteChanges
        cb.SetAllValues = False
        ' Rows keep their pending state during Update, so after a rollback DT still matches what
        ' was attempted and can be saved again. The first failing row stops the update.
        da.AcceptChangesDuringUpdate = False : da.ContinueUpdateOnError = False
        da.InsertCommand = cb.GetInsertCommand()
        da.UpdateCommand = cb.GetUpdateCommand()
        da.DeleteCommand = cb.GetDeleteCommand()
        '-----------
        Dim trans As OleDb.OleDbTransaction = CN.BeginTransaction()
        da.InsertCommand.Transaction = trans
        da.UpdateCommand.Transaction = trans
        da.DeleteCommand.Transaction = trans
        Try
            da.Update(DT)
        Catch
            ' On an exception nothing is kept and the exception goes on to the caller.
            trans.Rollback()
            Throw
        End Try
        ' A row that carries an error after Update makes the whole batch roll back. False is
        ' returned with the changes still pending.
        If Not DT.HasErrors Then
            trans.Commit()
            DT.AcceptChanges()    'necessario! force the acceptance of the (GetChanges) rows, otherwise GetChanges remains having rows
            Return True
        Else
            trans.Rollback()
            Return False
        End If
    End Function

    Private Sub cmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        ' Opens help with the ID of the selected tab. If no listed tab is selected, nothing
        ' happens.
        Select Case True
            Case XtraTabControl1.SelectedTabPage Is XtraTabPagePRE : Aiuto(Me, "100022")
            Case XtraTabControl1.SelectedTabPage Is XtraTabPageASS : Aiuto(Me, "100024")
            Case XtraTabControl1.SelectedTabPage Is XtraTabPageSPE : Aiuto(Me, "100026")
            Case XtraTabControl1.SelectedTabPage Is XtraTabPageFOR : Aiuto(Me, "100028")
        End Select
    End Sub
End Class
