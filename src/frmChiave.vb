''' <summary>
''' Dialog that collects a name and a key, prefilling both from Licenza when the stored key is
''' valid. OK stays disabled until both trimmed values are non-empty. OK copies them into Nome and
''' Chiave and closes with DialogResult.OK, while Cancel leaves those fields unset.
''' </summary>
Public Class frmChiave
    Public Nome As String
    Public Chiave As String

    Private Sub frmChiave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdOK.Enabled = False
        If Licenza.ChiaveValida(Licenza.LeggiChiave) Then
            dxNome.EditValue = Licenza.LeggiNome
            dxChiave.EditValue = Licenza.LeggiChiave
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Chiave = dxChiave.EditValue
        Nome = dxNome.EditValue
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dxNome_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dxNome.EditValueChanging
        ' e.NewValue is used because the editor still holds its old value while the change is
        ' pending.
        cmdOK.Enabled = (Trim(e.NewValue) <> "") And (Trim(dxChiave.EditValue) <> "")
    End Sub

    Private Sub dxChiave_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dxChiave.EditValueChanging
        cmdOK.Enabled = (Trim(e.NewValue) <> "") And (Trim(dxNome.EditValue) <> "")
    End Sub
End Class
