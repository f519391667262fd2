' Drives a weekly-entry form for one entry kind, chosen by Tipo ("P", "A", "S" or "F"). The
' constructor builds a week picker from a DateNavigator hosted in a popup attached to dxSettimana,
' and starts the period at InizioSettimana(Today) plus six days. Load copies the Registrazioni
' schema into DT, titles the form and calls ImpostaModo. It then configures both selector editors
' and the grid column editors and totals before calling Query. ImpostaModo rebinds the grid to the
' counterpart list for the current Modo and sets captions according to which selector is visible.
' IDPrincipale reads that same visible selector.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering

Partial Public Class frmSettimanali
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Receives only the Registrazioni column layout in Load, is emptied on every mode change, and
    ''' its rows of the current Tipo feed the notes dropdown.
    ''' </summary>
    Private DT As New DataTable

    ''' <summary>
    ''' Stays True through the constructor and the first part of Load, and turns False only after
    ''' both selector editors have been configured.
    ''' </summary>
    Private NoAction As Boolean = True

    Private riCategoria As New RepositoryItemLookUpEdit
    Private WithEvents riControparte As New RepositoryItemLookUpEdit
    Private WithEvents riOre As New RepositoryItemSpinEdit
    Private WithEvents riSpese As New RepositoryItemSpinEdit
    Private WithEvents riForniture As New RepositoryItemSpinEdit
    Private WithEvents riNote As New RepositoryItemComboBox
    ''' <summary>
    ''' Caches the distinct notes read from the database, so ImpostaRiNote(False) can rebuild the
    ''' dropdown without querying again.
    ''' </summary>
    Private dtNote As New DataTable
    Private WithEvents riValoriMultipli As New RepositoryItemButtonEdit
    Friend WithEvents DateNavigator1 As New DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents PopupContainerControl1 As New PopupContainerControl
    Private WithEvents TodayButton As BaseButton

    Private OpzioniSETTIMANA As New ClasseOpzioniSETTIMANA

    Private litAll As String = "(All)"

    Public Sub New(ByVal Tipo As String, ByVal Modo As enModo)
        InitializeComponent()

        ' The navigator lives inside the popup container, which must also be in the form's
        ' controls; the popup is sized to the navigator's height because the navigator is docked
        ' to its top.
        PopupContainerControl1.Controls.Add(DateNavigator1)
        Me.Controls.Add(PopupContainerControl1)

        DateNavigator1.Dock = DockStyle.Top
        PopupContainerControl1.Height = DateNavigator1.Height

        ' Restores the size that FormClosing saves.
        Me.Size = My.Settings.SETT_Size

        cmdOre1.Caption = Preferenze.TipoOre1
        cmdOre2.Caption = Preferenze.TipoOre2
        cmdOre3.Caption = Preferenze.TipoOre3

        ' The period runs from d to d.AddDays(6), which is seven days inclusive, so the week
        ' always ends six days after the day InizioSettimana returns.
        Dim d As DateTime = InizioSettimana(Today)
        IM = New ClasseImpostazioni(Me.Modo, New ClassePeriodo(d, d.AddDays(6)))
        dxSettimana.EditValue = NomeSettimana(d)

        Me.Tipo = Tipo
        Me.Modo = Modo

        DateNavigator1.DateTime = IM.Periodo.DaData

        ' dxPrincipale2 sits exactly over dxPrincipale1 and starts hidden; whichever one is
        ' visible decides the caption branch in ImpostaModo and the value IDPrincipale returns.
        dxPrincipale2.Location = dxPrincipale1.Location
        dxPrincipale2.Size = dxPrincipale1.Size
        dxPrincipale2.Visible = False

        ' Keeping the navigator's button in a WithEvents field lets this form handle its clicks.
        Me.TodayButton = DateNavigator1.TodayButton
        DateNavigator1.TodayButton.Text = "Current Week"

        Me.dxSettimana.Properties.PopupControl = PopupContainerControl1

        riValoriMultipli.TextEditStyle = TextEditStyles.HideTextEditor

        riValoriMultipli.Buttons(0).ToolTip = "Multiples values"


    End Sub

    ''' <summary>
    ''' Runs any pending refresh before the form goes away, then stores the size read back by the
    ''' constructor.
    ''' </summary>
    Private Sub frmSettimanali_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If RefreshInSospeso Then
            RefreshTutto(False)
        End If

        My.Settings.SETT_Size = Me.Size

    End Sub

    Private Sub frmSettimanali_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FillSchema copies only columns and key information into DT, not rows, so DT matches
        ' Registrazioni while holding no data yet.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("select * from Registrazioni", cn)

        da.FillSchema(DT, SchemaType.Source)

        ' A Tipo other than the four letters leaves the designer title unchanged.
        Select Case Tipo
            Case "P"
                Text = "Weekly Entries (" & My.Resources.s_PRESENZE & ")"
            Case "A"
                Text = "Weekly Entries (" & My.Resources.s_ASSENZE & ")"
            Case "S"
                Text = "Weekly Entries (" & My.Resources.s_SPESE & ")"
            Case "F"
                Text = "Weekly Entries (" & My.Resources.s_FORNITURE & ")"
        End Select 'title bar form 

        ' ImpostaModo binds the grid and sets captions first; each selector is then loaded,
        ' dxPrincipale1 for Modo and dxPrincipale2 for its counterpart mode.
        ImpostaModo(Modo)

        ImpostaDxVoci(Modo, dxPrincipale1, TextEditStyles.HideTextEditor)
        ImpostaDxVoci(ModoControparte(Tipo, Modo), dxPrincipale2, TextEditStyles.HideTextEditor)

        ' Cleared here, after both selectors have received their lists.
        NoAction = False

        ' True makes the notes dropdown query the database once for the current Tipo.
        ImpostaRiNote(True)
        ImpostaRiOre(riOre)
        ImpostaRiSpese(riSpese)
        ImpostaRiForniture(riForniture)


        GridControl1.BeginUpdate()

        ' A 35-pixel header row together with word wrap lets long captions, such as a label plus a
        ' currency symbol, break onto two lines.
        BGridView1.ColumnPanelRowHeight = 35
        For Each c As BandedGridColumn In BGridView1.Columns
            c.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Next

        BGridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        For Each c As BandedGridColumn In BGridView1.Columns

            ' Columns are matched by NomeCampo(c.Name). The total format shows 1234.5 as
            ' "1,234.50" and -2.5 as "-2.5", and its third section "#" leaves a zero total blank.
            Select Case NomeCampo(c.Name)
                Case "Ore1"
                    c.Caption = Preferenze.TipoOre1
                    c.ColumnEdit = riOre
                    c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    c.SummaryItem.DisplayFormat = "{0:#,##0.00;-#,##0.##;#}"
                Case "Ore2"
                    c.Caption = Preferenze.TipoOre2
                    c.ColumnEdit = riOre
                    c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    c.SummaryItem.DisplayFormat = "{0:#,##0.00;-#,##0.##;#}"
                Case "Ore3"
                    c.Caption = Preferenze.TipoOre3
                    c.ColumnEdit = riOre
                    c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    c.SummaryItem.DisplayFormat = "{0:#,##0.00;-#,##0.##;#}"
                Case "Assenze"
                    c.Caption = My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre
                    c.ColumnEdit = riOre
                    c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    c.SummaryItem.DisplayFormat = "{0:#,##0.00;-#,##0.##;#}"
                Case "Spese"
                    c.Caption = My.Resources.s_SPESE & " " & Preferenze.SimboloValuta
                    c.ColumnEdit = riSpese
                    c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    c.SummaryItem.DisplayFormat = "{0:#,##0.00;-#,##0.##;#}"
                Case "Forniture"
                    c.Caption = My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta
                    c.ColumnEdit = riForniture
                    c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    c.SummaryItem.DisplayFormat = "{0:#,##0.00;-#,##0.##;#}"
                Case "Note"
                    c.Caption = My.Resources.s_NOTE
                    c.ColumnEdit = riNote

            End Select

        Next

        ' The category and counterpart columns use lookup editors that ImpostaModo rebuilds for
        ' every mode.
        colIDCategoria.ColumnEdit = riCategoria

        colIDControparte.ColumnEdit = riControparte

        GridControl1.EndUpdate()

        ' Data is queried only after every column editor and summary has been attached; command
        ' states and the expand-all follow the loaded rows.
        Query()

        AggiornaStatoComandi()

        cmdEspandiTutto.PerformClick()

    End Sub

    Private Sub ImpostaRiNote(ByVal CaricaBase As Boolean)

        If CaricaBase Then

            Dim CMD As String
            ' GROUP BY returns one row per distinct note for this Tipo. OleDb binds the "?" by
            ' position, so the "@Tipo" name is not what matches it.
            CMD = "Select Note FROM Registrazioni Where Tipo=? GROUP BY Note"

            Dim da As New System.Data.OleDb.OleDbDataAdapter(CMD, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tipo", Tipo)

            ' Fill appends rows to dtNote rather than replacing them.
            da.Fill(dtNote)

        End If


        ' The list is rebuilt from scratch; null or whitespace-only notes are skipped in both
        ' loops.
        riNote.Items.Clear()

        For Each dr As DataRow In dtNote.Rows
            If IsDBNull(dr("Note")) OrElse Trim(dr("Note")) = "" = True Then
                'empty!!
            Else
                riNote.Items.Add(dr("Note").ToString)
            End If ''..Empty
        Next ''.. dr

        ' Adds notes found in the in-memory DT rows of the same Tipo that the cached query result
        ' does not already contain.
        For Each dr As DataRow In DT.Rows

            If dr("Tipo") = Tipo Then
                If IsDBNull(dr("Note")) OrElse Trim(dr("Note")) = "" = True Then
                    'empty!!
                Else
                    If riNote.Items.Contains(dr("Note")) = False Then
                        riNote.Items.Add(dr("Note").ToString)
                    End If ''.. exist or not
                End If ''..Empty
            End If ''.. Giusto

        Next ''.. Datarow

        ' Sorting after both loops orders database and in-memory notes together alphabetically.
        riNote.Sorted = True

    End Sub

    Private Sub ImpostaModo(ByVal Modo As enModo)

        Me.Modo = Modo

        ' Clearing DT prevents rows from the previous mode from remaining when the grid switches
        ' lists.
        DT.Clear()

        GridControl1.BeginUpdate()
        ' Grid rows come from the counterpart list, not from Modo's own list, and are sorted by
        ' Nome.
        DV = New DataView(dtVoci(ModoControparte(Tipo, Me.Modo)))
        DV.Sort = "Nome"
        GridControl1.DataSource = DV
        GridControl1.EndUpdate()

        ' With dxPrincipale1 visible and Tipo "P", for example, the label reads the employee text,
        ' while New and View by refer to the center.
        If dxPrincipale1.Visible = True Then
            '' principale1 è la principale
            Select Case Tipo
                Case "P"
                    dxPrincipale1.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_DIPENDENTE)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_CENTER)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_CENTER
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_DIPENDENTI & " for selected " & My.Resources.s_CENTER)
                    lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"

                Case "A"
                    dxPrincipale1.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_DIPENDENTE)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_VOCE_ASSENZA)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_VOCE_ASSENZA
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_DIPENDENTI & " for selected " & My.Resources.s_VOCE_ASSENZA)
                    lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"

                Case "S"
                    dxPrincipale1.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_DIPENDENTE)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_VOCE_SPESA)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_VOCE_SPESA
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_DIPENDENTI & " for selected " & My.Resources.s_VOCE_SPESA)
                    lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"

                Case "F"
                    dxPrincipale1.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_CENTER)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_VOCE_FORNITURA)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_VOCE_FORNITURA
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_CENTERS & " for selected " & My.Resources.s_VOCE_FORNITURA)
                    lblPrincipale.Text = My.Resources.s_CENTER & ":"

            End Select
        Else
            '' principale2 è la principale
            Select Case Tipo
                Case "P"
                    dxPrincipale2.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_CENTER)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_DIPENDENTE)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_DIPENDENTE
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_CENTERS & " for selected " & My.Resources.s_DIPENDENTE)
                    lblPrincipale.Text = My.Resources.s_CENTER & ":"

                Case "A"
                    dxPrincipale2.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_VOCE_ASSENZA)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_DIPENDENTE)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_DIPENDENTE
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_VOCI_ASSENZA & " for selected " & My.Resources.s_DIPENDENTE)
                    lblPrincipale.Text = My.Resources.s_VOCE_ASSENZA & ":"

                Case "S"
                    dxPrincipale2.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_VOCE_SPESA)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_DIPENDENTE)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_DIPENDENTE
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_VOCI_SPESA & " for selected " & My.Resources.s_DIPENDENTE)
                    lblPrincipale.Text = My.Resources.s_VOCE_SPESA & ":"

                Case "F"
                    dxPrincipale2.Properties.Buttons(1).ToolTip = "Add " & LCase(My.Resources.s_VOCE_FORNITURA)
                    cmdNuovo.Hint = "Add " & LCase(My.Resources.s_CENTER)
                    cmdVisualizzaPer.Text = "View by " & My.Resources.s_CENTER
                    cmdVisualizzaPer.ToolTip = "Show " & LCase(My.Resources.s_VOCI_FORNITURA & " for selected " & My.Resources.s_CENTER)
                    lblPrincipale.Text = My.Resources.s_VOCE_FORNITURA & ":"

            End Select
        End If
        ' Both lookup editors are rebuilt so their items follow the counterpart mode that the grid
        ' now lists.
        ImpostaRiCategoria(ModoControparte(Tipo, Me.Modo), riCategoria, TextEditStyles.HideTextEditor)
        ImpostaRiVoce(ModoControparte(Tipo, Me.Modo), riControparte, TextEditStyles.HideTextEditor)

        ' Employees and centers get two images, a dimmed one and a bright one, while the other
        ' modes get a single colored square.
        With ImageCollection1
            .Clear()
            Select Case ModoControparte(Tipo, Me.Modo)
                Case enModo.Dipendenti
                    .AddImage(My.Resources.img_QUADRATO_AZZURRO_SPENTO)
                    .AddImage(My.Resources.img_QUADRATO_AZZURRO)
                Case enModo.Center
                    .AddImage(My.Resources.img_QUADRATO_GIALLO_SPENTO)
                    .AddImage(My.Resources.img_QUADRATO_GIALLO)
                Case enModo.Spese
                    .AddImage(My.Resources.img_QUADRATO_ROSSO)
                Case enModo.Assenze
                    .AddImage(My.Resources.img_QUADRATO_VERDE)
                Case enModo.Forniture
                    .AddImage(My.Resources.img_QUADRATO_ARANCIONE)
            End Select
        End With ''... ImpostaModo

        ' The active or inactive filter applies only to employee and center lists. Any
        ' MostraAttivi value other than "Attivi" or "Inattivi" shows all, and other modes always
        ' show all. PerformClick runs each button's own handler.
        Select Case ModoControparte(Tipo, Me.Modo)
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

        End Select ''.. Mostra Attivi Inattivi

        ' Imposta is called only after the data source, editors, images and filter are all in
        ' place.
        Imposta()

    End Sub

    ''' <summary>
    ''' Reads the selector on the same Visible test that ImpostaModo uses, so the value matches the
    ''' captions the user sees.
    ''' </summary>
    Public Function IDPrincipale() As Object
        If dxPrincipale1.Visible = True Then
            Return dxPrincipale1.EditValue
        Else
            Return dxPrincipale2.EditValue
        End If
    End Function

End Class
