''' <summary>
''' Edits the categories and their items for one mode, chosen in the constructor. Load copies the
''' shared tables dtCategoria(Modo) and dtVoci(Modo) into local master and detail tables, links them
''' by ID and IDCategoria, and shows them in a master-detail grid. Adding, renaming, deleting and
''' moving items between categories change only these local copies. Apply and OK send the changes
''' through Salva inside one database transaction, then merge the saved rows back into the shared
''' tables. Load must run before any button, because it builds the DataSet and the relation that the
''' other handlers rely on.
''' </summary>
Public Class frmCategorie
    ''' <summary>
    ''' Holds both local tables so the relation between them can exist; the grid builds its detail
    ''' level from that relation.
    ''' </summary>
    Private ds As New DataSet
    Private DTMaster As New DataTable("Master")
    Private DTDetail As New DataTable("Detail")

    ''' <summary>
    ''' Chooses the pair of shared tables, the icons and the caption that the form uses.
    ''' </summary>
    Private Modo As Enumeratori.enModo

    ''' <summary>
    ''' Lookup editor for the detail rows' IDCategoria column, filled with the categories from
    ''' DTMaster; it is declared WithEvents so its EditValueChanged event can commit a category
    ''' change at once.
    ''' </summary>
    Private WithEvents riCategoria As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Only stores the mode; nothing is loaded until the Load event.
    ''' </summary>
    Public Sub New(ByVal Modo As Enumeratori.enModo)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.Modo = Modo

    End Sub
    Private Sub frmCategorie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dipendenti and Center add two images and bind colIcona to the Attivo field; the other
        ' modes add one image and leave colIcona as designed.
        With ImageCollection1
            .Clear()
            Select Case Modo
                Case Enumeratori.enModo.Dipendenti
                    .AddImage(My.Resources.img_QUADRATO_AZZURRO_SPENTO)
                    .AddImage(My.Resources.img_QUADRATO_AZZURRO)
                    colIcona.UnboundType = DevExpress.Data.UnboundColumnType.Bound
                    colIcona.FieldName = "Attivo"
                    Me.Text = My.Resources.s_CATEGORIE & " (" & My.Resources.s_DIPENDENTI & ")"
                    DTMaster.TableName = "CategorieDipendenti"
                    DTDetail.TableName = "Dipendenti"
                Case Enumeratori.enModo.Center
                    .AddImage(My.Resources.img_QUADRATO_GIALLO_SPENTO)
                    .AddImage(My.Resources.img_QUADRATO_GIALLO)
                    colIcona.UnboundType = DevExpress.Data.UnboundColumnType.Bound
                    colIcona.FieldName = "Attivo"
                    Me.Text = My.Resources.s_CATEGORIE & " (" & My.Resources.s_CENTERS & ")"
                    DTMaster.TableName = "CategorieCenter"
                    DTDetail.TableName = "Center"
                Case Enumeratori.enModo.Assenze
                    .AddImage(My.Resources.img_QUADRATO_ROSSO)
                    Me.Text = My.Resources.s_CATEGORIE & " (" & My.Resources.s_ASSENZE & ")"
                    DTMaster.TableName = "CategorieAssenze"
                    DTDetail.TableName = "Assenze"
                Case Enumeratori.enModo.Spese
                    .AddImage(My.Resources.img_QUADRATO_VERDE)
                    Me.Text = My.Resources.s_CATEGORIE & " (" & My.Resources.s_SPESE & ")"
                    DTMaster.TableName = "CategorieSpese"
                    DTDetail.TableName = "Spese"
                Case Enumeratori.enModo.Forniture
                    .AddImage(My.Resources.img_QUADRATO_ARANCIONE)
                    Me.Text = My.Resources.s_CATEGORIE & " (" & My.Resources.s_FORNITURE & ")"
                    DTMaster.TableName = "CategorieForniture"
                    DTDetail.TableName = "Forniture"
            End Select
        End With

        ' The form works on copies so that edits stay local until they are saved. Clone copies the
        ' schema, ImportRow copies each row, and AcceptChanges marks every row Unchanged, so
        ' GetChanges later reports only edits made in this dialog.
        DTMaster = dtCategoria(Modo).Clone
        For Each riga As DataRow In dtCategoria(Modo).Rows
            DTMaster.ImportRow(riga)
        Next
        DTMaster.AcceptChanges()
        DTDetail = dtVoci(Modo).Clone
        For Each riga As DataRow In dtVoci(Modo).Rows
            DTDetail.ImportRow(riga)
        Next
        DTDetail.AcceptChanges()

        ' Both tables must be in the same DataSet before the relation is added. With the default
        ' constraints, a detail row must point to an existing master ID, and deleting a master row
        ' cascades to its items.
        ds.Tables.Add(DTMaster)
        ds.Tables.Add(DTDetail)

        Dim r As New DataRelation("Relazione1", DTMaster.Columns("ID"), DTDetail.Columns("IDCategoria"))
        ds.Relations.Add(r)

        ' ForceInitialize creates the grid's views and columns now, so the lookup editor below can
        ' be attached to colIDCategoria.
        GridControl1.DataSource = DTMaster
        GridControl1.ForceInitialize()

        ImpostaRiCategoria()
        colIDCategoria.ColumnEdit = riCategoria

    End Sub
    ''' <summary>
    ''' The lookup is bound to a DataView over the current DTMaster instance, sorted by Nome. New or
    ''' renamed categories therefore appear in the list at once. It must run after Load replaces
    ''' DTMaster. Text editing is disabled, so a value can only be picked from the list.
    ''' </summary>
    Public Sub ImpostaRiCategoria()
        With riCategoria
            .DisplayMember = "Nome"
            .ValueMember = "ID"
            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome"))
            .ShowHeader = False
            .ShowFooter = False
            Dim ds1 As New DataView
            ds1.Table = DTMaster
            ds1.Sort = "Nome"
            .DataSource = ds1
            .NullText = "(select)"
            .DropDownRows = 20

            ' The default buttons are removed, and one glyph button labelled Change takes their
            ' place.
            .Buttons.Clear()
            Dim db As New DevExpress.XtraEditors.Controls.EditorButton
            db.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            db.Caption = "Change"
            db.ToolTip = "Change Category"
            .Buttons.Add(db)
            .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        End With
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and the sender decides whether rows expand or collapse.
    ''' BeginUpdate and EndUpdate, with EndUpdate in Finally, let the grid redraw once even if a row
    ''' fails.
    ''' </summary>
    Private Sub EspandiComprimiTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdComprimiTutto.Click, cmdEspandiTutto.Click
        Dim Espandi As Boolean = True
        If (sender Is cmdComprimiTutto) Then Espandi = False

        GridView1.BeginUpdate()
        Try
            ' Loops over the visible data row indexes from 0 to DataRowCount - 1; group rows are
            ' not included.
            Dim count As Integer = GridView1.DataRowCount
            For i As Integer = 0 To count - 1
                GridView1.SetMasterRowExpanded(i, Espandi)
            Next
        Finally
            GridView1.EndUpdate()
        End Try
    End Sub

    Private Sub GridView2_CustomUnboundColumnData(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView2.CustomUnboundColumnData
        ' The detail view's colIcona column is unbound, and it receives False each time the grid
        ' asks for its value.
        If (e.Column.FieldName = "colIcona" AndAlso e.IsGetData) Then e.Value = False
    End Sub

    ''' <summary>
    ''' Greys the name of a category that has no items, unless its row is selected. For example, a
    ''' category with ID 3 and no DTDetail row with IDCategoria=3 is drawn grey. Select runs once
    ''' for each Nome cell that is painted.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If (e.Column.FieldName <> "Nome") Then Exit Sub
        Dim rw() As DataRow = DTDetail.Select("IDCategoria=" & GridView1.GetRowCellValue(e.RowHandle, "ID"))
        If (rw.Length = 0 AndAlso Not GridView1.IsRowSelected(e.RowHandle)) Then e.Appearance.ForeColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Delete and Rename are enabled only when the master view is focused on a data row whose ID is
    ''' not 1. The category with ID 1 can never be renamed or deleted from here. New-item rows,
    ''' group rows and detail views disable both buttons.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        cmdCancella.Enabled = True
        cmdRinomina.Enabled = True
        If (GridControl1.FocusedView IsNot GridView1) Then
            cmdCancella.Enabled = False
            cmdRinomina.Enabled = False
        ElseIf (Not GridView1.IsDataRow(GridView1.FocusedRowHandle)) Then
            cmdCancella.Enabled = False
            cmdRinomina.Enabled = False
        ElseIf (GridView1.GetRowCellValue(GridView1.FocusedRowHandle, colID) = 1) Then
            cmdCancella.Enabled = False
            cmdRinomina.Enabled = False
        Else
        End If
    End Sub


    Private Sub View_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated, GridView2.RowUpdated

    End Sub

    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
    End Sub
    ''' <summary>
    ''' Add and Rename share one handler and the same checks. A name is refused if it matches an
    ''' existing one regardless of case, or if its first letter, upper-cased, is outside A to Z. For
    ''' example, "1abc" and an empty name are refused. Because CategoriaEsiste also sees the row
    ''' being renamed, a rename that only changes letter case is refused as a duplicate.
    ''' </summary>
    Private Sub cmdAggiungi_Rinomina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click, cmdRinomina.Click
        Dim wf As New frmNomeCategoria
        Dim NuovaRiga As DataRow
        Select Case True
            Case sender Is cmdNuovo
                wf.Text = "Add Category"
                If (wf.ShowDialog() <> DialogResult.OK) Then Exit Sub
                If (CategoriaEsiste(wf.dxNomeCategoria.EditValue.ToString)) Then XtraMessageBox.Show("Duplicate name", "Calsano") : Exit Sub
                Dim x As String = UCase(Strings.Left(wf.dxNomeCategoria.EditValue.ToString, 1))
                If (x < "A" OrElse x > "Z") Then XtraMessageBox.Show("Invalid name", "Calsano") : Exit Sub
                ' Only Nome is set on the new row; every other column keeps its default.
                NuovaRiga = DTMaster.NewRow
                NuovaRiga("Nome") = wf.dxNomeCategoria.EditValue
                DTMaster.Rows.Add(NuovaRiga)
            Case sender Is cmdRinomina
                wf.Text = "Rename Category"
                wf.dxNomeCategoria.EditValue = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Nome").ToString
                If (wf.ShowDialog() <> DialogResult.OK) Then Exit Sub
                If (CategoriaEsiste(wf.dxNomeCategoria.EditValue.ToString)) Then XtraMessageBox.Show("Duplicate name", "Calsano") : Exit Sub
                Dim x As String = UCase(Strings.Left(wf.dxNomeCategoria.EditValue.ToString, 1))
                If (x < "A" OrElse x > "Z") Then XtraMessageBox.Show("Invalid name", "Calsano") : Exit Sub
                ' The value is written through the grid, so both the view and the underlying row
                ' update, and the row becomes Modified.
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Nome", wf.dxNomeCategoria.EditValue)
        End Select
    End Sub
    ''' <summary>
    ''' The comparison ignores case because both sides are upper-cased; it checks every row in
    ''' DTMaster.
    ''' </summary>
    Private Function CategoriaEsiste(ByVal Nome As String) As Boolean
        For Each riga As DataRow In DTMaster.Rows
            If (UCase(riga("Nome").ToString) = UCase(Nome)) Then Return True
        Next
        Return False
    End Function
    Private Sub cmdCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancella.Click
        ' These checks repeat the rules that enable the buttons, in case the button state is out
        ' of date when the click arrives.
        If (GridControl1.FocusedView IsNot GridView1) Then Exit Sub
        If (Not GridView1.IsDataRow(GridView1.FocusedRowHandle)) Then Exit Sub
        If (GridView1.GetRowCellValue(GridView1.FocusedRowHandle, colID) = 1) Then Exit Sub
        ' Counts the category's items to build the warning. For example, 3 items give "3 items
        ' related to this category will be also deleted."
        Dim rw() As DataRow = DTDetail.Select("IDCategoria=" & GridView1.GetRowCellValue(GridView1.FocusedRowHandle, colID))
        Dim sb As New System.Text.StringBuilder
        sb.Append("Are you sure you want to delete the category")
        sb.Append(" " & GridView1.GetRowCellValue(GridView1.FocusedRowHandle, colNomeCategoria))
        sb.Append("?")
        If (rw.Length > 0) Then
            sb.Append(vbNewLine)
            If (rw.Length = 1) Then
                sb.Append("1 item related to this category will be also deleted.")
            Else
                sb.Append(rw.Length & " items related to this category will be also deleted.")
            End If
        End If
        ' The default button is No (Button2), so pressing Enter does not delete.
        If (XtraMessageBox.Show(sb.ToString, "Calsano", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes) Then Exit Sub

        ' Deleting the master row also marks its items Deleted, through the relation's cascade;
        ' both deletions are saved by Salva.
        GridView1.DeleteRow(GridView1.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' Commits a category change in a detail row at once. It closes and posts the editor, ends the
    ''' row edit, and refreshes the view, so the item moves under its new category. It uses the
    ''' detail view of the focused master row, which GridControl1_FocusedViewChanged keeps in step,
    ''' and does nothing if that detail view is not open.
    ''' </summary>
    Private Sub riCategoria_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles riCategoria.EditValueChanged
        Dim gv1 As DevExpress.XtraGrid.Views.Grid.GridView = GridView1.GetDetailView(GridView1.FocusedRowHandle, 0)
        If (gv1 Is Nothing) Then Exit Sub
        gv1.CloseEditor()
        gv1.PostEditor()
        gv1.UpdateCurrentRow()
        gv1.RefreshData()
    End Sub

    Private Sub gridControl1_ViewRegistered(ByVal Sender As Object, ByVal e As DevExpress.XtraGrid.ViewOperationEventArgs) Handles GridControl1.ViewRegistered
        ' Every registered view, including the detail views, gets a very large DetailHeight so an
        ' expanded category can show all of its items.
        CType(e.View, DevExpress.XtraGrid.Views.Base.ColumnView).DetailHeight = 9999
    End Sub
    ''' <summary>
    ''' Rename and Delete act only on categories, so they are enabled only while the master view has
    ''' focus. When a detail view takes focus, the master focus moves to the row that owns it, so
    ''' GridView1.FocusedRowHandle names the category being edited.
    ''' </summary>
    Private Sub GridControl1_FocusedViewChanged(ByVal Sender As Object, ByVal e As DevExpress.XtraGrid.ViewFocusEventArgs) Handles GridControl1.FocusedViewChanged
        cmdCancella.Enabled = (e.View Is GridView1)
        cmdRinomina.Enabled = (e.View Is GridView1)
        If (GridControl1.FocusedView.ParentView IsNot Nothing) Then
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = GridControl1.FocusedView.ParentView
            gv.FocusedRowHandle = GridControl1.FocusedView.SourceRowHandle
        End If
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Posts any pending edit first, so GetChanges can see it.
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        ' With no changes, the form closes without touching the database.
        If (DTMaster.GetChanges Is Nothing And DTDetail.GetChanges Is Nothing) Then Me.Close() : Me.DialogResult = Windows.Forms.DialogResult.OK : Exit Sub
        ' If the save fails, the form stays open and keeps the unsaved changes.
        If Salva() Then RefreshVoci() : Me.DialogResult = Windows.Forms.DialogResult.OK : Me.Close()

    End Sub
    ''' <summary>
    ''' Nothing is written, and the shared tables keep their previous contents.
    ''' </summary>
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub cmdApplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica.Click

        ' Saves the changes like OK but keeps the dialog open.
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        If (DTMaster.GetChanges Is Nothing And DTDetail.GetChanges Is Nothing) Then Exit Sub
        If Salva() Then RefreshVoci()

    End Sub

    ''' <summary>
    ''' Salva runs three passes inside one transaction. Master inserts and updates come first, so
    ''' new categories exist before items point to them; then all item changes; then master
    ''' deletions, after their items are gone. A failed pass skips the later passes. On success the
    ''' transaction is committed and the shared tables are updated.
    ''' </summary>
    Public Function Salva() As Boolean
        Dim Result As Boolean = True
        Dim MainTR As OleDb.OleDbTransaction = CN.BeginTransaction()

        If (Not UpdateTabella(MainTR, DTMaster, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)) Then Result = False
        If (Result) Then
            If (Not UpdateTabella(MainTR, DTDetail, DataViewRowState.Added Or DataViewRowState.Deleted Or DataViewRowState.ModifiedCurrent)) Then Result = False
        End If
        If (Result) Then
            If (Not UpdateTabella(MainTR, DTMaster, DataViewRowState.Deleted)) Then Result = False
        End If
        If (Result) Then
            MainTR.Commit()

            ' BeginLoadData pauses notifications and constraint checks while the merge runs. With
            ' preserveChanges set to False, the dialog's values replace the shared ones, and
            ' AcceptChanges then commits them.
            dtCategoria(Modo).BeginLoadData()
            dtCategoria(Modo).Merge(DTMaster, False)
            dtCategoria(Modo).AcceptChanges()
            dtCategoria(Modo).EndLoadData()

            dtVoci(Modo).BeginLoadData()
            dtVoci(Modo).Merge(DTDetail, False)
            dtVoci(Modo).AcceptChanges()
            dtVoci(Modo).EndLoadData()
            ' Saved: the dialog's rows lose their Added/Deleted state, so a later Apply or OK sends only new edits.
            DTMaster.AcceptChanges()
            DTDetail.AcceptChanges()
        Else
            Dim sb As New System.Text.StringBuilder
            sb.Append("An error occurred when trying to update the database.")
            sb.Append(" None of the changes were saved to the database.")
            XtraMessageBox.Show(sb.ToString, "Calsano")
            MainTR.Rollback()
        End If

        Return Result

    End Function

    ''' <summary>
    ''' Builds an adapter and command builder for the table's name and sends one pass of rows.
    ''' OverwriteChanges builds UPDATE and DELETE commands that match rows by key only. SetAllValues
    ''' False writes only the columns that changed. Setting AcceptChangesDuringUpdate to False keeps
    ''' each row's state, so later passes and the merge in Salva still see it. A table with no
    ''' changes returns True without touching the database.
    ''' </summary>
    Private Function UpdateTabella(ByVal MainTR As System.Data.OleDb.OleDbTransaction, ByVal wdt As System.Data.DataTable, ByVal State As DataViewRowState) As Boolean
        If (wdt.GetChanges Is Nothing) Then Return True
        Dim daUpdate As New OleDb.OleDbDataAdapter("Select * from " & wdt.TableName, CN)
        daUpdate.SelectCommand.Transaction = MainTR
        AddHandler daUpdate.RowUpdated, AddressOf da_RowUpdated
        Dim cbUpdate As New OleDb.OleDbCommandBuilder(daUpdate)
        cbUpdate.QuotePrefix = "["
        cbUpdate.QuoteSuffix = "]"
        cbUpdate.ConflictOption = ConflictOption.OverwriteChanges
        cbUpdate.SetAllValues = False
        daUpdate.AcceptChangesDuringUpdate = False
        daUpdate.ContinueUpdateOnError = False
        daUpdate.InsertCommand = cbUpdate.GetInsertCommand
        daUpdate.UpdateCommand = cbUpdate.GetUpdateCommand
        daUpdate.DeleteCommand = cbUpdate.GetDeleteCommand

        ' Each pass runs in a transaction nested inside MainTR, so a failed pass can be undone on
        ' its own.
        Dim SubTR As OleDb.OleDbTransaction = MainTR.Begin
        daUpdate.InsertCommand.Transaction = SubTR
        daUpdate.UpdateCommand.Transaction = SubTR
        daUpdate.DeleteCommand.Transaction = SubTR
        ' Only rows in the requested states are sent, which lets Salva split inserts and deletes
        ' of DTMaster into separate passes.
        ' A failed pass is rolled back here, and Salva then rolls back MainTR and tells the user.
        Try
            daUpdate.Update(wdt.Select(Nothing, Nothing, State))
        Catch
            SubTR.Rollback()
            Return False
        End Try
        ' Row errors left on the table after the update also count as a failed pass.
        If (Not wdt.HasErrors) Then
            SubTR.Commit()
            Return True
        Else
            SubTR.Rollback()
            Return False
        End If


    End Function

    Private Sub cmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        ' Opens the help topic for this form.
        Aiuto(Me, "100030")
    End Sub
End Class
