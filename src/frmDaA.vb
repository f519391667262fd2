''' <summary>
''' Date-range dialog whose two editors start with the dates passed to the constructor. OK and
''' Cancel only set DialogResult and close, without copying the edited dates anywhere.
''' </summary>
Public Class frmDaA
    Sub New(ByVal DaData As Date, ByVal AData As Date)
        InitializeComponent()
        dxDaData.EditValue = DaData
        dxAData.EditValue = AData
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
