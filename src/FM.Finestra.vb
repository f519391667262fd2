' Main ribbon window of the application: it restores its size and state from user settings,
' applies skins and culture, updates the trial-licence dates, and on first show opens a data file
' from the command line, from the last used file or through a start dialog. The side panels hidden
' in Load are shown by VisualizzaControlli only once a file is open. Ribbon commands open modal
' dialogs for entries and categories, host views as tabbed MDI children (at most 30), and build a
' printing system for printing or previewing the active view. Collapsed panel widths are kept in
' the panels' Tag, and window size and state are kept in My.Settings.
Imports System.Data.OleDb ' x connessione
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Partial Public Class FM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ' UTILIZZATA DA OGNI CONTROL CHE PER CAMBIARE STATO DEVE CAMBIARE ANCHE LO STATO DEI COMANDI
    ' INCREMENTA DI UNO SE POSSO FAR PARTIRE .AGGIORNASTATOCOMANDI()
    Public Sub Skip(ByVal b As Boolean)
        ' True raises the NoAction counter and False lowers it, so calls are meant to come in
        ' True/False pairs; a True left without its False keeps the count above the 0 set in the
        ' constructor.
        If (b) Then
            Me.NoAction += 1
        Else
            Me.NoAction -= 1
        End If
    End Sub

    Public Sub New()
        Lingua = Enumeratori.enLingua.Italiano
        NoAction = 0
        WaitForm = New frmWait
        currVista = Nothing

        ' 20080109 sistemate porzioni di codice con classicskin a causa di conversione da 7.3 a 8.2
        DevExpress.UserSkins.OfficeSkins.Register()
        ' Skins are registered before InitializeComponent and before SetSkinStyle below, so the
        ' skin name stored in the settings can be resolved.
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali inizializzazioni dopo la chiamata a InitializeComponent()

        If My.Settings.Aggiorna_Settings Then
            ' Upgrade migrates the stored user settings, and the flag is then cleared, so this
            ' runs only on a start where Aggiorna_Settings is still True.
            My.Settings.Upgrade()
            My.Settings.Aggiorna_Settings = False
        End If


        Me.Size = My.Settings.FM_Size
        Me.WindowState = My.Settings.FM_WindowState
        ' A window saved as minimized is reopened as Normal, so the form is not hidden at start;
        ' the size comes from FM_Size, which FM_SizeChanged only records while the window is
        ' Normal.
        If (Me.WindowState = FormWindowState.Minimized) Then Me.WindowState = FormWindowState.Normal
        Me.CenterToScreen()

        My.Application.ChangeCulture(System.Globalization.CultureInfo.CurrentCulture.Name)
        My.Application.ChangeCulture("en-US")
        ' With FirstFourDayWeek, week 1 is the first week with at least four days in the new year:
        ' if the year starts on a Friday, the Sunday-to-Saturday week that holds it has only two
        ' new-year days, so it counts as the last week of the previous year for any week number
        ' that reads this rule.
        My.Application.Culture.DateTimeFormat.CalendarWeekRule = Globalization.CalendarWeekRule.FirstFourDayWeek

        RibbonControl1.ApplicationCaption = "Calsano"

        Control.CheckForIllegalCrossThreadCalls = False ' così posso fare tutto nel mio thread e non serve invoke ???

        RibbonPageVIS.Text = "Current View"
        PanelControlVISTE.Width = 90

        PanelControlNEW.Dock = DockStyle.Top
        PanelControlSEP.Dock = DockStyle.Top
        ' Docking lays out controls from the back of the z-order to the front, so bringing SEP
        ' forward places it under NEW, and bringing CUR to the front last lets Fill take only the
        ' space that is left.
        PanelControlSEP.BringToFront()
        PanelControlCUR.Dock = DockStyle.Fill
        PanelControlCUR.BringToFront()

        ' 20080109 sistemate porzioni di codice con classicskin a causa di conversione da 7.3 a 8.2
        DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(My.Settings.PREF_SkinName)

        ' 20080109 se getsetting ha restituito nothing (registry vuoto) la data d'installazione è stata impostata a "dont know, call Institute"
        ' se la data d'installazione = data nulle signifca che è la prima volta che viene eseguito il programma
        ' registro lo stato in REGISTRY e posso controllare la scadenza del trial. Disabilita() per non richiedere al registry
        If Licenza.LeggiDataInstallazione() = Licenza.DataNulla() Then
            ' A stored install date equal to Licenza.DataNulla marks the first run: today becomes
            ' both the install date and the last-use date, and the trial block starts cleared.
            Licenza.ScriviDataInstallazione(Fz.Oggi())
            Licenza.ScriviDataUltimoUtilizzo(Fz.Oggi())
            Licenza.ScriviBloccoTrial(False)
        End If

        ' RITROSO NEL TEMPO. BLOCCO TRAIL
        If Fz.Oggi() < CDate(Licenza.LeggiDataUltimoUtilizzo()) Then Licenza.ScriviBloccoTrial(True)
        ' The last-use date only moves forward. If today is before it (for example stored day 10,
        ' today day 8), the trial block is set by the line above. If today is later, the date is
        ' advanced. If it is the same day, nothing is written.
        If Fz.Oggi() > CDate(Licenza.LeggiDataUltimoUtilizzo()) Then Licenza.ScriviDataUltimoUtilizzo(Fz.Oggi())

    End Sub

    Private Sub FM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        RibbonControl1.ForceInitialize()


        ' The data panels stay hidden until a file is open, and PanelControlNessunFileAperto fills
        ' the window in the meantime; VisualizzaControlli undoes this.
        PanelControlVOCI.Visible = False
        PanelControlVISTE.Visible = False
        SplitterVOCI.Visible = False
        SplitterVISTE.Visible = False

        PanelControlNessunFileAperto.Dock = DockStyle.Fill


        RibbonControl1.SelectedPage = RibbonPageVIS


        ' MULTILINGUA: START
        NavBarGroupDIP.Caption = My.Resources.Resources.s_DIPENDENTI
        NavBarGroupCEN.Caption = My.Resources.Resources.s_CENTERS
        NavBarGroupASS.Caption = My.Resources.Resources.s_VOCI_ASSENZA
        NavBarGroupSPE.Caption = My.Resources.Resources.s_VOCI_SPESA
        NavBarGroupFOR.Caption = My.Resources.Resources.s_VOCI_FORNITURA

        ' The same resource strings label the navigation items and both command families (change
        ' view and duplicate into), so the three stay in step.
        NavBarItemCON.Caption = My.Resources.Resources.s_CONSULTAZIONE
        NavBarItemGRA.Caption = My.Resources.Resources.s_GRAFICO
        NavBarItemSTA.Caption = My.Resources.Resources.s_STATISTICA
        NavBarItemCAL.Caption = My.Resources.Resources.s_CALENDARIO
        NavBarItemTOP.Caption = My.Resources.Resources.s_TOPVALUES

        cmdCambiaVistaCON.Caption = My.Resources.Resources.s_CONSULTAZIONE
        cmdCambiaVistaGRA.Caption = My.Resources.Resources.s_GRAFICO
        cmdCambiaVistaSTA.Caption = My.Resources.Resources.s_STATISTICA
        cmdCambiaVistaCAL.Caption = My.Resources.Resources.s_CALENDARIO
        cmdCambiaVistaTOP.Caption = My.Resources.Resources.s_TOPVALUES

        cmdDuplicaInCON.Caption = My.Resources.Resources.s_CONSULTAZIONE
        cmdDuplicaInGRA.Caption = My.Resources.Resources.s_GRAFICO
        cmdDuplicaInSTA.Caption = My.Resources.Resources.s_STATISTICA
        cmdDuplicaInCAL.Caption = My.Resources.Resources.s_CALENDARIO
        cmdDuplicaInTOP.Caption = My.Resources.Resources.s_TOPVALUES

        ' MULTILINGUA: STOP

        ' 20071126
        PanelControlSUP.Dock = DockStyle.Top
        PanelControlSUP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControlSUP.BringToFront()
        PanelControlINF.Dock = DockStyle.Bottom
        PanelControlINF.BringToFront()
        PanelControlINF.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        ColoraSplitters()

        ' Runs after all panels and captions are set up, so the commands start in a state matching
        ' the no-file layout.
        AggiornaStatoComandi()
    End Sub

    Private Sub FM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the state is saved here; the normal-state size is kept up to date by
        ' FM_SizeChanged.
        My.Settings.FM_WindowState = Me.WindowState
        GF.ChiudiConnessione()
    End Sub

    Private Sub PanelControlNEW_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelControlNEW.Resize
        ' A resize only starts the timer; the nav bar widths are copied on its next tick, so
        ' several resizes before that tick lead to a single width update.
        Timer1.Enabled = True ' non funziona nella maneira più rapida tanto NavBarControlNEW_NavPaneStateChanged lo sovrascrive subito
    End Sub
    Private Sub PanelControlCUR_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelControlCUR.Resize
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer stops itself first, so each burst of resizes gives one tick.
        Timer1.Enabled = False
        NavBarControlNEW.Width = PanelControlNEW.Width
        NavBarControlCUR.Width = PanelControlCUR.Width
    End Sub

    Private Sub NavBarControlVOCI_NavPaneStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavBarControlVOCI.NavPaneStateChanged
        If NavBarControlVOCI.OptionsNavPane.NavPaneState = NavPaneState.Expanded Then
            ' When expanded, the panel gets back the width saved in Tag at the last collapse, or
            ' 140 if it was never collapsed: a 180-wide panel collapses to 32 with Tag 180, then
            ' re-expands to 180.
            PanelControlVOCI.Width = CInt(IIf(PanelControlVOCI.Tag Is Nothing, 140, CInt(PanelControlVOCI.Tag)))
            SplitterVOCI.Enabled = True
        Else
            PanelControlVOCI.Tag = PanelControlVOCI.Width
            PanelControlVOCI.Width = 32
            ' The splitter is disabled while collapsed, so the 32-pixel strip cannot be dragged
            ' wider.
            SplitterVOCI.Enabled = False
        End If
        AggiornaStatoComandi()
    End Sub
    Private Sub NavBarControlNEW_NavPaneStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavBarControlNEW.NavPaneStateChanged
        ' The CUR nav bar copies the NEW bar's pane state, so both collapse and expand together;
        ' the VISTE panel uses the same Tag scheme with a default of 95.
        NavBarControlCUR.OptionsNavPane.NavPaneState = NavBarControlNEW.OptionsNavPane.NavPaneState
        If NavBarControlNEW.OptionsNavPane.NavPaneState = NavPaneState.Expanded Then
            PanelControlVISTE.Width = CInt(IIf(PanelControlVISTE.Tag Is Nothing, 95, CInt(PanelControlVISTE.Tag)))
        Else
            PanelControlVISTE.Tag = PanelControlVISTE.Width
            PanelControlVISTE.Width = 32
        End If
        AggiornaStatoComandi()
    End Sub

    ''' <summary>
    ''' The splitters take the form's back colour, which depends on the skin, so this has to run
    ''' again after every skin change.
    ''' </summary>
    Public Sub ColoraSplitters() ' DA RICHIAMARE OGNI VOLTA CHE CAMBIA IL SKIN
        With SplitterVOCI
            .BackColor = Me.BackColor
            .Refresh()
        End With
        With SplitterVISTE
            .BackColor = Me.BackColor
            .Refresh()
        End With
    End Sub

    Private Sub FM_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The trial dialog is modal and comes before any file is opened.
        If Licenza.Trial() Then
            Dim fTrial As New frmTrial
            fTrial.ShowDialog()
        End If
        Me.Refresh()
        If Not GF.DataBaseAperto() Then
            ' APRE IL FILE FIRMATO "OPEN WITH" E POI TERMINO
            If My.Application.CommandLineArgs.Count > 0 Then
                ' A file named as the first command-line argument is opened first; if opening it
                ' fails, control falls through to the start dialog, because the last-used-file
                ' branch below runs only with no arguments.
                If GF.Apri(My.Application.CommandLineArgs(0)) Then
                    VisualizzaControlli()
                    Exit Sub
                End If
            End If

            ' SE NON CI SONO PARAMETRI E C'E' FILE UTLIZZATO NEL PASSATO APRE IL PRIMO
            If My.Settings.UltimoFileUsato <> "" Then If Not GF.FileExists(My.Settings.UltimoFileUsato) Then My.Settings.UltimoFileUsato = ""
            ' A stored last file that no longer exists is cleared first, so it is reopened only if
            ' it still exists and the preference is on.
            If My.Application.CommandLineArgs.Count = 0 Then
                If My.Settings.PREF_ApriUltimoFileUsato AndAlso My.Settings.UltimoFileUsato <> "" Then
                    If GF.Apri(My.Settings.UltimoFileUsato) Then
                        VisualizzaControlli()
                        Exit Sub
                    End If
                End If
            End If

            Dim f As New frmStart
            If f.ShowDialog <> Windows.Forms.DialogResult.OK Then
                ' Anything other than OK from the start dialog closes the main window, since there
                ' is no open file to work on.
                Me.Close()
            Else
                VisualizzaControlli()
            End If

        End If
    End Sub

    Private Sub VisualizzaControlli()
        PanelControlVOCI.Visible = True
        PanelControlVISTE.Visible = True
        SplitterVOCI.Visible = True
        SplitterVISTE.Visible = True
        PanelControlNessunFileAperto.Visible = False
    End Sub

    Private Sub FM_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Size is stored only while Normal and visible, so maximized or minimized bounds, and
        ' sizes set before the form is shown, never replace the restorable size.
        If Me.WindowState = FormWindowState.Normal AndAlso Me.Visible Then My.Settings.FM_Size = Me.Size
    End Sub

    Private Sub cmdNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdNuovo.ItemClick
        GF.Nuovo()
    End Sub

    Private Sub cmdApriFileEsistente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdApriFileEsistente.ItemClick
        GF.Apri("")
    End Sub

    Private Sub cmdApriDemoFile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdApriDemoFile.ItemClick
        Dim f As New frmDemo
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub cmdNuovaVoce_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdNuovoDipendente.ItemClick, cmdNuovoCenter.ItemClick, cmdNuovaAssenza.ItemClick, cmdNuovaFornitura.ItemClick, cmdNuovaSpesa.ItemClick
        Dim m As Enumeratori.enModo
        ' The clicked item's Name picks the entry mode; an unknown item leaves without opening
        ' anything.
        Select Case e.Item.Name
            Case cmdNuovoDipendente.Name : m = Enumeratori.enModo.Dipendenti
            Case cmdNuovoCenter.Name : m = Enumeratori.enModo.Center
            Case cmdNuovaAssenza.Name : m = Enumeratori.enModo.Assenze
            Case cmdNuovaSpesa.Name : m = Enumeratori.enModo.Spese
            Case cmdNuovaFornitura.Name : m = Enumeratori.enModo.Forniture
            Case Else : Exit Sub
        End Select
        Dim f As New frmVoci(m, "", True, "")
        f.ShowDialog()
        ' Forms shown with ShowDialog are not disposed when closed, so each dialog is disposed
        ' here explicitly.
        f.Dispose()
    End Sub
    Private Sub cmdCategorie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCategorieDipendenti.ItemClick, cmdCategorieCenter.ItemClick, cmdCategorieAssenze.ItemClick, cmdCategorieSpese.ItemClick, cmdCategorieForniture.ItemClick
        Dim m As Enumeratori.enModo
        Select Case e.Item.Name
            Case cmdCategorieDipendenti.Name : m = Enumeratori.enModo.Dipendenti
            Case cmdCategorieCenter.Name : m = Enumeratori.enModo.Center
            Case cmdCategorieAssenze.Name : m = Enumeratori.enModo.Assenze
            Case cmdCategorieSpese.Name : m = Enumeratori.enModo.Spese
            Case cmdCategorieForniture.Name : m = Enumeratori.enModo.Forniture
            Case Else : Exit Sub
        End Select
        Dim f As New frmCategorie(m)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Public Sub NuovaTabCON(ByVal Imp As ClasseImpostazioni)
        AvviaFormMdi(New Consultazione(Imp))
    End Sub

    Public Sub NuovaTabGRA(ByVal Imp As ClasseImpostazioni)
        AvviaFormMdi(New Grafico(Imp))
    End Sub
    Public Sub NuovaTabSTA(ByVal Imp As ClasseImpostazioni)
        AvviaFormMdi(New Statistica(Imp))
    End Sub
    Public Sub NuovaTabTOP(ByVal Imp As ClasseImpostazioni)
        AvviaFormMdi(New TopValues(Imp))
    End Sub

    Public Sub NuovaTabCAL(ByVal Imp As ClasseImpostazioni)
        AvviaFormMdi(New Calendario(Imp))
    End Sub


    Private Sub AvviaFormMdi(ByVal f As Form)
        ' More than 29 pages means 30 views are already open, so a 31st is refused before it is
        ' parented or shown.
        If XtraTabbedMdiManager1.Pages.Count > 29 Then ' SERVE PER ANTEPRIMA
            XtraMessageBox.Show("You cannot open more then 30 views", "Calsano")
            Exit Sub
        End If
        f.MdiParent = Me
        f.Show()
        ' The tab page for a child exists only after Show, so the icon is set here. Select Case
        ' True takes the first matching view type, and any other form type keeps the default tab
        ' image.
        Select Case True ' SUBITO DOPO .SHOW()
            Case TypeOf f Is Consultazione : XtraTabbedMdiManager1.Pages(f).Image = My.Resources.Resources.img_VISTA_QUERY
            Case TypeOf f Is Grafico : XtraTabbedMdiManager1.Pages(f).Image = My.Resources.Resources.img_VISTA_GRAFICO
            Case TypeOf f Is Statistica : XtraTabbedMdiManager1.Pages(f).Image = My.Resources.Resources.img_VISTA_STATISTICHE
            Case TypeOf f Is Calendario : XtraTabbedMdiManager1.Pages(f).Image = My.Resources.Resources.img_VISTA_CALENDARIO
            Case TypeOf f Is TopValues : XtraTabbedMdiManager1.Pages(f).Image = My.Resources.Resources.img_VISTA_TOP_VALUES
        End Select
    End Sub

    Private Function CreaPrintingSystem() As DevExpress.XtraPrinting.PrintingSystem
        CreaPrintingSystem = Nothing
        ' With no installed printers, Nothing is returned and no dialog opens; Stampa and
        ' Anteprima both check for Nothing.
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            XtraMessageBox.Show("No printers are installed", "Calsano")
            Exit Function
        End If
        ' The dialog builds the document from the active MDI child, and its printing system is
        ' handed back only when it closes with OK.
        Dim f As New frmCreaDocumentoStampa(Me.ActiveMdiChild)
        f.StartPosition = FormStartPosition.CenterScreen
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then CreaPrintingSystem = f.ps
        f.Dispose()
    End Function

    Private Sub cmdAnteprima_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAnteprima.ItemClick
        Anteprima()
    End Sub


    Private Sub Stampa()
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = CreaPrintingSystem()
        If Not ps Is Nothing Then ps.PrintDlg()
    End Sub

    Public Sub Anteprima()
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = CreaPrintingSystem()
        If Not ps Is Nothing Then
            ' The preview gets the printing system together with the type of the current MDI view
            ' from Fz.TipoMDICorrente.
            Dim f As New frmAnteprima(ps, Fz.TipoMDICorrente())
            f.ShowDialog()
            f.Dispose()
        End If
    End Sub

    Private Sub cmdStampa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdStampa.ItemClick
        Stampa()
    End Sub

End Class
