' Shows the registrations of the selected items as all-day appointments in a DevExpress scheduler,
' with one resource row per selected ID. PostQuery drives each load: Carica fills DT and
' dtResources from the database, CreaDataSource expands every DT row into one appointment row per
' enabled series, and the subjects are then rewritten in short or long form. Imposta applies the
' view options kept in IM.Opzioni.Calendario, and AggiornaStatoComandi brings the ribbon toggles,
' editors and add commands back in line with them. The edit, delete and view commands collect IDs
' from the selection and pass them to ModificaSelezionati, CancellaSelezionati or Query.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.Text
Imports System.Data.OleDb
Imports DevExpress.Utils.Menu


Public Class Calendario
    Inherits VistaBase
    ''' <summary>
    ''' Set to True around each programmatic EditValue assignment in AggiornaStatoComandi, so that
    ''' the two EditValueChanging handlers ignore those changes. It starts as True, so editor
    ''' changes are ignored until AggiornaStatoComandi first resets it.
    ''' </summary>
    Private NoAction As Boolean = True
    ''' <summary>
    ''' Resource rows with ID and Nome columns, read from the table chosen by IM.Modo. The same
    ''' instance is cleared and refilled by each Carica call, and is then bound again as the
    ''' scheduler resources.
    ''' </summary>
    Private dtResources As New DataTable()

    ''' <summary>
    ''' Mapping runs once here, so every later DataSource assignment in PostQuery binds through the
    ''' same column names.
    ''' </summary>
    Public Sub New(ByVal Impostazioni As ClasseImpostazioni)

        MyBase.New(Impostazioni, Enumeratori.enDOC.Calendario)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiunge qualsiasi codice di inizializzazione dopo la chiamata a InitializeComponent().
        MergeRibbon(RibbonControl1, RibbonPage1)
        Mapping()
    End Sub

    Private Sub Calendario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Start and End are both set to midnight, which gives a zero-length work-time range.
        SchedulerControl1.Views.DayView.WorkTime.Start = TimeSpan.Parse("00:00:00")
        SchedulerControl1.Views.DayView.WorkTime.End = TimeSpan.Parse("00:00:00")

        ' The default resource schemas are replaced with exactly two, a grey one and a green one,
        ' which the control assigns to resources by their index.
        SchedulerControl1.ResourceColorSchemas.Clear()
        Dim scheme As New SchedulerColorSchema()
        scheme = New SchedulerColorSchema()
        scheme.Cell = Color.FromArgb(225, 225, 225)
        scheme.CellBorder = Color.FromArgb(128, 128, 128)
        scheme.CellBorderDark = Color.FromArgb(128, 128, 128)
        scheme.CellLight = Color.FromArgb(255, 255, 255)
        scheme.CellLightBorder = Color.FromArgb(128, 128, 128)
        scheme.CellLightBorderDark = Color.FromArgb(128, 128, 128)
        SchedulerControl1.ResourceColorSchemas.Add(scheme)
        scheme = New SchedulerColorSchema()
        scheme.Cell = Color.FromArgb(220, 235, 220)
        scheme.CellBorder = Color.FromArgb(128, 128, 128)
        scheme.CellBorderDark = Color.FromArgb(128, 128, 128)
        scheme.CellLight = Color.FromArgb(255, 255, 255)
        scheme.CellLightBorder = Color.FromArgb(128, 128, 128)
        scheme.CellLightBorderDark = Color.FromArgb(128, 128, 128)
        SchedulerControl1.ResourceColorSchemas.Add(scheme)

        ' The position of each label in this collection must match the LabelID strings written by
        ' CreaDataSource: Presenze 0, Ore1 1, Ore2 2, Ore3 3, Assenze 4, Spese 5, Forniture 6.
        ' Reordering these adds gives appointments the wrong colours.
        SchedulerStorage1.Appointments.Labels.Clear()
        Dim l As AppointmentLabel = Nothing

        l = New AppointmentLabel(ColorePresenzeChiaro, "Presenze")
        SchedulerStorage1.Appointments.Labels.Add(l)
        l = New AppointmentLabel(ColoreOre1Chiaro, "Ore1")
        SchedulerStorage1.Appointments.Labels.Add(l)
        l = New AppointmentLabel(ColoreOre2Chiaro, "Ore2")
        SchedulerStorage1.Appointments.Labels.Add(l)
        l = New AppointmentLabel(ColoreOre3Chiaro, "Ore3")
        SchedulerStorage1.Appointments.Labels.Add(l)
        l = New AppointmentLabel(ColoreAssenzeChiaro, "Assenze")
        SchedulerStorage1.Appointments.Labels.Add(l)
        l = New AppointmentLabel(ColoreSpeseChiaro, "Spese")
        SchedulerStorage1.Appointments.Labels.Add(l)
        l = New AppointmentLabel(ColoreFornitureChiaro, "Forniture")
        SchedulerStorage1.Appointments.Labels.Add(l)

        ' Hides the scheduler and shows the no-selection label when IM.Vuota is set, before any
        ' query has run.
        AggiornaStatoComandi()

    End Sub
    ''' <summary>
    ''' Start and End both map to the same Data column, so each appointment covers one date;
    ''' combined with AllDay it fills that whole day. ResourceId maps to IDPrincipale, which must
    ''' match the ID values loaded into dtResources.
    ''' </summary>
    Private Sub Mapping()
        With SchedulerStorage1
            With .Resources
                With .Mappings
                    .Id = "ID"
                    .Caption = "Nome"
                End With
            End With
            With .Appointments
                With .Mappings
                    .Start = "Data"
                    .End = "Data"
                    .Subject = "NomeControparte"
                    .ResourceId = "IDPrincipale"
                    .AllDay = "AllDay"
                    .Label = "LabelID"
                End With
            End With
        End With
    End Sub
    ''' <summary>
    ''' Loads the data, binds it, rewrites each appointment subject and then reapplies the view
    ''' options. The upper limit is AData plus one day so that the last requested day remains
    ''' visible. For example, DaData on day 1 and AData on day 31 give an upper limit of midnight on
    ''' day 32.
    ''' </summary>
    Public Overrides Sub PostQuery()
        With SchedulerControl1
            .BeginUpdate()
            .LimitInterval.Start = IM.Periodo.DaData
            .LimitInterval.End = IM.Periodo.AData.AddDays(1)
            With .Storage
                ' The first update block loads and binds both tables. The second block runs over
                ' the appointments that the binding created.
                .BeginUpdate()
                Carica()
                .Resources.DataSource = dtResources
                .Appointments.DataSource = CreaDataSource()
                .EndUpdate()
                .BeginUpdate()
                Dim apt As Appointment
                For Each apt In SchedulerStorage1.Appointments.Items
                    apt.AllDay = True
                    ' The row behind each appointment comes from the table built by
                    ' CreaDataSource. That gives access to the columns that have no appointment
                    ' mapping, such as PrefixControparte, TipoNumero, Numero, Note and Tipo.
                    Dim Row As DataRow = CType(apt.GetRow(SchedulerStorage1), DataRowView).Row
                    ' The long form is: the type caption for the prefix, a colon, a line break,
                    ' the counterparty name, a line break, "TipoNumero: Numero", and then the note
                    ' on a further line when one is present. A prefix that matches no case leaves
                    ' the caption empty, so the subject starts with ":".
                    If IM.Opzioni.Calendario.DescrizioneLunga Then
                        Dim Stringa As String = ""
                        Select Case Row.Item("PrefixControparte")
                            Case "D"
                                Stringa = My.Resources.s_DIPENDENTE
                            Case "C"
                                Stringa = My.Resources.s_CENTER
                            Case "A"
                                Stringa = My.Resources.s_ASSENZA
                            Case "S"
                                Stringa = My.Resources.s_SPESA
                            Case "F"
                                Stringa = My.Resources.s_FORNITURA
                        End Select
                        Stringa += ":"
                        Stringa += vbCrLf
                        Stringa += apt.Subject
                        Stringa += vbCrLf
                        Stringa = Stringa & Row.Item("TipoNumero") & ": " & Row.Item("Numero")
                        apt.Subject = Stringa
                        ' AndAlso makes the empty-string comparison run only after Nothing and
                        ' DBNull have been excluded.
                        If Not Row.Item("Note") Is Nothing AndAlso Row.Item("Note") IsNot DBNull.Value AndAlso Row.Item("Note") <> "" Then
                            apt.Subject &= vbCrLf & "" & Row.Item("Note") & ""
                        End If
                    Else
                        ' The short form appends the value and a unit in brackets. For example,
                        ' subject X with Numero 8 and Tipo "P" becomes "X (8 " plus SimboloOre
                        ' plus ")". Ore1 to Ore3 rows also carry Tipo "P", so they get the hours
                        ' symbol too. Types other than P and A get the currency symbol.
                        apt.Subject &= " (" & Row.Item("Numero")
                        If Row.Item("Tipo") = "P" Or Row.Item("Tipo") = "A" Then
                            apt.Subject &= " " & Preferenze.SimboloOre & ")"
                        Else
                            apt.Subject &= " " & Preferenze.SimboloValuta & ")"
                        End If
                    End If
                Next
                .EndUpdate()
            End With
            .EndUpdate()
        End With
        ' The view settings and command states are applied again after the rebind.
        Imposta()
        AggiornaStatoComandi()
    End Sub
    Public Overrides Sub PostImposta()
        ' The data is requeried first, and the stored view options are then applied to the
        ' control.
        Requery()
        Imposta()
    End Sub
    ''' <summary>
    ''' Fills DT with every column of RegistrazioniBASE for the IDPrincipale values in
    ''' IM.Fonte.IDs(), and fills dtResources with ID and Nome for the same IDs. The ID list is
    ''' placed into the SQL text as it is returned.
    ''' </summary>
    Private Sub Carica()
        ' Both tables are cleared first, so repeated loads replace the earlier rows instead of
        ' adding to them.
        DT.Clear()
        dtResources.Clear()
        Dim da As OleDbDataAdapter
        Dim sb As New StringBuilder
        sb.Append("SELECT")
        sb.Append(" *")
        sb.Append(" FROM")
        sb.Append(" RegistrazioniBASE")
        sb.Append(" WHERE")
        sb.Append(" IDPrincipale IN (" & IM.Fonte.IDs() & ")")
        da = New OleDbDataAdapter(sb.ToString(), CN)
        With da.SelectCommand
            ' OleDb binds parameters by position rather than by name, so the order here (start
            ' date, end date, mode) is what the command receives.
            .Parameters.AddRange(New OleDbParameter() {CreaParamDaDataPerCalendario(), CreaParamADataPerCalendario(), CreaParamModo()})
        End With

        da.Fill(DT)

        ' The builder is reset to length zero so that the second query can reuse it. The source
        ' table for the resources depends on IM.Modo.
        sb.Length = 0
        sb.Append("SELECT")
        sb.Append(" ID, Nome")
        sb.Append(" FROM ")
        Select Case IM.Modo
            Case Enumeratori.enModo.Dipendenti
                sb.Append("Dipendenti")
            Case Enumeratori.enModo.Center
                sb.Append("Center")
            Case Enumeratori.enModo.Assenze
                sb.Append("Assenze")
            Case Enumeratori.enModo.Spese
                sb.Append("Spese")
            Case Enumeratori.enModo.Forniture
                sb.Append("Forniture")
        End Select
        sb.Append(" WHERE")
        ' The same ID list is used as in the first query, so each appointment's IDPrincipale can
        ' find its resource row.
        sb.Append(" ID IN (" & IM.Fonte.IDs() & ")")
        da = New OleDbDataAdapter(sb.ToString(), CN)
        da.Fill(dtResources)
    End Sub
    ''' <summary>
    ''' The start date is moved 7 days earlier than DaData. For example, a DaData on day 10 of a
    ''' month is sent as day 3. Records around the edges of the period are therefore also loaded,
    ''' while PostQuery's LimitInterval still bounds navigation.
    ''' </summary>
    Private Function CreaParamDaDataPerCalendario() As OleDbParameter
        Dim par As New OleDbParameter
        par.ParameterName = "DammiDaData"
        par.DbType = DbType.Date
        par.Value = IM.Periodo.DaData.AddDays(-7)
        Return par
    End Function
    ''' <summary>
    ''' The end date is moved 7 days later than AData. For example, an AData on day 20 is sent as
    ''' day 27.
    ''' </summary>
    Private Function CreaParamADataPerCalendario() As OleDbParameter
        Dim par As New OleDbParameter
        par.ParameterName = "DammiAData"
        par.DbType = DbType.Date
        par.Value = IM.Periodo.AData.AddDays(7)
        Return par
    End Function
    ''' <summary>
    ''' Builds a new table in the shape that Mapping expects. Each DT row turns into zero or more
    ''' appointment rows, depending on its Tipo and the IM.Serie and IM.Presenze flags.
    ''' </summary>
    Private Function CreaDataSource() As DataTable
        Dim dtRisultato As New DataTable()
        dtRisultato.Columns.Add("ID", GetType(Integer))
        dtRisultato.Columns.Add("Tipo", GetType(String))
        dtRisultato.Columns.Add("Data", GetType(Date))
        dtRisultato.Columns.Add("IDPrincipale", GetType(Integer))
        dtRisultato.Columns.Add("IDControparte", GetType(Integer))
        dtRisultato.Columns.Add("PrefixControparte", GetType(String))
        dtRisultato.Columns.Add("NomeControparte", GetType(String))
        dtRisultato.Columns.Add("TipoNumero", GetType(String))
        dtRisultato.Columns.Add("Numero", GetType(String))
        dtRisultato.Columns.Add("Note", GetType(String))
        dtRisultato.Columns.Add("AllDay", GetType(Boolean))
        dtRisultato.Columns.Add("LabelID", GetType(String))
        Dim NewRow As DataRow
        ' A "P" row can produce up to four appointments: the grouped Presenze total and then Ore1,
        ' Ore2 and Ore3, each only when the field is not null. For example, Presenze 8, Ore1 6,
        ' Ore2 2 and Ore3 null, with both Raggruppate and Dettagliate on, give three appointments
        ' with labels 0, 1 and 2. All of them share the source row's ID.
        For Each row As DataRow In DT.Rows

            If IM.Serie.Presenze AndAlso row("Tipo") = "P" Then
                If IM.Presenze.Raggruppate Then
                    If row("Presenze") IsNot DBNull.Value Then
                        NewRow = dtRisultato.NewRow
                        RiempiDataRow(NewRow, row)
                        NewRow.Item("TipoNumero") = My.Resources.s_PRESENZE & " " & Preferenze.SimboloOre
                        NewRow.Item("Numero") = row("Presenze")
                        NewRow.Item("LabelID") = "0"
                        dtRisultato.Rows.Add(NewRow)
                    End If
                End If
                ' Dettagliate turns on all three hour series together. Otherwise each of Ore1,
                ' Ore2 and Ore3 is turned on by its own flag.
                If IM.Presenze.Dettagliate Or IM.Presenze.Ore1 Then
                    If row("Ore1") IsNot DBNull.Value Then
                        NewRow = dtRisultato.NewRow
                        RiempiDataRow(NewRow, row)
                        NewRow.Item("TipoNumero") = Preferenze.TipoOre1
                        NewRow.Item("Numero") = row("Ore1")
                        NewRow.Item("LabelID") = "1"
                        dtRisultato.Rows.Add(NewRow)
                    End If
                End If
                If IM.Presenze.Dettagliate Or IM.Presenze.Ore2 Then
                    If row("Ore2") IsNot DBNull.Value Then
                        NewRow = dtRisultato.NewRow
                        RiempiDataRow(NewRow, row)
                        NewRow.Item("TipoNumero") = Preferenze.TipoOre2
                        NewRow.Item("Numero") = row("Ore2")
                        NewRow.Item("LabelID") = "2"
                        dtRisultato.Rows.Add(NewRow)
                    End If
                End If
                If IM.Presenze.Dettagliate Or IM.Presenze.Ore3 Then
                    If row("Ore3") IsNot DBNull.Value Then
                        NewRow = dtRisultato.NewRow
                        RiempiDataRow(NewRow, row)
                        NewRow.Item("TipoNumero") = Preferenze.TipoOre3
                        NewRow.Item("Numero") = row("Ore3")
                        NewRow.Item("LabelID") = "3"
                        dtRisultato.Rows.Add(NewRow)
                    End If
                End If
            End If
            ' Assenze, Spese and Forniture rows always produce exactly one appointment when their
            ' series is on. The value is copied without a null check.
            If IM.Serie.Assenze AndAlso row("Tipo") = "A" Then
                NewRow = dtRisultato.NewRow
                RiempiDataRow(NewRow, row)
                NewRow.Item("TipoNumero") = My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre
                NewRow.Item("Numero") = row("Assenze")
                NewRow.Item("LabelID") = "4"
                dtRisultato.Rows.Add(NewRow)
            End If

            If IM.Serie.Spese AndAlso row("Tipo") = "S" Then
                NewRow = dtRisultato.NewRow
                RiempiDataRow(NewRow, row)
                NewRow.Item("TipoNumero") = My.Resources.s_SPESE & " " & Preferenze.SimboloValuta
                NewRow.Item("Numero") = row("Spese")
                NewRow.Item("LabelID") = "5"
                dtRisultato.Rows.Add(NewRow)
            End If

            If IM.Serie.Forniture AndAlso row("Tipo") = "F" Then
                NewRow = dtRisultato.NewRow
                RiempiDataRow(NewRow, row)
                NewRow.Item("TipoNumero") = My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta
                NewRow.Item("Numero") = row("Forniture")
                NewRow.Item("LabelID") = "6"
                dtRisultato.Rows.Add(NewRow)
            End If
        Next
        Return dtRisultato

    End Function
    ''' <summary>
    ''' Copies the columns shared by every appointment row and always sets AllDay to True.
    ''' TipoNumero, Numero and LabelID are left for the caller to fill.
    ''' </summary>
    Private Sub RiempiDataRow(ByVal Row As DataRow, ByVal fromRow As DataRow)
        Row.Item("ID") = fromRow.Item("ID")
        Row.Item("Tipo") = fromRow.Item("Tipo")
        Row.Item("Data") = fromRow.Item("Data")
        Row.Item("IDPrincipale") = fromRow.Item("IDPrincipale")
        Row.Item("PrefixControparte") = fromRow.Item("PrefixControparte")
        Row.Item("IDControparte") = fromRow.Item("IDControparte")
        Row.Item("NomeControparte") = fromRow.Item("NomeControparte")
        Row.Item("Note") = fromRow.Item("Note")
        Row.Item("AllDay") = True
    End Sub
    ''' <summary>
    ''' Setting ActiveViewType can raise ActiveViewChanging, which matches the print style to the
    ''' view. The resource count is applied to every view, not only the active one.
    ''' </summary>
    Private Sub Imposta()
        SchedulerControl1.ActiveViewType = IM.Opzioni.Calendario.ActiveView
        For i As Integer = 0 To SchedulerControl1.Views.Count - 1
            SchedulerControl1.Views(i).ResourcesPerPage = IM.Opzioni.Calendario.Risorse
        Next

        ' The timeline scale width is Larghezza times 50. For example, Larghezza 3 gives 150.
        SchedulerControl1.TimelineView.GetBaseTimeScale().Width = IM.Opzioni.Calendario.Larghezza * 50
        ' The date navigator is shown only when the option is on and the active view is not
        ' Timeline.
        DateNavigator1.Visible = IM.Opzioni.Calendario.Navigator And SchedulerControl1.ActiveViewType <> SchedulerViewType.Timeline
        AggiornaStatoComandi()
    End Sub
    ''' <summary>
    ''' Gives the incoming view the configured resources per page and picks a matching print style.
    ''' Day and Timeline use the Daily style, Month uses Monthly, and Week and WorkWeek use Weekly,
    ''' each with the same resources-per-page split. The Daily style is obtained through Clone and
    ''' then adjusted further (print end time, portrait orientation, no calendar header). The
    ''' Monthly and Weekly styles are modified as they are retrieved from PrintStyles.
    ''' </summary>
    Private Sub SchedulerControl1_ActiveViewChanging(ByVal sender As Object, ByVal e As ActiveViewChangingEventArgs) Handles SchedulerControl1.ActiveViewChanging
        e.NewView.ResourcesPerPage = IM.Opzioni.Calendario.Risorse
        Select Case e.NewView.Type
            Case SchedulerViewType.Day, SchedulerViewType.Timeline
                Dim printStyle As DevExpress.XtraScheduler.Printing.DailyPrintStyle = CType(SchedulerControl1.PrintStyles(DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Daily).Clone(), DevExpress.XtraScheduler.Printing.DailyPrintStyle)
                printStyle.ResourceOptions.PrintAllResourcesOnOnePage = False
                printStyle.ResourceOptions.ResourcesPerPage = IM.Opzioni.Calendario.Risorse
                printStyle.PrintTime.End = New TimeSpan(0, 0, 0)
                printStyle.PageSettings.Landscape = False
                printStyle.CalendarHeaderVisible = False
                SchedulerControl1.ActivePrintStyle = printStyle
            Case SchedulerViewType.Month
                Dim printStyle As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = CType(SchedulerControl1.PrintStyles(DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Monthly), DevExpress.XtraScheduler.Printing.MonthlyPrintStyle)
                printStyle.ResourceOptions.PrintAllResourcesOnOnePage = False
                printStyle.ResourceOptions.ResourcesPerPage = IM.Opzioni.Calendario.Risorse
                SchedulerControl1.ActivePrintStyle = printStyle
            Case SchedulerViewType.Week, SchedulerViewType.WorkWeek
                Dim printStyle As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = CType(SchedulerControl1.PrintStyles(DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Weekly), DevExpress.XtraScheduler.Printing.WeeklyPrintStyle)
                printStyle.ResourceOptions.PrintAllResourcesOnOnePage = False
                printStyle.ResourceOptions.ResourcesPerPage = IM.Opzioni.Calendario.Risorse
                SchedulerControl1.ActivePrintStyle = printStyle
        End Select
    End Sub
    Private Sub SchedulerControl1_ActiveViewChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.ActiveViewChanged
        AggiornaStatoComandi()
    End Sub
    Private Sub SchedulerControl1_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles SchedulerControl1.DragOver
        mDragOver(sender, e)
    End Sub
    Private Sub SchedulerControl1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles SchedulerControl1.DragDrop
        mDragDrop(sender, e)
    End Sub
    Private Sub SchedulerControl1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.SelectionChanged
    End Sub
    ''' <summary>
    ''' Clearing the items removes the control's built-in context menu. MouseUp shows PopupMenu1 in
    ''' its place.
    ''' </summary>
    Private Sub SchedulerControl1_PreparePopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PreparePopupMenuEventArgs) Handles SchedulerControl1.PreparePopupMenu
        CType(e.Menu, DXSubMenuItem).Items.Clear()
    End Sub
    ''' <summary>
    ''' Shows either the scheduler or the no-selection label, marks the toggle for the active view,
    ''' and enables the width editor only in Timeline. It then loads the editors with the stored
    ''' values and shows only the add commands that suit IM.Modo.
    ''' </summary>
    Private Sub AggiornaStatoComandi()
        If IM.Vuota Then
            SchedulerControl1.Visible = False
            lblNessunaSelezione.Visible = True
        Else
            SchedulerControl1.Visible = True
            lblNessunaSelezione.Visible = False
        End If
        cmdGiorno.Down = SchedulerControl1.ActiveViewType = SchedulerViewType.Day
        cmdSettimana.Down = SchedulerControl1.ActiveViewType = SchedulerViewType.Week
        cmdSettimanaLavorativa.Down = SchedulerControl1.ActiveViewType = SchedulerViewType.WorkWeek
        cmdMese.Down = SchedulerControl1.ActiveViewType = SchedulerViewType.Month
        cmdTimeline.Down = SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
        cmdLarghezza.Enabled = SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline

        cmdNavigator.Down = IM.Opzioni.Calendario.Navigator
        cmdDescrizioneLunga.Down = IM.Opzioni.Calendario.DescrizioneLunga

        ' NoAction is set around each assignment so that the EditValueChanging handlers do not
        ' write these same values back and call Imposta again.
        NoAction = True
        cmdLarghezza.EditValue = IM.Opzioni.Calendario.Larghezza
        NoAction = False
        NoAction = True
        cmdRisorse.EditValue = IM.Opzioni.Calendario.Risorse
        NoAction = False

        SchedulerControl1.ActiveView.AppointmentDisplayOptions.AppointmentAutoHeight = True
        SchedulerControl1.Appearance.Appointment.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        ' All four add commands are hidden first, and then only those for the current mode are
        ' shown. Dipendenti gets three of them, Center gets two, and the other modes get one each.
        ' A mode that matches no case leaves all four hidden.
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
    Private Sub cmdGiorno_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdGiorno.ItemClick
        ' Each view button stores the chosen view in the options, and Imposta then applies it to
        ' the control.
        IM.Opzioni.Calendario.ActiveView = SchedulerViewType.Day
        Imposta()
    End Sub
    Private Sub cmdSettimana_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSettimana.ItemClick
        IM.Opzioni.Calendario.ActiveView = SchedulerViewType.Week
        Imposta()
    End Sub
    Private Sub cmdSettimanaLavorativa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSettimanaLavorativa.ItemClick
        IM.Opzioni.Calendario.ActiveView = SchedulerViewType.WorkWeek
        Imposta()
    End Sub
    Private Sub cmdMese_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdMese.ItemClick
        IM.Opzioni.Calendario.ActiveView = SchedulerViewType.Month
        Imposta()
    End Sub
    Private Sub cmdTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdTimeline.ItemClick
        IM.Opzioni.Calendario.ActiveView = SchedulerViewType.Timeline
        Imposta()
    End Sub
    Private Sub cmdNavigator_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdNavigator.ItemClick
        ' By the time ItemClick runs, the button's Down state has already toggled, so it holds the
        ' new setting.
        IM.Opzioni.Calendario.Navigator = cmdNavigator.Down
        Imposta()
    End Sub
    Private Sub cmdVaiAOggi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdVaiAOggi.ItemClick
        SchedulerControl1.GoToToday()
    End Sub
    Private Sub cmdVaiAllaData_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdVaiAllaData.ItemClick
        SchedulerControl1.ShowGotoDateForm()
    End Sub
    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing
    End Sub
    Private Sub riRisorse_EditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs) Handles riRisorse.EditValueChanging
        ' A value outside the editor's MinValue to MaxValue range is ignored without cancelling
        ' the edit, so the stored option keeps its previous value.
        If NoAction Then Exit Sub
        If e.NewValue < riRisorse.MinValue Or e.NewValue > riRisorse.MaxValue Then Exit Sub
        IM.Opzioni.Calendario.Risorse = CType(e.NewValue, Integer)
        Imposta()
    End Sub
    Private Sub riLarghezza_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles riLarghezza.EditValueChanging
        ' Unlike riRisorse, this handler applies no range check before storing the width.
        If NoAction Then Exit Sub
        IM.Opzioni.Calendario.Larghezza = CType(e.NewValue, Integer)
        Imposta()
    End Sub
    Private Sub SchedulerControl1_CustomDrawDayHeader(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles SchedulerControl1.CustomDrawDayHeader
        If TypeOf e.ObjectInfo Is DevExpress.XtraScheduler.Drawing.TimeScaleHeader Then
            Dim header As DevExpress.XtraScheduler.Drawing.TimeScaleHeader = CType(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.TimeScaleHeader)
            ' Only headers of the scale at index 3 of TimelineView.Scales get a custom caption.
            ' The caption is a number from DayOfYear / 7 + 1, which VB divides as floating point
            ' and CInt then rounds, followed by the year in brackets. For example, DayOfYear 3
            ' gives 1.43, shown as 1; DayOfYear 4 gives 1.57, shown as 2; DayOfYear 69 gives
            ' 10.86, shown as 11.
            If header.Scale Is SchedulerControl1.TimelineView.Scales.Item(3) Then
                With header
                    .Caption = CType(CInt(.Interval.Start.DayOfYear / 7 + 1), String) & " (" & .Interval.Start.Year.ToString() & ")"
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one image per appointment, chosen by the counterparty prefix. A prefix that matches no
    ''' case still adds an entry, but with no image set.
    ''' </summary>
    Private Sub SchedulerControl1_InitAppointmentImages(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentImagesEventArgs) Handles SchedulerControl1.InitAppointmentImages
        Dim Row As DataRow = CType(e.Appointment.GetRow(SchedulerStorage1), DataRowView).Row
        Dim ii As New DevExpress.XtraScheduler.Drawing.AppointmentImageInfo
        Select Case Row.Item("PrefixControparte")
            Case "D"
                ii.Image = ImageCollectionVISTA.Images(0)
            Case "C"
                ii.Image = ImageCollectionVISTA.Images(1)
            Case "A"
                ii.Image = ImageCollectionVISTA.Images(2)
            Case "S"
                ii.Image = ImageCollectionVISTA.Images(3)
            Case "F"
                ii.Image = ImageCollectionVISTA.Images(4)
        End Select
        e.ImageInfoList.Add(ii)
    End Sub
    Private Sub SchedulerControl1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SchedulerControl1.MouseMove

    End Sub
    Private Sub SchedulerControl1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SchedulerControl1.MouseUp
        ' Only the right button opens the custom popup, at the screen position of the cursor.
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.PopupMenu1.ShowPopup(Control.MousePosition)
    End Sub
    ''' <summary>
    ''' On a right click, the selection moves to the cell under the cursor if that cell belongs to a
    ''' different resource or lies outside the current selected interval. A right click inside an
    ''' existing multi-cell selection keeps it, so the popup commands act on the whole range.
    ''' </summary>
    Private Sub SchedulerControl1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles SchedulerControl1.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub

        Dim point As Point = e.Location
        Dim hit As DevExpress.XtraScheduler.Drawing.SchedulerHitInfo = SchedulerControl1.ActiveView.ViewInfo.CalcHitInfo(point, True)
        Dim start As Date = SchedulerControl1.ActiveView.SelectedInterval.Start
        Dim [end] As Date = SchedulerControl1.ActiveView.SelectedInterval.End

        Dim changeResource As Boolean = False
        If SchedulerControl1.ActiveView.SelectedResource.Id <> hit.ViewInfo.Resource.Id Then
            changeResource = True
        End If

        If hit.ViewInfo.Interval.Start < start Or hit.ViewInfo.Interval.End > [end] Then
            changeResource = True
        End If
        If changeResource Then
            SchedulerControl1.ActiveView.SetSelection(hit.ViewInfo.Interval, hit.ViewInfo.Resource)
        End If
    End Sub
    ''' <summary>
    ''' The clicked item's name gives the registration type letter (P, A, S or F). The add form is
    ''' then opened with the selected start date and the selected resource's ID, and command states
    ''' are refreshed after the dialog closes.
    ''' </summary>
    Private Sub cmdAggiungi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAggiungiPresenza.ItemClick, cmdAggiungiAssenza.ItemClick, cmdAggiungiSpesa.ItemClick, cmdAggiungiFornitura.ItemClick
        Dim Tipo As String = ""
        Select Case e.Item.Name
            Case Me.cmdAggiungiPresenza.Name
                Tipo = "P"
            Case Me.cmdAggiungiAssenza.Name
                Tipo = "A"
            Case Me.cmdAggiungiSpesa.Name
                Tipo = "S"
            Case Me.cmdAggiungiFornitura.Name
                Tipo = "F"
            Case Else
                Exit Sub
        End Select
        Dim frm As New frmAggiungiRegistrazioni(Tipo, True)
        frm.dxData.EditValue = SchedulerControl1.SelectedInterval.Start
        ImpostaPrincipaleControparte(frm, Tipo, IM.Modo, SchedulerControl1.SelectedResource.Id)
        frm.ShowDialog()
        frm.Dispose()
        AggiornaStatoComandi()
    End Sub
    Private Sub cmdModificaTutto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaTutto.ItemClick
        ModificaTutto()
    End Sub
    ''' <summary>
    ''' With exactly one selected appointment, only its row ID is sent. Otherwise the IDs of every
    ''' appointment in the selected interval that belongs to the selected resource are joined with
    ''' commas, for example "12,15". One "P" row can yield several appointments with the same ID, so
    ''' an ID can repeat, as in "12,12,15". No match gives an empty string.
    ''' </summary>
    Private Sub cmdModificaSelezionati_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaSelezionati.ItemClick
        Dim sb As New StringBuilder
        If SchedulerControl1.SelectedAppointments.Count = 1 Then
            Dim apt As Appointment
            apt = SchedulerControl1.SelectedAppointments(0)
            Dim row As DataRow = CType(apt.GetRow(SchedulerStorage1), DataRowView).Row
            sb.Append(row.Item("ID").ToString())
        Else
            For Each apt As Appointment In SchedulerStorage1.GetAppointments(SchedulerControl1.SelectedInterval)
                Dim row As DataRow = CType(apt.GetRow(SchedulerStorage1), DataRowView).Row
                If apt.ResourceId = SchedulerControl1.SelectedResource.Id Then
                    If sb.Length > 0 Then
                        sb.Append(",")
                    End If
                    sb.Append(row.Item("ID").ToString())
                End If
            Next
        End If
        ModificaSelezionati(sb.ToString())
    End Sub
    ''' <summary>
    ''' Collects IDs exactly as the edit command does. The popup handler enables this command using
    ''' the same selection test.
    ''' </summary>
    Private Sub cmdCancellaSelezionati_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCancellaSelezionati.ItemClick
        Dim sb As New StringBuilder
        If SchedulerControl1.SelectedAppointments.Count = 1 Then
            Dim apt As Appointment
            apt = SchedulerControl1.SelectedAppointments(0)
            Dim row As DataRow = CType(apt.GetRow(SchedulerStorage1), DataRowView).Row
            sb.Append(row.Item("ID").ToString())
        Else
            For Each apt As Appointment In SchedulerStorage1.GetAppointments(SchedulerControl1.SelectedInterval)
                Dim row As DataRow = CType(apt.GetRow(SchedulerStorage1), DataRowView).Row
                If apt.ResourceId = SchedulerControl1.SelectedResource.Id Then
                    If sb.Length > 0 Then
                        sb.Append(",")
                    End If
                    sb.Append(row.Item("ID").ToString())
                End If
            Next
        End If
        CancellaSelezionati(sb.ToString())
    End Sub
    Private Sub cmdVisualizza_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdVisualizza.ItemClick
        ' Runs only when exactly one appointment is selected. A copy of the settings from IM.Clone
        ' is switched to the mode for the counterparty prefix, its source is replaced with that
        ' single counterparty ID, and the copy is passed to Query.
        If SchedulerControl1.SelectedAppointments.Count <> 1 Then Exit Sub
        Dim apt As Appointment
        apt = SchedulerControl1.SelectedAppointments(0)
        Dim row As DataRow = CType(apt.GetRow(SchedulerStorage1), DataRowView).Row

        Dim [Set] As ClasseImpostazioni
        [Set] = IM.Clone
        Select Case row.Item("PrefixControparte")
            Case "D"
                [Set].Modo = Enumeratori.enModo.Dipendenti
            Case "C"
                [Set].Modo = Enumeratori.enModo.Center
            Case "A"
                [Set].Modo = Enumeratori.enModo.Assenze
            Case "S"
                [Set].Modo = Enumeratori.enModo.Spese
            Case "F"
                [Set].Modo = Enumeratori.enModo.Forniture
        End Select
        Dim IDs As New ArrayList
        IDs.Add(row.Item("IDControparte"))
        [Set].Fonte.Sostituisci([Set].Modo, IDs)
        Query([Set], True)
    End Sub
    Private Sub cmdDescrizioneLunga_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdDescrizioneLunga.ItemClick
        ' Subjects are composed only in PostQuery from the bound rows, so changing this option
        ' requeries the data instead of just redrawing it.
        IM.Opzioni.Calendario.DescrizioneLunga = cmdDescrizioneLunga.Down
        Me.Requery()
        Imposta()
    End Sub
    ''' <summary>
    ''' Uses the same test as the edit and delete commands. The view command is shown only for
    ''' exactly one selected appointment. Edit and delete are enabled when there is one selected
    ''' appointment, or when at least one appointment of the selected resource lies in the selected
    ''' interval.
    ''' </summary>
    Private Sub cmdMenu_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditMenu.Popup, PopupMenu1.Popup
        Dim flg As Boolean = False
        cmdVisualizza.Visibility = BarItemVisibility.Never
        If SchedulerControl1.SelectedAppointments.Count = 1 Then
            flg = True
            cmdVisualizza.Visibility = BarItemVisibility.Always
        Else
            For Each apt As Appointment In SchedulerStorage1.GetAppointments(SchedulerControl1.SelectedInterval)
                If apt.ResourceId = SchedulerControl1.SelectedResource.Id Then
                    flg = True
                    Exit For
                End If
            Next
        End If
        Me.cmdModificaSelezionati.Enabled = flg
        Me.cmdCancellaSelezionati.Enabled = flg
    End Sub
    Private Sub cmdAiuto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAiuto.ItemClick
        ' Opens help through Aiuto with this form and a fixed topic key.
        Aiuto(Me, "10046")
    End Sub
End Class
