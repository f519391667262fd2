Public Class frmTrial

  Private Sub frmTrial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    lblCopyright.Text = My.Application.Info.Copyright
    ' The expired label is moved onto the valid label's spot, so whichever one is shown appears in
    ' the same place.
    lblTrialScaduta.Location = lblTrialValida.Location
    lblTrialValida.Visible = False
    lblTrialScaduta.Visible = False
    lblVersione.Text = "Version " + My.Application.Info.Version.Major.ToString + "." + _
    My.Application.Info.Version.Minor.ToString + "." & My.Application.Info.Version.Build

    If TrialValida() Then
      lblTrialScaduta.Visible = False
      lblTrialValida.Visible = True
      ' The end date is the install date plus 30 days, appended to the label's existing text.
      lblTrialValida.Text += " " & LeggiDataInstallazione.AddDays(30) & "."
      ' For example, 30 days remaining gives day 1, and 1 day remaining gives day 30.
      Dim Giorno = 30 - GiorniRimanenti() + 1
      lblGiorni.Text = "Day " + Giorno.ToString + " of " + 30.ToString + "-day evaluation period."
    Else
      lblTrialScaduta.Visible = True
      lblTrialValida.Visible = False
      lblGiorni.Text = "TRIAL PERIOD EXPIRED"
      cmdContinua.Text = "Continue in read-only mode"
    End If
  End Sub

  Private Sub cmdAcquista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAcquista.Click
    Com.ApriSito("http://www.vendor.example")
  End Sub

  Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
    Com.ApriSito("http://www.vendor.example")
  End Sub

  Private Sub cmdChiave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiave.Click
    Dim frmChiv As New frmChiave
    If frmChiv.ShowDialog = Windows.Forms.DialogResult.OK Then
      ' A blank or whitespace-only name is rejected before the key is checked.
      If Trim(frmChiv.Nome) = "" Then
        DevExpress.XtraEditors.XtraMessageBox.Show("Please enter a License name", "Calsano")
      Else
        If ChiaveValida(frmChiv.Chiave) Then
          ScriviChiave(frmChiv.Nome, frmChiv.Chiave)
          DevExpress.XtraEditors.XtraMessageBox.Show("License key is valid. Thank you for buying Calsano", "Calsano")
          Me.Close()
        Else
          DevExpress.XtraEditors.XtraMessageBox.Show("License key not valid", "Calsano")
        End If
      End If
    End If
  End Sub

  Private Sub cmdContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinua.Click
    Me.Close()
  End Sub
End Class
