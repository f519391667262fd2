Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' Editing grid of the entries of one type (Tipo) on a tab of frmRegistrazioni. Rows are edited,
''' added, searched, generated and deleted in the caller's table; frmRegistrazioni saves them.
''' </summary>
Public Class usrRegistrazioni
    Private DV As DataView
    Private Tipo As String
    ' Last choices of the Search dialog, offered again the next time.
    Private CercaPrincipale As Object = Nothing
    Private CercaControparte As Object = Nothing
    Private CercaNumero As Integer = 20

    ''' <summary>
    ''' Shows the rows of dv (frmRegistrazioni's table filtered on Tipo) with the columns of that
    ''' type. New rows take the values of frm.RigaDefault, when given, as defaults.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As frmRegistrazioni, ByVal dv As DataView, ByVal Tipo As String)
        Me.DV = dv
        Me.Tipo = Tipo
        Dim riNumero As New RepositoryItemSpinEdit
        AggiungiColonna("Data", My.Resources.s_DATA, Nothing)
        Select Case Tipo
            Case "P"
                AggiungiColonna("IDDipendente", My.Resources.s_DIPENDENTE, RiVoce(enModo.Dipendenti))
                AggiungiColonna("IDCenter", My.Resources.s_CENTER, RiVoce(enModo.Center))
                Com.ImpostaRiOre(riNumero)
                AggiungiColonna("Ore1", Preferenze.TipoOre1, riNumero)
                AggiungiColonna("Ore2", Preferenze.TipoOre2, riNumero)
                AggiungiColonna("Ore3", Preferenze.TipoOre3, riNumero)
            Case "A"
                AggiungiColonna("IDDipendente", My.Resources.s_DIPENDENTE, RiVoce(enModo.Dipendenti))
                AggiungiColonna("IDAssenza", My.Resources.s_VOCE_ASSENZA, RiVoce(enModo.Assenze))
                Com.ImpostaRiOre(riNumero)
                AggiungiColonna("Assenze", My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre, riNumero)
            Case "S"
                AggiungiColonna("IDDipendente", My.Resources.s_DIPENDENTE, RiVoce(enModo.Dipendenti))
                AggiungiColonna("IDSpesa", My.Resources.s_VOCE_SPESA, RiVoce(enModo.Spese))
                Com.ImpostaRiSpese(riNumero)
                AggiungiColonna("Spese", My.Resources.s_SPESE & " " & Preferenze.SimboloValuta, riNumero)
            Case "F"
                AggiungiColonna("IDCenter", My.Resources.s_CENTER, RiVoce(enModo.Center))
                AggiungiColonna("IDFornitura", My.Resources.s_VOCE_FORNITURA, RiVoce(enModo.Forniture))
                Com.ImpostaRiForniture(riNumero)
                AggiungiColonna("Forniture", My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta, riNumero)
        End Select
        AggiungiColonna("Note", My.Resources.s_NOTE, Nothing)

        ' The add dialog's "Edit Mode" passes what was typed there; it becomes the default of new rows.
        If frm.RigaDefault IsNot Nothing Then
            For Each Colonna As DataColumn In frm.RigaDefault.Table.Columns
                If Colonna.ColumnName <> "ID" AndAlso frm.RigaDefault.Item(Colonna) IsNot DBNull.Value Then
                    dv.Table.Columns(Colonna.ColumnName).DefaultValue = frm.RigaDefault.Item(Colonna)
                End If
            Next
        End If
        GridControl1.DataSource = dv
    End Sub

    Private Sub AggiungiColonna(ByVal Campo As String, ByVal Titolo As String, ByVal Editor As RepositoryItem)
        Dim Colonna As New DevExpress.XtraGrid.Columns.GridColumn
        Colonna.FieldName = Campo
        Colonna.Name = "col" & Campo
        Colonna.Caption = Titolo
        Colonna.ColumnEdit = Editor
        Colonna.Visible = True
        Colonna.VisibleIndex = GridView1.Columns.Count
        GridView1.Columns.Add(Colonna)
    End Sub

    Private Function RiVoce(ByVal Modo As enModo) As RepositoryItemLookUpEdit
        RiVoce = New RepositoryItemLookUpEdit
        Com.ImpostaRiVoce(Modo, RiVoce, TextEditStyles.Standard)
    End Function

    Private Sub cmdCerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        Dim f As New frmCercaRegistrazioni(Tipo, CercaPrincipale, CercaControparte, CercaNumero)
        If f.ShowDialog() = DialogResult.OK Then
            CercaPrincipale = f.dxPrincipale.EditValue
            CercaControparte = f.dxControparte.EditValue
            CercaNumero = f.RadioGroup1.EditValue
            ' The entries found join the editor's table; rows already there are read again.
            Dim da As New OleDb.OleDbDataAdapter(f.sql.ToString, CN)
            da.Fill(DV.Table)
        End If
        f.Dispose()
    End Sub

    Private Sub cmdGenera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGenera.Click
        ' The dialog adds one row per day to the editor's table; nothing is saved until OK or Apply.
        Dim f As New frmGeneraRegistrazioni(DV.Table, Tipo, GridControl1)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The focused cell takes the value of the same column in the row above (on the new row, in the
    ''' last row).
    ''' </summary>
    Private Sub cmdCopiaDaSopra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopiaDaSopra.Click
        GridView1.CloseEditor()
        Dim Riga As Integer = GridView1.FocusedRowHandle
        Dim Sopra As Integer = IIf(GridView1.IsDataRow(Riga), Riga - 1, GridView1.DataRowCount - 1)
        If Sopra < 0 OrElse GridView1.FocusedColumn Is Nothing Then Exit Sub
        Dim Campo As String = GridView1.FocusedColumn.FieldName
        GridView1.SetRowCellValue(Riga, Campo, GridView1.GetRowCellValue(Sopra, Campo))
    End Sub

    Private Sub cmdCancella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancella.Click
        ' From the bottom up, so the handles of the rows still to delete do not move.
        For i As Integer = GridView1.DataRowCount - 1 To 0 Step -1
            If GridView1.IsRowSelected(i) Then GridView1.DeleteRow(i)
        Next
    End Sub
End Class
