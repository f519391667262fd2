' Shows the RegistrazioniBASE rows for the IDs selected in IM.Fonte in a pivot grid, grouped by a
' chosen date interval, optionally split by counterpart, with a column per series (presences, hour
' types, absences, expenses, supplies). PostQuery reloads DT through Carica and rebinds the grid.
' Imposta then applies the row filter, captions, field layout and visibility from IM, and
' AggiornaStatoComandi syncs the ribbon with the same options. The ribbon handlers only change an
' option in IM and call PostImposta, so the view is rebuilt without requerying. A right-click
' moves the grid's focus and selection before the popup opens, so RecuperaIDs and cmdVisualizza
' work on the clicked cells.
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports System.Data.OleDb
Imports System.Text
Imports DevExpress.XtraBars
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' Reads and writes the shared settings object IM, whose Opzioni.Statistica, Serie and Presenze
''' values drive all layout decisions. Changing a view option means setting it in IM and then
''' calling Imposta, directly or through PostImposta.
''' </summary>
Public Class Statistica
    Inherits VistaBase


#Region "Inizializzazione e caricamento"


    Public Sub New(ByVal Impostazioni As ClasseImpostazioni)
        ' The settings and the document kind go to the base before InitializeComponent runs. The
        ' ribbon merge has to come after InitializeComponent, because RibbonControl1 and
        ' RibbonPage1 are created there.
        MyBase.New(Impostazioni, Enumeratori.enDOC.Statistica)

        InitializeComponent()
        Me.MergeRibbon(RibbonControl1, RibbonPage1)
    End Sub

    Private Sub Statistica_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The image collection must be attached before any field value is drawn, since
        ' FieldValueImageIndex returns indexes 0 to 4 into it.
        PivotGridControl1.ValueImages = ImageCollectionVISTA
        ' Applies captions and layout to the empty grid, so the form looks right before the first
        ' query arrives.
        Imposta()
    End Sub

    Public Overrides Sub PostQuery()
        ' Wrapping the reload and the rebinding in BeginUpdate/EndUpdate makes the grid recompute
        ' only once, not on every row added to DT.
        PivotGridControl1.BeginUpdate()
        Carica()
        ' The grid is bound to DT.DefaultView, not to DT itself, so the RowFilter set in Imposta
        ' narrows what the grid aggregates without reloading.
        PivotGridControl1.DataSource = DT.DefaultView
        PivotGridControl1.EndUpdate()

        ' Sets the caption of the main field from the current mode. A mode not listed here keeps
        ' whatever caption the field already had.
        Select Case IM.Modo
            Case Enumeratori.enModo.Dipendenti : FieldNomePrincipale.Caption = My.Resources.s_DIPENDENTE
            Case Enumeratori.enModo.Center : FieldNomePrincipale.Caption = My.Resources.s_CENTER
            Case Enumeratori.enModo.Assenze : FieldNomePrincipale.Caption = My.Resources.s_ASSENZA
            Case Enumeratori.enModo.Spese : FieldNomePrincipale.Caption = My.Resources.s_SPESA
            Case Enumeratori.enModo.Forniture : FieldNomePrincipale.Caption = My.Resources.s_FORNITURA
        End Select

        ' Runs after binding, so the filter and the field visibility are applied to the freshly
        ' loaded rows.
        Imposta()
        PivotGridControl1.Refresh()
        PivotGridControl1.RefreshData()
        AggiornaStatoComandi()
    End Sub

    Public Overrides Sub PostImposta()
        Imposta()
    End Sub

    Private Sub Carica()

        ' Clear removes the rows but keeps the columns, so Fill reuses the existing schema.
        ' Without it, rows from the previous query would pile up under the new ones.
        DT.Clear()

        'Carico la data table
        Dim SQL As New StringBuilder
        SQL.Append("SELECT")
        SQL.Append(" *")
        SQL.Append(" FROM")
        SQL.Append(" RegistrazioniBASE")
        SQL.Append(" WHERE")
        ' IM.Fonte.IDs is inserted into the text as a comma-separated list. For example, "3,7"
        ' gives "IDPrincipale IN (3,7)".
        SQL.Append(" IDPrincipale IN (" & IM.Fonte.IDs & ")")
        Dim DA As New OleDbDataAdapter(SQL.ToString, CN)
        ' OleDb binds parameters by position, not by name, so the order from-date, to-date, mode
        ' is significant.
        DA.SelectCommand.Parameters.AddRange(New OleDbParameter() {CreaParamDaData(), CreaParamAData(), CreaParamModo()})
        DA.Fill(DT)

        'Traduco cose velocemente
        Dim DR As DataRow
        ' Replaces the one-letter counterpart codes with localized names. FieldValueImageIndex and
        ' cmdVisualizza compare against these same resource strings, so this mapping and those
        ' comparisons must change together. A code outside the five is left as it is.
        For Each DR In DT.Rows
            Select Case DR("PrefixControparte")
                Case "D" : DR("PrefixControparte") = My.Resources.s_DIPENDENTE
                Case "C" : DR("PrefixControparte") = My.Resources.s_CENTER
                Case "A" : DR("PrefixControparte") = My.Resources.s_ASSENZA
                Case "S" : DR("PrefixControparte") = My.Resources.s_SPESA
                Case "F" : DR("PrefixControparte") = My.Resources.s_FORNITURA
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Touches only the view, never the data, so it can be called as often as needed; PostQuery,
    ''' PostImposta and Load all rely on this.
    ''' </summary>
    Private Sub Imposta()
        'Filtro i dati
        PivotGridControl1.BeginUpdate()
        ' The filter string comes from IM.Serie and is applied to the view the grid is bound to.
        DT.DefaultView.RowFilter = IM.Serie.StringaFiltroTipo
        PivotGridControl1.EndUpdate()

        'Imposto le diciture
        FieldPrefixControparte.Caption = My.Resources.s_PREFIXCONTROPARTE
        FieldNomeControparte.Caption = My.Resources.s_NOMECONTROPARTE
        ' Value captions get the unit symbol from Preferenze appended: hours for presences and
        ' absences, currency for expenses and supplies.
        FieldPresenze.Caption = My.Resources.s_PRESENZE & " " & Preferenze.SimboloOre
        FieldOre1.Caption = Preferenze.TipoOre1
        FieldOre2.Caption = Preferenze.TipoOre2
        FieldOre3.Caption = Preferenze.TipoOre3
        FieldAssenze.Caption = My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre
        FieldSpese.Caption = My.Resources.s_SPESE & " " & Preferenze.SimboloValuta
        FieldForniture.Caption = My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta

        'Imposto l'intervallo
        Select Case IM.Opzioni.Statistica.GroupInterval
            Case PivotGroupInterval.Alphabetical
                FieldAnno.Visible = False
                FieldIntervallo.Visible = False
            Case PivotGroupInterval.DateDayOfWeek
                FieldAnno.Visible = False
                FieldIntervallo.Visible = True
            Case PivotGroupInterval.DateYear
                FieldAnno.Visible = True
                FieldIntervallo.Visible = False
            Case Else
                FieldAnno.Visible = True
                FieldIntervallo.Visible = True
        End Select
        ' The interval is assigned even when the field is hidden, so it is already in place when a
        ' later choice makes the field visible.
        FieldIntervallo.GroupInterval = IM.Opzioni.Statistica.GroupInterval

        'Imposto la struttura del pivot grid
        FieldPrefixControparte.Visible = IM.Opzioni.Statistica.Dettagliata
        FieldNomeControparte.Visible = IM.Opzioni.Statistica.Dettagliata
        ' Data fields are put back into the fixed order 0 to 6 on every call. This restores the
        ' order even after the user has dragged fields around.
        FieldPresenze.SetAreaPosition(PivotArea.DataArea, 0)
        FieldOre1.SetAreaPosition(PivotArea.DataArea, 1)
        FieldOre2.SetAreaPosition(PivotArea.DataArea, 2)
        FieldOre3.SetAreaPosition(PivotArea.DataArea, 3)
        FieldAssenze.SetAreaPosition(PivotArea.DataArea, 4)
        FieldSpese.SetAreaPosition(PivotArea.DataArea, 5)
        FieldForniture.SetAreaPosition(PivotArea.DataArea, 6)

        'Imposto quali serie vengono visualizzate
        FieldPresenze.Visible = IM.Serie.Presenze And IM.Presenze.Raggruppate
        FieldOre1.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore1)
        FieldOre2.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore2)
        FieldOre3.Visible = IM.Serie.Presenze And (IM.Presenze.Dettagliate Or IM.Presenze.Ore3)
        FieldAssenze.Visible = IM.Serie.Assenze
        FieldSpese.Visible = IM.Serie.Spese
        FieldForniture.Visible = IM.Serie.Forniture

        'Imposto l'OptionsView.ShowRowTotals del Pivot Grid
        PivotGridControl1.OptionsView.ShowRowTotals = IM.Opzioni.Statistica.SubTotali
        PivotGridControl1.Refresh()
        PivotGridControl1.RefreshData()
        AggiornaStatoComandi()
    End Sub

    Private Sub PivotGridControl1_CustomAppearance(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotCustomAppearanceEventArgs) Handles PivotGridControl1.CustomAppearance
    End Sub

    Private Sub PivotGridControl1_CustomCellDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotCellDisplayTextEventArgs) Handles PivotGridControl1.CustomCellDisplayText
        ' Cells that add up to zero are shown blank, so sparse series don't fill the grid with
        ' zeros.
        If e.Value = 0 Then
            e.DisplayText = ""
        End If
    End Sub

    Private Sub pivotGridControl1_CellDoubleClick(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotCellEventArgs) Handles PivotGridControl1.CellDoubleClick
    End Sub

    Private Sub pivotGridControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PivotGridControl1.MouseMove
    End Sub

    ''' <summary>
    ''' A right-click has to change focus and selection here, before MouseUp opens the popup. That
    ''' way RecuperaIDs and cmdVisualizza read the cell under the mouse rather than the previously
    ''' focused one.
    ''' </summary>
    Private Sub PivotGridControl1_MouseDown(ByVal sender As Object, ByVal e As Windows.Forms.MouseEventArgs) Handles PivotGridControl1.MouseDown
        'Recupero le informazioni sulla cella
        Dim HInfo As PivotGridHitInfo = PivotGridControl1.CalcHitInfo(e.Location)

        'Se il click è stato col destro
        If e.Button = Windows.Forms.MouseButtons.Right Then

            'Se il click è stato su una cella dati
            If HInfo.HitTest = PivotGridHitTest.Cell Then

                'con la reflection setto il fuocus del pivot grid
                Dim pi As System.Reflection.PropertyInfo = PivotGridControl1.[GetType]().GetProperty("ViewInfo", BindingFlags.Instance Or BindingFlags.NonPublic)
                ' Focus is set through the grid's non-public instance property ViewInfo, found by
                ' reflection. This depends on the grid exposing a property by that name, of type
                ' PivotGridViewInfo.
                Dim info As PivotGridViewInfo = DirectCast(pi.GetValue(PivotGridControl1, Nothing), PivotGridViewInfo)
                ' Focus only moves when the clicked cell is not already selected. A right-click
                ' inside an existing multi-selection therefore keeps it, and RecuperaIDs still
                ' sees every selected cell.
                If Not HInfo.CellInfo.Selected Then
                    info.FocusedCell = New Point(HInfo.CellInfo.ColumnIndex, HInfo.CellInfo.RowIndex)
                    PivotGridControl1.Refresh()
                End If
            End If

            'Se il click è stato su un totale di riga (che corrisponde ad una linea nella data table)
            If HInfo.HitTest = PivotGridHitTest.Value Then

                'Devo quindi fare in modo che si possa fare il drill down su questa linea
                'Quindi devo fare in modo di visualizzare solo questa linea tramite l'utilizzo del Focused Cell
                'E pure selezionare tutte le celle della linea 

                'Setto il fuocus del pivot grid per fare il drill down
                Dim pi As System.Reflection.PropertyInfo = PivotGridControl1.[GetType]().GetProperty("ViewInfo", BindingFlags.Instance Or BindingFlags.NonPublic)
                Dim info As PivotGridViewInfo = DirectCast(pi.GetValue(PivotGridControl1, Nothing), PivotGridViewInfo)
                ' A row header was clicked, so focus goes to column 0 of the first row the header
                ' covers (MinIndex).
                info.FocusedCell = New Point(0, HInfo.ValueInfo.MinIndex)

                'Creo un vettore si punti selezionati 
                Dim PuntiSelezionati(PivotGridControl1.Cells.ColumnCount - 1) As Point
                For i As Integer = 0 To PivotGridControl1.Cells.ColumnCount - 1
                    PuntiSelezionati(i).X = i
                    PuntiSelezionati(i).Y = HInfo.ValueInfo.MinIndex
                Next
                ' Selecting the whole row makes RecuperaIDs gather the records behind every series
                ' in it.
                info.SetSelection(PuntiSelezionati)
                PivotGridControl1.Refresh()
            End If
        End If
    End Sub

    Private Sub PivotGridControl1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PivotGridControl1.MouseUp
        'Cerco di capire se sono nella linea d'intestazione di riga,
        If e.Button = Windows.Forms.MouseButtons.Right Then

            'Rendo visibile tutti i comandi che possono essere visibili
            cmdVisualizza.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            'Calcolo l'oggetto che viene cliccato col destro
            Dim HInfo As PivotGridHitInfo = PivotGridControl1.CalcHitInfo(New Point(e.X, e.Y))

            'Visualizzo il cmdMenu solo se è stata premuta l'intestazione di riga
            'Oppure se è stata premuto un campo dati che appartiene all'intestazione di riga 
            Dim ShowPopupMenu As Boolean = False
            ' The popup opens for any data cell, or for a row header that belongs to the
            ' NomeControparte field.
            If HInfo.HitTest = PivotGridHitTest.Cell Then ShowPopupMenu = True
            If HInfo.HitTest = PivotGridHitTest.Value Then
                ' The null check covers header cells that carry no field.
                If (HInfo.ValueInfo.Field IsNot Nothing) AndAlso (HInfo.ValueInfo.Field.FieldName = "NomeControparte") Then
                    ShowPopupMenu = True
                    ' cmdVisualizza needs a counterpart name on the focused row, so it is offered
                    ' only from a NomeControparte header.
                    cmdVisualizza.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                End If
            End If

            'Visualizzo il cmdMenu (che per l'utente è il menu di modifica)
            If ShowPopupMenu Then
                ' Control.MousePosition is in screen coordinates, which ShowPopup expects; the
                ' event's e.X and e.Y are relative to the grid.
                PopupMenu1.ShowPopup(Control.MousePosition)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Syncs the grid visibility and every ribbon command with the current IM. It runs at the end
    ''' of each load, each re-layout and each add dialog.
    ''' </summary>
    Private Sub AggiornaStatoComandi()

        'Aggiorno la visibilità del PivotGrid e il RecordsControl
        If IM.Vuota Then
            PivotGridControl1.Visible = False
            lblNessunaSelezione.Visible = True
        Else
            PivotGridControl1.Visible = True
            lblNessunaSelezione.Visible = False
        End If

        'Aggiorno lo stato dei comandi dell'intervallo
        cmdNessunIntervallo.Down = (IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.Alphabetical)
        cmdSettimana.Down = (IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateWeekOfYear)
        cmdGiornoDellaSettimana.Down = (IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateDayOfWeek)
        cmdMese.Down = (IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateMonth)
        cmdTrimestre.Down = (IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateQuarter)
        cmdAnno.Down = (IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateYear)

        ' The drop-down caption names the current interval. An interval outside the six leaves the
        ' previous caption.
        Select Case IM.Opzioni.Statistica.GroupInterval
            Case PivotGroupInterval.Alphabetical
                cmdIntervallo.Caption = My.Resources.s_INTERVALLO_NESSUNO
            Case PivotGroupInterval.DateWeekOfYear
                cmdIntervallo.Caption = My.Resources.s_INTERVALLO_SETTIMANA
            Case PivotGroupInterval.DateDayOfWeek
                cmdIntervallo.Caption = My.Resources.s_INTERVALLO_GIORNO_DELLA_SETTIMANA
            Case PivotGroupInterval.DateMonth
                cmdIntervallo.Caption = My.Resources.s_INTERVALLO_MESE
            Case PivotGroupInterval.DateQuarter
                cmdIntervallo.Caption = My.Resources.s_INTERVALLO_TRIMESTRE
            Case PivotGroupInterval.DateYear
                cmdIntervallo.Caption = My.Resources.s_INTERVALLO_ANNO
        End Select

        'Aggiorno lo stato dei comandi object expand
        cmdDettagliata.Down = IM.Opzioni.Statistica.Dettagliata
        ' Subtotals, expand all and collapse all only make sense when counterparts are shown, so
        ' they are disabled in the non-detailed view.
        cmdSubTotali.Enabled = IM.Opzioni.Statistica.Dettagliata
        cmdSubTotali.Down = IM.Opzioni.Statistica.SubTotali
        ' Only the button is forced up; the stored SubTotali is left as it was. Turning
        ' Dettagliata back on therefore restores the earlier subtotal state.
        If IM.Opzioni.Statistica.Dettagliata = False Then cmdSubTotali.Down = False
        cmdEspandiTutto.Enabled = IM.Opzioni.Statistica.Dettagliata
        cmdComprimiTutto.Enabled = IM.Opzioni.Statistica.Dettagliata

        'Rendo la visibilità opportuna dei comandi di aggiunta in base al modo attivo
        cmdAggiungiPresenza.Visibility = BarItemVisibility.Never
        cmdAggiungiAssenza.Visibility = BarItemVisibility.Never
        cmdAggiungiSpesa.Visibility = BarItemVisibility.Never
        cmdAggiungiFornitura.Visibility = BarItemVisibility.Never
        Select Case IM.Modo
            Case Enumeratori.enModo.Dipendenti
                cmdAggiungiPresenza.Visibility = BarItemVisibility.Always
                cmdAggiungiAssenza.Visibility = BarItemVisibility.Always
                cmdAggiungiSpesa.Visibility = BarItemVisibility.Always
            Case Enumeratori.enModo.Center
                cmdAggiungiPresenza.Visibility = BarItemVisibility.Always
                cmdAggiungiFornitura.Visibility = BarItemVisibility.Always
            Case Enumeratori.enModo.Assenze
                cmdAggiungiAssenza.Visibility = BarItemVisibility.Always
            Case Enumeratori.enModo.Spese
                cmdAggiungiSpesa.Visibility = BarItemVisibility.Always
            Case Enumeratori.enModo.Forniture
                cmdAggiungiFornitura.Visibility = BarItemVisibility.Always
        End Select
    End Sub

#End Region

#Region "Gestione comandi"

    Private Sub cmdNessunIntervallo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdNessunIntervallo.ItemClick
        ' Grouping is done by the grid over the rows already in DT, so a change of interval only
        ' needs PostImposta and no reload.
        IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.Alphabetical
        PostImposta()
    End Sub

    Private Sub cmdSettimana_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSettimana.ItemClick
        IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateWeekOfYear
        PostImposta()
    End Sub

    Private Sub cmdGiornoDellaSettimana_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdGiornoDellaSettimana.ItemClick
        IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateDayOfWeek
        PostImposta()
    End Sub

    Private Sub cmdMese_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdMese.ItemClick
        IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateMonth
        PostImposta()
    End Sub

    Private Sub cmdTrimestre_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdTrimestre.ItemClick
        IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateQuarter
        PostImposta()
    End Sub

    Private Sub cmdAnno_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAnno.ItemClick
        IM.Opzioni.Statistica.GroupInterval = PivotGroupInterval.DateYear
        PostImposta()
    End Sub

    Private Sub cmdDettagliata_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdDettagliata.ItemClick
        ' The option is copied from the button's pressed state, so option and button stay in step.
        IM.Opzioni.Statistica.Dettagliata = cmdDettagliata.Down
        PostImposta()
    End Sub

#End Region

#Region "Gestione visualizzazione"

    Private Sub pivotGridControl1_FieldValueImageIndex(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotFieldImageIndexEventArgs) Handles PivotGridControl1.FieldValueImageIndex
        'Associo i valori al field PrefixControparte
        If e.Field Is FieldPrefixControparte Then
            Dim s As String = e.Value.ToString
            If s = My.Resources.s_DIPENDENTE Then
                e.ImageIndex = 0
            ElseIf s = My.Resources.s_CENTER Then
                e.ImageIndex = 1
            ElseIf s = My.Resources.s_ASSENZA Then
                e.ImageIndex = 2
            ElseIf s = My.Resources.s_SPESA Then
                e.ImageIndex = 3
            ElseIf s = My.Resources.s_FORNITURA Then
                e.ImageIndex = 4
            End If
        End If
        'Non faccio proprio nulla se e un altro field
    End Sub

    Private Sub PivotGridControl1_FieldValueDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs) Handles PivotGridControl1.FieldValueDisplayText
        'Questo codice vale per il field "PrefixControparte"
        If e.Field Is FieldPrefixControparte Then
            ' Adds a colon after the counterpart kind so it reads as a label before the
            ' counterpart name.
            e.DisplayText = e.DisplayText & ":"
        End If

        'Questo codice vale per il field "Intervallo"
        If e.Field Is FieldIntervallo Then
            ' A quarter value n is shown as "Qtr n", and its total row as "Qtr n Total".
            If e.Field.GroupInterval = PivotGroupInterval.DateQuarter Then
                e.DisplayText = String.Format("Qtr {0}", e.Value)
                If e.ValueType = PivotGridValueType.Total Then
                    e.DisplayText &= " Total"
                End If
            End If
            ' A week is labelled from the Data of the first record behind it, passed through
            ' Fz.InizioSettimana and Fz.NomeSettimana. For example, week 12 shows as "Week 12 ("
            ' plus that name plus ")", and " Total" is added on its total row.
            If e.Field.GroupInterval = PivotGroupInterval.DateWeekOfYear Then
                Dim DDS As PivotDrillDownDataSource
                Dim DataIniziale As Date
                Dim StrSettimana As String
                DDS = e.CreateDrillDownDataSource()
                DataIniziale = DDS.GetValue(0, "Data")
                StrSettimana = String.Format("Week {0}", e.Value)
                e.DisplayText = StrSettimana & " (" & Fz.NomeSettimana(Fz.InizioSettimana(DataIniziale)) & ")"
                If e.ValueType = PivotGridValueType.Total Then
                    e.DisplayText &= " Total"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both fonts are built the first time they are needed, from whatever appearance font is
    ''' current at that moment. They are then reused for every later draw, to avoid creating a font
    ''' per paint.
    ''' </summary>
    Private FontGrassetto As Font
    Private FontNormale As Font

    Private Sub Statistica_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases the cached fonts, which this form creates itself.
        If FontGrassetto IsNot Nothing Then FontGrassetto.Dispose()
        If FontNormale IsNot Nothing Then FontNormale.Dispose()
    End Sub

    ''' <summary>
    ''' Draws in bold the NomeControparte header that covers the focused cell, so the counterpart
    ''' under focus stands out.
    ''' </summary>
    Private Sub PivotGridControl1_CustomDrawFieldValue(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotCustomDrawFieldValueEventArgs) Handles PivotGridControl1.CustomDrawFieldValue
        'Uso nomecontroparte, scrivo in grassetto quel campo se è il focusedcell
        If e.Field Is Nothing Then Exit Sub
        If Not e.Field.FieldName = "NomeControparte" Then Exit Sub
        'verifichiamo se il valore attivo appartiene a questa cella
        Dim fInd As Integer
        ' In the column area the focused column index is compared, otherwise the focused row
        ' index.
        If e.Area = PivotArea.ColumnArea Then
            fInd = PivotGridControl1.Cells.FocusedCell.X
        Else
            fInd = PivotGridControl1.Cells.FocusedCell.Y
        End If
        ' A header spans MinIndex to MaxIndex. For example, a header covering rows 2 to 4 is bold
        ' when the focused row is 3, and regular when it is 5.
        If e.MinIndex <= fInd AndAlso fInd <= e.MaxIndex Then
            If FontGrassetto Is Nothing Then FontGrassetto = New Font(e.Appearance.Font, FontStyle.Bold)
            e.Appearance.Font = FontGrassetto
        Else
            If FontNormale Is Nothing Then FontNormale = New Font(e.Appearance.Font, FontStyle.Regular)
            e.Appearance.Font = FontNormale
        End If
    End Sub

    Private Sub cmdEspandiComprimiTutto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdEspandiTutto.ItemClick, cmdComprimiTutto.ItemClick
        PivotGridControl1.BeginUpdate()

        ' One handler serves both buttons and tells them apart by item Name; anything other than
        ' expand collapses.
        If e.Item.Name = cmdEspandiTutto.Name Then
            PivotGridControl1.ExpandAllRows()
        Else
            PivotGridControl1.CollapseAllRows()
        End If

        PivotGridControl1.EndUpdate()
    End Sub

    Private Sub cmdSubTotali_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSubTotali.ItemClick
        ' Like the other view options, it is stored in IM and applied by PostImposta.
        IM.Opzioni.Statistica.SubTotali = cmdSubTotali.Down
        PostImposta()
    End Sub

#End Region

#Region "Gestione modifica"

    Private Sub cmdModificaTutto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaTutto.ItemClick
        ModificaTutto()
    End Sub

    Private Sub cmdAggiungi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAggiungiPresenza.ItemClick, cmdAggiungiAssenza.ItemClick, cmdAggiungiSpesa.ItemClick, cmdAggiungiFornitura.ItemClick
        Dim Tipo As String = ""
        ' Maps the clicked button to a record type code (P presence, A absence, S expense, F
        ' supply). These are the same codes RecuperaIDs checks in the Tipo column.
        Select Case e.Item.Name
            Case cmdAggiungiPresenza.Name : Tipo = "P"
            Case cmdAggiungiAssenza.Name : Tipo = "A"
            Case cmdAggiungiSpesa.Name : Tipo = "S"
            Case cmdAggiungiFornitura.Name : Tipo = "F"
            Case Else : Exit Sub
        End Select

        'Creo e visualizzo la form frmAggiungiRegistrazione
        Dim F As New frmAggiungiRegistrazioni(Tipo, True)
        Dim Principale As String

        'Recupero la voce principale che è stata presa con un sol click, NORMALE o NON NORMALE
        Principale = CStr(PivotGridControl1.GetFieldValue(FieldNomePrincipale, PivotGridControl1.Cells.GetFocusedCellInfo.RowIndex))
        Dim IDPrincipaleSelezionato As Integer = Fz.RecuperaIDDaNome(Principale, IM.Modo)
        If IDPrincipaleSelezionato > 0 Then ImpostaPrincipaleControparte(F, Tipo, IM.Modo, IDPrincipaleSelezionato)

        F.ShowDialog()
        F.Dispose()
        ' After the dialog closes, only the command state is refreshed here.
        AggiornaStatoComandi()

    End Sub

    Private Sub cmdMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopupMenu1.Popup, cmdEditMenu.Popup
        ' Edit and delete are enabled only when the focused or selected cells cover at least one
        ' record of their own series.
        Dim IDs As String = RecuperaIDs()
        cmdModificaSelezionati.Enabled = (IDs.Length > 0)
        cmdCancellaSelezionati.Enabled = (IDs.Length > 0)
    End Sub

    Private Sub cmdModificaSelezionati_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaSelezionati.ItemClick
        ModificaSelezionati(RecuperaIDs)
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of DT record IDs from the drill-down of the focused cell, then
    ''' of each multi-selected cell. A record counts only if its Tipo matches the series of the
    ''' cell's data field. For example, a focused Spese cell over ID 5 (S) and ID 6 (P) yields "5".
    ''' A field not listed yields nothing. IDs are not deduplicated, so a focused cell that is also
    ''' selected adds its IDs twice.
    ''' </summary>
    Private Function RecuperaIDs() As String
        Dim sb As New StringBuilder
        Dim DDS As DevExpress.XtraPivotGrid.PivotDrillDownDataSource
        DDS = PivotGridControl1.Cells.GetFocusedCellInfo.CreateDrillDownDataSource
        For Each drDrill As PivotDrillDownDataRow In DDS
            Dim Inserire As Boolean = False
            Select Case PivotGridControl1.Cells.GetFocusedCellInfo.DataField.FieldName
                ' All four presence columns (grouped and per hour type) draw on records of type P.
                Case FieldPresenze.FieldName, FieldOre1.FieldName, FieldOre2.FieldName, FieldOre3.FieldName
                    If drDrill("Tipo") = "P" Then Inserire = True
                Case FieldAssenze.FieldName
                    If drDrill("Tipo") = "A" Then Inserire = True
                Case FieldSpese.FieldName
                    If drDrill("Tipo") = "S" Then Inserire = True
                Case FieldForniture.FieldName
                    If drDrill("Tipo") = "F" Then Inserire = True
            End Select
            If Inserire Then
                ' A comma is written before every ID except the first, so the list has no leading
                ' or trailing comma.
                If sb.Length > 0 Then sb.Append(",")
                sb.Append(drDrill("ID"))
            End If
        Next

        'Se ho selezionato un area bisogna aggiungere a sb anche i valori selezionati 
        For Each sPuntoSelezionato As Point In PivotGridControl1.Cells.MultiSelection.SelectedCells
            ' GetCellInfo takes the column index first and the row index second, the same X/Y
            ' order that MouseDown uses when it builds the selection.
            DDS = PivotGridControl1.Cells.GetCellInfo(sPuntoSelezionato.X, sPuntoSelezionato.Y).CreateDrillDownDataSource
            For Each drDrill As PivotDrillDownDataRow In DDS

                Dim Inserire As Boolean = False
                Select Case PivotGridControl1.Cells.GetCellInfo(sPuntoSelezionato.X, sPuntoSelezionato.Y).DataField.FieldName
                    Case FieldPresenze.FieldName, FieldOre1.FieldName, FieldOre2.FieldName, FieldOre3.FieldName
                        If drDrill("Tipo") = "P" Then Inserire = True
                    Case FieldAssenze.FieldName
                        If drDrill("Tipo") = "A" Then Inserire = True
                    Case FieldSpese.FieldName
                        If drDrill("Tipo") = "S" Then Inserire = True
                    Case FieldForniture.FieldName
                        If drDrill("Tipo") = "F" Then Inserire = True
                End Select

                If Inserire Then
                    If sb.Length > 0 Then sb.Append(",")
                    sb.Append(drDrill("ID"))
                End If
            Next
        Next
        Return sb.ToString
    End Function

#End Region

#Region "Visualizza"
    ''' <summary>
    ''' IL cmdVisualizza è uguale al doppio click in cella quindi è una scorciatoia che afferma di voler vedere quello che vedremo
    ''' ogni caso di questi dà una diversa impostazione della form
    '''</summary>
    ''' <remarks></remarks>
    Private Sub cmdVisualizza_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdVisualizza.ItemClick


        'In rispetto di quanto concordato metto nelle impostazioni della form tutto quello che si deve vedere nella lista principale
        'a questo punto metto anche i filtri della lista secondaria 

        Dim DDS As DevExpress.XtraPivotGrid.PivotDrillDownDataSource
        DDS = PivotGridControl1.Cells.GetFocusedCellInfo.CreateDrillDownDataSource

        ' The kind and the counterpart name are read from the row of the focused cell, which
        ' MouseDown set to the clicked header's row.
        Dim Tipo As String = PivotGridControl1.Cells.GetFocusedCellInfo.GetFieldValue(FieldPrefixControparte)
        Dim Controparte As String = PivotGridControl1.Cells.GetFocusedCellInfo.GetFieldValue(FieldNomeControparte)

        'Ho trovato la controparte ma devo capire che nome da questo a ID in base al Modo della lista attiva
        Dim SC As ClasseImpostazioni = IM.Clone
        ' Turns the localized kind written by Carica back into a mode. An unknown kind leaves the
        ' mode cloned from IM.
        Select Case Tipo
            Case My.Resources.s_DIPENDENTE : SC.Modo = Enumeratori.enModo.Dipendenti
            Case My.Resources.s_CENTER : SC.Modo = Enumeratori.enModo.Center
            Case My.Resources.s_ASSENZA : SC.Modo = Enumeratori.enModo.Assenze
            Case My.Resources.s_SPESA : SC.Modo = Enumeratori.enModo.Spese
            Case My.Resources.s_FORNITURA : SC.Modo = Enumeratori.enModo.Forniture
        End Select

        'Ora che so con certezza il Modo della lista secondaria cerco l'id 
        'Controparte

        Dim IDControparte As Integer = Fz.RecuperaIDDaNome(Controparte, SC.Modo)

        Dim La As New ArrayList
        La.Add(IDControparte)
        ' The new settings' source becomes just this one counterpart ID, so the new query shows
        ' only that counterpart.
        SC.Fonte.Sostituisci(SC.Modo, La)

        Me.Query(SC, True)


    End Sub
#End Region

#Region "Misc"

    Private Sub cmdAiuto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAiuto.ItemClick
        ' Opens help for this view with a fixed topic identifier.
        Aiuto(Me, "10044")
    End Sub

#End Region

End Class
