''' <summary>
''' Edits the single preferences row on a private copy of the shared dtPREFERENZE table. On OK or
''' Apply, the copy is written to the Preferenze database table inside a transaction and then copied
''' back into dtPREFERENZE. The copy is built in Load and shared by all the handlers, so Cancel
''' simply closes the form and leaves dtPREFERENZE untouched.
''' </summary>
Public Class frmPreferenze

    Private DT As New DataTable

#Region "form"
    Private Sub frmPreferenze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clone copies only the schema, so the copy starts empty and is not bound to dtPREFERENZE;
        ' ImportRow then adds the one preferences row to it.
        Me.DT = dtPREFERENZE.Clone
        Me.DT.ImportRow(dtPREFERENZE.Rows(0))

        ' Each editor gets its column's MaxLength, so the user cannot type a value longer than the
        ' column allows.
        Me.dxIntestazione.Properties.MaxLength = Me.DT.Columns("Intestazione").MaxLength
        Me.dxSimboloValuta.Properties.MaxLength = Me.DT.Columns("SimboloValuta").MaxLength
        Me.dxSimboloOre.Properties.MaxLength = Me.DT.Columns("SimboloOre").MaxLength
        Me.dxTipoOre1.Properties.MaxLength = Me.DT.Columns("TipoOre1").MaxLength
        Me.dxTipoOre2.Properties.MaxLength = Me.DT.Columns("TipoOre2").MaxLength
        Me.dxTipoOre3.Properties.MaxLength = Me.DT.Columns("TipoOre3").MaxLength

        ' OnPropertyChanged writes every keystroke into the row, so Modifiche sees changes without
        ' the editor losing focus.
        Me.dxIntestazione.DataBindings.Add("EditValue", Me.DT, "Intestazione", False, DataSourceUpdateMode.OnPropertyChanged)
        Me.dxSimboloValuta.DataBindings.Add("EditValue", Me.DT, "SimboloValuta", False, DataSourceUpdateMode.OnPropertyChanged)
        Me.dxSimboloOre.DataBindings.Add("EditValue", Me.DT, "SimboloOre", False, DataSourceUpdateMode.OnPropertyChanged)
        Me.dxTipoOre1.DataBindings.Add("EditValue", Me.DT, "TipoOre1", False, DataSourceUpdateMode.OnPropertyChanged)
        Me.dxTipoOre2.DataBindings.Add("EditValue", Me.DT, "TipoOre2", False, DataSourceUpdateMode.OnPropertyChanged)
        Me.dxTipoOre3.DataBindings.Add("EditValue", Me.DT, "TipoOre3", False, DataSourceUpdateMode.OnPropertyChanged)
    End Sub
#End Region


#Region "Modifiche e Salvataggio"
    Private Function Modifiche() As Boolean
        ' EndEdit ends any edit still open on the row; without it GetChanges could miss the last
        ' change.
        Me.DT.Rows(0).EndEdit()
        If Me.DT.GetChanges Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With no changes nothing is saved. If Salva returns False, the form stays open.
        If Modifiche() = False Then
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf Salva() = True Then
            RefreshTutto(True)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub cmdApplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica.Click
        ' AndAlso runs Salva only when there are changes, and the form stays open either way.
        If Modifiche() = True AndAlso Salva() = True Then
            RefreshTutto(True)
        End If
    End Sub
    Public Function Salva() As Boolean
        Dim DA As New OleDb.OleDbDataAdapter("select * from Preferenze", CN)
        AddHandler DA.RowUpdated, AddressOf da_RowUpdated
        Dim CB As New OleDb.OleDbCommandBuilder(DA)
        CB.QuotePrefix = "["
        CB.QuoteSuffix = "]"
        ' OverwriteChanges and SetAllValues False make each UPDATE match the row by key alone and
        ' set only the columns that changed.
        CB.ConflictOption = ConflictOption.OverwriteChanges
        CB.SetAllValues = False
        ' Rows keep their changed state after Update, so AcceptChanges runs only after the commit.
        DA.AcceptChangesDuringUpdate = False
        DA.ContinueUpdateOnError = False
        DA.InsertCommand = CB.GetInsertCommand()
        DA.UpdateCommand = CB.GetUpdateCommand()
        DA.DeleteCommand = CB.GetDeleteCommand()
        ' BeginTransaction requires CN to be open already; all three commands must use T for it to
        ' take effect.
        Dim T As OleDb.OleDbTransaction = CN.BeginTransaction
        DA.InsertCommand.Transaction = T
        DA.UpdateCommand.Transaction = T
        DA.DeleteCommand.Transaction = T
        Try
            DA.Update(Me.DT)
        Catch
            ' Any exception from Update undoes the transaction and is passed on to the caller.
            T.Rollback()
            Throw
        End Try
        If Not Me.DT.HasErrors Then
            T.Commit()
            Me.DT.AcceptChanges()
            ' The saved row replaces the shared row, and AcceptChanges marks it unchanged.
            dtPREFERENZE.Rows.Clear()
            dtPREFERENZE.ImportRow(Me.DT.Rows(0))
            dtPREFERENZE.AcceptChanges()
            Return True
        Else
            T.Rollback()
            Return False
        End If
    End Function
#End Region

#Region "Default"
    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefaultSimboloValuta.Click, _
    cmdDefaultSimboloOre.Click, cmdDefaultTipoOre1.Click, cmdDefaultTipoOre2.Click, cmdDefaultTipoOre3.Click
        Select Case True
            ' Select Case True runs the first branch whose sender test holds. Setting EditValue
            ' goes through the binding, so a default counts as a change.
            Case sender Is cmdDefaultSimboloValuta
                Me.dxSimboloValuta.EditValue = Preferenze.def_SimboloValuta
            Case sender Is cmdDefaultSimboloOre
                Me.dxSimboloOre.EditValue = Preferenze.def_SimboloOre
            Case sender Is cmdDefaultTipoOre1
                Me.dxTipoOre1.EditValue = Preferenze.def_TipoOre1
            Case sender Is cmdDefaultTipoOre2
                Me.dxTipoOre2.EditValue = Preferenze.def_TipoOre2
            Case sender Is cmdDefaultTipoOre3
                Me.dxTipoOre3.EditValue = Preferenze.def_TipoOre3
        End Select
    End Sub
#End Region
#Region "Aiuto"
    Private Sub cmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        Aiuto(Me, "100012")
    End Sub
#End Region

End Class
