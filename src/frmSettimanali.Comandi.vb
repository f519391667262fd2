' Event handlers for a weekly entry form. Two lookups share one spot and are swapped to change the
' working mode. New entries come from the frmVoci dialog. A popup date navigator picks the week,
' and toolbar toggles change the grid layout. Any action that would reload the data first checks
' Modifiche(), asks through DialogSalvare(), and may call Salva() before Query() runs. Salva()
' writes DT to the Registrazioni table in a single transaction. The NoAction flag lets code change
' the lookups without triggering the prompt or a reload.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports System.Data.OleDb
Imports DevExpress.XtraScheduler
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmSettimanali
    Inherits DevExpress.XtraEditors.XtraForm

#Region " EVENTI form "


    ''' <summary>
    ''' Pending edits are handled before the switch: Yes saves and stops if the save fails, Cancel
    ''' aborts, and No carries on without saving. The visible lookup and Tipo then pick the mode.
    ''' For example, with Tipo "A" and dxPrincipale1 now visible the mode is Dipendenti, otherwise
    ''' Assenze. A Tipo other than P, A, S or F leaves Modo unchanged, but Query still runs.
    ''' </summary>
    Private Sub cmdVisualizzaPer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVisualizzaPer.Click
        Dim Risposta As DialogResult

        If Modifiche() Then
            Risposta = DialogSalvare()
            Select Case Risposta
                Case DialogResult.Yes 'salva e continua
                    If Not Salva() Then Exit Sub
                Case DialogResult.Cancel 'esce senza salvare
                    Exit Sub
            End Select
        End If

        ' Both visibilities are flipped together, so exactly one lookup must be visible beforehand
        ' for them to swap.
        dxPrincipale1.Visible = Not dxPrincipale1.Visible
        dxPrincipale2.Visible = Not dxPrincipale2.Visible
        If dxPrincipale1.Visible Then
            Select Case Tipo
                Case "P" : ImpostaModo(Enumeratori.enModo.Dipendenti)
                Case "A" : ImpostaModo(Enumeratori.enModo.Dipendenti)
                Case "S" : ImpostaModo(Enumeratori.enModo.Dipendenti)
                Case "F" : ImpostaModo(Enumeratori.enModo.Center)
            End Select
        Else
            Select Case Tipo
                Case "P" : ImpostaModo(Enumeratori.enModo.Center)
                Case "A" : ImpostaModo(Enumeratori.enModo.Assenze)
                Case "S" : ImpostaModo(Enumeratori.enModo.Spese)
                Case "F" : ImpostaModo(Enumeratori.enModo.Forniture)
            End Select
        End If

        Query()

    End Sub

    ''' <summary>
    ''' Shared by both lookups, so the edit to refresh comes from sender. Only the OK-kind button
    ''' opens frmVoci for the current Modo. The lookup's items are rebuilt, with text typing
    ''' disabled, only when the dialog returns OK. The command state is refreshed in either case.
    ''' </summary>
    Private Sub dxPrincipale_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dxPrincipale1.ButtonClick, dxPrincipale2.ButtonClick
        Dim LK As LookUpEdit = sender
        Dim F2 As frmVoci
        If e.Button.Kind = ButtonPredefines.OK Then
            F2 = New frmVoci(Modo, "", False, "")
            If F2.ShowDialog() = DialogResult.OK Then
                ImpostaDxVoci(Modo, LK, TextEditStyles.DisableTextEditor)
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            F2.Dispose()
            AggiornaStatoComandi()
        End If
    End Sub
    ''' <summary>
    ''' With the autosave preference on, no prompt is shown. Past the trial limit it answers No, so
    ''' callers go on without saving. Otherwise it sets RefreshInSospeso and answers Yes. With the
    ''' preference off, the user's Yes/No/Cancel choice is returned, and closing the box returns
    ''' Cancel.
    ''' </summary>
    Private Function DialogSalvare() As DialogResult
        If My.Settings.PREF_Settimanali_AutoSave = True Then
            If LimiteTrialOltrepassato() Then
                Return DialogResult.No
            Else
                RefreshInSospeso = True
                Return DialogResult.Yes
            End If
        Else
            Return XtraMessageBox.Show("Save changes?", "Calsano", MessageBoxButtons.YesNoCancel)
        End If
    End Function
    ''' <summary>
    ''' Same save check as the other actions. The dialog opens in the mode returned by
    ''' ModoControparte for the current Tipo and Modo. The grid is reloaded only if the user
    ''' confirms with OK.
    ''' </summary>
    Private Sub cmdNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdNuovo.ItemClick
        Dim Risposta As DialogResult
        Dim F As frmVoci

        If Modifiche() Then
            Risposta = DialogSalvare()
            Select Case Risposta
                Case DialogResult.Yes 'salva e continua
                    If Not Salva() Then Exit Sub
                Case DialogResult.Cancel 'esce senza salvare
                    Exit Sub
            End Select
        End If

        F = New frmVoci(ModoControparte(Tipo, Modo), "", False, "")
        If F.ShowDialog = DialogResult.OK Then
            Query()
        End If
        F.Dispose()
        AggiornaStatoComandi()

    End Sub

    ''' <summary>
    ''' Runs before the lookup value changes. Setting e.Cancel keeps the old selection when the user
    ''' cancels or Salva fails. NoAction skips the check so code can set the value directly.
    ''' </summary>
    Private Sub dxPrincipale1_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dxPrincipale1.EditValueChanging
        Dim Risposta As DialogResult
        If NoAction Then Exit Sub
        If Modifiche() Then
            Risposta = DialogSalvare()
            Select Case Risposta
                Case DialogResult.Yes 'salva e continua
                    If Not Salva() Then e.Cancel = True
                Case DialogResult.Cancel 'esce senza salvare
                    e.Cancel = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Reloads the grid for the new selection and moves focus off the lookup onto lblSettimana.
    ''' </summary>
    Private Sub dxPrincipale1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dxPrincipale1.EditValueChanged
        If NoAction Then Exit Sub
        Query()
        lblSettimana.Focus()
    End Sub
    ''' <summary>
    ''' Same guard as dxPrincipale1_EditValueChanging, applied to the second lookup.
    ''' </summary>
    Private Sub dxPrincipale2_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dxPrincipale2.EditValueChanging
        Dim Risposta As DialogResult
        If NoAction Then Exit Sub
        If Modifiche() Then
            Risposta = DialogSalvare()
            Select Case Risposta
                Case DialogResult.Yes 'salva e continua
                    If Not Salva() Then e.Cancel = True
                Case DialogResult.Cancel 'esce senza salvare
                    e.Cancel = True
            End Select
        End If
    End Sub
    Private Sub dxPrincipale2_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dxPrincipale2.EditValueChanged
        If NoAction Then Exit Sub
        Query()
        lblSettimana.Focus()
    End Sub


    ''' <summary>
    ''' Returns False without touching the database when the trial limit is exceeded. Otherwise it
    ''' recomputes presence totals and pushes every pending insert, update and delete in one
    ''' transaction. It returns True only after commit and AcceptChanges. Com.CN must already be
    ''' open, since a transaction is started on it.
    ''' </summary>
    Public Overloads Function Salva() As Boolean
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim rw As DataRow
        Dim Errore As Boolean
        Dim trans As OleDbTransaction
        Dim Ore1 As Double
        Dim Ore2 As Double
        Dim Ore3 As Double
        Dim TOre As Double
        If LimiteTrialOltrepassato() Then Return False


        'Aggiorna totale presenze
        For Each rw In DT.Rows
            ' Only added or modified "P" rows get Presenze. For example, Ore1 4, Ore2 2.5 and Ore3
            ' 0 give 6.5, while a total of 0 stores DBNull rather than zero.
            If rw.RowState = DataRowState.Added OrElse rw.RowState = DataRowState.Modified Then
                If rw("Tipo") = "P" Then
                    Ore1 = Fz.nz(rw("Ore1"))
                    Ore2 = Fz.nz(rw("Ore2"))
                    Ore3 = Fz.nz(rw("Ore3"))
                    TOre = Ore1 + Ore2 + Ore3
                    If TOre = 0 Then
                        rw("Presenze") = DBNull.Value
                    Else
                        rw("Presenze") = TOre
                    End If
                End If
            End If
        Next


        Errore = False
        'Crea insert - update - D
        da = New OleDbDataAdapter("Select * from Registrazioni", Com.CN)
        AddHandler da.RowUpdated, AddressOf Com.da_RowUpdated
        cb = New OleDbCommandBuilder(da)

        ' Brackets quote the table and column names in the generated SQL. OverwriteChanges matches
        ' rows by primary key only in the WHERE clause. SetAllValues False updates only the
        ' columns that changed.
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.ConflictOption = ConflictOption.OverwriteChanges
        cb.SetAllValues = False

        ' Rows keep their Added/Modified/Deleted state until the commit. After a rollback DT
        ' therefore still holds every change and can be saved again. ContinueUpdateOnError False
        ' makes the first failed row throw.
        da.AcceptChangesDuringUpdate = False
        da.ContinueUpdateOnError = False
        ' The commands are fetched explicitly so each one can be given the transaction. OleDb
        ' rejects commands that are not enlisted in the connection's pending transaction.
        da.InsertCommand = cb.GetInsertCommand
        da.UpdateCommand = cb.GetUpdateCommand
        da.DeleteCommand = cb.GetDeleteCommand

        trans = Com.CN.BeginTransaction
        da.InsertCommand.Transaction = trans
        da.UpdateCommand.Transaction = trans
        da.DeleteCommand.Transaction = trans

        Try
            da.Update(DT)
        Catch
            trans.Rollback()
            Throw
        End Try

        ' AcceptChanges runs only after a successful commit, which marks all rows unchanged. A row
        ' with errors rolls the whole batch back and returns False.
        If Not DT.HasErrors Then
            trans.Commit()
            DT.AcceptChanges()
            Return True
        Else
            trans.Rollback()
            Return False
        End If

    End Function



#End Region

#Region " Select Date Popup "

    ''' <summary>
    ''' Expands any picked day to its whole week, starting at the date from Fz.InizioSettimana and
    ''' adding seven consecutive days.
    ''' </summary>
    Private Sub DateNavigator1_EditDateModified(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateNavigator1.EditDateModified
        Dim D1 As Date
        Dim D2 As Date

        D1 = Fz.InizioSettimana(DateNavigator1.DateTime)
        D2 = D1.AddDays(6)
        DateNavigator1.Selection.Clear()
        For i As Int32 = 0 To 6
            DateNavigator1.Selection.Add(D1.AddDays(i))
        Next

    End Sub

    ''' <summary>
    ''' The arrow keys move the navigator date by six days.
    ''' </summary>
    Private Sub DateNavigator1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateNavigator1.KeyDown
        If e.KeyCode = Keys.Right Then
            DateNavigator1.DateTime = DateNavigator1.DateTime.AddDays(6)
        End If
        If e.KeyCode = Keys.Left Then
            DateNavigator1.DateTime = DateNavigator1.DateTime.AddDays(-6)
        End If
    End Sub

    ''' <summary>
    ''' Clicks with Y under 40 pixels are ignored. The popup closes only when the clicked date lies
    ''' outside the current period, so a click within the current week leaves it open.
    ''' </summary>
    Private Sub DateNavigator1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DateNavigator1.MouseUp
        If e.Y < 40 Then Exit Sub
        If DateNavigator1.DateTime < IM.Periodo.DaData Or DateNavigator1.DateTime >= IM.Periodo.AData Then
            ChiudiPopup()
        End If
    End Sub

    ''' <summary>
    ''' Each time it opens, the navigator starts at the first day of the current period.
    ''' </summary>
    Private Sub dxSettimana_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles dxSettimana.Popup
        DateNavigator1.DateTime = IM.Periodo.DaData
    End Sub

    ''' <summary>
    ''' The side buttons step exactly seven days from the period start. ChiudiPopup then sees a date
    ''' outside the period and goes through the save prompt before switching weeks.
    ''' </summary>
    Private Sub cmdSettimana_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dxSettimana.ButtonClick
        Select Case e.Button.Kind
            Case ButtonPredefines.Left
                DateNavigator1.DateTime = IM.Periodo.DaData.AddDays(-7)
                ChiudiPopup()
            Case ButtonPredefines.Right
                DateNavigator1.DateTime = IM.Periodo.DaData.AddDays(7)
                ChiudiPopup()
        End Select
    End Sub

    ''' <summary>
    ''' Applies whatever date the navigator holds through ChiudiPopup.
    ''' </summary>
    Private Sub TodayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodayButton.Click
        ChiudiPopup()
    End Sub

    ''' <summary>
    ''' Closes the week popup and, subject to the save check below, rebuilds IM.Periodo and the week
    ''' label, then reloads the grid.
    ''' </summary>
    Public Sub ChiudiPopup()
        Dim Risposta As DialogResult

        dxSettimana.ClosePopup()

        ' The save prompt appears only when the chosen date falls outside the current period.
        ' Within it, unsaved edits stay as they are; without any, the period is rebuilt and Query
        ' runs without asking.
        If DateNavigator1.DateTime < IM.Periodo.DaData Or DateNavigator1.DateTime >= IM.Periodo.AData Then
            If Modifiche() Then
                Risposta = DialogSalvare()
                Select Case Risposta
                    Case DialogResult.Yes 'salva e continua
                        If Not Salva() Then Exit Sub
                    Case DialogResult.Cancel 'esce senza salvare
                        Exit Sub
                End Select
            End If
        ElseIf Modifiche() Then
            Exit Sub
        End If


        Dim D1 As Date
        Dim D2 As Date
        ' The new period runs from the start of the chosen week, day n, to day n+6. The display
        ' text comes from Fz.NomeSettimana for the start day.
        D1 = Fz.InizioSettimana(DateNavigator1.DateTime)
        D2 = D1.AddDays(6)
        IM.Periodo = New ClassePeriodo(D1, D2)
        dxSettimana.EditValue = Fz.NomeSettimana(D1)

        Query()
    End Sub

#End Region

    ''' <summary>
    ''' Toggles grouping and rebuilds the layout with Imposta. It then simulates an expand-all click
    ''' so the new groups are not shown collapsed.
    ''' </summary>
    Private Sub cmdRaggruppaCategoria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdRaggruppaCategoria.ItemClick
        OpzioniSETTIMANA.Raggruppato = Not OpzioniSETTIMANA.Raggruppato
        Imposta()
        cmdEspandiTutto.PerformClick()
    End Sub

    ''' <summary>
    ''' One handler serves all three hour toggles. The clicked item's Name picks which option copies
    ''' its Down state, and the layout is rebuilt.
    ''' </summary>
    Private Sub cmdOre_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdOre1.ItemClick, cmdOre2.ItemClick, cmdOre3.ItemClick
        Select Case e.Item.Name
            Case cmdOre1.Name : OpzioniSETTIMANA.Ore1 = cmdOre1.Down
            Case cmdOre2.Name : OpzioniSETTIMANA.Ore2 = cmdOre2.Down
            Case cmdOre3.Name : OpzioniSETTIMANA.Ore3 = cmdOre3.Down
        End Select
        Imposta()
    End Sub

    ''' <summary>
    ''' Matches the clicked item by reference. It filters the view on the Attivo column (an empty
    ''' filter shows every row) and stores the choice as Attivi, Inattivi or Tutti.
    ''' </summary>
    Private Sub cmdMostra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdMostraAttivi.ItemClick, cmdMostraInattivi.ItemClick, cmdMostraTutti.ItemClick
        Select Case True
            Case e.Item Is cmdMostraAttivi : DV.RowFilter = "Attivo=True" : OpzioniSETTIMANA.MostraAttivi = "Attivi"
            Case e.Item Is cmdMostraInattivi : DV.RowFilter = "Attivo=False" : OpzioniSETTIMANA.MostraAttivi = "Inattivi"
            Case e.Item Is cmdMostraTutti : DV.RowFilter = "" : OpzioniSETTIMANA.MostraAttivi = "Tutti"
        End Select
        AggiornaStatoComandi()
    End Sub

    ''' <summary>
    ''' The clicked item's Name decides whether every group in the banded grid is expanded or
    ''' collapsed.
    ''' </summary>
    Private Sub cmdEspandiComprimiTutto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdEspandiTutto.ItemClick, cmdComprimiTutto.ItemClick
        Select Case e.Item.Name
            Case cmdEspandiTutto.Name : BGridView1.ExpandAllGroups()
            Case cmdComprimiTutto.Name : BGridView1.CollapseAllGroups()
        End Select
    End Sub

    ''' <summary>
    ''' The Saturday option copies the toggle's Down state, and Imposta rebuilds the layout.
    ''' </summary>
    Private Sub cmdMostraSabato_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdMostraSabato.ItemClick
        OpzioniSETTIMANA.MostraSabato = cmdMostraSabato.Down
        Imposta()
    End Sub

    ''' <summary>
    ''' Same as the Saturday toggle, for Sunday.
    ''' </summary>
    Private Sub cmdMostraDomenica_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdMostraDomenica.ItemClick
        OpzioniSETTIMANA.MostraDomenica = cmdMostraDomenica.Down
        Imposta()
    End Sub

    Private Sub cmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        Aiuto(Me, "100020")
    End Sub

    Private Sub BGridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles BGridView1.FocusedRowChanged


    End Sub


End Class
