<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Calendario
    Inherits Calsano.VistaBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DailyPrintStyle2 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle
        Dim WeeklyPrintStyle2 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle
        Dim MonthlyPrintStyle2 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle
        Dim TriFoldPrintStyle2 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle
        Dim CalendarDetailsPrintStyle2 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle
        Dim MemoPrintStyle2 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim TimeScaleYear1 As DevExpress.XtraScheduler.TimeScaleYear = New DevExpress.XtraScheduler.TimeScaleYear
        Dim TimeScaleQuarter1 As DevExpress.XtraScheduler.TimeScaleQuarter = New DevExpress.XtraScheduler.TimeScaleQuarter
        Dim TimeScaleMonth1 As DevExpress.XtraScheduler.TimeScaleMonth = New DevExpress.XtraScheduler.TimeScaleMonth
        Dim TimeScaleWeek1 As DevExpress.XtraScheduler.TimeScaleWeek = New DevExpress.XtraScheduler.TimeScaleWeek
        Dim TimeScaleDay1 As DevExpress.XtraScheduler.TimeScaleDay = New DevExpress.XtraScheduler.TimeScaleDay
        Dim TimeScaleHour1 As DevExpress.XtraScheduler.TimeScaleHour = New DevExpress.XtraScheduler.TimeScaleHour
        Dim TimeScaleFixedInterval1 As DevExpress.XtraScheduler.TimeScaleFixedInterval = New DevExpress.XtraScheduler.TimeScaleFixedInterval
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.cmdGiorno = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSettimana = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMese = New DevExpress.XtraBars.BarButtonItem
        Me.cmdNavigator = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSettimanaLavorativa = New DevExpress.XtraBars.BarButtonItem
        Me.cmdRisorse = New DevExpress.XtraBars.BarEditItem
        Me.riRisorse = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        Me.cmdVaiAOggi = New DevExpress.XtraBars.BarButtonItem
        Me.cmdVaiAllaData = New DevExpress.XtraBars.BarButtonItem
        Me.cmdTimeline = New DevExpress.XtraBars.BarButtonItem
        Me.cmdLarghezza = New DevExpress.XtraBars.BarEditItem
        Me.riLarghezza = New DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
        Me.cmdModificaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem
        Me.cmdDescrizioneLunga = New DevExpress.XtraBars.BarButtonItem
        Me.cmdVisualizza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAiuto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdEditMenu = New DevExpress.XtraBars.BarSubItem
        Me.cmdModificaTutto = New DevExpress.XtraBars.BarButtonItem
        Me.cmdCancellaSelezionati = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiPresenza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiAssenza = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiSpesa = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAggiungiFornitura = New DevExpress.XtraBars.BarButtonItem
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroupPERIOD = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.DT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riRisorse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riLarghezza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.SchedulerControl1.Location = New System.Drawing.Point(0, 359)
        Me.SchedulerControl1.MenuManager = Me.RibbonControlVISTA
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentEdit = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentMultiSelect = False
        Me.SchedulerControl1.OptionsCustomization.AllowDisplayAppointmentForm = DevExpress.XtraScheduler.AllowDisplayAppointmentForm.Never
        MonthlyPrintStyle2.ResourceOptions.PrintAllResourcesOnOnePage = False
        Me.SchedulerControl1.PrintStyles.Add(DailyPrintStyle2)
        Me.SchedulerControl1.PrintStyles.Add(WeeklyPrintStyle2)
        Me.SchedulerControl1.PrintStyles.Add(MonthlyPrintStyle2)
        Me.SchedulerControl1.PrintStyles.Add(TriFoldPrintStyle2)
        Me.SchedulerControl1.PrintStyles.Add(CalendarDetailsPrintStyle2)
        Me.SchedulerControl1.PrintStyles.Add(MemoPrintStyle2)
        Me.SchedulerControl1.ResourceNavigator.Buttons.Append.Visible = False
        Me.SchedulerControl1.ResourceNavigator.Buttons.NextPage.Visible = False
        Me.SchedulerControl1.ResourceNavigator.Buttons.PrevPage.Visible = False
        Me.SchedulerControl1.ResourceNavigator.Buttons.Remove.Visible = False
        Me.SchedulerControl1.Size = New System.Drawing.Size(764, 258)
        Me.SchedulerControl1.Start = New Date(2008, 2, 12, 0, 0, 0, 0)
        Me.SchedulerControl1.Storage = Me.SchedulerStorage1
        Me.SchedulerControl1.TabIndex = 104
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Always
        Me.SchedulerControl1.Views.DayView.ResourcesPerPage = 1
        Me.SchedulerControl1.Views.DayView.StatusLineWidth = 1
        TimeRuler1.Visible = False
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.SchedulerControl1.Views.DayView.TimeScale = System.TimeSpan.Parse("01:00:00")
        Me.SchedulerControl1.Views.MonthView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Always
        Me.SchedulerControl1.Views.MonthView.ResourcesPerPage = 1
        Me.SchedulerControl1.Views.TimelineView.Enabled = False
        Me.SchedulerControl1.Views.TimelineView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Always
        Me.SchedulerControl1.Views.TimelineView.ResourcesPerPage = 1
        TimeScaleYear1.Enabled = False
        TimeScaleQuarter1.Enabled = False
        TimeScaleMonth1.Enabled = False
        TimeScaleDay1.Width = 150
        TimeScaleHour1.Enabled = False
        TimeScaleFixedInterval1.Enabled = False
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleYear1)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleQuarter1)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleMonth1)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleWeek1)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleDay1)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleHour1)
        Me.SchedulerControl1.Views.TimelineView.Scales.Add(TimeScaleFixedInterval1)
        Me.SchedulerControl1.Views.TimelineView.SelectionBar.Visible = False
        Me.SchedulerControl1.Views.WeekView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Always
        Me.SchedulerControl1.Views.WeekView.ResourcesPerPage = 1
        Me.SchedulerControl1.Views.WorkWeekView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Always
        Me.SchedulerControl1.Views.WorkWeekView.ResourcesPerPage = 1
        Me.SchedulerControl1.Views.WorkWeekView.StatusLineWidth = 1
        TimeRuler2.Visible = False
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        Me.SchedulerControl1.Views.WorkWeekView.TimeScale = System.TimeSpan.Parse("01:00:00")
        Me.SchedulerControl1.Views.WorkWeekView.VisibleTime.End = System.TimeSpan.Parse("00:01:00")
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonKeyTip = ""
        Me.RibbonControl1.ApplicationIcon = Nothing
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdGiorno, Me.cmdSettimana, Me.cmdMese, Me.cmdNavigator, Me.cmdSettimanaLavorativa, Me.cmdRisorse, Me.cmdVaiAOggi, Me.cmdVaiAllaData, Me.cmdTimeline, Me.cmdLarghezza, Me.cmdModificaSelezionati, Me.BarStaticItem1, Me.cmdDescrizioneLunga, Me.cmdVisualizza, Me.cmdAiuto, Me.cmdEditMenu, Me.cmdModificaTutto, Me.cmdCancellaSelezionati, Me.cmdAggiungiPresenza, Me.cmdAggiungiAssenza, Me.cmdAggiungiSpesa, Me.cmdAggiungiFornitura, Me.BarStaticItem2})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 244)
        Me.RibbonControl1.MaxItemId = 38
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riRisorse, Me.riLarghezza})
        Me.RibbonControl1.SelectedPage = Me.RibbonPage1
        Me.RibbonControl1.Size = New System.Drawing.Size(943, 115)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        '
        'cmdGiorno
        '
        Me.cmdGiorno.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdGiorno.Caption = "Day"
        Me.cmdGiorno.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_GIORNO
        Me.cmdGiorno.Hint = "Select calendar view"
        Me.cmdGiorno.Id = 6
        Me.cmdGiorno.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_GIORNO_LARGE
        Me.cmdGiorno.Name = "cmdGiorno"
        '
        'cmdSettimana
        '
        Me.cmdSettimana.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSettimana.Caption = "Week"
        Me.cmdSettimana.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_SETTIMANA
        Me.cmdSettimana.Hint = "Select calendar view"
        Me.cmdSettimana.Id = 7
        Me.cmdSettimana.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_SETTIMANA_LARGE
        Me.cmdSettimana.Name = "cmdSettimana"
        '
        'cmdMese
        '
        Me.cmdMese.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdMese.Caption = "Month"
        Me.cmdMese.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_MESE
        Me.cmdMese.Hint = "Select calendar view"
        Me.cmdMese.Id = 8
        Me.cmdMese.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_MESE_LARGE
        Me.cmdMese.Name = "cmdMese"
        '
        'cmdNavigator
        '
        Me.cmdNavigator.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdNavigator.Caption = "Calendar"
        Me.cmdNavigator.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_CALENDARIO
        Me.cmdNavigator.Hint = "Show/Hide calendar"
        Me.cmdNavigator.Id = 10
        Me.cmdNavigator.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_CALENDARIO_LARGE
        Me.cmdNavigator.Name = "cmdNavigator"
        '
        'cmdSettimanaLavorativa
        '
        Me.cmdSettimanaLavorativa.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdSettimanaLavorativa.Caption = "Work  Week"
        Me.cmdSettimanaLavorativa.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_SETTIMANA_LAVORATIVA
        Me.cmdSettimanaLavorativa.Hint = "Select calendar view"
        Me.cmdSettimanaLavorativa.Id = 15
        Me.cmdSettimanaLavorativa.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_SETTIMANA_LAVORATIVA_LARGE
        Me.cmdSettimanaLavorativa.Name = "cmdSettimanaLavorativa"
        '
        'cmdRisorse
        '
        Me.cmdRisorse.Edit = Me.riRisorse
        Me.cmdRisorse.Hint = "Select the number of items displayed per page"
        Me.cmdRisorse.Id = 18
        Me.cmdRisorse.Name = "cmdRisorse"
        Me.cmdRisorse.Width = 80
        '
        'riRisorse
        '
        Me.riRisorse.AutoHeight = False
        Me.riRisorse.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.riRisorse.IsFloatValue = False
        Me.riRisorse.Mask.EditMask = "N0"
        Me.riRisorse.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.riRisorse.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.riRisorse.Name = "riRisorse"
        Me.riRisorse.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'cmdVaiAOggi
        '
        Me.cmdVaiAOggi.Caption = "Go to Today"
        Me.cmdVaiAOggi.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_VAI_A_OGGI
        Me.cmdVaiAOggi.Hint = "Display the current date"
        Me.cmdVaiAOggi.Id = 19
        Me.cmdVaiAOggi.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_VAI_A_OGGI_LARGE
        Me.cmdVaiAOggi.Name = "cmdVaiAOggi"
        '
        'cmdVaiAllaData
        '
        Me.cmdVaiAllaData.Caption = "Go to Date"
        Me.cmdVaiAllaData.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_VAI_ALLA_DATA
        Me.cmdVaiAllaData.Hint = "Display a specified date in a selected calendar view"
        Me.cmdVaiAllaData.Id = 20
        Me.cmdVaiAllaData.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_VAI_ALLA_DATA_LARGE
        Me.cmdVaiAllaData.Name = "cmdVaiAllaData"
        '
        'cmdTimeline
        '
        Me.cmdTimeline.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdTimeline.Caption = "Timeline"
        Me.cmdTimeline.Glyph = Global.Calsano.My.Resources.Resources.img_Neutro16x16
        Me.cmdTimeline.Id = 21
        Me.cmdTimeline.Name = "cmdTimeline"
        Me.cmdTimeline.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cmdLarghezza
        '
        Me.cmdLarghezza.Edit = Me.riLarghezza
        Me.cmdLarghezza.Id = 23
        Me.cmdLarghezza.Name = "cmdLarghezza"
        Me.cmdLarghezza.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.cmdLarghezza.Width = 100
        '
        'riLarghezza
        '
        Me.riLarghezza.AllowFocused = False
        Me.riLarghezza.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.riLarghezza.Maximum = 7
        Me.riLarghezza.Minimum = 1
        Me.riLarghezza.Name = "riLarghezza"
        Me.riLarghezza.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'cmdModificaSelezionati
        '
        Me.cmdModificaSelezionati.Caption = "Edit Selected"
        Me.cmdModificaSelezionati.Id = 25
        Me.cmdModificaSelezionati.Name = "cmdModificaSelezionati"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Timeline Day Width:"
        Me.BarStaticItem1.Id = 26
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cmdDescrizioneLunga
        '
        Me.cmdDescrizioneLunga.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.cmdDescrizioneLunga.Caption = "Full  Description"
        Me.cmdDescrizioneLunga.Glyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_DESCRIZIONE_PIENA
        Me.cmdDescrizioneLunga.Hint = "Show/Hide details"
        Me.cmdDescrizioneLunga.Id = 27
        Me.cmdDescrizioneLunga.LargeGlyph = Global.Calsano.My.Resources.Resources.img_CALENDARIO_DESCRIZIONE_PIENA_LARGE
        Me.cmdDescrizioneLunga.Name = "cmdDescrizioneLunga"
        '
        'cmdVisualizza
        '
        Me.cmdVisualizza.Caption = "View"
        Me.cmdVisualizza.Id = 28
        Me.cmdVisualizza.Name = "cmdVisualizza"
        '
        'cmdAiuto
        '
        Me.cmdAiuto.Caption = "Help"
        Me.cmdAiuto.Glyph = Global.Calsano.My.Resources.Resources.img_AIUTO
        Me.cmdAiuto.Id = 29
        Me.cmdAiuto.LargeGlyph = Global.Calsano.My.Resources.Resources.img_AIUTO_LARGE
        Me.cmdAiuto.Name = "cmdAiuto"
        '
        'cmdEditMenu
        '
        Me.cmdEditMenu.Caption = "Edit"
        Me.cmdEditMenu.Glyph = Global.Calsano.My.Resources.Resources.img_EDIT
        Me.cmdEditMenu.Hint = "Edit/Delete selected data or edit all the data in the current view"
        Me.cmdEditMenu.Id = 30
        Me.cmdEditMenu.LargeGlyph = Global.Calsano.My.Resources.Resources.img_EDIT_LARGE
        Me.cmdEditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaTutto), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdModificaSelezionati), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdCancellaSelezionati)})
        Me.cmdEditMenu.Name = "cmdEditMenu"
        '
        'cmdModificaTutto
        '
        Me.cmdModificaTutto.Caption = "Edit All"
        Me.cmdModificaTutto.Id = 31
        Me.cmdModificaTutto.Name = "cmdModificaTutto"
        '
        'cmdCancellaSelezionati
        '
        Me.cmdCancellaSelezionati.Caption = "Delete"
        Me.cmdCancellaSelezionati.Id = 32
        Me.cmdCancellaSelezionati.Name = "cmdCancellaSelezionati"
        '
        'cmdAggiungiPresenza
        '
        Me.cmdAggiungiPresenza.Caption = "Add Attendance"
        Me.cmdAggiungiPresenza.Id = 33
        Me.cmdAggiungiPresenza.Name = "cmdAggiungiPresenza"
        '
        'cmdAggiungiAssenza
        '
        Me.cmdAggiungiAssenza.Caption = "Add Absence"
        Me.cmdAggiungiAssenza.Id = 34
        Me.cmdAggiungiAssenza.Name = "cmdAggiungiAssenza"
        '
        'cmdAggiungiSpesa
        '
        Me.cmdAggiungiSpesa.Caption = "Add Expense"
        Me.cmdAggiungiSpesa.Id = 35
        Me.cmdAggiungiSpesa.Name = "cmdAggiungiSpesa"
        '
        'cmdAggiungiFornitura
        '
        Me.cmdAggiungiFornitura.Caption = "Add Cost"
        Me.cmdAggiungiFornitura.Id = 36
        Me.cmdAggiungiFornitura.Name = "cmdAggiungiFornitura"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Items per page:"
        Me.BarStaticItem2.Id = 37
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup6, Me.RibbonPageGroupPERIOD, Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup5, Me.RibbonPageGroup7, Me.RibbonPageGroup4})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "View"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowMinimize = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdEditMenu)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Data"
        '
        'RibbonPageGroupPERIOD
        '
        Me.RibbonPageGroupPERIOD.AllowMinimize = False
        Me.RibbonPageGroupPERIOD.KeyTip = ""
        Me.RibbonPageGroupPERIOD.Name = "RibbonPageGroupPERIOD"
        Me.RibbonPageGroupPERIOD.ShowCaptionButton = False
        Me.RibbonPageGroupPERIOD.Text = "Period"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.KeyTip = ""
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Series"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdGiorno)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdSettimanaLavorativa)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdSettimana)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdMese)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdTimeline, True)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.cmdLarghezza)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Calendar View"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdNavigator)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdVaiAOggi, True)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.cmdVaiAllaData)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Navigation"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowMinimize = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarStaticItem2)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdRisorse)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdDescrizioneLunga)
        Me.RibbonPageGroup7.KeyTip = ""
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Options"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.cmdAiuto)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "Help"
        '
        'DateNavigator1
        '
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Right
        Me.DateNavigator1.Location = New System.Drawing.Point(764, 359)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.DateNavigator1.Size = New System.Drawing.Size(179, 258)
        Me.DateNavigator1.TabIndex = 105
        Me.DateNavigator1.View = DevExpress.XtraEditors.Controls.DateEditCalendarViewType.OneMonthView
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiPresenza)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiAssenza)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiSpesa)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdAggiungiFornitura)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdModificaSelezionati, True)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdCancellaSelezionati)
        Me.PopupMenu1.ItemLinks.Add(Me.cmdVisualizza, True)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl1
        '
        'Calendario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(943, 617)
        Me.Controls.Add(Me.SchedulerControl1)
        Me.Controls.Add(Me.DateNavigator1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "Calendario"
        Me.Controls.SetChildIndex(Me.RibbonControl1, 0)
        Me.Controls.SetChildIndex(Me.DateNavigator1, 0)
        Me.Controls.SetChildIndex(Me.SchedulerControl1, 0)
        CType(Me.DT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riRisorse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riLarghezza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupPERIOD As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdGiorno As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSettimana As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMese As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents cmdNavigator As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSettimanaLavorativa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdRisorse As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riRisorse As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents cmdVaiAOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdVaiAllaData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdLarghezza As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riLarghezza As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    Friend WithEvents cmdModificaSelezionati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdDescrizioneLunga As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdVisualizza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAiuto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdEditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdModificaTutto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCancellaSelezionati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiPresenza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiAssenza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiSpesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAggiungiFornitura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
