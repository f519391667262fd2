' Handles the ribbon, navigation-pane and tab-strip commands of the main MDI ribbon window. The
' export and e-mail handlers build a printing system, wrap it in a throwaway print control and run
' one export or send command for the clicked item. AggiornaStatoComandi is the shared refresher
' that the tab, ribbon and full-screen handlers call after any change. It sets which view-switch,
' tab-closing, output and export-format commands are available for the current document kind.
' Switching views and duplicating both clone the settings of currVista and open a new tab through
' the NuovaTab* methods. The tab-selection handler keeps currVista up to date, and those methods
' depend on it.
Imports DevExpress.XtraTabbedMdi
Imports System.Windows.Forms
Imports DevExpress.PivotGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports System.Security.Cryptography
Imports DevExpress.Utils


Partial Public Class FM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    'stampa
#Region "cmdEsporta_ItemClick"
    ''' <summary>
    ''' All eight export buttons share this handler. If CreaPrintingSystem returns Nothing, the
    ''' click does nothing. Otherwise a print control is created only to run one command, and both
    ''' the control and the printing system are disposed before returning, so nothing is kept
    ''' between clicks.
    ''' </summary>
    Private Sub cmdEsporta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdEsportaPDF.ItemClick, cmdEsportaCSV.ItemClick, cmdEsportaHTML.ItemClick, cmdEsportaIMG.ItemClick, cmdEsportaMHT.ItemClick, cmdEsportaTXT.ItemClick, cmdEsportaRTF.ItemClick, cmdEsportaXLS.ItemClick
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = CreaPrintingSystem()

        Dim printControl1 As DevExpress.XtraPrinting.Control.PrintControl
        If Not ps Is Nothing Then
            printControl1 = New DevExpress.XtraPrinting.Control.PrintControl
            printControl1.PrintingSystem = ps

            ' The export options are applied to the printing system before any command runs, so
            ' the export that follows starts from them.
            Com.ImpostaExportOptions(printControl1.PrintingSystem.ExportOptions)

            ' Select Case True runs the first Case whose identity test on the clicked item holds.
            ' An item that matches no Case leaves the export undone, but both objects are still
            ' disposed.
            Select Case True
                Case e.Item Is cmdEsportaPDF
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportPdf)

                Case e.Item Is cmdEsportaXLS
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportXls)

                Case e.Item Is cmdEsportaCSV
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportCsv)

                Case e.Item Is cmdEsportaHTML
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportHtm)

                Case e.Item Is cmdEsportaIMG
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportGraphic)

                Case e.Item Is cmdEsportaMHT
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportMht)

                Case e.Item Is cmdEsportaTXT
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportTxt)

                Case e.Item Is cmdEsportaRTF
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportRtf)

            End Select
            ' The control is disposed before the printing system it refers to. Both are created
            ' fresh on the next click.
            printControl1.Dispose()
            ps.Dispose()
        End If
    End Sub

#End Region


#Region "cmdEMail_ItemClick"
    ''' <summary>
    ''' Mirrors the export handler but runs the Send* commands, which export the document and attach
    ''' it to a new e-mail message. Only seven formats are wired here, because there is no HTML
    ''' e-mail button.
    ''' </summary>
    Private Sub cmdEMail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdEmailPDF.ItemClick, cmdEmailCSV.ItemClick, cmdEmailIMG.ItemClick, cmdEmailMHT.ItemClick, cmdEmailTXT.ItemClick, cmdEmailRTF.ItemClick, cmdEmailXLS.ItemClick
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = CreaPrintingSystem()

        Dim printControl1 As DevExpress.XtraPrinting.Control.PrintControl
        If Not ps Is Nothing Then
            printControl1 = New DevExpress.XtraPrinting.Control.PrintControl
            printControl1.PrintingSystem = ps

            ' As with export, the options are set before the send command, so the attached file
            ' uses the same settings as a plain export.
            Com.ImpostaExportOptions(printControl1.PrintingSystem.ExportOptions)


            Select Case True
                Case e.Item Is cmdEmailPDF
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.SendPdf)

                Case e.Item Is cmdEmailXLS
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.SendXls)

                Case e.Item Is cmdEmailCSV
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.SendCsv)

                Case e.Item Is cmdEmailIMG
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.SendGraphic)

                Case e.Item Is cmdEmailMHT
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.SendMht)

                Case e.Item Is cmdEmailTXT
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.SendTxt)

                Case e.Item Is cmdEmailRTF
                    printControl1.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.SendRtf)

            End Select
            printControl1.Dispose()
            ps.Dispose()
        End If
    End Sub

#End Region

#Region "VisualizzaMenuBar_ItemClick"

    ' schermo pieno
    Private Sub cmdSchermoPieno_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSchermoPieno.ItemClick
        ' Works as a toggle. If both nav panes are collapsed and the ribbon is minimized, all
        ' three are restored. In any mixed state, for example with only the ribbon minimized, all
        ' three are collapsed.
        If SchermoPieno() Then
            NavBarControlNEW.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            NavBarControlVOCI.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            RibbonControl1.Minimized = False
        Else
            NavBarControlNEW.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
            NavBarControlVOCI.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
            RibbonControl1.Minimized = True
        End If

        ' The refresh sets cmdSchermoPieno.Down from the new pane state, so the button shows
        ' whether full screen is on.
        AggiornaStatoComandi()

    End Sub

    ''' <summary>
    ''' Returns True only when all three conditions hold. If any one pane is expanded or the ribbon
    ''' is shown, the result is False.
    ''' </summary>
    Private Function SchermoPieno() As Boolean
        If NavBarControlNEW.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed Then
            If NavBarControlVOCI.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed Then
                If RibbonControl1.Minimized Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

#End Region

#Region "FinestraMenuBar_ItemClick"

    ''' <summary>
    ''' Only a right-click exactly on a tab header opens the tab popup. Other buttons, and
    ''' right-clicks on the rest of the tab area, are ignored.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XtraTabbedMdiManager1.MouseUp
        If e.Button <> MouseButtons.Right Then
            Exit Sub
        End If

        ' The hit test uses the event's coordinates relative to the tab manager, while the popup
        ' is placed at the screen cursor position.
        Dim hi As DevExpress.XtraTab.ViewInfo.BaseTabHitInfo = XtraTabbedMdiManager1.CalcHitInfo(New Point(e.X, e.Y))

        If hi.HitTest = DevExpress.XtraTab.ViewInfo.XtraTabHitTest.PageHeader Then
            PopupMenuTABS.ShowPopup(Control.MousePosition)
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when no MDI child is active.
    ''' </summary>
    Private Sub cmdChiudiSchedaCorrente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdChiudiSchedaCorrente.ItemClick
        If Not Me.ActiveMdiChild Is Nothing Then
            Me.ActiveMdiChild.Close()
        End If

    End Sub

    ''' <summary>
    ''' The active child is kept open. Open forms that are not MDI children, such as dialogs, are
    ''' left alone.
    ''' </summary>
    Private Sub cmdChiudiAltreSchede_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdChiudiAltreSchede.ItemClick

        'A copy of OpenForms must be made,
        'because the collection gets modified when the MDI children close

        Dim FormsToClose As New ArrayList(10)
        ' Build array list of forms to close
        For Each CurrentForm As Form In My.Application.OpenForms
            If CurrentForm.IsMdiChild AndAlso _
            (CurrentForm IsNot Me.ActiveMdiChild) Then
                FormsToClose.Add(CurrentForm)
            End If
        Next
        ' Close all forms in the list
        For Each FormToClose As Form In FormsToClose
            FormToClose.Close()
        Next
    End Sub

    ''' <summary>
    ''' A new page changes the tab count, which decides the close buttons and the closing commands.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_PageAdded(ByVal sender As Object, ByVal e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs) Handles XtraTabbedMdiManager1.PageAdded
        AggiornaStatoComandi()
    End Sub

    ''' <summary>
    ''' Removing a page can bring the count back to one, which disables the closing commands.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_PageRemoved(ByVal sender As Object, ByVal e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs) Handles XtraTabbedMdiManager1.PageRemoved
        AggiornaStatoComandi()
    End Sub

    ''' <summary>
    ''' currVista must be updated before AggiornaStatoComandi runs, because the refresh reads
    ''' currVista to enable the output commands. The duplicate and switch commands also clone its
    ''' settings.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraTabbedMdiManager1.SelectedPageChanged
        currVista = Fz.getVistaBase(ActiveMdiChild)

        AggiornaStatoComandi()

        ' Each tab change brings the ribbon back to RibbonPageVIS.
        RibbonControl1.SelectedPage = RibbonPageVIS

        ' If the current kind matches none of the five cases, TipoPagina stays empty and the tab's
        ' tooltip is blank.
        Dim TipoPagina As String = ""
        XtraTabbedMdiManager1.ShowToolTips = DefaultBoolean.True

        Select Case Fz.TipoMDICorrente()
            Case Enumeratori.enDOC.Calendario
                ' The current-view nav pane highlights the link for the kind shown in the newly
                ' selected tab.
                NavBarControlCUR.SelectedLink = NavBarItemCAL.Links(0)
                TipoPagina = My.Resources.s_CALENDARIO


            Case Enumeratori.enDOC.Consultazione
                NavBarControlCUR.SelectedLink = NavBarItemCON.Links(0)
                TipoPagina = My.Resources.s_CONSULTAZIONE

            Case Enumeratori.enDOC.Grafico
                NavBarControlCUR.SelectedLink = NavBarItemGRA.Links(0)
                TipoPagina = My.Resources.s_GRAFICO

            Case Enumeratori.enDOC.Statistica
                NavBarControlCUR.SelectedLink = NavBarItemSTA.Links(0)
                TipoPagina = My.Resources.s_STATISTICA

            Case Enumeratori.enDOC.TopValues
                NavBarControlCUR.SelectedLink = NavBarItemTOP.Links(0)
                TipoPagina = My.Resources.s_TOPVALUES

        End Select

        ' The five list grids are redrawn on every tab change.
        ElencoDIP.GridControl1.Refresh()
        ElencoCEN.GridControl1.Refresh()
        ElencoASS.GridControl1.Refresh()
        ElencoSPE.GridControl1.Refresh()
        ElencoFOR.GridControl1.Refresh()


        ' The tooltip on the selected tab names its document kind, taken from the resource strings
        ' set above.
        XtraTabbedMdiManager1.SelectedPage.Tooltip = TipoPagina

    End Sub
#End Region

#Region "MenuBar i Comandi: RibbonControl1_MinimizedChanged, RibbonControl1_SelectedPageChanged,  cmdCambiaVista_ItemClick"
    Private Sub RibbonControl1_MinimizedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonControl1.MinimizedChanged
        AggiornaStatoComandi()
    End Sub

    Private Sub RibbonControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonControl1.SelectedPageChanged
        AggiornaStatoComandi()
    End Sub

    ''' <summary>
    ''' This refresh is called from many events. It does nothing while the form is hidden or no
    ''' database is open, so events raised during startup or before a database is loaded leave the
    ''' commands as they are.
    ''' </summary>
    Public Sub AggiornaStatoComandi()
        If Me.Visible = False Then
            Exit Sub
        End If


        If GF.DataBaseAperto = False Then
            Exit Sub
        End If

        ' Each view-switch button is disabled only for the kind already shown. For example, in a
        ' Grafico tab cmdCambiaVistaGRA is off and the other four are on.
        cmdCambiaVistaCAL.Enabled = Not Fz.TipoMDICorrente() = Enumeratori.enDOC.Calendario
        cmdCambiaVistaCON.Enabled = Not Fz.TipoMDICorrente() = Enumeratori.enDOC.Consultazione
        cmdCambiaVistaGRA.Enabled = Not Fz.TipoMDICorrente() = Enumeratori.enDOC.Grafico
        cmdCambiaVistaSTA.Enabled = Not Fz.TipoMDICorrente() = Enumeratori.enDOC.Statistica
        cmdCambiaVistaTOP.Enabled = Not Fz.TipoMDICorrente() = Enumeratori.enDOC.TopValues

        ' With a single tab, no header buttons are shown. With two or more, close buttons appear
        ' on every tab and in the header.
        If Me.XtraTabbedMdiManager1.Pages.Count = 1 Then
            XtraTabbedMdiManager1.HeaderButtons = DevExpress.XtraTab.TabButtons.None
            XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.Default
        Else
            XtraTabbedMdiManager1.HeaderButtons = DevExpress.XtraTab.TabButtons.Close Or DevExpress.XtraTab.TabButtons.Default
            XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InAllTabPagesAndTabControlHeader
        End If

        ' Both closing commands need more than one page, so these commands can never close the
        ' last remaining tab.
        cmdChiudiSchedaCorrente.Enabled = XtraTabbedMdiManager1.Pages.Count > 1

        cmdChiudiAltreSchede.Enabled = XtraTabbedMdiManager1.Pages.Count > 1

        cmdSchermoPieno.Down = SchermoPieno()

        ' The preview, print, export and e-mail commands need both the source and the series of
        ' the current view's settings to be non-empty. When currVista is Nothing, these four
        ' commands keep whatever state they had before.
        If Not currVista Is Nothing Then
            cmdAnteprima.Enabled = Not currVista.IM.Fonte.Vuota And Not currVista.IM.Serie.Vuota
            cmdStampa.Enabled = Not currVista.IM.Fonte.Vuota And Not currVista.IM.Serie.Vuota
            cmdEsporta.Enabled = Not currVista.IM.Fonte.Vuota And Not currVista.IM.Serie.Vuota
            cmdEmail.Enabled = Not currVista.IM.Fonte.Vuota And Not currVista.IM.Serie.Vuota

        End If


        ' The export formats depend on the kind. Grafico and Calendario offer only image and PDF.
        ' Statistica adds HTML, RTF and XLS to those two. Every other kind offers all eight
        ' formats.
        Select Case Fz.TipoMDICorrente
            Case Enumeratori.enDOC.Grafico, Enumeratori.enDOC.Calendario
                cmdEsportaCSV.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaHTML.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaIMG.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaMHT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaPDF.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaRTF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaTXT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaXLS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            Case Enumeratori.enDOC.Statistica
                cmdEsportaCSV.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaHTML.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaIMG.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaMHT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaPDF.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaRTF.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaTXT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                cmdEsportaXLS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Case Else
                cmdEsportaCSV.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaHTML.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaIMG.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaMHT.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaPDF.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaRTF.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaTXT.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cmdEsportaXLS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End Select

        ' Each e-mail format follows the visibility of its export twin. There is no HTML e-mail
        ' item, so the HTML choice is not mirrored.
        cmdEmailCSV.Visibility = cmdEsportaCSV.Visibility
        cmdEmailIMG.Visibility = cmdEsportaIMG.Visibility
        cmdEmailMHT.Visibility = cmdEsportaMHT.Visibility
        cmdEmailPDF.Visibility = cmdEsportaPDF.Visibility
        cmdEmailRTF.Visibility = cmdEsportaRTF.Visibility
        cmdEmailTXT.Visibility = cmdEsportaTXT.Visibility
        cmdEmailXLS.Visibility = cmdEsportaXLS.Visibility

    End Sub

    ''' <summary>
    ''' Each of the five view-switch buttons maps one-to-one to a kind passed to CambiaVista.
    ''' </summary>
    Private Sub cmdCambiaVista_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCambiaVistaCAL.ItemClick, cmdCambiaVistaCON.ItemClick, cmdCambiaVistaGRA.ItemClick, cmdCambiaVistaSTA.ItemClick, cmdCambiaVistaTOP.ItemClick
        ' This picks the first Case whose comparison is True.
        Select Case True
            Case e.Item Is cmdCambiaVistaCAL
                CambiaVista(Enumeratori.enDOC.Calendario)
            Case e.Item Is cmdCambiaVistaCON
                CambiaVista(Enumeratori.enDOC.Consultazione)
            Case e.Item Is cmdCambiaVistaGRA
                CambiaVista(Enumeratori.enDOC.Grafico)
            Case e.Item Is cmdCambiaVistaSTA
                CambiaVista(Enumeratori.enDOC.Statistica)
            Case e.Item Is cmdCambiaVistaTOP
                CambiaVista(Enumeratori.enDOC.TopValues)
        End Select
    End Sub

    ''' <summary>
    ''' Replaces the active tab with a new view of another kind, keeping the same tab position and a
    ''' copy of the settings. The settings are cloned so the new view does not share an object with
    ''' the view that is about to be closed.
    ''' </summary>
    Public Sub CambiaVista(ByVal NuovaVista As Enumeratori.enDOC)
        Dim IM As ClasseImpostazioni
        IM = currVista.IM.Clone ' aggiunto 2.1.0.1

        ' The old child and its index must be read before NuovaTab* runs, because afterwards
        ' ActiveMdiChild is read as the new tab.
        Dim Figlio As Form = Me.ActiveMdiChild
        Dim TabOLD As XtraMdiTabPage = XtraTabbedMdiManager1.Pages(Me.ActiveMdiChild)
        Dim indice As Integer = XtraTabbedMdiManager1.Pages.IndexOf(TabOLD)

        Select Case NuovaVista
            Case Enumeratori.enDOC.Calendario
                NuovaTabCAL(IM)


            Case Enumeratori.enDOC.Consultazione
                NuovaTabCON(IM)


            Case Enumeratori.enDOC.Grafico
                NuovaTabGRA(IM)


            Case Enumeratori.enDOC.Statistica
                NuovaTabSTA(IM)


            Case Enumeratori.enDOC.TopValues
                NuovaTabTOP(IM)
        End Select
        ' Worked example: tabs A, B, C with B active at index 1. The new tab D is added, giving A,
        ' B, C, D. It is moved to index 1, giving A, D, B, C. Then B is closed, giving A, D, C.
        Dim Tab As XtraMdiTabPage = XtraTabbedMdiManager1.Pages(Me.ActiveMdiChild)
        XtraTabbedMdiManager1.Pages.Remove(Tab)
        XtraTabbedMdiManager1.Pages.Insert(indice, Tab)
        Figlio.Close()
        Figlio.Dispose()
        ' Asks the tab manager to lay out its headers again after the page was moved.
        XtraTabbedMdiManager1.LayoutChanged()
    End Sub


    ''' <summary>
    ''' The page-setup dialog receives the current document kind and is disposed once it closes.
    ''' </summary>
    Private Sub cmdImpostaPagina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdImpostaPagina.ItemClick
        Dim f As New frmImpostaPagina(Fz.TipoMDICorrente)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub cmdOpzioniProgramma_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdOpzioniProgramma.ItemClick
        Dim f As New frmOpzioni
        f.ShowDialog()
    End Sub

    Private Sub cmdPreferenze_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPreferenze.ItemClick
        Dim f As New frmPreferenze
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The clicked item's name picks the mode letter passed to frmRegistrazioni: P, A, S or F for
    ''' attendance, absences, expenses or supplies.
    ''' </summary>
    Private Sub ModificaRegistrazioni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdModificaPresenze.ItemClick, cmdModificaAssenze.ItemClick, cmdModificaSpese.ItemClick, cmdModificaForniture.ItemClick

        ' inserito 2.0.7.1
        Dim f As frmRegistrazioni
        Dim Modo As String = ""

        Select Case e.Item.Name
            Case cmdModificaPresenze.Name
                Modo = "P"

            Case cmdModificaAssenze.Name
                Modo = "A"

            Case cmdModificaSpese.Name
                Modo = "S"

            Case cmdModificaForniture.Name
                Modo = "F"

        End Select
        f = New frmRegistrazioni("", Modo, Nothing)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Uses the same P, A, S, F letters as the edit handler, but opens frmAggiungiRegistrazioni
    ''' with True as its second argument.
    ''' </summary>
    Private Sub AggiungiRegistrazioni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAggiungiPresenze.ItemClick, cmdAggiungiAssenze.ItemClick, cmdAggiungiSpese.ItemClick, cmdAggiungiForniture.ItemClick

        ' inserito 2.0.7.1
        Dim f As frmAggiungiRegistrazioni
        Dim Modo As String = ""

        Select Case e.Item.Name
            Case cmdAggiungiPresenze.Name
                Modo = "P"

            Case cmdAggiungiAssenze.Name
                Modo = "A"

            Case cmdAggiungiSpese.Name
                Modo = "S"

            Case cmdAggiungiForniture.Name
                Modo = "F"

        End Select
        f = New frmAggiungiRegistrazioni(Modo, True)
        f.ShowDialog()
        f.Dispose()
    End Sub


    Private Sub cmdDuplica_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdDuplica.ItemClick
        Duplica()
    End Sub

    ''' <summary>
    ''' Opens a second tab of the same kind with a clone of the current settings, and leaves the
    ''' original tab open. Unlike CambiaVista, the new tab is not moved, so its position is wherever
    ''' NuovaTab* places it.
    ''' </summary>
    Private Sub Duplica()
        'CREA NUOVO FORM ...
        Dim IM As ClasseImpostazioni
        IM = currVista.IM.Clone ' aggiunto 2.1.0.1


        Select Case Fz.TipoMDICorrente
            Case Enumeratori.enDOC.Calendario
                NuovaTabCAL(IM)


            Case Enumeratori.enDOC.Consultazione
                NuovaTabCON(IM)


            Case Enumeratori.enDOC.Grafico
                NuovaTabGRA(IM)


            Case Enumeratori.enDOC.Statistica
                NuovaTabSTA(IM)


            Case Enumeratori.enDOC.TopValues
                NuovaTabTOP(IM)
        End Select

    End Sub


    ''' <summary>
    ''' In the new-view nav pane, "Duplicate" runs Duplica at once. "Duplicate to" opens a popup
    ''' whose items are handled by cmdDuplicaIn_ItemClick. Any other link does nothing.
    ''' </summary>
    Private Sub NavBarControlNEW_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControlNEW.LinkClicked
        Select Case e.Link.ItemName
            Case NavBarItemDuplicate.Name
                Duplica()

            Case NavBarItemDuplicateTo.Name
                PopupMenuDuplicateTo.ShowPopup(Control.MousePosition)

            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Opens the cloned settings in the chosen kind as an extra tab. Unlike CambiaVista, the source
    ''' tab stays open.
    ''' </summary>
    Private Sub cmdDuplicaIn_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdDuplicaInGRA.ItemClick, cmdDuplicaInCON.ItemClick, cmdDuplicaInTOP.ItemClick, cmdDuplicaInCAL.ItemClick, cmdDuplicaInSTA.ItemClick
        Dim IM As ClasseImpostazioni
        IM = currVista.IM.Clone ' aggiunto 2.1.0.1


        Select Case True
            Case e.Item Is cmdDuplicaInCAL
                NuovaTabCAL(IM)
            Case e.Item Is cmdDuplicaInCON
                NuovaTabCON(IM)
            Case e.Item Is cmdDuplicaInGRA
                NuovaTabGRA(IM)

            Case e.Item Is cmdDuplicaInSTA
                NuovaTabSTA(IM)

            Case e.Item Is cmdDuplicaInTOP
                NuovaTabTOP(IM)
        End Select
    End Sub

    ''' <summary>
    ''' A link in the current-view nav pane replaces the active tab with the chosen kind through
    ''' CambiaVista, in the same place in the tab strip.
    ''' </summary>
    Private Sub NavBarControlCUR_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControlCUR.LinkClicked
        Select Case e.Link.ItemName
            Case NavBarItemCAL.Name
                CambiaVista(Enumeratori.enDOC.Calendario)

            Case NavBarItemCON.Name
                CambiaVista(Enumeratori.enDOC.Consultazione)

            Case NavBarItemGRA.Name
                CambiaVista(Enumeratori.enDOC.Grafico)

            Case NavBarItemSTA.Name
                CambiaVista(Enumeratori.enDOC.Statistica)

            Case NavBarItemTOP.Name
                CambiaVista(Enumeratori.enDOC.TopValues)

        End Select
    End Sub

    ''' <summary>
    ''' Closing the main form goes through the normal form-closing path.
    ''' </summary>
    Private Sub cmdExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdExit.ItemClick
        Me.Close()
    End Sub


#End Region


#Region "RibbonControl1_ShowCustomizationMenu"
    ''' <summary>
    ''' Turns off the ribbon's right-click customization menu, so users cannot change the toolbar
    ''' layout from it.
    ''' </summary>
    Private Sub RibbonControl1_ShowCustomizationMenu(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonCustomizationMenuEventArgs) Handles RibbonControl1.ShowCustomizationMenu
        e.ShowCustomizationMenu = False
    End Sub
#End Region

#Region "Inserimento settimanali comune a PUT-ASS-SPE-FOR"

    ''' <summary>
    ''' The Tipo letters match the ones used by the edit and add handlers.
    ''' </summary>
    Private Sub cmdSettimanali_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPresenzeSettimanali.ItemClick, cmdAssenzeSettimanali.ItemClick, cmdSpeseSettimanali.ItemClick, cmdFornitureSettimanali.ItemClick
        Dim Modo As Enumeratori.enModo
        Dim Tipo As String
        ' Supplies use Center mode, while attendance, absences and expenses use Dipendenti. Case
        ' Else exits, so the form is never opened with Tipo unset.
        Select Case e.Item.Name
            Case cmdPresenzeSettimanali.Name
                Tipo = "P"
                Modo = Enumeratori.enModo.Dipendenti
            Case cmdAssenzeSettimanali.Name
                Tipo = "A"
                Modo = Enumeratori.enModo.Dipendenti
            Case cmdSpeseSettimanali.Name
                Tipo = "S"
                Modo = Enumeratori.enModo.Dipendenti
            Case cmdFornitureSettimanali.Name
                Tipo = "F"
                Modo = Enumeratori.enModo.Center
            Case Else
                Exit Sub
        End Select

        ' The weekly form opens as a modal dialog for the chosen type and mode.
        Dim f As New frmSettimanali(Tipo, Modo)
        f.ShowDialog()

    End Sub
#End Region

#Region "Aiuto"


    ''' <summary>
    ''' Each help command passes this form as the owner and a topic identifier string to Com.Aiuto.
    ''' </summary>
    Private Sub cmdAiutoSetup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAiutoSetup.ItemClick
        Com.Aiuto(Me, "100034")
    End Sub


    Private Sub cmdAiutoDataEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAiutoDataEntry.ItemClick
        Com.Aiuto(Me, "100036")
    End Sub

    Private Sub cmdAiutoReports_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAiutoReports.ItemClick
        Com.Aiuto(Me, "100038")
    End Sub

    ''' <summary>
    ''' Two ribbon items share this handler and open the same topic.
    ''' </summary>
    Private Sub cmdContents_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdContents.ItemClick, cmdContents2.ItemClick
        Com.Aiuto(Me, "10001")
    End Sub

    Private Sub cmdAbout_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAbout.ItemClick
        Dim f As New frmAbout
        f.ShowDialog()
    End Sub


    ''' <summary>
    ''' The web-page commands hand a fixed address to Com.ApriSito.
    ''' </summary>
    Private Sub cmdCalsanoHomePage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCalsanoHomePage.ItemClick
        Com.ApriSito("http://www.product.example")
    End Sub

    Private Sub cmdCalsanoAcquista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCalsanoAcquista.ItemClick
        Com.ApriSito("http://www.product.example/buynow.php")
    End Sub

    Private Sub cmdGettingStarted_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdGettingStarted.ItemClick
        ' The getting-started command is handled entirely by Com.GettingStarted.
        Com.GettingStarted()
    End Sub

    Private Sub cmdControllaAggiornamenti_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdControllaAggiornamenti.ItemClick
        ' The running assembly's version is sent as query parameters, and its revision part is
        ' left out. For example, a version with Major 3, Minor 2 and Build 15 adds
        ' major=3&minor=2&build=15 to the address.
        Dim ver As Version = My.Application.Info.Version
        Com.ApriSito("http://www.product.example/check/version.php?&major=" & ver.Major & "&minor=" & ver.Minor & "&build=" & ver.Build)
    End Sub


#End Region



End Class
