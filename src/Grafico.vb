''' <summary>
''' Charts totals from the RegistrazioniBASE table in a master chart (ChartControl1) and, when
''' grouping is Master/Detail, in a detail chart (ChartControl2) for one principal element.
''' PostQuery loads DT through Carica and dtDetail through CaricaDetail. ImpostaGrafico then
''' rebuilds each chart from those tables: title, series built by CreaSerie from CreaDataSource,
''' axis labels and the sort helper series. Mouse handlers store the clicked point in
''' PointSelezionato1 or PointSelezionato2, and each point's Tag is the DataRowView behind it;
''' highlighting, the detail reload, RecuperaIDs, cmdAggiungi and Visualizza all read those fields.
''' Ribbon commands write IM.Opzioni.Grafico and then call PostImposta to redraw, or Requery when
''' the grouping changes the SQL.
''' </summary>
Public Class Grafico
    Inherits VistaBase


    ''' <summary>
    ''' Passes the settings and the document kind to VistaBase. MergeRibbon runs after
    ''' InitializeComponent because RibbonControl1 and RibbonPage1 exist only once the designer code
    ''' has created them.
    ''' </summary>
    Public Sub New(ByVal Impostazioni As ClasseImpostazioni)
        MyBase.New(Impostazioni, Enumeratori.enDOC.Grafico)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        MergeRibbon(RibbonControl1, RibbonPage1)

    End Sub


    ''' <summary>
    ''' Column aliases shared by the SQL in Carica and CaricaDetail and by the row filter in
    ''' CreaDataSource. A renamed alias must change in all three places, or CreaDataSource's Select
    ''' and rs(nomeS) will fail.
    ''' </summary>
    Const cosSommaDiPresenze As String = "SommaDiPresenze"
    Const cosSommaDiOre1 As String = "SommaDiOre1"
    Const cosSommaDiOre2 As String = "SommaDiOre2"
    Const cosSommaDiOre3 As String = "SommaDiOre3"
    Const cosSommaDiAssenze As String = "SommaDiAssenze"
    Const cosSommaDiSpese As String = "SommaDiSpese"
    Const cosSommaDiForniture As String = "SommaDiForniture"

    ''' <summary>
    ''' Separator that CreaSerie places between argument and value in pie legend text.
    ''' Chart_CustomDrawSeriesPoint splits on it and takes the second piece as the formatted value,
    ''' so the marker must never appear inside an argument.
    ''' </summary>
    Const cosPercento As String = "TagPercentoTag"

    ''' <summary>
    ''' Point last clicked in the master chart. Chart_MouseUp clears both selection fields before
    ''' setting one, so a click selects in only one chart at a time. PostQuery also clears both
    ''' after a reload.
    ''' </summary>
    Dim PointSelezionato1 As DevExpress.XtraCharts.SeriesPoint = Nothing
    ''' <summary>
    ''' Point last clicked in the detail chart. Its argument starts with the counterpart prefix,
    ''' which RecuperaIDs and Visualizza read as a type letter.
    ''' </summary>
    Dim PointSelezionato2 As DevExpress.XtraCharts.SeriesPoint = Nothing

    ''' <summary>
    ''' Aggregated rows for the detail chart. CaricaDetail replaces it with a new table on each
    ''' load, and CreaSerie reads it only for ChartControl2.
    ''' </summary>
    Dim dtDetail As New DataTable

    ''' <summary>
    ''' Starts True so cmdRaggruppamento_EditValueChanged ignores changes until Grafico_Load
    ''' finishes. AggiornaStatoComandi sets it True again around its own EditValue write, so a
    ''' programmatic update never triggers Requery.
    ''' </summary>
    Dim NoAction As Boolean = True

    ''' <summary>
    ''' Gives both charts the same print stretch, point selection and appearance, then fills the
    ''' grouping list and syncs the ribbon.
    ''' </summary>
    Private Sub Grafico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set the print mode to match the viewer mode
        ChartControl1.OptionsPrint.SizeMode = DevExpress.XtraCharts.Printing.PrintSizeMode.Stretch

        ' Set runtime selection mode to scale the seriesPoint as it is selected in the viewer
        ChartControl1.RuntimeSeriesSelectionMode = DevExpress.XtraCharts.SeriesSelectionMode.Point

        ' Set the chart appearance to use
        ChartControl1.AppearanceName = "Pastel Kit"

        ' Set runtime selection mode to scale the seriesPoint as it is selected in the viewer
        ChartControl2.RuntimeSeriesSelectionMode = DevExpress.XtraCharts.SeriesSelectionMode.Point

        ' Set the print mode to match the viewer mode
        ChartControl2.OptionsPrint.SizeMode = DevExpress.XtraCharts.Printing.PrintSizeMode.Stretch

        ChartControl2.AppearanceName = "Pastel Kit"

        ' Resets the label and explode options in the shared settings on every load, replacing
        ' whatever values they held before.
        IM.Opzioni.Grafico.Label = "Inside"
        IM.Opzioni.Grafico.Explode = "Max Value"
        lblChart1.Text = ""
        lblChart2.Text = ""

        ' These four strings are the exact values that every Select Case and comparison on
        ' IM.Opzioni.Grafico.Argomento in this class tests. A changed spelling would match no
        ' branch.
        riRaggruppamento.Items.Add("Master/Detail")
        riRaggruppamento.Items.Add("By Day")
        riRaggruppamento.Items.Add("By Week")
        riRaggruppamento.Items.Add("By Month")

        ' Cleared only after the list is filled. AggiornaStatoComandi, called next, sets
        ' cmdRaggruppamento.EditValue under its own guard.
        NoAction = False

        AggiornaStatoComandi()

    End Sub

    Private Sub Grafico_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Gives each chart half the container. With a height of 601, the division gives 300.5, and
        ' CInt rounds half to even, so the splitter lands at 300.
        SplitContainerControl1.SplitterPosition = CInt(Me.SplitContainerControl1.Height / 2)

    End Sub


    '''<summary>
    '''Eseguo il riempimento del dataset dopo la query
    '''</summary>
    Public Overrides Sub PostQuery()

        ' Hides the detail panel before loading. Only the Master/Detail branch below shows it
        ' again, after the detail data exist.
        If IM.Opzioni.Grafico.Argomento <> "Master/Detail" Then
            SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        End If

        ' Carica must run before ImpostaGrafico because CreaSerie reads DT.
        ' ImpostaGrafico(ChartControl1) must in turn come before CaricaDetail, because
        ' GetElementoGraficoDetail may take its element from the first point of the master chart.
        Carica()
        ImpostaGrafico(ChartControl1)

        ' The old selected points belonged to series that ImpostaGrafico has just cleared. Without
        ' this reset, Chart_CustomDrawSeriesPoint would still highlight any new point whose
        ' argument matches.
        PointSelezionato1 = Nothing
        PointSelezionato2 = Nothing

        If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then
            CaricaDetail()
            ImpostaGrafico(ChartControl2)
            SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both

            ChartControl2.Refresh()
        End If

        ChartControl1.Refresh()
        AggiornaStatoComandi()

    End Sub

    ''' <summary>
    ''' Returns the element shown in the detail chart and caches it in
    ''' IM.Fonte.ElementoGraficoDetail. A value of -1 means none is chosen yet. It first tries the
    ''' Tag of the master chart's first point, which depends on the value sort in CreaSerie, then
    ''' the first entry of IM.Fonte.Elementi. It can still return -1 when the master chart has no
    ''' points and the source is empty.
    ''' </summary>
    Public Function GetElementoGraficoDetail() As Integer

        Dim pp As DevExpress.XtraCharts.SeriesPoint

        If IM.Fonte.ElementoGraficoDetail = -1 Then
            pp = Nothing

            If ChartControl1.Series.Count > 0 Then
                If ChartControl1.Series(0).Points.Count > 0 Then

                    pp = ChartControl1.Series(0).Points(0)

                    If Not pp.Tag Is Nothing Then
                        ' In Master/Detail the Tag row holds the real element ID. In date
                        ' groupings CreaDataSource stores -1, so the value stays -1 and the
                        ' fallback below decides.
                        IM.Fonte.ElementoGraficoDetail = CInt(DirectCast(pp.Tag, System.Data.DataRowView).Item("IDPrincipale"))
                    End If

                End If
            End If

        End If

        If IM.Fonte.ElementoGraficoDetail = -1 Then
            If Not IM.Fonte.Vuota Then
                ' Uses the first element of the source when the chart gave no usable ID. It is
                ' skipped when Vuota is set, so Elementi(0) is never read on an empty source.
                IM.Fonte.ElementoGraficoDetail = CInt(IM.Fonte.Elementi(0))
            End If
        End If

        Return IM.Fonte.ElementoGraficoDetail

    End Function

    ''' <summary>
    ''' Redraws both charts from the DT and dtDetail already loaded, without querying.
    ''' ImpostaGrafico returns at once for ChartControl2 outside Master/Detail.
    ''' </summary>
    Public Overrides Sub PostImposta()
        AggiornaStatoComandi()
        ImpostaGrafico(ChartControl1)
        ImpostaGrafico(ChartControl2)
    End Sub

    ''' <summary>
    ''' Builds a query for the IDs of the RegistrazioniBASE rows behind the selected point and
    ''' passes the adapter to IDsRegistrazioni. A master selection is handled first, then a detail
    ''' selection. The result is "" when nothing is selected or no series type is enabled. OleDb
    ''' binds parameters by position, so every branch adds DaData, AData and then Modo in that
    ''' order.
    ''' </summary>
    Private Function RecuperaIDs() As String
        Dim da As New System.Data.OleDb.OleDbDataAdapter("", Com.CN)

        If Not PointSelezionato1 Is Nothing Then

            If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then

                Dim RowV As System.Data.DataRowView = PointSelezionato1.Tag

                ' Returns early when no series is enabled, since Types would stay empty and the
                ' query would read "IN ()".
                If IM.Serie.Vuota Then
                    Return ""
                End If

                ' Builds a quoted list of the enabled types. For example, with Presenze and Spese
                ' enabled, Types becomes 'P','S'. The other three date branches repeat this same
                ' build.
                Dim Types As String = ""

                If IM.Serie.Presenze Then Types = "'P'"
                If IM.Serie.Assenze Then
                    If Types <> "" Then Types &= ","
                    Types &= "'A'"
                End If
                If IM.Serie.Spese Then
                    If Types <> "" Then Types &= ","
                    Types &= "'S'"
                End If
                If IM.Serie.Forniture Then
                    If Types <> "" Then Types &= ","
                    Types &= "'F'"
                End If

                ' Master/Detail restricts the rows to the clicked element. The date parameters
                ' keep the values the helpers create, whereas the date branches below narrow them
                ' to the clicked bucket.
                Dim sql As String = "Select ID from RegistrazioniBASE where Tipo IN (" & Types & ") AND IDPrincipale=" & RowV("IDPrincipale")
                Dim DaData As OleDb.OleDbParameter = CreaParamDaData()
                Dim AData As OleDb.OleDbParameter = CreaParamAData()
                da.SelectCommand.CommandText = sql

                da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {DaData, AData, CreaParamModo()})

                Return IDsRegistrazioni(da)

            ElseIf IM.Opzioni.Grafico.Argomento = "By Week" Then

                Dim d1 As DateTime

                Dim d As DateTime

                ' The argument is the Fz.DataAAAAMMGG string that CreaDataSource stored for the
                ' week. It is parsed back and widened to the whole week with Fz.InizioSettimana
                ' and Fz.FineSettimana.
                d = Fz.DataFromAAAAMMGG(PointSelezionato1.Argument)
                d1 = Fz.InizioSettimana(d)

                Dim d2 As DateTime = Fz.FineSettimana(d)


                If IM.Serie.Vuota Then
                    Return ""
                End If

                Dim Types As String = ""

                If IM.Serie.Presenze Then Types = "'P'"
                If IM.Serie.Assenze Then
                    If Types <> "" Then Types &= ","
                    Types &= "'A'"
                End If
                If IM.Serie.Spese Then
                    If Types <> "" Then Types &= ","
                    Types &= "'S'"
                End If
                If IM.Serie.Forniture Then
                    If Types <> "" Then Types &= ","
                    Types &= "'F'"
                End If

                ' Date groupings cover every element of the source (IM.Fonte.IDs), limited to the
                ' clicked bucket by the two date parameters.
                Dim sql As String = "Select ID from RegistrazioniBASE where Tipo IN (" & Types & ") AND IDPrincipale IN (" & IM.Fonte.IDs & ")"
                Dim DaData As OleDb.OleDbParameter = CreaParamDaData()
                Dim AData As OleDb.OleDbParameter = CreaParamAData()
                DaData.Value = d1
                AData.Value = d2
                da.SelectCommand.CommandText = sql

                da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {DaData, AData, CreaParamModo()})

                Return IDsRegistrazioni(da)

            ElseIf IM.Opzioni.Grafico.Argomento = "By Month" Then

                Dim d1 As DateTime

                Dim d As DateTime

                ' The argument holds the month start written by CreaDataSource, and it is widened
                ' to that month's first and last day.
                d = Fz.DataFromAAAAMMGG(PointSelezionato1.Argument)
                d1 = Fz.InizioMese(d)

                Dim d2 As DateTime = Fz.FineMese(d)


                If IM.Serie.Vuota Then
                    Return ""
                End If

                Dim Types As String = ""

                If IM.Serie.Presenze Then Types = "'P'"
                If IM.Serie.Assenze Then
                    If Types <> "" Then Types &= ","
                    Types &= "'A'"
                End If
                If IM.Serie.Spese Then
                    If Types <> "" Then Types &= ","
                    Types &= "'S'"
                End If
                If IM.Serie.Forniture Then
                    If Types <> "" Then Types &= ","
                    Types &= "'F'"
                End If

                Dim sql As String = "Select ID from RegistrazioniBASE where Tipo IN (" & Types & ") AND IDPrincipale IN (" & IM.Fonte.IDs & ")"
                Dim DaData As OleDb.OleDbParameter = CreaParamDaData()
                Dim AData As OleDb.OleDbParameter = CreaParamAData()
                DaData.Value = d1
                AData.Value = d2
                da.SelectCommand.CommandText = sql

                da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {DaData, AData, CreaParamModo()})

                Return IDsRegistrazioni(da)

            ElseIf IM.Opzioni.Grafico.Argomento = "By Day" Then

                Dim d1 As DateTime
                Dim d2 As DateTime
                Dim d As DateTime

                ' A day point uses the same date for both bounds.
                d = Fz.DataFromAAAAMMGG(PointSelezionato1.Argument)
                d1 = d
                d2 = d


                If IM.Serie.Vuota Then
                    Return ""
                End If

                Dim Types As String = ""

                If IM.Serie.Presenze Then Types = "'P'"
                If IM.Serie.Assenze Then
                    If Types <> "" Then Types &= ","
                    Types &= "'A'"
                End If
                If IM.Serie.Spese Then
                    If Types <> "" Then Types &= ","
                    Types &= "'S'"
                End If
                If IM.Serie.Forniture Then
                    If Types <> "" Then Types &= ","
                    Types &= "'F'"
                End If

                Dim sql As String = "Select ID from RegistrazioniBASE where Tipo IN (" & Types & ") AND IDPrincipale IN (" & IM.Fonte.IDs & ")"
                Dim DaData As OleDb.OleDbParameter = CreaParamDaData()
                Dim AData As OleDb.OleDbParameter = CreaParamAData()
                DaData.Value = d1
                AData.Value = d2
                da.SelectCommand.CommandText = sql

                da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {DaData, AData, CreaParamModo()})

                Return IDsRegistrazioni(da)


            End If

        End If

        ' A detail point's first character is the counterpart prefix from CaricaDetail. Together
        ' with IM.Modo it picks the registration Tipo. For example, prefix D in Center mode gives
        ' P, and prefix C in Forniture mode gives F. A prefix or mode not listed keeps the prefix
        ' letter itself as Tipo.
        If Not PointSelezionato2 Is Nothing Then

            If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then

                Dim RowV As System.Data.DataRowView = PointSelezionato2.Tag

                Dim Tipo As String

                Tipo = Microsoft.VisualBasic.Left(PointSelezionato2.Argument, 1)


                Dim Type As String

                Type = Tipo

                Select Case Tipo

                    Case ("D")
                        If IM.Modo = Enumeratori.enModo.Center Then Type = "P"
                        If IM.Modo = Enumeratori.enModo.Assenze Then Type = "A"
                        If IM.Modo = Enumeratori.enModo.Spese Then Type = "S"

                    Case ("C")
                        If IM.Modo = Enumeratori.enModo.Dipendenti Then Type = "P"
                        If IM.Modo = Enumeratori.enModo.Forniture Then Type = "F"

                End Select

                ' Rows must belong to the element shown in the detail chart and have the clicked
                ' counterpart. RowV's IDPrincipale is CaricaDetail's alias of IDControparte.
                Dim sql As String = "Select ID from RegistrazioniBASE where IDPrincipale=" & IM.Fonte.ElementoGraficoDetail & " And Tipo='" & Type & "' And IDControparte=" & RowV("IDPrincipale")
                da.SelectCommand.CommandText = sql

                da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {CreaParamDaData(), CreaParamAData(), CreaParamModo()})

                Return IDsRegistrazioni(da)

            End If

        End If

        ' Reached when no point is selected, or when a detail point is selected in a grouping
        ' other than Master/Detail.
        Return ""

    End Function


    ''' <summary>
    ''' Fills DT with one row per Tipo and bucket. Date groupings group by day, by week start or by
    ''' month and year, and take First(Data) as Argomento. Master/Detail groups by principal element
    ''' and uses its name as Argomento. Every row carries all seven sums, and CreaDataSource later
    ''' picks one sum column per series.
    ''' </summary>
    Private Sub Carica()

        DT.Clear()

        Dim sSQL As New System.Text.StringBuilder
        Dim IsData As Boolean

        Select Case IM.Opzioni.Grafico.Argomento
            Case ("By Week")
                IsData = True

            Case ("By Month")
                IsData = True

            Case ("By Day")
                IsData = True

            Case Else
                IsData = False

        End Select

        If IsData Then

            ' No IDPrincipale column is selected here, which is why CreaDataSource writes -1 for
            ' date groupings.
            sSQL.Append("SELECT")
            sSQL.Append(" Tipo")
            sSQL.Append(",")
            sSQL.Append(" Sum(Ore1) AS " & cosSommaDiOre1)
            sSQL.Append(",")
            sSQL.Append(" Sum(Ore2) AS " & cosSommaDiOre2)
            sSQL.Append(",")
            sSQL.Append(" Sum(Ore3) AS " & cosSommaDiOre3)
            sSQL.Append(",")
            sSQL.Append(" Sum(Presenze) AS " & cosSommaDiPresenze)
            sSQL.Append(",")
            sSQL.Append(" Sum(Assenze) AS " & cosSommaDiAssenze)
            sSQL.Append(",")
            sSQL.Append(" Sum(Spese) AS " & cosSommaDiSpese)
            sSQL.Append(",")
            sSQL.Append(" Sum(Forniture) AS " & cosSommaDiForniture)
            sSQL.Append(",")
            ' A date inside the group. CreaDataSource later turns it into the bucket's day, week
            ' end or month start, so all series share one argument per bucket.
            sSQL.Append(" First(Data) AS Argomento") 'Questa è l'informazione importante che vogliamo...
            sSQL.Append(" FROM")
            sSQL.Append(" RegistrazioniBASE")
            sSQL.Append(" WHERE")
            sSQL.Append(" IDPrincipale IN (" & IM.Fonte.IDs & ")")
            sSQL.Append(" GROUP BY")
            sSQL.Append(" Tipo")
            ' Trailing comma for the grouping expression. Exactly one of the three date branches
            ' below appends it, because IsData is True only for those three values.
            sSQL.Append(",")

            If IM.Opzioni.Grafico.Argomento = "By Day" Then
                sSQL.Append(" Data")
            End If

            If IM.Opzioni.Grafico.Argomento = "By Week" Then
                ' Rows are grouped by the first day of their week, using the first day of the
                ' week from Fz, so a week that spans the year end stays a single group.
                sSQL.Append(" DateAdd('d',1-Weekday(Data," & CStr(CInt(Fz.PrimoGiornoDellaSettimana())) & "),Data)")
            End If

            ' Groups by month and year separately, so the same month in different years stays
            ' apart.
            If IM.Opzioni.Grafico.Argomento = "By Month" Then
                sSQL.Append(" Month(Data)")
                sSQL.Append(",")
                sSQL.Append(" Year(Data)")
            End If

        Else
            ' NomePrincipale must be in GROUP BY to be selected as a non-aggregated Argomento. It
            ' follows IDPrincipale, so two elements with the same name still form separate rows.
            If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then

                sSQL.Append("SELECT")
                sSQL.Append(" Tipo")
                sSQL.Append(",")
                sSQL.Append(" IDPrincipale")
                sSQL.Append(",")
                sSQL.Append(" Sum(Ore1) AS " & cosSommaDiOre1)
                sSQL.Append(",")
                sSQL.Append(" Sum(Ore2) AS " & cosSommaDiOre2)
                sSQL.Append(",")
                sSQL.Append(" Sum(Ore3) AS " & cosSommaDiOre3)
                sSQL.Append(",")
                sSQL.Append(" Sum(Presenze) AS " & cosSommaDiPresenze)
                sSQL.Append(",")
                sSQL.Append(" Sum(Assenze) AS " & cosSommaDiAssenze)
                sSQL.Append(",")
                sSQL.Append(" Sum(Spese) AS " & cosSommaDiSpese)
                sSQL.Append(",")
                sSQL.Append(" Sum(Forniture) AS " & cosSommaDiForniture)
                sSQL.Append(",")
                sSQL.Append(" NomePrincipale AS Argomento")
                sSQL.Append(" FROM")
                sSQL.Append(" RegistrazioniBASE")
                sSQL.Append(" WHERE")
                sSQL.Append(" IDPrincipale IN (" & IM.Fonte.IDs & ")")
                sSQL.Append(" GROUP BY")
                sSQL.Append(" Tipo")
                sSQL.Append(",")
                sSQL.Append(" IDPrincipale")
                sSQL.Append(",")
                sSQL.Append(" NomePrincipale")

            End If
        End If


        ' Only week and month grouping replace the date bounds, using IM.Periodo's week and month
        ' variants. Day and Master/Detail keep the values the helpers create.
        Dim DaData As OleDb.OleDbParameter = CreaParamDaData()
        Dim AData As OleDb.OleDbParameter = CreaParamAData()
        Select Case IM.Opzioni.Grafico.Argomento
            Case ("By Week")
                DaData.Value = IM.Periodo.DaDataInizioSettimana
                AData.Value = IM.Periodo.ADataFineSettimana
            Case ("By Month")
                DaData.Value = IM.Periodo.DaDataInizioMese
                AData.Value = IM.Periodo.ADataFineMese
        End Select

        Dim da As New System.Data.OleDb.OleDbDataAdapter(sSQL.ToString, Com.CN)

        da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {DaData, AData, CreaParamModo()})

        ' A new table rather than the cleared one, so its columns always match the current
        ' grouping's query. For example, IDPrincipale exists only in Master/Detail.
        DT = New DataTable
        da.Fill(DT)

    End Sub

    ''' <summary>
    ''' Fills dtDetail with the totals of one element per Tipo and counterpart. IDControparte is
    ''' renamed IDPrincipale so that CreaDataSource, RecuperaIDs and Visualizza read the same column
    ''' as for master rows. Argomento is prefix plus name: the first character tells the counterpart
    ''' kind, and every display strips it with Mid(…, 2).
    ''' </summary>
    Private Sub CaricaDetail()

        dtDetail.Clear()

        Dim sSQL As New System.Text.StringBuilder

        sSQL.Append("SELECT")
        sSQL.Append(" Tipo")
        sSQL.Append(",")
        sSQL.Append(" IDControparte AS IDPrincipale")
        sSQL.Append(",")
        sSQL.Append(" Sum(Ore1) AS " & cosSommaDiOre1)
        sSQL.Append(",")
        sSQL.Append(" Sum(Ore2) AS " & cosSommaDiOre2)
        sSQL.Append(",")
        sSQL.Append(" Sum(Ore3) AS " & cosSommaDiOre3)
        sSQL.Append(",")
        sSQL.Append(" Sum(Presenze) AS " & cosSommaDiPresenze)
        sSQL.Append(",")
        sSQL.Append(" Sum(Assenze) AS " & cosSommaDiAssenze)
        sSQL.Append(",")
        sSQL.Append(" Sum(Spese) AS " & cosSommaDiSpese)
        sSQL.Append(",")
        sSQL.Append(" Sum(Forniture) AS " & cosSommaDiForniture)
        sSQL.Append(",")
        sSQL.Append(" PrefixControparte & NomeControparte AS Argomento")
        sSQL.Append(" FROM")
        sSQL.Append(" RegistrazioniBASE")
        sSQL.Append(" WHERE")
        ' GetElementoGraficoDetail may set IM.Fonte.ElementoGraficoDetail as a side effect.
        ' ImpostaGrafico's detail title calls it afterwards and gets the same value.
        sSQL.Append(" IDPrincipale=" & GetElementoGraficoDetail().ToString)
        sSQL.Append(" GROUP BY")
        sSQL.Append(" Tipo")
        sSQL.Append(",")
        sSQL.Append(" IDControparte")
        sSQL.Append(",")
        sSQL.Append(" PrefixControparte & NomeControparte")

        Dim DaData As OleDb.OleDbParameter = CreaParamDaData()
        Dim AData As OleDb.OleDbParameter = CreaParamAData()
        Dim da As New System.Data.OleDb.OleDbDataAdapter(sSQL.ToString, Com.CN)
        da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {DaData, AData, CreaParamModo()})

        dtDetail = New DataTable
        da.Fill(dtDetail)

    End Sub

    ''' <summary>
    ''' Rebuilds a chart from scratch: title, legend, view type, series chosen by IM.Modo, diagram
    ''' settings, X-axis labels and the sort helper. ChartControl2 is left untouched outside
    ''' Master/Detail. Each call clears the previous titles, series and custom labels, so repeated
    ''' calls do not pile up.
    ''' </summary>
    Public Sub ImpostaGrafico(ByVal Chart As DevExpress.XtraCharts.ChartControl)
        If Chart Is ChartControl2 Then
            If IM.Opzioni.Grafico.Argomento <> "Master/Detail" Then
                Exit Sub
            End If
        End If

        'Titolo
        Dim ct As DevExpress.XtraCharts.ChartTitle
        ct = New DevExpress.XtraCharts.ChartTitle
        If Chart Is ChartControl1 Then
            ct.Text = IM.Titolo
        Else
            ' The detail title names the element from GetElementoGraficoDetail, resolved by
            ' Fz.RecuperaNomeDaID for the current mode.
            ct.Text = My.Resources.s_DETTAGLIO_DI & ": " & Fz.RecuperaNomeDaID(GetElementoGraficoDetail(), IM.Modo)
        End If
        ct.Alignment = System.Drawing.StringAlignment.Center
        ct.Font = New System.Drawing.Font(ct.Font.FontFamily, 8, ct.Font.Style, ct.Font.Unit)
        ct.TextColor = System.Drawing.Color.Blue
        Chart.Titles.Clear()
        Chart.Titles.Add(ct)

        ' The legend is shown only for Bar. For pie and doughnut, Chart_CustomDrawSeriesPoint
        ' still rewrites the legend text.
        Chart.Legend.Visible = (IM.Opzioni.Grafico.Tipo = "Bar")

        'Tipo
        Dim tc As DevExpress.XtraCharts.ViewType
        ' Bar is the default when Tipo holds any other string.
        tc = DevExpress.XtraCharts.ViewType.Bar
        Select Case IM.Opzioni.Grafico.Tipo
            Case ("Bar")
                tc = DevExpress.XtraCharts.ViewType.Bar
            Case ("Pie")
                tc = DevExpress.XtraCharts.ViewType.Pie
            Case ("Doughnut")
                tc = DevExpress.XtraCharts.ViewType.Doughnut
        End Select

        'Serie presenti
        Chart.Series.Clear()

        ' Dipendenti and Center get the presence series when Presenze is enabled: Presenze when
        ' grouped, and Ore1 to Ore3 when detailed or picked one by one. For example, Dettagliate
        ' alone adds Ore1, Ore2 and Ore3. Assenze and Spese are added only for Dipendenti, and
        ' Forniture only for Center. The three single-type modes add their own series whatever
        ' IM.Serie holds.
        If IM.Modo = Enumeratori.enModo.Dipendenti Or IM.Modo = Enumeratori.enModo.Center Then

            If IM.Serie.Presenze Then
                If IM.Presenze.Raggruppate Then CreaSerie(Chart, "Presenze", tc)
                If IM.Presenze.Dettagliate Or IM.Presenze.Ore1 Then CreaSerie(Chart, "Ore1", tc)
                If IM.Presenze.Dettagliate Or IM.Presenze.Ore2 Then CreaSerie(Chart, "Ore2", tc)
                If IM.Presenze.Dettagliate Or IM.Presenze.Ore3 Then CreaSerie(Chart, "Ore3", tc)
            End If

            If IM.Modo = Enumeratori.enModo.Dipendenti Then
                If IM.Serie.Assenze Then CreaSerie(Chart, "Assenze", tc)
                If IM.Serie.Spese Then CreaSerie(Chart, "Spese", tc)
            End If

            If IM.Modo = Enumeratori.enModo.Center Then
                If IM.Serie.Forniture Then CreaSerie(Chart, "Forniture", tc)
            End If

        End If

        If IM.Modo = Enumeratori.enModo.Assenze Then CreaSerie(Chart, "Assenze", tc)
        If IM.Modo = Enumeratori.enModo.Spese Then CreaSerie(Chart, "Spese", tc)
        If IM.Modo = Enumeratori.enModo.Forniture Then CreaSerie(Chart, "Forniture", tc)

        Dim HasDiagram As Boolean = True

        ' HasDiagram is always True, so these tests reduce to the diagram type. That type follows
        ' the series views just added: bars give an XYDiagram, pie and doughnut a SimpleDiagram.
        If HasDiagram = (TypeOf Chart.Diagram Is DevExpress.XtraCharts.XYDiagram) Then

            With DirectCast(Chart.Diagram, DevExpress.XtraCharts.XYDiagram)

                .AxisX.Label.Angle = -25
                .AxisX.Label.Staggered = False
                .AxisX.Label.Antialiasing = True

            End With

        ElseIf HasDiagram = (TypeOf Chart.Diagram Is DevExpress.XtraCharts.SimpleDiagram) Then

            With DirectCast(Chart.Diagram, DevExpress.XtraCharts.SimpleDiagram)

                ' Inside labels lay the pies out horizontally and the other label modes
                ' vertically. Dimension 3 is how many pies DevExpress places in one row or column.
                If IM.Opzioni.Grafico.Label = "Inside" Then
                    .LayoutDirection = DevExpress.XtraCharts.LayoutDirection.Horizontal
                Else
                    .LayoutDirection = DevExpress.XtraCharts.LayoutDirection.Vertical
                End If

                .Dimension = 3

            End With
        End If

        If TypeOf Chart.Diagram Is DevExpress.XtraCharts.XYDiagram Then

            With DirectCast(Chart.Diagram, DevExpress.XtraCharts.XYDiagram)

                ' Custom labels replace the raw arguments (date strings or prefixed names) on the
                ' axis. BeginUpdate and EndUpdate batch the additions. The master chart in
                ' Master/Detail gets none, because its arguments are already plain names.
                .AxisX.CustomLabels.BeginUpdate()
                .AxisX.CustomLabels.Clear()

                Select Case IM.Opzioni.Grafico.Argomento

                    Case ("Master/Detail")
                        If Chart Is ChartControl2 Then

                            Dim serie As DevExpress.XtraCharts.Series
                            Dim s As String
                            Dim p As DevExpress.XtraCharts.SeriesPoint

                            For Each serie In Chart.Series
                                For Each p In serie.Points

                                    ' Drops the counterpart prefix from the label while keeping
                                    ' the prefixed argument as the axis value.
                                    s = Mid(p.Argument, 2)

                                    'Aggiungo Argomenti
                                    AggiungiCustomLabel(DirectCast(Chart.Diagram, DevExpress.XtraCharts.XYDiagram), p.Argument, s)

                                Next
                            Next

                        End If

                    Case ("By Day")

                        Dim serie As DevExpress.XtraCharts.Series
                        Dim xdt As DateTime
                        Dim s As String
                        Dim p As DevExpress.XtraCharts.SeriesPoint

                        For Each serie In Chart.Series
                            For Each p In serie.Points

                                xdt = Fz.DataFromAAAAMMGG(p.Argument)

                                s = xdt.ToShortDateString

                                'Aggiungo Argomenti
                                AggiungiCustomLabel(DirectCast(Chart.Diagram, DevExpress.XtraCharts.XYDiagram), p.Argument, s)

                            Next
                        Next


                    Case ("By Week")

                        Dim serie As DevExpress.XtraCharts.Series
                        Dim xdt As DateTime
                        Dim d As Integer
                        Dim a As Integer
                        Dim s As String
                        Dim p As DevExpress.XtraCharts.SeriesPoint

                        For Each serie In Chart.Series
                            For Each p In serie.Points

                                xdt = Fz.DataFromAAAAMMGG(p.Argument)

                                ' The stored date is the week's end from CreaDataSource. A week
                                ' that crosses the year end is therefore labelled with the year of
                                ' its last day.
                                d = Fz.NumeroSettimana(xdt)
                                a = Year(xdt)

                                s = "Week " & d & " (" & a & ")"

                                'Aggiungo Argomenti
                                AggiungiCustomLabel(DirectCast(Chart.Diagram, DevExpress.XtraCharts.XYDiagram), p.Argument, s)

                            Next
                        Next

                    Case ("By Month")
                        Dim serie As DevExpress.XtraCharts.Series
                        Dim xdt As DateTime
                        Dim s As String
                        Dim p As DevExpress.XtraCharts.SeriesPoint

                        For Each serie In Chart.Series
                            For Each p In serie.Points
                                xdt = Fz.DataFromAAAAMMGG(p.Argument)

                                s = xdt.ToString("MMMM yyyy")

                                'Aggiungo Argomenti
                                AggiungiCustomLabel(DirectCast(Chart.Diagram, DevExpress.XtraCharts.XYDiagram), p.Argument, s)
                            Next
                        Next

                End Select

                .AxisX.CustomLabels.EndUpdate()

            End With
        End If

        ' Runs after all data series exist, because it collects their arguments and puts them into
        ' the helper series.
        CreaSeriePerSort(Chart)

        Chart.Refresh()

    End Sub

    ''' <summary>
    ''' Adds a label unless one with the same axis value already exists. Several series share each
    ''' argument, so each argument gets exactly one label.
    ''' </summary>
    Private Sub AggiungiCustomLabel(ByVal Diagramma As DevExpress.XtraCharts.XYDiagram, ByVal Argomento As Object, ByVal Nome As String)

        For Each clbl As DevExpress.XtraCharts.CustomAxisLabel In Diagramma.AxisX.CustomLabels
            If clbl.AxisValue = Argomento Then
                Exit Sub
            End If
        Next

        Dim lbl As New DevExpress.XtraCharts.CustomAxisLabel
        lbl.Name = Nome
        lbl.AxisValue = Argomento

        Diagramma.AxisX.CustomLabels.Add(lbl)

    End Sub

    ''' <summary>
    ''' Projects the rows of one series into a table of IDPrincipale, Argomento and Valore. The
    ''' series name picks the Tipo letter and sum column. For example, Ore2 filters on Tipo='P' and
    ''' SommaDiOre2 is not null, so rows with no value for that series yield no point. IDPrincipale
    ''' is copied only in Master/Detail, since only that query selects it; otherwise it is -1.
    ''' </summary>
    Private Function CreaDataSource(ByVal NomeSerie As String, ByVal SourceDT As DataTable) As DataTable

        Dim res As New DataTable
        res.Columns.Add("IDPrincipale", GetType(Integer))
        res.Columns.Add("Argomento", GetType(String))
        res.Columns.Add("Valore", GetType(Double))

        Dim nomeS As String = ""
        Dim tipo As String = ""

        Select Case NomeSerie
            Case ("Presenze")

                tipo = "P"
                nomeS = cosSommaDiPresenze

            Case ("Ore1")

                tipo = "P"
                nomeS = cosSommaDiOre1

            Case ("Ore2")

                tipo = "P"
                nomeS = cosSommaDiOre2

            Case ("Ore3")

                tipo = "P"
                nomeS = cosSommaDiOre3

            Case ("Assenze")

                tipo = "A"
                nomeS = cosSommaDiAssenze

            Case ("Spese")

                tipo = "S"
                nomeS = cosSommaDiSpese

            Case ("Forniture")

                tipo = "F"
                nomeS = cosSommaDiForniture

        End Select

        Dim qrows() As DataRow = SourceDT.Select("Tipo='" & tipo & "' and " & nomeS & " is not null")
        Dim rs As DataRow
        Dim row As DataRow

        For Each rs In qrows
            row = res.NewRow

            If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then
                row("IDPrincipale") = rs("IDPrincipale")
            Else
                row("IDPrincipale") = -1
            End If

            ' Argomento is a String column, so a date from First(Data) is stored in its string
            ' form and parsed back by CDate below.
            row("Argomento") = rs("Argomento")
            row("Valore") = rs(nomeS)

            res.Rows.Add(row)
        Next

        Select Case IM.Opzioni.Grafico.Argomento
            Case ("By Day")
                For Each row In res.Rows
                    ' Date groupings turn the date into a Fz.DataAAAAMMGG string. Week rows are
                    ' moved to Fz.FineSettimana and month rows to Fz.InizioMese, so every day of
                    ' one bucket gives the same argument. RecuperaIDs and the label code parse
                    ' these strings back with Fz.DataFromAAAAMMGG.
                    row("Argomento") = Fz.DataAAAAMMGG(CDate(row("Argomento")))
                Next

            Case ("By Week")

                For Each row In res.Rows
                    row("Argomento") = Fz.DataAAAAMMGG(Fz.FineSettimana(CDate(row("Argomento"))))
                Next

            Case ("By Month")

                For Each row In res.Rows
                    row("Argomento") = Fz.DataAAAAMMGG(Fz.InizioMese(CDate(row("Argomento"))))
                Next

        End Select

        Return res

    End Function

    ''' <summary>
    ''' Adds to Chart a series named NomeSerie with view tc. Its points come from CreaDataSource (DT
    ''' for the master chart, dtDetail for the detail chart), each tagged with its DataRowView.
    ''' </summary>
    Private Sub CreaSerie(ByVal Chart As DevExpress.XtraCharts.ChartControl, ByVal NomeSerie As String, ByVal tc As DevExpress.XtraCharts.ViewType)

        Dim s As New DevExpress.XtraCharts.Series(NomeSerie, tc)
        ' DefaultView keeps the rows in query order unless the value sort below sets dv.Sort.
        Dim dv As DataView = CreaDataSource(NomeSerie, If(Chart Is ChartControl1, DT, dtDetail)).DefaultView

        ' Sorting by value orders the points here. Otherwise CreaSeriePerSort orders the bar arguments.
        If IM.Opzioni.Grafico.SortByValue Then dv.Sort = "Valore" & If(IM.Opzioni.Grafico.Crescente, "", " DESC")

        For Each r As DataRowView In dv
            Dim p As New DevExpress.XtraCharts.SeriesPoint(r("Argomento"), New Object() {r("Valore")})
            ' Every handler that reads a Tag casts it to DataRowView and reads IDPrincipale,
            ' Argomento or Valore. The helper series from CreaSeriePerSort has no Tag, which lets
            ' the mouse handlers skip its points.
            p.Tag = r
            s.Points.Add(p)
        Next

        ' Labels follow the Valori option. For pie types, Chart_CustomDrawSeriesPoint also blanks
        ' the label text when Valori is off.
        s.Label.Visible = IM.Opzioni.Grafico.Valori

        If tc = DevExpress.XtraCharts.ViewType.Bar Then
            ColoraSerieTipoBarra(s)
        Else
            PointOptions(s)
            ' The legend text carries the value after cosPercento, where Chart_CustomDrawSeriesPoint
            ' finds the percentage.
            s.LegendPointOptions.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
            s.LegendPointOptions.Separator = cosPercento
            ' Both casts hold only for pie-type views. This branch runs only for Pie and Doughnut,
            ' since tc is Bar, Pie or Doughnut.
            DirectCast(s.Label, DevExpress.XtraCharts.PieSeriesLabel).Position = LabelPosition()
            DirectCast(s.View, DevExpress.XtraCharts.PieSeriesView).ExplodeMode = ExplodeMode(s)
        End If

        Chart.Series.Add(s)

    End Sub

    ''' <summary>
    ''' Applies only to bars without value sort. It collects each distinct argument in order of
    ''' first appearance and builds an unnamed line series from them, sorted ascending or descending
    ''' by Crescente. It then rebuilds the collection with that series first, followed by clones of
    ''' the data series.
    ''' </summary>
    Private Sub CreaSeriePerSort(ByVal Chart As DevExpress.XtraCharts.ChartControl)

        'Verifico se devo ordinare
        'Nella analisi della data gli ordinamenti devono essere tra loro consecutivi

        Dim SortByValue As Integer

        ' 0 means a sorting pass is needed. Any nonzero value makes the If below exit, which
        ' covers every pie or doughnut chart and every value-sorted chart.
        If IM.Opzioni.Grafico.Tipo = "Bar" AndAlso Not IM.Opzioni.Grafico.SortByValue Then
            SortByValue = 0
        Else
            SortByValue = 1
        End If


        If SortByValue Then

            Exit Sub

        Else

            'Recupero gli argomenti
            Dim a As New ArrayList
            Dim s As DevExpress.XtraCharts.Series
            Dim p As DevExpress.XtraCharts.SeriesPoint

            For Each s In Chart.Series
                For Each p In s.Points
                    ' ArrayList.Contains compares with Equals, so an argument shared by several
                    ' series is added once.
                    If Not a.Contains(p.Argument) Then a.Add(p.Argument)
                Next
            Next

            'Creo una nuova serie
            Dim s1 As New DevExpress.XtraCharts.Series


            Dim o As String
            ' The helper points carry only an argument, no values, and no Tag.
            For Each o In a
                s1.Points.Add(New DevExpress.XtraCharts.SeriesPoint(o))
            Next

            s1.View = New DevExpress.XtraCharts.LineSeriesView

            If IM.Opzioni.Grafico.Crescente Then
                s1.SeriesPointsSorting = DevExpress.XtraCharts.SortingMode.Ascending
            Else
                s1.SeriesPointsSorting = DevExpress.XtraCharts.SortingMode.Descending
            End If

            ' Clones are kept so the collection can be cleared and refilled with s1 in front.
            Dim lst As New ArrayList
            For Each s In Chart.Series
                lst.Add(s.Clone)
            Next
            Chart.Series.Clear()

            'Inserisco la serie nuova come prima
            Chart.Series.Add(s1)

            'Aggiungo le serie originali
            For Each s In lst
                Chart.Series.Add(s)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Fills a bar series with a top-to-bottom gradient from c1 to c2, taken from the colours in
    ''' Com for that series name. A name not listed stays blue on both ends. The DirectCast requires
    ''' a side-by-side bar view, which is what CreaSerie's Bar view type provides.
    ''' </summary>
    Public Sub ColoraSerieTipoBarra(ByVal s As DevExpress.XtraCharts.Series)

        Dim c1 As Color = Color.Blue
        Dim c2 As Color = Color.Blue

        Select Case s.Name
            Case ("Presenze")
                c1 = Com.ColorePresenze1
                c2 = Com.ColorePresenze2
            Case ("Ore1")
                c1 = Com.ColoreOre1_1
                c2 = Com.ColoreOre1_2
            Case ("Ore2")
                c1 = Com.ColoreOre2_1
                c2 = Com.ColoreOre2_2
            Case ("Ore3")
                c1 = Com.ColoreOre3_1
                c2 = Com.ColoreOre3_2
            Case ("Assenze")
                c1 = Com.ColoreAssenze1
                c2 = Com.ColoreAssenze2
            Case ("Spese")
                c1 = Com.ColoreSpese1
                c2 = Com.ColoreSpese2
            Case ("Forniture")
                c1 = Com.ColoreForniture1
                c2 = Com.ColoreForniture2
        End Select

        Dim sbview As DevExpress.XtraCharts.SideBySideBarSeriesView = DirectCast(s.View, DevExpress.XtraCharts.SideBySideBarSeriesView)
        sbview.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        sbview.Color = c1
        ' TryCast leaves f as Nothing if the fill options are not rectangle-gradient options, and
        ' the second colour is then skipped.
        Dim f As DevExpress.XtraCharts.RectangleGradientFillOptions = (TryCast(sbview.FillStyle.Options, DevExpress.XtraCharts.RectangleGradientFillOptions))
        If Not f Is Nothing Then
            f.Color2 = c2
            f.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.TopToBottom
        End If

    End Sub

    ''' <summary>
    ''' Maps the Label option to a pie label position. Any other string falls through, and the
    ''' function returns the enum's default (zero) value.
    ''' </summary>
    Private Function LabelPosition() As DevExpress.XtraCharts.PieSeriesLabelPosition

        Select Case IM.Opzioni.Grafico.Label
            Case ("Inside")
                Return DevExpress.XtraCharts.PieSeriesLabelPosition.Inside
            Case ("Outside")
                Return DevExpress.XtraCharts.PieSeriesLabelPosition.Outside
            Case ("Two Columns")
                Return DevExpress.XtraCharts.PieSeriesLabelPosition.TwoColumns
        End Select

    End Function

    Private Function ExplodeMode(ByVal s As DevExpress.XtraCharts.Series) As DevExpress.XtraCharts.PieExplodeMode

        ' Returns PieExplodeMode.None for any series.
        Return DevExpress.XtraCharts.PieExplodeMode.None

    End Function

    ''' <summary>
    ''' Applies the same percent settings to point labels and to legend text. With Percento on, each
    ''' value is shown as its share of the pie in Percent format. With it off, the raw value uses
    ''' General format. Either way the precision is two decimals.
    ''' </summary>
    Private Sub PointOptions(ByVal s As DevExpress.XtraCharts.Series)

        With DirectCast(s.PointOptions, DevExpress.XtraCharts.PiePointOptions)
            .PercentOptions.ValueAsPercent = IM.Opzioni.Grafico.Percento
            .PercentOptions.PercentageAccuracy = 4

        End With

        If IM.Opzioni.Grafico.Percento Then
            s.PointOptions.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Else
            s.PointOptions.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.General
        End If
        s.PointOptions.ValueNumericOptions.Precision = 2

        With DirectCast(s.LegendPointOptions, DevExpress.XtraCharts.PiePointOptions)
            .PercentOptions.ValueAsPercent = IM.Opzioni.Grafico.Percento
            .PercentOptions.PercentageAccuracy = 4

        End With

        If IM.Opzioni.Grafico.Percento Then
            s.LegendPointOptions.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Else
            s.LegendPointOptions.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.General
        End If
        s.LegendPointOptions.ValueNumericOptions.Precision = 2

    End Sub

    ''' <summary>
    ''' Runs for every point drawn in either chart. It first highlights points whose argument equals
    ''' the selected point's argument, so the same argument is highlighted in every series. For pie
    ''' and doughnut it then rewrites the label and legend text from the grouping, series name and
    ''' value.
    ''' </summary>
    Private Sub Chart_CustomDrawSeriesPoint(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs) Handles ChartControl1.CustomDrawSeriesPoint, ChartControl2.CustomDrawSeriesPoint

        Dim c As DevExpress.XtraCharts.ChartControl = DirectCast(sender, DevExpress.XtraCharts.ChartControl)

        Dim b As Boolean = False

        If c Is ChartControl1 Then
            If PointSelezionato1 IsNot Nothing Then
                If e.SeriesPoint.Argument = PointSelezionato1.Argument Then
                    b = True
                End If
            End If
        Else
            If PointSelezionato2 IsNot Nothing Then
                If e.SeriesPoint.Argument = PointSelezionato2.Argument Then
                    b = True
                End If
            End If
        End If

        If b Then

            ' The selected bar gets a gradient toward white, drawn bottom to top, and a 1-pixel
            ' black border. A selected slice gets a 2-pixel black border.
            If TypeOf e.SeriesDrawOptions Is DevExpress.XtraCharts.BarDrawOptions Then
                Dim do1 As DevExpress.XtraCharts.BarDrawOptions = DirectCast(e.SeriesDrawOptions, DevExpress.XtraCharts.BarDrawOptions)

                do1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
                Dim f As DevExpress.XtraCharts.RectangleGradientFillOptions = (TryCast(do1.FillStyle.Options, DevExpress.XtraCharts.RectangleGradientFillOptions))
                If Not f Is Nothing Then
                    f.Color2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
                    f.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.BottomToTop
                End If

                do1.Border.Color = System.Drawing.Color.Black
                do1.Border.Thickness = 1
            End If

            If TypeOf e.SeriesDrawOptions Is DevExpress.XtraCharts.PieDrawOptions Then
                Dim do1 As DevExpress.XtraCharts.PieDrawOptions = DirectCast(e.SeriesDrawOptions, DevExpress.XtraCharts.PieDrawOptions)

                Dim f As DevExpress.XtraCharts.RectangleGradientFillOptions = (TryCast(do1.FillStyle.Options, DevExpress.XtraCharts.RectangleGradientFillOptions))

                do1.Border.Color = System.Drawing.Color.Black
                do1.Border.Thickness = 2
            End If

        End If

        ' The detail chart gets no text rewrite outside Master/Detail.
        If IM.Opzioni.Grafico.Argomento <> "Master/Detail" Then
            If c Is ChartControl2 Then
                Exit Sub
            End If
        End If

        If IM.Opzioni.Grafico.Tipo = "Pie" Or IM.Opzioni.Grafico.Tipo = "Doughnut" Then

            Dim pt As String = ""

            'Inserisco il tipo all'inizio
            Select Case e.Series.Name
                Case ("Presenze")
                    pt = My.Resources.s_PRESENZE
                Case ("Ore1")
                    pt = Com.Preferenze.TipoOre1
                Case ("Ore2")
                    pt = Com.Preferenze.TipoOre2
                Case ("Ore3")
                    pt = Com.Preferenze.TipoOre3
                Case ("Assenze")
                    pt = My.Resources.s_ASSENZE
                Case ("Spese")
                    pt = My.Resources.s_SPESE
                Case ("Forniture")
                    pt = My.Resources.s_FORNITURE
            End Select

            Dim a As String = ""

            Dim v As String = ""

            ' Spese and Forniture show the currency symbol, and every other series shows the hours
            ' symbol, each followed by the raw first value.
            Select Case e.Series.Name
                Case ("Spese"), ("Forniture")
                    v = Com.Preferenze.SimboloValuta & " " & e.SeriesPoint.Values(0)
                Case Else
                    v = Com.Preferenze.SimboloOre & " " & e.SeriesPoint.Values(0)
            End Select

            ' Builds the same argument text as the axis labels: names as they are in the master
            ' chart, with the prefix stripped in the detail chart, and dates formatted per
            ' grouping.
            Select Case IM.Opzioni.Grafico.Argomento

                Case ("Master/Detail")
                    If c Is ChartControl1 Then
                        a = e.SeriesPoint.Argument
                    Else
                        a = Mid(e.SeriesPoint.Argument, 2)
                    End If

                Case ("By Day")
                    Dim xdt As DateTime
                    xdt = Fz.DataFromAAAAMMGG(e.SeriesPoint.Argument)
                    a = xdt.ToShortDateString

                Case ("By Week")
                    Dim xdt As DateTime
                    Dim d As Integer
                    Dim y As Integer
                    xdt = Fz.DataFromAAAAMMGG(e.SeriesPoint.Argument)
                    d = Fz.NumeroSettimana(xdt)
                    y = Year(xdt)
                    a = "Week " & d & " (" & y & ")"

                Case ("By Month")
                    Dim xdt As DateTime
                    xdt = Fz.DataFromAAAAMMGG(e.SeriesPoint.Argument)
                    a = xdt.ToString("MMMM yyyy")

            End Select

            If a <> "" Then

                ' With Percento on, the legend text arrives as argument, cosPercento and the
                ' formatted percent. For example, argTagPercentoTag25.00% splits into two parts,
                ' and the second replaces v.
                If IM.Opzioni.Grafico.Percento Then
                    Dim c1() As String = Split(e.LegendText, cosPercento)
                    If c1.Length > 1 Then
                        v = c1(1)
                    End If
                End If

                ' The label shows argument and value only when Valori is on. The legend adds the
                ' series type between dashes unless IM.SingolaSerie is set.
                If IM.Opzioni.Grafico.Valori Then e.LabelText = a & ": " & v Else e.LabelText = ""
                If IM.SingolaSerie Then
                    e.LegendText = a & ": " & v
                Else
                    e.LegendText = a & ": " & "-" & pt & "- " & v
                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Hit-tests the release point and resets both selections. An empty area, or a point with no
    ''' Tag such as one from the helper series, just clears the highlight, and a right click still
    ''' opens the menu. Otherwise the point becomes the selection of its own chart. A left click on
    ''' the master chart in Master/Detail loads that element into the detail chart.
    ''' </summary>
    Private Sub Chart_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChartControl1.MouseUp, ChartControl2.MouseUp

        Dim c As DevExpress.XtraCharts.ChartControl = DirectCast(sender, DevExpress.XtraCharts.ChartControl)

        Dim hitInfo As DevExpress.XtraCharts.ChartHitInfo = c.CalcHitInfo(e.X, e.Y)

        Dim p As DevExpress.XtraCharts.SeriesPoint = Nothing

        If hitInfo.InSeries Or hitInfo.InSeriesLabel Then
            p = hitInfo.SeriesPoint
        End If

        PointSelezionato1 = Nothing
        PointSelezionato2 = Nothing

        If p Is Nothing OrElse p.Tag Is Nothing Then

            'Sgancio selezione
            ChartControl1.Refresh()
            ' Both charts are refreshed so Chart_CustomDrawSeriesPoint redraws without any
            ' highlight.
            ChartControl2.Refresh()

            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                PopupMenu1.ShowPopup(MousePosition)
            End If

            Exit Sub

        End If

        Dim r As System.Data.DataRowView = p.Tag

        If c Is ChartControl1 Then PointSelezionato1 = p Else PointSelezionato2 = p

        ' Both charts are refreshed because the other chart's selection was just cleared and its
        ' highlight must go away too.
        ChartControl1.Refresh()
        ChartControl2.Refresh()

        'Seleziono il grafico
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            PopupMenu1.ShowPopup(MousePosition)
            Exit Sub
        End If

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            If IM.Opzioni.Grafico.Argomento <> "Master/Detail" Then

                Exit Sub

            End If


            If c Is ChartControl1 Then

                ' Storing the element first makes GetElementoGraficoDetail, called by CaricaDetail
                ' and by the detail title, return the clicked element.
                IM.Fonte.ElementoGraficoDetail = r("IDPrincipale")
                CaricaDetail()
                ImpostaGrafico(ChartControl2)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows hover text for the point under the cursor in the label of its own chart. Anything
    ''' other than a tagged series point clears the label and restores the default cursor. The text
    ''' is argument, series display name, value and unit; date groupings prefix it with IM.Titolo.
    ''' The hand cursor is used only in Master/Detail.
    ''' </summary>
    Private Sub Chart_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControl1.ObjectHotTracked, ChartControl2.ObjectHotTracked

        Dim c As DevExpress.XtraCharts.ChartControl = DirectCast(sender, DevExpress.XtraCharts.ChartControl)

        Dim hitInfo As DevExpress.XtraCharts.ChartHitInfo = e.HitInfo

        Dim p As DevExpress.XtraCharts.SeriesPoint = Nothing

        If hitInfo.InSeries Then
            p = hitInfo.SeriesPoint
        End If

        If Not (hitInfo.InSeries AndAlso p IsNot Nothing AndAlso p.Tag IsNot Nothing) Then
            If c Is ChartControl1 Then
                lblChart1.Text = ""
            Else
                lblChart2.Text = ""
            End If
            c.Cursor = Cursors.Default
            Exit Sub

        End If

        Dim d As System.Data.DataRowView
        Dim a As String = ""

        d = p.Tag



        Select Case IM.Opzioni.Grafico.Argomento
            Case ("Master/Detail")

                If c Is ChartControl1 Then
                    a = d("Argomento").ToString
                Else
                    ' Drops the counterpart prefix from detail arguments.
                    a = Mid(d("Argomento").ToString, 2)
                End If

            Case ("By Day")

                Dim dt As Date
                dt = Fz.DataFromAAAAMMGG(d("Argomento"))
                a = dt.ToLongDateString

            Case ("By Week")

                Dim dt As Date
                Dim Settimana As Integer

                dt = Fz.DataFromAAAAMMGG(d("Argomento"))
                Settimana = Fz.NumeroSettimana(dt)
                ' Unlike the axis label, the hover text follows the week number with
                ' Fz.NomeSettimana of the week start instead of the year.
                a = "Week " & Settimana & " (" & Fz.NomeSettimana(Fz.InizioSettimana(dt)) & ")"

            Case ("By Month")

                Dim dt As Date
                dt = Fz.DataFromAAAAMMGG(d("Argomento"))
                a = dt.ToString("MMMM yyyy")


        End Select


        ' The series name selects the display name and unit: hours for the presence and absence
        ' series, currency for Spese and Forniture.
        Dim s As DevExpress.XtraCharts.Series = CType(p.Series, DevExpress.XtraCharts.Series)

        Dim Simbolo As String = ""
        Dim NomeSerie As String = ""

        Select Case s.Name
            Case ("Presenze")
                NomeSerie = My.Resources.s_PRESENZE
                Simbolo = Com.Preferenze.SimboloOre
            Case ("Ore1")
                NomeSerie = Com.Preferenze.TipoOre1
                Simbolo = Com.Preferenze.SimboloOre
            Case ("Ore2")
                NomeSerie = Com.Preferenze.TipoOre2
                Simbolo = Com.Preferenze.SimboloOre
            Case ("Ore3")
                NomeSerie = Com.Preferenze.TipoOre3
                Simbolo = Com.Preferenze.SimboloOre
            Case ("Assenze")
                NomeSerie = My.Resources.s_ASSENZE
                Simbolo = Com.Preferenze.SimboloOre
            Case ("Spese")
                NomeSerie = My.Resources.s_SPESE
                Simbolo = Com.Preferenze.SimboloValuta
            Case ("Forniture")
                NomeSerie = My.Resources.s_FORNITURE
                Simbolo = Com.Preferenze.SimboloValuta
        End Select

        Dim st As String = a & "   -   " & NomeSerie & ":  " & d("Valore").ToString & " " & Simbolo

        If IM.Opzioni.Grafico.Argomento <> "Master/Detail" Then
            st = IM.Titolo & "   -   " & st
        End If

        If c Is ChartControl1 Then
            lblChart1.Text = st
            If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then
                c.Cursor = Cursors.Hand
            End If
        Else
            lblChart2.Text = st
            If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then
                c.Cursor = Cursors.Hand
            End If
        End If

    End Sub

    ''' <summary>
    ''' Brings the view and ribbon in line with IM. It shows the "no selection" label when IM is
    ''' empty, checks the chart type in the gallery and sets the glyph and toggle states. Label and
    ''' explode options are enabled only for Pie and Doughnut. Add commands are shown per mode.
    ''' </summary>
    Private Sub AggiornaStatoComandi()

        If IM.Vuota Then
            Me.SplitContainerControl1.Visible = False
            Me.lblNessunaSelezione.Visible = True
        Else
            Me.SplitContainerControl1.Visible = True
            Me.lblNessunaSelezione.Visible = False
        End If


        Dim b As Boolean = IM.Opzioni.Grafico.Tipo = "Pie" Or IM.Opzioni.Grafico.Tipo = "Doughnut"

        ' Gallery items are matched by caption, so captions must equal the stored Tipo strings.
        For Each c As DevExpress.XtraBars.Ribbon.GalleryItem In GalleryDropDown1.Gallery.Groups(0).Items
            c.Checked = (c.Caption = IM.Opzioni.Grafico.Tipo)
        Next


        Select Case IM.Opzioni.Grafico.Tipo
            Case ("Bar")
                cmdTipoGrafico.LargeGlyph = My.Resources.img_TIPO_GRAFICO_BARRA
            Case ("Pie")
                cmdTipoGrafico.LargeGlyph = My.Resources.img_TIPO_GRAFICO_TORTA
            Case ("Doughnut")
                cmdTipoGrafico.LargeGlyph = My.Resources.img_TIPO_GRAFICO_CIAMBELLA
        End Select

        cmdSortByValue.Down = IM.Opzioni.Grafico.SortByValue
        cmdCrescente.Down = IM.Opzioni.Grafico.Crescente
        cmdDecrescente.Down = Not IM.Opzioni.Grafico.Crescente


        cmdValori.Down = IM.Opzioni.Grafico.Valori
        ' Percent is enabled only when values are shown on a pie-type chart.
        cmdPercento.Enabled = IM.Opzioni.Grafico.Valori And b
        cmdPercento.Down = IM.Opzioni.Grafico.Percento

        ' Shows the percent button up for bars or hidden values, without changing the stored
        ' Percento option.
        If IM.Opzioni.Grafico.Tipo = "Bar" Or Not IM.Opzioni.Grafico.Valori Then cmdPercento.Down = False

        cmdLabelInside.Down = IM.Opzioni.Grafico.Label = "Inside"
        cmdLabelOutside.Down = IM.Opzioni.Grafico.Label = "Outside"
        cmdLabelTwoColumns.Down = IM.Opzioni.Grafico.Label = "Two Columns"

        cmdLabelInside.Enabled = b
        cmdLabelOutside.Enabled = b
        cmdLabelTwoColumns.Enabled = b


        cmdExplodeAll.Down = IM.Opzioni.Grafico.Explode = "All"
        cmdExplodeMax.Down = IM.Opzioni.Grafico.Explode = "Max Value"
        cmdExplodeNone.Down = IM.Opzioni.Grafico.Explode = "None"


        cmdExplodeAll.Enabled = b
        cmdExplodeMax.Enabled = b
        cmdExplodeNone.Enabled = b

        ' The EditValue write raises cmdRaggruppamento_EditValueChanged. NoAction makes that
        ' handler return instead of calling Requery again.
        NoAction = True
        cmdRaggruppamento.EditValue = IM.Opzioni.Grafico.Argomento

        NoAction = False


        ' All add commands are hidden first and then shown per mode. For example, Center shows
        ' only Presenza and Fornitura.
        Me.cmdAggiungiPresenza.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.cmdAggiungiAssenza.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.cmdAggiungiSpesa.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.cmdAggiungiFornitura.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Select Case IM.Modo

            Case Enumeratori.enModo.Dipendenti
                Me.cmdAggiungiPresenza.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.cmdAggiungiAssenza.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.cmdAggiungiSpesa.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Case Enumeratori.enModo.Center
                Me.cmdAggiungiPresenza.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.cmdAggiungiFornitura.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Case Enumeratori.enModo.Assenze
                Me.cmdAggiungiAssenza.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Case Enumeratori.enModo.Spese
                Me.cmdAggiungiSpesa.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Case Enumeratori.enModo.Forniture
                Me.cmdAggiungiFornitura.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        End Select

        Me.cmdRaggruppamentoOLD.Caption = IM.Opzioni.Grafico.Argomento


        cmdArgomentoMasterDetail.Down = IM.Opzioni.Grafico.Argomento = "Master/Detail"
        cmdArgomentoGiorno.Down = IM.Opzioni.Grafico.Argomento = "By Day"
        cmdArgomentoSettimana.Down = IM.Opzioni.Grafico.Argomento = "By Week"
        cmdArgomentoMese.Down = IM.Opzioni.Grafico.Argomento = "By Month"

    End Sub


    Private Sub cmdValori_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdValori.ItemClick

        ' Presentation-only options redraw through PostImposta from the loaded tables, with no new
        ' query.
        IM.Opzioni.Grafico.Valori = cmdValori.Down

        PostImposta()

    End Sub

    Private Sub cmdValorePercento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPercento.ItemClick

        IM.Opzioni.Grafico.Percento = cmdPercento.Down

        PostImposta()

    End Sub


    ''' <summary>
    ''' A grouping change alters the SQL, so it calls Requery instead of PostImposta.
    ''' AggiornaStatoComandi runs first, and its guarded EditValue write keeps the combo from
    ''' starting a second requery.
    ''' </summary>
    Private Sub cmdArgomento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdArgomentoMese.ItemClick, cmdArgomentoSettimana.ItemClick, cmdArgomentoMasterDetail.ItemClick, cmdArgomentoGiorno.ItemClick

        Select Case True
            Case e.Item Is cmdArgomentoMasterDetail
                IM.Opzioni.Grafico.Argomento = "Master/Detail"
            Case e.Item Is cmdArgomentoGiorno
                IM.Opzioni.Grafico.Argomento = "By Day"
            Case e.Item Is cmdArgomentoSettimana
                IM.Opzioni.Grafico.Argomento = "By Week"
            Case e.Item Is cmdArgomentoMese
                IM.Opzioni.Grafico.Argomento = "By Month"

        End Select

        AggiornaStatoComandi()
        Requery()

    End Sub

    Private Sub cmdRaggruppamento_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRaggruppamento.EditValueChanged

        ' Returns while NoAction is set, that is during load and during AggiornaStatoComandi's own
        ' EditValue write.
        If NoAction Then Exit Sub


        ' The selected item's text becomes the grouping option as is, so it must match one of the
        ' four grouping strings.
        IM.Opzioni.Grafico.Argomento = cmdRaggruppamento.EditValue.ToString
        AggiornaStatoComandi()
        Requery()
    End Sub

    Private Sub cmdSortByValue_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSortByValue.ItemClick

        IM.Opzioni.Grafico.SortByValue = cmdSortByValue.Down

        PostImposta()

    End Sub

    Private Sub cmdCrescente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCrescente.ItemClick

        IM.Opzioni.Grafico.Crescente = True

        PostImposta()

    End Sub

    Private Sub cmdDecrescente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdDecrescente.ItemClick

        IM.Opzioni.Grafico.Crescente = False

        PostImposta()

    End Sub


    Private Sub GalleryDropDown1_GalleryItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles GalleryDropDown1.GalleryItemClick

        ' The clicked caption is stored as Tipo and must match Bar, Pie or Doughnut for
        ' ImpostaGrafico and AggiornaStatoComandi to recognise it.
        IM.Opzioni.Grafico.Tipo = (e.Item.Caption)

        PostImposta()

    End Sub

    Private Sub cmdModificaTutto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaTutto.ItemClick
        ModificaTutto()
    End Sub

    Private Sub cmdModificaSelezionati_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaSelezionati.ItemClick

        ' Runs the same query as the popup check. RecuperaIDs returns "" when there is no usable
        ' selection.
        ModificaSelezionati(RecuperaIDs())

    End Sub

    ''' <summary>
    ''' Maps the clicked button to a Tipo letter and opens frmAggiungiRegistrazioni modally. In
    ''' Master/Detail the form is pre-filled with the selected master element, or with the detail
    ''' element when no master point is selected. Dispose follows ShowDialog because a form shown
    ''' modally is not disposed when it closes.
    ''' </summary>
    Private Sub cmdAggiungi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAggiungiPresenza.ItemClick, cmdAggiungiAssenza.ItemClick, cmdAggiungiSpesa.ItemClick, cmdAggiungiFornitura.ItemClick

        Dim tipo As String = ""

        Select Case e.Item.Name

            Case cmdAggiungiPresenza.Name
                tipo = "P"

            Case cmdAggiungiAssenza.Name
                tipo = "A"

            Case cmdAggiungiSpesa.Name
                tipo = "S"

            Case cmdAggiungiFornitura.Name
                tipo = "F"

            Case Else
                Exit Sub
        End Select

        Dim frm As New frmAggiungiRegistrazioni(tipo, True)

        If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then

            If Not PointSelezionato1 Is Nothing Then

                ' In Master/Detail the Tag's IDPrincipale is the real element ID, unlike the -1
                ' that date groupings store.
                Dim d As DataRowView = PointSelezionato1.Tag

                Com.ImpostaPrincipaleControparte(frm, tipo, IM.Modo, d("IDPrincipale"))

            Else

                Com.ImpostaPrincipaleControparte(frm, tipo, IM.Modo, GetElementoGraficoDetail())

            End If

        End If

        frm.ShowDialog()
        frm.Dispose()

        AggiornaStatoComandi()

    End Sub

    Private Sub cmdVisualizza_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdVisualizza.ItemClick

        Visualizza()

    End Sub

    ''' <summary>
    ''' Opens the clicked detail counterpart as the new source. It sets the mode from the argument's
    ''' prefix, for example C gives Center and F gives Forniture, and makes the counterpart's ID the
    ''' only element. After Query it re-selects the same counterpart in the master chart so it is
    ''' highlighted. It does nothing outside Master/Detail or without a tagged detail point.
    ''' </summary>
    Private Sub Visualizza()

        If IM.Opzioni.Grafico.Argomento <> "Master/Detail" Then
            Exit Sub
        End If

        Dim p As DevExpress.XtraCharts.SeriesPoint

        p = PointSelezionato2

        If p Is Nothing OrElse p.Tag Is Nothing Then
            Exit Sub
        End If

        Dim d As DataRowView = p.Tag

        Dim IM2 As ClasseImpostazioni
        ' All changes go to IM2, the object returned by IM.Clone, and Query receives IM2.
        IM2 = IM.Clone

        Dim Tipo As Object

        Tipo = Microsoft.VisualBasic.Left(p.Argument, 1)

        Select Case Tipo
            Case ("D")
                IM2.Modo = Enumeratori.enModo.Dipendenti
            Case ("C")
                IM2.Modo = Enumeratori.enModo.Center
            Case ("A")
                IM2.Modo = Enumeratori.enModo.Assenze
            Case ("S")
                IM2.Modo = Enumeratori.enModo.Spese
            Case ("F")
                IM2.Modo = Enumeratori.enModo.Forniture
        End Select

        Dim lst As New ArrayList

        lst.Add(d("IDPrincipale"))

        ' The counterpart ID becomes the only element of the new source under the new mode.
        IM2.Fonte.Sostituisci(IM2.Modo, lst)


        ' The copy is taken before Query runs, so the argument is still available whatever Query
        ' does to the charts and the selection fields.
        Dim nP As DevExpress.XtraCharts.SeriesPoint = PointSelezionato2.Clone

        Query(IM2, True)

        PointSelezionato1 = nP.Clone
        ' The master chart's arguments are plain names, so the prefix is stripped. For example,
        ' Xabc becomes abc, which lets Chart_CustomDrawSeriesPoint match and highlight it.
        PointSelezionato1.Argument = Mid(PointSelezionato1.Argument, 2)

        ChartControl1.Refresh()
        ChartControl2.Refresh()

    End Sub


    Private Sub PopupMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEditMenu.Popup, PopupMenu1.Popup

        ' RecuperaIDs runs its query each time the menu opens, and editing selected items is
        ' enabled only when it returns IDs.
        cmdModificaSelezionati.Enabled = RecuperaIDs.Length > 0


        ' The Visualizza command is visible only in Master/Detail, with a tagged point selected in
        ' the detail chart.
        If IM.Opzioni.Grafico.Argomento = "Master/Detail" Then

            Dim p As DevExpress.XtraCharts.SeriesPoint = PointSelezionato2
            If p Is Nothing OrElse p.Tag Is Nothing Then
                Me.cmdVisualizza.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                Me.cmdVisualizza.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

        Else
            Me.cmdVisualizza.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If


    End Sub

    Private Sub cmdAiuto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAiuto.ItemClick
        ' Opens the help for this form through Com.Aiuto.
        Com.Aiuto(Me, "10042")
    End Sub

End Class
