Imports DevExpress.XtraEditors.Controls

''' <summary>
''' The list of the items of one kind (Modo) in a group of the main window's left pane. The selected
''' items are dragged onto a view to show them there, a double-click edits the item, and the items
''' of the active view are in bold. The toolbar holds the options of ClasseOpzioniVOCI.
''' </summary>
Public Class usrElenco
    Public Property Modo As Enumeratori.enModo
    Private Opzioni As ClasseOpzioniVOCI
    Private DV As DataView
    Private riCategoria As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private Grassetto As New Font("Tahoma", 8.25!, FontStyle.Bold)
    ''' <summary>
    ''' Where the left button went down; Empty when no drag can start.
    ''' </summary>
    Private PuntoDrag As Point = Point.Empty
    ''' <summary>
    ''' The IDs selected when the left button went down.
    ''' </summary>
    Private SelezionePremuta As ArrayList

    ''' <summary>
    ''' Binds the list to Com.dtVoci(Modo) once the tables of the open file are loaded.
    ''' </summary>
    Public Sub Carica()
        Opzioni = New ClasseOpzioniVOCI(Modo)
        Com.ImpostaRiCategoria(Modo, riCategoria, TextEditStyles.HideTextEditor)
        colIDCategoria.ColumnEdit = riCategoria
        DV = New DataView(Com.dtVoci(Modo))
        DV.Sort = "Nome"
        ' Only employees and centres have the Attivo column the filter works on.
        cmdMostra.Available = ConAttivo()
        cmdMostraAttivi.Text = My.Resources.s_ATTIVI
        cmdMostraNonAttivi.Text = My.Resources.s_NON_ATTIVI
        cmdMostraTutti.Text = My.Resources.S_TUTTI
        GridControl1.DataSource = DV
        ImpostaOpzioni()
    End Sub

    Private Function ConAttivo() As Boolean
        Return Modo = Enumeratori.enModo.Dipendenti Or Modo = Enumeratori.enModo.Center
    End Function

    Private Sub ImpostaOpzioni()
        If ConAttivo() Then
            ' Any other saved value shows all the items.
            Select Case Opzioni.Mostra
                Case Lit.Elenco.Attivi : DV.RowFilter = "Attivo=True" : cmdMostra.Text = cmdMostraAttivi.Text
                Case Lit.Elenco.NonAttivi : DV.RowFilter = "Attivo=False" : cmdMostra.Text = cmdMostraNonAttivi.Text
                Case Else : DV.RowFilter = "" : cmdMostra.Text = cmdMostraTutti.Text
            End Select
            cmdMostraAttivi.Checked = (Opzioni.Mostra = Lit.Elenco.Attivi)
            cmdMostraNonAttivi.Checked = (Opzioni.Mostra = Lit.Elenco.NonAttivi)
            cmdMostraTutti.Checked = Not (cmdMostraAttivi.Checked Or cmdMostraNonAttivi.Checked)
        End If
        cmdRaggruppa.Checked = Opzioni.Raggruppato
        GridView1.ClearGrouping()
        If Opzioni.Raggruppato Then
            colIDCategoria.Group()
            GridView1.ExpandAllGroups()
        End If
        cmdCommenti.Checked = Opzioni.Descrizione
        colNote.Visible = Opzioni.Descrizione
        If Opzioni.Descrizione Then colNote.VisibleIndex = 1
    End Sub

    Private Sub cmdMostra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMostraAttivi.Click, cmdMostraNonAttivi.Click, cmdMostraTutti.Click
        Select Case True
            Case sender Is cmdMostraAttivi : Opzioni.Mostra = Lit.Elenco.Attivi
            Case sender Is cmdMostraNonAttivi : Opzioni.Mostra = Lit.Elenco.NonAttivi
            Case Else : Opzioni.Mostra = Lit.Elenco.Tutti
        End Select
        ImpostaOpzioni()
    End Sub

    Private Sub cmdRaggruppa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRaggruppa.Click
        Opzioni.Raggruppato = Not Opzioni.Raggruppato
        ImpostaOpzioni()
    End Sub

    Private Sub cmdCommenti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommenti.Click
        Opzioni.Descrizione = Not Opzioni.Descrizione
        ImpostaOpzioni()
    End Sub

    ''' <summary>
    ''' The data of a drag from this list: the main window's handle, the list's kind and the IDs of
    ''' the selected items, as VistaBase.mDragOver and mDragDrop expect them.
    ''' </summary>
    Friend Function DatiDragDrop() As Strutture.strDatiDragDrop
        Dim Elementi As New ArrayList
        For i As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.IsRowSelected(i) Then Elementi.Add(CInt(GridView1.GetDataRow(i).Item("ID")))
        Next
        Return New Strutture.strDatiDragDrop(FM.Handle, Modo, Elementi)
    End Function

    Private Sub GridControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControl1.MouseDown
        PuntoDrag = IIf(e.Button = Windows.Forms.MouseButtons.Left, e.Location, Point.Empty)
        ' The grid then narrows a multiple selection to the pressed row, so the selection is kept here.
        SelezionePremuta = DatiDragDrop().Elementi
    End Sub

    Private Sub GridControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControl1.MouseMove
        If e.Button <> Windows.Forms.MouseButtons.Left OrElse PuntoDrag.IsEmpty Then Exit Sub
        ' The drag starts once the mouse leaves the system's drag rectangle around the press.
        Dim Area As New Rectangle(PuntoDrag - New Size(SystemInformation.DragSize.Width \ 2, SystemInformation.DragSize.Height \ 2), SystemInformation.DragSize)
        If Area.Contains(e.Location) Then Exit Sub
        PuntoDrag = Point.Empty
        Dim Dati As Strutture.strDatiDragDrop = DatiDragDrop()
        ' Pressing on a row of a multiple selection drags the whole selection.
        If Dati.Elementi.Count = 1 AndAlso SelezionePremuta.Contains(Dati.Elementi(0)) Then Dati = New Strutture.strDatiDragDrop(FM.Handle, Modo, SelezionePremuta)
        If Dati.Elementi.Count > 0 Then GridControl1.DoDragDrop(New DataObject(Dati), DragDropEffects.Copy)
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        If Not GridView1.IsDataRow(GridView1.FocusedRowHandle) Then Exit Sub
        ' frmVoci saves the item and refreshes the lists and the views.
        Dim f As New frmVoci(Modo, GridView1.GetDataRow(GridView1.FocusedRowHandle).Item("ID").ToString, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim r As DataRow = GridView1.GetDataRow(e.RowHandle)
        If r Is Nothing Then Exit Sub
        ' Inactive employees and centres are grey.
        If ConAttivo() AndAlso r.Item("Attivo").Equals(False) Then e.Appearance.ForeColor = Color.Gray
        ' The items the active view shows are in bold.
        Dim v As VistaBase = FM.currVista
        If v IsNot Nothing AndAlso v.IM.Modo = Modo AndAlso v.IM.Fonte.Esiste(CInt(r.Item("ID"))) Then e.Appearance.Font = Grassetto
    End Sub
End Class
