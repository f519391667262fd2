''' <summary>
''' A dialog that asks for a category name. OK is enabled only while the editor holds text that is
''' not blank; this is checked once on load and again on every edit. The editor's length limit comes
''' from the Nome column of the Dipendenti category table. Clicking OK rejects a name that matches
''' the not-defined resource text, ignoring case; otherwise the dialog closes with OK. Cancel closes
''' it with Cancel.
''' </summary>
Public Class frmNomeCategoria


    Private Sub frmNomeCategoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If (Me.dxNomeCategoria.EditValue Is Nothing OrElse Me.dxNomeCategoria.EditValue Is DBNull.Value OrElse Trim(Me.dxNomeCategoria.EditValue) = "") Then
            Me.cmdOK.Enabled = False
        Else
            Me.cmdOK.Enabled = True
        End If

        Me.dxNomeCategoria.Properties.MaxLength = Com.dtCategoria(enModo.Dipendenti).Columns("Nome").MaxLength

    End Sub

    Private Sub dxNomeCategoria_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dxNomeCategoria.EditValueChanging

        If (e.NewValue Is Nothing OrElse e.NewValue Is DBNull.Value OrElse Trim(e.NewValue) = "") Then
            Me.cmdOK.Enabled = False
        Else
            Me.cmdOK.Enabled = True
        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If UCase(Me.dxNomeCategoria.EditValue) = UCase(My.Resources.s_NON_DEFINITO) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Invalid name", "Calsano")
            Return
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
