Public Class frmAbout

#Region "Form Load"
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblCopyright.Text = My.Application.Info.Copyright
        ' In trial mode, fixed placeholder text is shown and Licenza is not read.
        If Licenza.Trial = True Then
            lblNome.Text = "Unregistered"
            lblChiave.Text = "TRIAL"
        Else
            lblNome.Text = Licenza.LeggiNome
            lblChiave.Text = Licenza.LeggiChiave
        End If


        lblVersione.Text = "Version " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
        ' The header also includes the build number, e.g. 2.5.3 where the label above shows 2.5.
        ' The revision number is never shown.
        lblVersioneSopra.Text = "Calsano Timesheet  -  Version: " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build


    End Sub
#End Region


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Com.ApriSito("http://www.calsano.com")
    End Sub
End Class
