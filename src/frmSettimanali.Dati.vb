' Loads one week of records from the Registrazioni table for the selected main entity and shapes
' the banded weekly grid around them. Query is the entry point: with no main ID selected it hides
' the grid and disables OK and Apply. Otherwise it stores that ID in IM.Fonte, calls Carica to
' refill DT for the period, rebinds the grid, then reapplies the saved show filter and grouping by
' clicking the toolbar buttons. Imposta sets column visibility, order, weekend bands and grouping
' from Tipo and OpzioniSETTIMANA. Both finish in AggiornaStatoComandi, which brings the toolbar
' and the counterpart column caption in line with the same options.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO.Path
Imports System.Text
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Partial Public Class frmSettimanali
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Query()
        ' Righe is only a 0/1 flag: a missing main ID or a DBNull one counts as no rows.
        Dim Righe As Integer = If(IDPrincipale() Is Nothing OrElse IDPrincipale() Is DBNull.Value, 0, 1)
        If Righe = 0 Then
            GridControl1.Visible = False
            StandaloneBarDockControl1.Visible = False
            cmdOK.Enabled = False
            cmdApplica.Enabled = False
            ' Leaves before IM.Fonte or DT are touched, so both keep their previous contents.
            Exit Sub
        Else
            GridControl1.Visible = True
            StandaloneBarDockControl1.Visible = True
            cmdOK.Enabled = True
            cmdApplica.Enabled = True
        End If

        ' Replaces the source selection for the current Modo with a one-item list holding the main
        ' ID. Carica reads only Elementi(0) of it to build its IN clause.
        Dim L As ArrayList = New ArrayList
        L.Add(IDPrincipale())
        IM.Fonte.Sostituisci(Modo, L)

        ' The lock covers the reload, the filter clicks and the expansion below, so the grid
        ' repaints once at EndUpdate.
        GridControl1.BeginUpdate()

        ' Scroll position and focused row handle are captured before the data source is replaced
        ' and restored afterwards. A handle identifies a position in the view, not a record.
        Dim TopRow As Integer = BGridView1.TopRowIndex
        Dim IDFocused As Integer = BGridView1.FocusedRowHandle

        Carica()
        ' Each Query creates a new DataView over the item table chosen by ModoControparte, sorted
        ' by Nome, and binds the grid to it.
        DV = New DataView(dtVoci(ModoControparte(Tipo, Modo)))
        DV.Sort = "Nome"
        GridControl1.DataSource = DV

        ' Clicking the toolbar buttons reuses their handlers to apply the saved active/inactive
        ' filter. Only employee and center modes honour MostraAttivi; every other mode is forced
        ' to show all.
        Select Case ModoControparte(Tipo, Modo)
            Case enModo.Dipendenti, enModo.Center
                Select Case OpzioniSETTIMANA.MostraAttivi
                    Case "Attivi"
                        cmdMostraAttivi.PerformClick()
                    Case "Inattivi"
                        cmdMostraInattivi.PerformClick()
                    Case Else
                        cmdMostraTutti.PerformClick()
                End Select
            Case Else
                cmdMostraTutti.PerformClick()
        End Select
        ' With grouping on, the groups are expanded again after the rebinding.
        If OpzioniSETTIMANA.Raggruppato Then
            cmdEspandiTutto.PerformClick()
        End If

        BGridView1.TopRowIndex = TopRow
        BGridView1.FocusedRowHandle = IDFocused

        GridControl1.EndUpdate()
        ' Syncs the toolbar with the options once the reload is complete.
        AggiornaStatoComandi()
    End Sub
    ''' <summary>
    ''' Only reads Tipo, the counterpart mode and OpzioniSETTIMANA and pushes them onto captions,
    ''' visibility and pressed states, so both Query and Imposta can call it after any change.
    ''' </summary>
    Private Sub AggiornaStatoComandi()
        ' A mode outside the five listed leaves the column caption as it was.
        Select Case ModoControparte(Tipo, Modo)
            Case enModo.Dipendenti
                colIDControparte.Caption = My.Resources.s_DIPENDENTI
            Case enModo.Center
                colIDControparte.Caption = My.Resources.s_CENTERS
            Case enModo.Assenze
                colIDControparte.Caption = My.Resources.s_ASSENZE
            Case enModo.Spese
                colIDControparte.Caption = My.Resources.s_SPESE
            Case enModo.Forniture
                colIDControparte.Caption = My.Resources.s_FORNITURE
        End Select

        ' The three hours buttons appear only for Tipo "P", matching the Ore columns that Imposta
        ' shows only for that type. Their pressed state follows the options even while hidden.
        If Tipo = "P" Then
            cmdOre1.Visibility = BarItemVisibility.Always
            cmdOre2.Visibility = BarItemVisibility.Always
            cmdOre3.Visibility = BarItemVisibility.Always
        Else
            cmdOre1.Visibility = BarItemVisibility.Never
            cmdOre2.Visibility = BarItemVisibility.Never
            cmdOre3.Visibility = BarItemVisibility.Never
        End If
        cmdOre1.Down = OpzioniSETTIMANA.Ore1
        cmdOre2.Down = OpzioniSETTIMANA.Ore2
        cmdOre3.Down = OpzioniSETTIMANA.Ore3

        ' As in Query, the show filter is offered only for employees and centers.
        Select Case ModoControparte(Tipo, Modo)
            Case enModo.Dipendenti, enModo.Center
                cmdMostra.Visibility = BarItemVisibility.Always
            Case Else
                cmdMostra.Visibility = BarItemVisibility.Never
        End Select

        If OpzioniSETTIMANA.Raggruppato Then
            cmdRaggruppaCategoria.Down = True
            cmdEspandiTutto.Visibility = BarItemVisibility.Always
            cmdComprimiTutto.Visibility = BarItemVisibility.Always
        Else
            cmdRaggruppaCategoria.Down = False
            cmdEspandiTutto.Visibility = BarItemVisibility.Never
            cmdComprimiTutto.Visibility = BarItemVisibility.Never
        End If
        cmdEspandiTutto.Enabled = OpzioniSETTIMANA.Raggruppato
        cmdComprimiTutto.Enabled = OpzioniSETTIMANA.Raggruppato

        cmdMostraSabato.Down = OpzioniSETTIMANA.MostraSabato
        cmdMostraDomenica.Down = OpzioniSETTIMANA.MostraDomenica

        ' Any MostraAttivi value other than "Attivi" or "Inattivi" is treated as All, the same
        ' fallback Query uses.
        If OpzioniSETTIMANA.MostraAttivi = "Attivi" Then
            cmdMostra.Caption = "Show: Active"
            cmdMostraAttivi.Down = True
        ElseIf OpzioniSETTIMANA.MostraAttivi = "Inattivi" Then
            cmdMostra.Caption = "Show: Inactive"
            cmdMostraInattivi.Down = True
        Else
            cmdMostra.Caption = "Show: All"
            cmdMostraTutti.Down = True
        End If
    End Sub
    ''' <summary>
    ''' Applies column visibility, widths, order, weekend bands and grouping inside one update lock,
    ''' then refreshes the toolbar before releasing it.
    ''' </summary>
    Private Sub Imposta()
        GridControl1.BeginUpdate()

        Dim NomeC As String
        ' Columns are matched by the field name NomeCampo derives from each column name. A
        ' type-specific value column is visible only for its own Tipo (A, S or F), and each hours
        ' column only for P with its own option set.
        For Each C As BandedGridColumn In BGridView1.Columns
            NomeC = NomeCampo(C.Name)
            If NomeC = "Ore1" Then
                C.Visible = (Tipo = "P") And OpzioniSETTIMANA.Ore1
                C.Width = 70
            ElseIf NomeC = "Ore2" Then
                C.Visible = (Tipo = "P") And OpzioniSETTIMANA.Ore2
                C.Width = 70
            ElseIf NomeC = "Ore3" Then
                C.Visible = (Tipo = "P") And OpzioniSETTIMANA.Ore3
                C.Width = 70
            ElseIf NomeC = "Assenze" Then
                C.Visible = (Tipo = "A")
                C.Width = 70
            ElseIf NomeC = "Spese" Then
                C.Visible = (Tipo = "S")
                C.Width = 70
            ElseIf NomeC = "Forniture" Then
                C.Visible = (Tipo = "F")
                C.Width = 70
            ElseIf NomeC = "Note" Then
                C.Width = 100
            End If
        Next
        ' Ordering runs in a second pass, after every column's visibility is final, and touches
        ' only visible columns. The spaced indexes 0, 100 and 200 keep Ore1, Ore2 and Ore3 in that
        ' order, and 999 gives Note the highest index.
        For Each C As BandedGridColumn In BGridView1.Columns
            NomeC = NomeCampo(C.Name)
            If NomeC = "Note" Then
                If C.Visible Then C.ColVIndex = 999
            ElseIf NomeC = "Ore1" Then
                If C.Visible Then C.ColVIndex = 0
            ElseIf NomeC = "Ore2" Then
                If C.Visible Then C.ColVIndex = 100
            ElseIf NomeC = "Ore3" Then
                If C.Visible Then C.ColVIndex = 200
            End If
        Next

        ' Each day band stands for DaData plus its offset. The band that falls on Saturday is
        ' shown per MostraSabato and gets a red header. Example: a period starting on Monday puts
        ' Saturday at offset 5, so GridBandG5 is affected.
        If IM.Periodo.DaData.DayOfWeek = DayOfWeek.Saturday Then
            GridBandG0.Visible = OpzioniSETTIMANA.MostraSabato
            GridBandG0.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(1)).DayOfWeek = DayOfWeek.Saturday Then
            GridBandG1.Visible = OpzioniSETTIMANA.MostraSabato
            GridBandG1.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(2)).DayOfWeek = DayOfWeek.Saturday Then
            GridBandG2.Visible = OpzioniSETTIMANA.MostraSabato
            GridBandG2.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(3)).DayOfWeek = DayOfWeek.Saturday Then
            GridBandG3.Visible = OpzioniSETTIMANA.MostraSabato
            GridBandG3.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(4)).DayOfWeek = DayOfWeek.Saturday Then
            GridBandG4.Visible = OpzioniSETTIMANA.MostraSabato
            GridBandG4.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(5)).DayOfWeek = DayOfWeek.Saturday Then
            GridBandG5.Visible = OpzioniSETTIMANA.MostraSabato
            GridBandG5.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(6)).DayOfWeek = DayOfWeek.Saturday Then
            GridBandG6.Visible = OpzioniSETTIMANA.MostraSabato
            GridBandG6.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If

        ' The same check for Sunday. With a Monday start this hits GridBandG6 at offset 6.
        If IM.Periodo.DaData.DayOfWeek = DayOfWeek.Sunday Then
            GridBandG0.Visible = OpzioniSETTIMANA.MostraDomenica
            GridBandG0.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(1)).DayOfWeek = DayOfWeek.Sunday Then
            GridBandG1.Visible = OpzioniSETTIMANA.MostraDomenica
            GridBandG1.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(2)).DayOfWeek = DayOfWeek.Sunday Then
            GridBandG2.Visible = OpzioniSETTIMANA.MostraDomenica
            GridBandG2.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(3)).DayOfWeek = DayOfWeek.Sunday Then
            GridBandG3.Visible = OpzioniSETTIMANA.MostraDomenica
            GridBandG3.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(4)).DayOfWeek = DayOfWeek.Sunday Then
            GridBandG4.Visible = OpzioniSETTIMANA.MostraDomenica
            GridBandG4.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(5)).DayOfWeek = DayOfWeek.Sunday Then
            GridBandG5.Visible = OpzioniSETTIMANA.MostraDomenica
            GridBandG5.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If
        If (IM.Periodo.DaData.AddDays(6)).DayOfWeek = DayOfWeek.Sunday Then
            GridBandG6.Visible = OpzioniSETTIMANA.MostraDomenica
            GridBandG6.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        End If

        ' Category grouping is added only when no group exists, so repeated calls don't stack
        ' groups. Turning it off clears all grouping. The category column is hidden in both
        ' branches.
        If OpzioniSETTIMANA.Raggruppato Then
            If BGridView1.GroupCount = 0 Then
                BGridView1.ClearGrouping()
                colIDCategoria.Group()
                colIDCategoria.Visible = False
            End If
        ElseIf BGridView1.GroupCount > 0 Then
            BGridView1.ClearGrouping()
            colIDCategoria.Visible = False
        End If

        AggiornaStatoComandi()
        GridControl1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Refills DT with the Tipo records of the main ID in IM.Fonte within the period, then labels
    ''' the seven day bands.
    ''' </summary>
    Private Sub Carica()
        ' DT is cleared first, so an empty source leaves it empty rather than still holding the
        ' previous week.
        DT.Clear()
        If IM.Fonte.Vuota() Then Exit Sub

        Dim SQL As StringBuilder = New StringBuilder : With SQL
            .Append("SELECT")
            .Append(" *")
            .Append(" FROM")
            .Append(" Registrazioni")
            .Append(" WHERE")
            .Append(" Tipo=?")
            .Append(" AND")
            ' Both bounds are inclusive, so rows dated exactly DaData or AData are loaded. The
            ' dates are concatenated as text formatted by SQLData.
            .Append(" Data>=" & SQLData(IM.Periodo.DaData))
            .Append(" AND")
            .Append(" Data<=" & SQLData(IM.Periodo.AData))
            .Append(" AND")
            ' Only the first source element goes into the IN list; Query stores a one-item list
            ' there.
            .Append(" " & NomeIDPrincipale() & " IN (" & IM.Fonte.Elementi(0).ToString & ")")
        End With
        Dim DA As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(SQL.ToString, CN)
        ' OleDb binds by position and ignores the parameter name, so this value fills the single ?
        ' in the query.
        DA.SelectCommand.Parameters.AddWithValue("@Tipo", Tipo)
        ' AddWithKey brings the table's primary key into DT, so a refill matches rows by key.
        DA.MissingSchemaAction = MissingSchemaAction.AddWithKey
        DA.Fill(DT)
        ' Seeds ID values for rows added in the grid from Cos.AutoIncrementSeed. The ID column has
        ' to exist in DT here, which Fill ensures on the first load.
        DT.Columns("ID").AutoIncrementSeed = Cos.AutoIncrementSeed

        ' The captions are seven consecutive dates starting at DaData, in the current culture's
        ' long date format; G0 is DaData itself.
        GridBandG0.Caption = IM.Periodo.DaData.ToLongDateString
        GridBandG1.Caption = IM.Periodo.DaData.AddDays(1).ToLongDateString
        GridBandG2.Caption = IM.Periodo.DaData.AddDays(2).ToLongDateString
        GridBandG3.Caption = IM.Periodo.DaData.AddDays(3).ToLongDateString
        GridBandG4.Caption = IM.Periodo.DaData.AddDays(4).ToLongDateString
        GridBandG5.Caption = IM.Periodo.DaData.AddDays(5).ToLongDateString
        GridBandG6.Caption = IM.Periodo.DaData.AddDays(6).ToLongDateString
    End Sub
    ''' <summary>
    ''' Editing a Note cell calls ImpostaRiNote(False); edits to other columns trigger nothing here.
    ''' </summary>
    Private Sub BGridView1_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles BGridView1.CellValueChanged
        If NomeCampo(e.Column.Name) = "Note" Then
            ImpostaRiNote(False)
        End If
    End Sub
End Class
