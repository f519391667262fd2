Imports System.Data.OleDb
Imports System.Text
Imports DevExpress.XtraBars

''' <summary>
''' Query view: one grid row per entry of the view's items, period and series, with the totals of
''' each series in the footer. Its options are stored in IM.Opzioni.Consultazione.
''' </summary>
Public Class Consultazione
    Inherits VistaBase

#Region "Inizializzazione e caricamento"

    ''' <summary>
    ''' MergeRibbon uses the designer-built RibbonControl1 and RibbonPage1, so it has to run after
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New(ByVal Impostazioni As ClasseImpostazioni)
        MyBase.New(Impostazioni, Enumeratori.enDOC.Consultazione)

        InitializeComponent()
        Me.MergeRibbon(RibbonControl1, RibbonPage1)
    End Sub

    ''' <summary>
    ''' Loading, binding and display setup run between BeginUpdate and EndUpdate so the grid
    ''' repaints once. Imposta comes after binding because it filters DT.DefaultView and groups the
    ''' bound view, and AggiornaStatoComandi comes last to match the toggle buttons to the stored
    ''' options.
    ''' </summary>
    Public Overrides Sub PostQuery()
        GridControl1.BeginUpdate()
        Carica()
        GridControl1.DataSource = DT.DefaultView
        Imposta()
        GridControl1.EndUpdate()
        AggiornaStatoComandi()
    End Sub

    ''' <summary>
    ''' Reapplies the display settings only. The database is not queried again.
    ''' </summary>
    Public Overrides Sub PostImposta()
        Imposta()
    End Sub

    Private Sub Carica()
        ' Clear removes the rows but keeps the columns, so DataTesto and TipoTesto survive a
        ' reload; that is why they are added only when missing.
        DT.Clear()

        Dim SQL As New StringBuilder
        SQL.Append("SELECT * FROM RegistrazioniBASE")
        ' The IDs are inserted as text into the IN list, while the date range and mode go through
        ' the positional parameters below.
        SQL.Append(" WHERE IDPrincipale IN (" & IM.Fonte.IDs & ")")
        SQL.Append(" ORDER BY Data")
        Dim DA As New OleDbDataAdapter(SQL.ToString, CN)
        ' Passed by position, in the order RegistrazioniBASE declares them.
        DA.SelectCommand.Parameters.AddRange(New OleDbParameter() {CreaParamDaData(), CreaParamAData(), CreaParamModo()})
        DA.Fill(DT)

        ' DataTesto holds the formatted date, filled later by Imposta. TipoTesto holds the series
        ' label.
        If Not DT.Columns.Contains("DataTesto") Then DT.Columns.Add("DataTesto", GetType(String))
        If Not DT.Columns.Contains("TipoTesto") Then DT.Columns.Add("TipoTesto", GetType(String))
        For Each DR As DataRow In DT.Rows
            ' The counterpart code is overwritten in place with its label, e.g. "D" becomes
            ' s_DIPENDENTE. A code not listed keeps its letter.
            Select Case DR("PrefixControparte")
                Case "D" : DR("PrefixControparte") = My.Resources.s_DIPENDENTE
                Case "C" : DR("PrefixControparte") = My.Resources.s_CENTER
                Case "A" : DR("PrefixControparte") = My.Resources.s_ASSENZA
                Case "S" : DR("PrefixControparte") = My.Resources.s_SPESA
                Case "F" : DR("PrefixControparte") = My.Resources.s_FORNITURA
            End Select
            ' Tipo itself keeps its code and only TipoTesto gets the label, so a code not listed
            ' leaves TipoTesto empty.
            Select Case DR("Tipo")
                Case "P" : DR("TipoTesto") = My.Resources.s_PRESENZE
                Case "A" : DR("TipoTesto") = My.Resources.s_ASSENZE
                Case "S" : DR("TipoTesto") = My.Resources.s_SPESE
                Case "F" : DR("TipoTesto") = My.Resources.s_FORNITURE
            End Select
        Next
    End Sub

    Private Sub Imposta()
        ' The filter hides the series that are not selected without a reload.
        DT.DefaultView.RowFilter = IM.Serie.StringaFiltroTipo

        For Each DR As DataRow In DT.Rows
            ' Rebuilt on each call so toggling DataLunga changes the shown date at once. IIf
            ' evaluates both formats for every row.
            DR("DataTesto") = IIf(IM.Opzioni.Consultazione.DataLunga, CDate(DR("Data")).ToLongDateString, CDate(DR("Data")).ToShortDateString)
        Next

        colData.Caption = My.Resources.s_DATA
        ' The caption of the item column follows the current mode.
        colNomePrincipale.Caption = EnumToString(GetType(Enumeratori.enModo), IM.Modo)
        colPrefixControparte.Caption = My.Resources.s_PREFIXCONTROPARTE
        colNomeControparte.Caption = My.Resources.s_NOMECONTROPARTE
        colTipo.Caption = My.Resources.s_SERIE
        colPresenze.Caption = My.Resources.s_PRESENZE & " " & Preferenze.SimboloOre
        colOre1.Caption = Preferenze.TipoOre1
        colOre2.Caption = Preferenze.TipoOre2
        colOre3.Caption = Preferenze.TipoOre3
        colAssenze.Caption = My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre
        colSpese.Caption = My.Resources.s_SPESE & " " & Preferenze.SimboloValuta
        colForniture.Caption = My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta
        colNote.Caption = My.Resources.s_NOTE

        ' The attendance total shows only for grouped attendance. Each hour column shows for
        ' detailed attendance or when its own flag is set.
        colPresenze.Visible = IM.Serie.Presenze And IM.Presenze.Raggruppate
        colOre1.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore1)
        colOre2.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore2)
        colOre3.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore3)
        colAssenze.Visible = IM.Serie.Assenze
        colSpese.Visible = IM.Serie.Spese
        colForniture.Visible = IM.Serie.Forniture

        ' Each group row carries the sums of its rows, as the footer does.
        GridView1.GroupSummary.Clear()
        ' Each numeric column gets a group sum shown with two decimals, e.g. 7.5 and 1.25 in one
        ' group show as 8.75.
        For Each c As DevExpress.XtraGrid.Columns.GridColumn In New DevExpress.XtraGrid.Columns.GridColumn() {colPresenze, colOre1, colOre2, colOre3, colAssenze, colSpese, colForniture}
            GridView1.GroupSummary.Add(New DevExpress.XtraGrid.GridGroupSummaryItem With {.FieldName = c.FieldName, .SummaryType = DevExpress.Data.SummaryItemType.Sum, .DisplayFormat = "{0:n2}"})
        Next

        ' Counterpart type first, then the item, so each item's subtotal sits inside its type.
        GridView1.ClearGrouping()
        If IM.Opzioni.Consultazione.RaggruppaTipo Then colPrefixControparte.Group()
        If IM.Opzioni.Consultazione.SubTotali Then colNomePrincipale.Group()
        ' When MostraRighe is off, groups stay collapsed and only their subtotals show.
        If IM.Opzioni.Consultazione.MostraRighe Then
            GridView1.ExpandAllGroups()
        Else
            GridView1.CollapseAllGroups()
        End If
        GridView1.RefreshData()
    End Sub

#End Region

#Region "Comandi"

    Private Sub AggiornaStatoComandi()
        ' With no selection the grid is hidden and the label takes its place.
        GridControl1.Visible = Not IM.Vuota
        lblNessunaSelezione.Visible = IM.Vuota

        cmdSubTotali.Down = IM.Opzioni.Consultazione.SubTotali
        cmdRaggruppa.Down = IM.Opzioni.Consultazione.RaggruppaTipo
        cmdDataLunga.Down = IM.Opzioni.Consultazione.DataLunga
        cmdGriglia.Down = IM.Opzioni.Consultazione.MostraRighe
    End Sub

    ''' <summary>
    ''' All four toggles share this handler. It copies every button's state into the options, not
    ''' only the clicked one, then reapplies the layout.
    ''' </summary>
    Private Sub cmdOpzioni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSubTotali.ItemClick, cmdRaggruppa.ItemClick, cmdDataLunga.ItemClick, cmdGriglia.ItemClick
        With IM.Opzioni.Consultazione
            .SubTotali = cmdSubTotali.Down
            .RaggruppaTipo = cmdRaggruppa.Down
            .DataLunga = cmdDataLunga.Down
            .MostraRighe = cmdGriglia.Down
        End With
        Imposta()
    End Sub

    Private Sub cmdModificaTutto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaTutto.ItemClick
        ModificaTutto()
    End Sub

    Private Sub cmdModificaSelezionati_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaSelezionati.ItemClick
        ' The comma-separated ID string from RecuperaIDs is passed on to the base routine.
        ModificaSelezionati(RecuperaIDs)
    End Sub

    Private Sub cmdCancellaSelezionati_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCancellaSelezionati.ItemClick
        CancellaSelezionati(RecuperaIDs)
    End Sub

    ''' <summary>
    ''' The IDs of the selected entries, or of the focused one when none is selected.
    ''' </summary>
    Private Function RecuperaIDs() As String
        Dim sb As New StringBuilder
        ' Handles 0 to DataRowCount - 1 are the data rows that pass the filter. Group rows have
        ' other handles and are skipped.
        For r As Integer = 0 To GridView1.DataRowCount - 1
            If GridView1.IsRowSelected(r) Then
                ' A comma goes before every ID but the first, e.g. selected IDs 4 and 9 give
                ' "4,9".
                If sb.Length > 0 Then sb.Append(",")
                sb.Append(GridView1.GetDataRow(r)("ID"))
            End If
        Next
        ' IsDataRow excludes group rows, so a focused group row with nothing selected yields an
        ' empty string.
        If sb.Length = 0 AndAlso GridView1.IsDataRow(GridView1.FocusedRowHandle) Then sb.Append(GridView1.GetDataRow(GridView1.FocusedRowHandle)("ID"))
        Return sb.ToString
    End Function

#End Region

End Class
