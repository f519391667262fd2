Imports System.Data.OleDb
Imports System.Text

''' <summary>
''' Top values view: the view's items ranked by their totals in the series shown, highest first.
''' DT holds the entries; DTTop holds one row per item with its totals.
''' </summary>
Public Class TopValues
    Inherits VistaBase

    ''' <summary>
    ''' Replaced with a new table on each Imposta call, and the grid is bound to its DefaultView.
    ''' </summary>
    Private DTTop As New DataTable

    Public Sub New(ByVal Impostazioni As ClasseImpostazioni)
        MyBase.New(Impostazioni, Enumeratori.enDOC.TopValues)

        InitializeComponent()
        Me.MergeRibbon(RibbonControl1, RibbonPage1)
    End Sub

    ''' <summary>
    ''' The whole reload and regrouping runs inside BeginUpdate and EndUpdate, so the grid repaints
    ''' once. When the settings select nothing, the label replaces the grid.
    ''' </summary>
    Public Overrides Sub PostQuery()
        GridControl1.BeginUpdate()
        Carica()
        Imposta()
        GridControl1.EndUpdate()
        GridControl1.Visible = Not IM.Vuota
        lblNessunaSelezione.Visible = IM.Vuota
    End Sub

    ''' <summary>
    ''' Regroups the entries already in DT without querying the database again.
    ''' </summary>
    Public Overrides Sub PostImposta()
        Imposta()
    End Sub

    Private Sub Carica()
        ' Clearing first keeps rows from an earlier query from being added twice by Fill.
        DT.Clear()
        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM RegistrazioniBASE")
        ' The ID list from the settings is placed as text inside IN (...), while the dates and
        ' mode go in as parameters.
        SQL.Append(" WHERE IDPrincipale IN (" & IM.Fonte.IDs & ")")
        Dim DA As New OleDbDataAdapter(SQL.ToString, CN)
        ' Passed by position, in the order RegistrazioniBASE declares them.
        DA.SelectCommand.Parameters.AddRange(New OleDbParameter() {CreaParamDaData(), CreaParamAData(), CreaParamModo()})
        DA.Fill(DT)
    End Sub

    ''' <summary>
    ''' Sums the entries of the series shown per item and ranks the items by the first series shown
    ''' (attendance, absences, expenses, costs in this order).
    ''' </summary>
    Private Sub Imposta()
        ' Only entries passing this filter are summed below, and RecuperaIDs later reads the same
        ' filtered view.
        DT.DefaultView.RowFilter = IM.Serie.StringaFiltroTipo
        Dim Serie() As String = {"Presenze", "Ore1", "Ore2", "Ore3", "Assenze", "Spese", "Forniture"}

        DTTop = New DataTable
        DTTop.Columns.Add("ID", GetType(Integer))
        DTTop.Columns.Add("Posizione", GetType(Integer))
        DTTop.Columns.Add("NomePrincipale", GetType(String))
        For Each s As String In Serie
            DTTop.Columns.Add(s, GetType(Double))
        Next
        ' The key on ID lets Rows.Find locate an item's totals row in one step.
        DTTop.PrimaryKey = New DataColumn() {DTTop.Columns("ID")}

        For Each DRV As DataRowView In DT.DefaultView
            ' Entries are grouped by IDPrincipale. For example, two entries for item 7 with Spese
            ' 10 and 5 give one row for item 7 with Spese 15.
            Dim R As DataRow = DTTop.Rows.Find(DRV("IDPrincipale"))
            If R Is Nothing Then
                R = DTTop.NewRow
                R("ID") = DRV("IDPrincipale")
                R("NomePrincipale") = DRV("NomePrincipale")
                For Each s As String In Serie
                    R(s) = 0
                Next
                DTTop.Rows.Add(R)
            End If
            For Each s As String In Serie
                ' Null values are skipped, so a series with no value adds nothing and its total
                ' stays at 0.
                If Not IsDBNull(DRV(s)) Then R(s) = CDbl(R(s)) + CDbl(DRV(s))
            Next
        Next

        ' Each later If overrides the earlier ones. When no series is shown, items are listed by
        ' name.
        Dim Ordine As String = "NomePrincipale"
        If IM.Serie.Forniture Then Ordine = "Forniture DESC"
        If IM.Serie.Spese Then Ordine = "Spese DESC"
        If IM.Serie.Assenze Then Ordine = "Assenze DESC"
        ' Attendance ranks by the hours the Attendance Filter shows first (Ore1 when Detailed).
        If IM.Serie.Presenze Then Ordine = IIf(IM.Presenze.Raggruppate, "Presenze", IIf(IM.Presenze.Ore2, "Ore2", IIf(IM.Presenze.Ore3, "Ore3", "Ore1"))) & " DESC"
        Dim Posizione As Integer = 0
        ' An empty filter returns every row, in the order given by Ordine. For example, Spese
        ' totals 30, 50 and 20 get positions 2, 1 and 3.
        For Each R As DataRow In DTTop.Select("", Ordine)
            Posizione += 1
            R("Posizione") = Posizione
        Next
        ' Sorting on the stored position makes the grid show the ranking, whatever Ordine was.
        DTTop.DefaultView.Sort = "Posizione"

        colNomePrincipale.Caption = EnumToString(GetType(Enumeratori.enModo), IM.Modo)
        colPresenze.Caption = My.Resources.s_PRESENZE & " " & Preferenze.SimboloOre
        colOre1.Caption = Preferenze.TipoOre1
        colOre2.Caption = Preferenze.TipoOre2
        colOre3.Caption = Preferenze.TipoOre3
        colAssenze.Caption = My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre
        colSpese.Caption = My.Resources.s_SPESE & " " & Preferenze.SimboloValuta
        colForniture.Caption = My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta
        ' Grouped attendance shows the single Presenze column, and Detailed shows all three hour
        ' columns.
        colPresenze.Visible = IM.Serie.Presenze And IM.Presenze.Raggruppate
        colOre1.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore1)
        colOre2.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore2)
        colOre3.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore3)
        colAssenze.Visible = IM.Serie.Assenze
        colSpese.Visible = IM.Serie.Spese
        colForniture.Visible = IM.Serie.Forniture

        GridControl1.DataSource = DTTop.DefaultView
        GridView1.RefreshData()
    End Sub

    Private Sub cmdModificaSelezionati_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaSelezionati.ItemClick
        ModificaSelezionati(RecuperaIDs)
    End Sub

    ''' <summary>
    ''' The IDs of the entries shown behind the selected rows, or behind the focused row when none
    ''' is selected.
    ''' </summary>
    Private Function RecuperaIDs() As String
        Dim Voci As New ArrayList
        ' Only data rows are counted, and handles 0 to DataRowCount - 1 follow the grid's display
        ' order.
        For r As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.IsRowSelected(r) Then Voci.Add(GridView1.GetDataRow(r)("ID"))
        Next
        ' IsDataRow keeps a focused group row from being used.
        If Voci.Count = 0 AndAlso GridView1.IsDataRow(GridView1.FocusedRowHandle) Then Voci.Add(GridView1.GetDataRow(GridView1.FocusedRowHandle)("ID"))

        Dim sb As New StringBuilder
        ' Every entry belonging to a chosen item is collected, giving a comma list such as
        ' "12,15". When nothing is chosen, the list is empty.
        For Each DRV As DataRowView In DT.DefaultView
            If Voci.Contains(DRV("IDPrincipale")) Then
                If sb.Length > 0 Then sb.Append(",")
                sb.Append(DRV("ID"))
            End If
        Next
        Return sb.ToString
    End Function

End Class
