' Start dialog whose buttons report the outcome through DialogResult to whoever showed it: OK once
' GF.Nuovo, GF.Apri or the frmDemo dialog succeeds, Cancel when the user exits.
Imports DevExpress.XtraBars

Public Class frmStart

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' On False the form stays open so the user can pick another option.
        If GF.Nuovo Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cmdApriFileEsistente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdApriFileEsistente.ItemClick
        Dim oldTop As Integer = Me.Top
        ' Moves the form above the screen while the open call runs, e.g. Height 300 gives Top
        ' -600; oldTop restores it if nothing opens.
        Me.Top = -1 * (Me.Height * 2)
        If GF.Apri("") Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Else
            Me.Top = oldTop
            Exit Sub
        End If
    End Sub

    Private Sub cmdApriDemoFile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdApriDemoFile.ItemClick
        Dim oldTop As Integer = Me.Top
        ' Same off-screen move as for opening an existing file, restored when frmDemo is not
        ' confirmed with OK.
        Me.Top = -1 * (Me.Height * 2)
        Dim frm As New frmDemo
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Me.Top = oldTop
            Exit Sub
        End If
    End Sub

    Private Sub cmdApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApri.Click
        ' This button only opens its drop-down; the opening itself happens in the drop-down's item
        ' handlers.
        cmdApri.ShowDropDown()
    End Sub

    Private Sub cmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Com.GettingStarted()
    End Sub
End Class
