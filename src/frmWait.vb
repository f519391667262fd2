''' <summary>
''' Small "please wait" window for long operations. Calls nest: only the first Mostra shows it and
''' only the matching last Nascondi hides it, so RefreshTutto and each view's Query can both use it.
''' </summary>
Public Class frmWait
    Private Livello As Integer = 0

    Public Sub Mostra()
        Livello += 1
        If Livello > 1 Then Exit Sub
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Me.Show()
        ' The caller keeps the UI thread busy; one pass of the message loop maps and paints the window.
        Application.DoEvents()
        Me.Refresh()
    End Sub

    Public Sub Nascondi()
        If Livello = 0 Then Exit Sub
        Livello -= 1
        If Livello > 0 Then Exit Sub
        Me.Hide()
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The window never takes the focus from the form that is working.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property
End Class
