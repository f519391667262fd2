' A base view form that keeps a back-and-forward history of ClasseImpostazioni states and
' refreshes itself from the current one. Query either adds a state to arrImpostazioni or
' overwrites the current entry. It then makes that entry current in IM, syncs the ribbon, GP and
' labels through AggiornaStatoComandi, calls the overridable PostQuery hook and reloads the
' selected-items list. Indietro and Avanti move idxImpostazioni through the history and re-run
' Query without logging. Period changes, drag-drop and item removal each build a cloned state and
' pass it to Query. Series and attendance toggles edit IM in place and only refresh the commands,
' leaving the reaction to PostImposta, while helpers build OleDb parameters and open, edit or
' delete registrations by comma-separated IDs.
Imports System.Text

Public Class VistaBase
    Public IM As ClasseImpostazioni
    ''' <summary>
    ''' Held True while AggiornaStatoComandi writes control values, so cmdPresenze_EditValueChanged
    ''' ignores changes made by code. It starts True, so edit events raised before the first refresh
    ''' are ignored as well.
    ''' </summary>
    Private NoAction As Boolean = True
    Public DT As New DataTable()
    ''' <summary>
    ''' History of settings states. A logged Query appends clones here, and idxImpostazioni marks
    ''' the one in use.
    ''' </summary>
    Private arrImpostazioni As New ArrayList(100)
    ''' <summary>
    ''' Stays -1 until the first logged Query, which moves it to 0.
    ''' </summary>
    Private idxImpostazioni As Integer = -1
    Public TipoDOC As Enumeratori.enDOC
    ''' <summary>
    ''' Declared WithEvents so GP_PeriodoChanged can handle its period change event.
    ''' </summary>
    Public WithEvents GP As GestionePeriodo

#Region "METODI PUBBLICI"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Takes the starting state and view type but does not log the state; the Load handler's Query
    ''' puts it into the history. The title is upper-cased from the resource for the matching type,
    ''' and any other type leaves the designer text.
    ''' </summary>
    Public Sub New(ByVal Impostazioni As ClasseImpostazioni, ByVal TipoDOC As Enumeratori.enDOC)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.IM = Impostazioni
        Me.TipoDOC = TipoDOC

        'Header vista
        Select Case Me.TipoDOC
            Case Enumeratori.enDOC.Calendario : lblTitoloVista.Text = UCase(My.Resources.s_CALENDARIO)
            Case Enumeratori.enDOC.Consultazione : lblTitoloVista.Text = UCase(My.Resources.s_CONSULTAZIONE)
            Case Enumeratori.enDOC.Grafico : lblTitoloVista.Text = UCase(My.Resources.s_GRAFICO)
            Case Enumeratori.enDOC.Statistica : lblTitoloVista.Text = UCase(My.Resources.s_STATISTICA)
            Case Enumeratori.enDOC.TopValues : lblTitoloVista.Text = UCase(My.Resources.s_TOPVALUES)
        End Select
        'Nome serie
        cmdSeriePresenze.Caption = My.Resources.s_PRESENZE
        cmdSerieAssenze.Caption = My.Resources.s_ASSENZE
        cmdSerieSpese.Caption = My.Resources.s_SPESE
        cmdSerieForniture.Caption = My.Resources.s_FORNITURE
    End Sub

    ''' <summary>
    ''' Does nothing in the designer. Otherwise it adds the five coloured squares, builds GP, fills
    ''' the attendance combo, lays out the title and preview button, and finally runs the first
    ''' logged Query.
    ''' </summary>
    Private Sub VistaBase_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Me.DesignMode Then Exit Sub

        'Imposta icone
        With Me.ImageCollectionVISTA
            .Clear()
            .AddImage(My.Resources.img_QUADRATO_AZZURRO)
            .AddImage(My.Resources.img_QUADRATO_GIALLO)
            .AddImage(My.Resources.img_QUADRATO_ROSSO)
            .AddImage(My.Resources.img_QUADRATO_VERDE)
            .AddImage(My.Resources.img_QUADRATO_ARANCIONE)
        End With

        'Inizializzo Label
        Me.lblNessunaSelezione.Text = "No items or series selected"
        Me.GroupControl1.Visible = My.Settings.VociSelezionate
        ' GP works on a clone of the period, so edits in its editors reach IM only when
        ' GP_PeriodoChanged copies them into a new state.
        Me.GP = New GestionePeriodo(Me.IM.Periodo.Clone, Me.riRangeVista, Me.cmdRangeVista, Me.riDaA, Me.cmdDaA)

        'Carica Combo con le Presenze
        Call Fz.CaricaEnumInImageCombo(Me.riPresenze, GetType(Enumeratori.enPresenze), True)

        'PERSONALIZZAZIONE
        For i As Integer = 0 To Me.riPresenze.Items.Count - 1
            If Me.riPresenze.Items(i).Value = Enumeratori.enPresenze.Ore1 Then
                Me.riPresenze.Items(i).Description = Com.Preferenze.TipoOre1
            End If
            If Me.riPresenze.Items(i).Value = Enumeratori.enPresenze.Ore2 Then
                Me.riPresenze.Items(i).Description = Com.Preferenze.TipoOre2
            End If
            If Me.riPresenze.Items(i).Value = Enumeratori.enPresenze.Ore3 Then
                Me.riPresenze.Items(i).Description = Com.Preferenze.TipoOre3
            End If
        Next

        ' Left and right padding equal to the title and preview widths keeps the panel's content
        ' clear of those two controls, which are placed at the top corners below.
        Me.FlowLayoutPanel1.Padding = New Padding(Me.lblTitoloVista.Width, 0, Me.cmdAnteprima.Width, 0)

        'Posiziona Bottone di anteprima
        Me.cmdAnteprima.Top = 0
        ' Eight pixels in from the right edge, then anchored top-right so it keeps that spot on
        ' resize.
        Me.cmdAnteprima.Left = (Me.Width - Me.cmdAnteprima.Width - 8)
        Me.cmdAnteprima.Anchor = (AnchorStyles.Top Or AnchorStyles.Right)
        Me.cmdAnteprima.BringToFront()

        'Posiziona Etichetta del Titolo
        Me.lblTitoloVista.Top = 0
        Me.lblTitoloVista.Left = 0
        Me.lblTitoloVista.BringToFront()

        'Imposta tooltip Vista Voci Selezionate
        Me.lblVoci.lblDescrizione.Cursor = Cursors.Hand
        Me.lblVoci.ToolTipController1.SetToolTip(Me.lblVoci.lblDescrizione, "Show/Hide Selected Items panel")

        ' Logged, so the history starts with one entry and the index at 0.
        Call Query(Me.IM)
    End Sub

    ''' <summary>
    ''' The view ribbon is force-initialized before merging so its items exist at merge time. Both
    ''' pages get the same caption so the merged page shows one name.
    ''' </summary>
    Public Sub MergeRibbon(ByVal Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl, ByVal RibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage)

        Me.RibbonControlVISTA.ForceInitialize()
        RibbonPage.Text = "Current View"
        RibbonPageVISTA.Text = "Current View"
        Ribbon.MergeRibbon(Me.RibbonControlVISTA)
        Ribbon.ForceInitialize()

    End Sub

    ''' <summary>
    ''' A period change becomes a new state: IM is cloned and only its period is replaced. Query
    ''' runs with Log False, which overwrites the current entry, so a period change adds no Back
    ''' step.
    ''' </summary>
    Private Sub GP_PeriodoChanged() Handles GP.PeriodoChanged
        Dim NIM As ClasseImpostazioni = Me.IM.Clone
        NIM.Periodo = Me.GP.Periodo.Clone
        Call Query(NIM, False)
    End Sub

    ''' <summary>
    ''' With Log True, any forward history is cut off and a clone is appended. For example, with
    ''' entries 0..4 and the index at 2, Quelli = 4 - 2 = 2 removes entries 3 and 4, the clone lands
    ''' at 3 and the index moves to 3. With Log False, the current entry is replaced instead.
    ''' </summary>
    Public Sub Query(ByVal Imp As ClasseImpostazioni, Optional ByVal Log As Boolean = True)

        ' The wait form stays up across PostQuery and the list reload, and is hidden before the
        ' final command refresh.
        FM.WaitForm.Mostra()

        'Aggiungi record alla divisione serie
        If Log Then
            Dim idxUltimo As Integer = Me.arrImpostazioni.Count - 1

            If Me.idxImpostazioni < idxUltimo Then
                'Sovrascrivo lo stato delle vista successivo a quello corrent
                'Cancello lo stato successivo al correnet
                Dim Quelli As Integer = idxUltimo - idxImpostazioni
                Me.arrImpostazioni.RemoveRange(Me.idxImpostazioni + 1, Quelli)
            End If

            'Inserisco lo status dopo l'idxSelezionata
            Me.arrImpostazioni.Add(Imp.Clone)

            'Sposto idx al nuovo vuoto dentro ArrSerie
            Me.ShiftIdxSelezione(1)
        Else
            ' An overwrite needs a current entry; before the first logged Query the index is still
            ' -1.
            If Me.idxImpostazioni >= 0 Then
                Me.arrImpostazioni(Me.idxImpostazioni) = Imp.Clone
            End If
        End If

        'Set current status
        Me.IM = Me.arrImpostazioni(Me.idxImpostazioni)
        ' Called before PostQuery so hooks see the new state in the ribbon and GP, and called
        ' again after the list reload.
        Me.AggiornaStatoComandi()

        'Set form text
        Me.Text = Me.IM.Titolo

        PostQuery()
        CaricaListBox()
        FM.WaitForm.Nascondi()
        Me.AggiornaStatoComandi()
        FM.AggiornaStatoComandi()

        'EMERGENZA PER GRIDCONTROL..SE SVUOTI IL DIP CON LA TENDINA NEL RIBBON IL GRID SI BLOCCA
        FM.ElencoDIP.GridControl1.Refresh()
        FM.ElencoCEN.GridControl1.Refresh()
        FM.ElencoASS.GridControl1.Refresh()
        FM.ElencoSPE.GridControl1.Refresh()
        FM.ElencoFOR.GridControl1.Refresh()

    End Sub

    ''' <summary>
    ''' Fills the selected-items list with the rows of the current mode's table whose ID is in
    ''' Fonte.IDs. Each item is a CodiceDescrizione pairing the ID with the name from
    ''' RecuperaNomeDaID.
    ''' </summary>
    Private Sub CaricaListBox()
        Me.ListBoxControl1.Items.Clear()

        Me.ListBoxControl1.BeginUpdate()

        'Caricamento 
        Dim rr() As DataRow = Com.dtVoci(Me.IM.Modo).Select("ID IN (" & Me.IM.Fonte.IDs & ")")
        Dim cd As Strutture.CodiceDescrizione
        For Each r As DataRow In rr
            Dim Descrizione As String = Fz.RecuperaNomeDaID(CInt(r.Item("ID")), Me.IM.Modo)
            cd = New Strutture.CodiceDescrizione(CInt(r.Item("ID")), Descrizione)
            Me.ListBoxControl1.Items.Add(cd)
        Next

        Me.ListBoxControl1.EndUpdate()

        'Ordina
        Me.ListBoxControl1.SortOrder = SortOrder.Ascending
        If Me.ListBoxControl1.ItemCount > 0 Then Me.ListBoxControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Re-runs a clone of the current state with Log False, so the history neither grows nor moves.
    ''' </summary>
    Public Sub Requery()
        Dim NIM As ClasseImpostazioni = Me.IM.Clone
        Call Query(NIM, False)
    End Sub

    ''' <summary>
    ''' Empty hook called by Query once IM and the commands hold the new state, so derived views can
    ''' act on it.
    ''' </summary>
    Public Overridable Sub PostQuery()
        'Per permettere alle viste di abilitarsi di azioni successive
    End Sub

    ''' <summary>
    ''' Empty hook called after a series or attendance choice changes IM in place, with no Query
    ''' run.
    ''' </summary>
    Public Overridable Sub PostImposta()
        'Per permettere alle viste di abilitarsi di azioni successive
    End Sub

#Region "Implementazione Vista Corrente"

    ''' <summary>
    ''' Empty overridable hook; the base does nothing here.
    ''' </summary>
    Public Overridable Sub PostModificaSelezionati()
        'Per permettere alle viste di abilitarsi di azioni successive
    End Sub

    ''' <summary>
    ''' Empty overridable hook; the base does nothing here.
    ''' </summary>
    Public Overridable Sub PostCancellaSelezionati()
        'Per permettere alle viste di abilitarsi di azioni successive
    End Sub

#End Region

#End Region

#Region "METODI PRIVATI" '-------------------------------------------------------------

    ''' <summary>
    ''' Pushes IM and the history position into the ribbon, GP and labels without querying. NoAction
    ''' is True throughout, so these writes don't trigger the edit handler.
    ''' </summary>
    Private Sub AggiornaStatoComandi()

        Me.NoAction = True

        'Abilita frecce navigazione
        Me.cmdSeriePresenze.Enabled = (Me.IM.Modo = Enumeratori.enModo.Dipendenti) Or (Me.IM.Modo = Enumeratori.enModo.Center)
        Me.cmdSerieAssenze.Enabled = (Me.IM.Modo = Enumeratori.enModo.Dipendenti) Or (Me.IM.Modo = Enumeratori.enModo.Assenze)
        Me.cmdSerieSpese.Enabled = (Me.IM.Modo = Enumeratori.enModo.Dipendenti) Or (Me.IM.Modo = Enumeratori.enModo.Spese)
        Me.cmdSerieForniture.Enabled = (Me.IM.Modo = Enumeratori.enModo.Center) Or (Me.IM.Modo = Enumeratori.enModo.Forniture)

        'Setta Pulsanti SERIE in base alla selezione
        Me.cmdSeriePresenze.Down = Me.IM.Serie.Presenze And Me.cmdSeriePresenze.Enabled
        Me.cmdSerieAssenze.Down = Me.IM.Serie.Assenze And Me.cmdSerieAssenze.Enabled
        Me.cmdSerieSpese.Down = Me.IM.Serie.Spese And Me.cmdSerieSpese.Enabled
        Me.cmdSerieForniture.Down = Me.IM.Serie.Forniture And Me.cmdSerieForniture.Enabled

        'GestionePeriodo (PeriodoDa/PeriodoA/ModoPeriodo)

        Me.GP.Periodo = Me.IM.Periodo.Clone

        Me.cmdPresenze.EditValue = Me.IM.Presenze.Value
        Me.lblPresenze.Enabled = Me.IM.Serie.Presenze
        Me.cmdPresenze.Enabled = Me.IM.Serie.Presenze
        ' Back is enabled from index 1 on, and Forward while entries follow the current one; for
        ' example, index 2 of 5 entries enables both.
        Me.cmdIndietro.Enabled = Me.idxImpostazioni > 0
        Me.cmdAvanti.Enabled = Me.idxImpostazioni < Me.arrImpostazioni.Count - 1

        Me.cmdVociSelezionate.Down = Me.GroupControl1.Visible

        'Imposta Icona
        Select Case Me.IM.Modo
            ' The square shown matches the mode: Dipendenti azure, Center yellow, Assenze red,
            ' Spese green, Forniture orange.
            Case Enumeratori.enModo.Dipendenti : Me.lblVoci.lblDescrizione.Image = My.Resources.img_QUADRATO_AZZURRO
            Case Enumeratori.enModo.Center : Me.lblVoci.lblDescrizione.Image = My.Resources.img_QUADRATO_GIALLO
            Case Enumeratori.enModo.Assenze : Me.lblVoci.lblDescrizione.Image = My.Resources.img_QUADRATO_ROSSO
            Case Enumeratori.enModo.Spese : Me.lblVoci.lblDescrizione.Image = My.Resources.img_QUADRATO_VERDE
            Case Enumeratori.enModo.Forniture : Me.lblVoci.lblDescrizione.Image = My.Resources.img_QUADRATO_ARANCIONE
        End Select

        'Imposta pseudo-etichette analitiche da Impostazioni
        Me.lblVoci.TitoloDescrizione(My.Resources.s_VOCI & ":", "      " & Me.IM.SottotitoloVOCI)
        Me.lblPeriodo.TitoloDescrizione(My.Resources.s_PERIODO & ":", Me.IM.SottotitoloPERIODO)
        If Me.IM.Serie.Vuota Then
            Me.lblSerie.TitoloDescrizione(My.Resources.s_SERIE & ":", "No series selected")
        Else
            Me.lblSerie.TitoloDescrizione(My.Resources.s_SERIE & ":", Me.IM.SottotitoloSERIE)
        End If

        ' Preview needs both a non-empty source and at least one series.
        Me.cmdAnteprima.Enabled = Not Me.IM.Fonte.Vuota And (Not Me.IM.Serie.Vuota)

        Me.NoAction = False

    End Sub

    ''' <summary>
    ''' Steps back one entry and re-runs a clone of it unlogged, so the entry is overwritten with an
    ''' equal copy and the rest of the history is kept.
    ''' </summary>
    Public Sub Indietro()
        If Me.idxImpostazioni <= 0 Then Exit Sub
        'Porta idxStato al precedente
        Me.ShiftIdxSelezione(-1)
        Dim NIM As ClasseImpostazioni = CType(Me.arrImpostazioni(Me.idxImpostazioni), ClasseImpostazioni).Clone
        Call Query(NIM, False)
    End Sub

    Public Sub Avanti()
        ' Already at the last entry, so there is nothing to go forward to.
        If Me.idxImpostazioni >= Me.arrImpostazioni.Count - 1 Then Exit Sub
        'Porta idxStato sul successivo
        Me.ShiftIdxSelezione(1)
        Dim NIM As ClasseImpostazioni = CType(Me.arrImpostazioni(Me.idxImpostazioni), ClasseImpostazioni).Clone
        Call Query(NIM, False)
    End Sub

    ''' <summary>
    ''' No bounds check of its own; Indietro and Avanti check first, and the logged path of Query
    ''' calls it with 1 right after appending, landing on the new last entry.
    ''' </summary>
    Private Sub ShiftIdxSelezione(ByVal DiQuanto As Integer)
        Me.idxImpostazioni = Me.idxImpostazioni + DiQuanto
    End Sub

#End Region

#Region "Click Comandi" '--------------------------------------------------------------

#Region "Generici Drag e Drop"

    Private Sub VistaBase_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragOver
        mDragOver(sender, e)
    End Sub

    Private Sub Vista_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        mDragDrop(sender, e)
    End Sub

    ''' <summary>
    ''' Allows a copy only when the dragged data's Handle equals FM.Handle and the left button is
    ''' held; anything else shows no drop effect.
    ''' </summary>
    Public Sub mDragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim DatiDragDrop As Strutture.strDatiDragDrop = CType(e.Data.GetData(GetType(Strutture.strDatiDragDrop)), Strutture.strDatiDragDrop)

        If DatiDragDrop.Handle <> FM.Handle Then
            e.Effect = DragDropEffects.None
        ElseIf Control.MouseButtons = Windows.Forms.MouseButtons.Left Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' In the same mode, the dropped items are added to a cloned source. In a different mode, the
    ''' mode is switched and the source is replaced by the dropped items. The logged Query then runs
    ''' on FM.currVista rather than on Me.
    ''' </summary>
    Public Sub mDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim NIM As ClasseImpostazioni
        Dim DatiDragDrop As Strutture.strDatiDragDrop = CType(e.Data.GetData(GetType(Strutture.strDatiDragDrop)), Strutture.strDatiDragDrop)

        'Imposta, accodando o rimpiazzando, in base ai codici modo
        If DatiDragDrop.Elementi.Count = 0 Then Exit Sub

        NIM = Me.IM.Clone
        If DatiDragDrop.Modo = NIM.Modo Then
            NIM.Fonte.Aggiungi(NIM.Modo, DatiDragDrop.Elementi)
        Else 'Con modo diverso, abbandono tutto e imposto nuovo fonte
            NIM.Modo = DatiDragDrop.Modo
            NIM.Fonte.Sostituisci(NIM.Modo, DatiDragDrop.Elementi)
        End If
        FM.currVista.Query(NIM)
    End Sub

    ''' <summary>
    ''' The date and mode parameters read IM at call time, so they follow the state in use when the
    ''' command is built.
    ''' </summary>
    Public Function CreaParamDaData() As OleDb.OleDbParameter
        Dim Par As New OleDb.OleDbParameter
        Par.ParameterName = "DammiDaData"
        Par.DbType = DbType.Date
        Par.Value = Me.IM.Periodo.DaData
        Return Par
    End Function

    Public Function CreaParamAData() As OleDb.OleDbParameter
        Dim Par As New OleDb.OleDbParameter
        Par.ParameterName = "DammiAData"
        Par.DbType = DbType.Date
        Par.Value = Me.IM.Periodo.AData
        Return Par
    End Function

    ''' <summary>
    ''' Maps the mode to a one-letter code; a mode not listed leaves Value unset.
    ''' </summary>
    Public Function CreaParamModo() As OleDb.OleDbParameter
        Dim Par As New OleDb.OleDbParameter
        Par.ParameterName = "DammiModo"
        Par.DbType = DbType.String
        Select Case Me.IM.Modo
            Case Enumeratori.enModo.Dipendenti : Par.Value = "D"
            Case Enumeratori.enModo.Center : Par.Value = "C"
            Case Enumeratori.enModo.Assenze : Par.Value = "A"
            Case Enumeratori.enModo.Spese : Par.Value = "S"
            Case Enumeratori.enModo.Forniture : Par.Value = "F"
        End Select
        Return Par
    End Function

#End Region

    ''' <summary>
    ''' Copies the clicked button's new Down state into the matching series flag of IM. No history
    ''' entry is added and no query runs; PostImposta lets the view react.
    ''' </summary>
    Private Sub cmdSerieSelection_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSeriePresenze.ItemClick, cmdSerieAssenze.ItemClick, cmdSerieForniture.ItemClick, cmdSerieSpese.ItemClick
        'Determina quale pulsante è stato cliccato e prende il valore .DOWN
        Select Case True
            Case e.Item Is Me.cmdSeriePresenze : Me.IM.Serie.Presenze = Me.cmdSeriePresenze.Down
            Case e.Item Is Me.cmdSerieAssenze : Me.IM.Serie.Assenze = Me.cmdSerieAssenze.Down
            Case e.Item Is Me.cmdSerieSpese : Me.IM.Serie.Spese = Me.cmdSerieSpese.Down
            Case e.Item Is Me.cmdSerieForniture : Me.IM.Serie.Forniture = Me.cmdSerieForniture.Down
        End Select

        'Mostra la modifica senza eseguire la SELECT
        Me.AggiornaStatoComandi()
        Call Me.PostImposta()

    End Sub

    ''' <summary>
    ''' The NoAction check matters because AggiornaStatoComandi writes EditValue itself. The value's
    ''' text is passed to AcquisisciDaNome to update IM.Presenze.
    ''' </summary>
    Private Sub cmdPresenze_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPresenze.EditValueChanged
        If Me.NoAction Then Exit Sub
        Me.IM.Presenze.AcquisisciDaNome(Me.cmdPresenze.EditValue.ToString)
        'Mostra la modifica senza eseguire la SELECT
        Me.AggiornaStatoComandi()
        Call Me.PostImposta()
    End Sub

    Private Sub cmdIndietro_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdIndietro.ItemClick
        Me.Indietro()
    End Sub

    Private Sub cmdAvanti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAvanti.ItemClick
        Me.Avanti()
    End Sub

    ''' <summary>
    ''' The panel's visibility is stored in My.Settings, which the Load handler reads to set the
    ''' panel on start.
    ''' </summary>
    Private Sub cmdVociSelezionate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdVociSelezionate.ItemClick
        Me.GroupControl1.Visible = Not Me.GroupControl1.Visible
        My.Settings.VociSelezionate = Me.GroupControl1.Visible
        Me.AggiornaStatoComandi()
    End Sub

    ''' <summary>
    ''' A right click on an unselected item selects only that item, while a click inside a
    ''' multi-selection keeps it. The menu opens only if something is selected.
    ''' </summary>
    Private Sub ListBoxControl1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxControl1.MouseUp
        'Se è un click col tasto destro
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim ListBoxControl As DevExpress.XtraEditors.ListBoxControl = TryCast(sender, DevExpress.XtraEditors.ListBoxControl)
            Dim listBoxViewInfo As DevExpress.XtraEditors.ViewInfo.BaseListBoxViewInfo = TryCast(ListBoxControl.GetViewInfo(), DevExpress.XtraEditors.ViewInfo.BaseListBoxViewInfo)
            Dim itemInfo As DevExpress.XtraEditors.ViewInfo.BaseListBoxViewInfo.ItemInfo = listBoxViewInfo.GetItemInfoByPoint(e.Location)
            If (Not itemInfo Is Nothing) Then
                If (Not ListBoxControl.SelectedIndices.Contains(itemInfo.Index)) Then
                    ListBoxControl.SelectedIndex = itemInfo.Index
                End If
            End If

            If Me.ListBoxControl1.SelectedItems.Count > 0 Then
                Me.PopupMenuSelezionati.ShowPopup(MousePosition)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Collects the codes of the selected items, subtracts them from a cloned source, and runs a
    ''' logged Query only when the resulting IDs differ from those of FM.currVista.
    ''' </summary>
    Private Sub cmdRimuovi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdRimuovi.ItemClick
        'Prende elementi selezionati e fà nuovo fonte sottraendo gli elementi selezionati
        Dim Elementi As New ArrayList()
        For Each Elemento As Strutture.CodiceDescrizione In ListBoxControl1.SelectedItems
            Elementi.Add(Elemento.Codice)
        Next

        'Modifica NON distruttivamente il backup delle impostazioni e aggiorna
        Dim NIM As ClasseImpostazioni = Me.IM.Clone
        NIM.Fonte.Sottrai(NIM.Modo, Elementi)

        If NIM.Fonte.IDs <> FM.currVista.IM.Fonte.IDs Then
            Me.Query(NIM)
        End If

    End Sub

    ''' <summary>
    ''' Fills a new table from the adapter and joins its ID column with commas; for example, rows
    ''' with IDs 4 and 9 give "4,9". No rows give an empty string, which callers treat as no data.
    ''' </summary>
    Public Function IDsRegistrazioni(ByVal da As OleDb.OleDbDataAdapter) As String
        Dim Tabella As New DataTable
        da.Fill(Tabella)

        Dim areID As New Text.StringBuilder
        For Each r As DataRow In Tabella.Rows
            If areID.Length > 0 Then areID.Append(",")
            areID.Append(r.Item("ID").ToString)
        Next

        Return areID.ToString
    End Function

    ''' <summary>
    ''' Each series adds its own type test when on, and a test against 'X' when off. For example,
    ''' with only presences and expenses on, the filter is (Tipo='P' OR Tipo='X' OR Tipo='S' OR
    ''' Tipo='X').
    ''' </summary>
    Public Sub ModificaTutto()
        Dim sql As New Text.StringBuilder
        Dim Where_P As String = CType(IIf(Me.IM.Serie.Presenze, "Tipo='P'", "Tipo='X'"), String)
        Dim Where_A As String = CType(IIf(Me.IM.Serie.Assenze, "Tipo='A'", "Tipo='X'"), String)
        Dim Where_S As String = CType(IIf(Me.IM.Serie.Spese, "Tipo='S'", "Tipo='X'"), String)
        Dim Where_F As String = CType(IIf(Me.IM.Serie.Forniture, "Tipo='F'", "Tipo='X'"), String)
        Dim WherePrincipali As String = "(" & Where_P & " OR " & Where_A & " OR " & Where_S & " OR " & Where_F & ")"

        sql.Append("SELECT")
        sql.Append(" *")
        sql.Append(" FROM")
        sql.Append(" RegistrazioniBASE")
        sql.Append(" WHERE")
        sql.Append(WherePrincipali)

        'Pk
        sql.Append(" AND IDPrincipale IN (" & Me.IM.Fonte.IDs & ")")

        Dim da As New OleDb.OleDbDataAdapter(sql.ToString, Com.CN)
        ' OleDb binds parameters by position, so the order here, from date, to date, then mode,
        ' must match the order the query expects.
        da.SelectCommand.Parameters.AddRange(New OleDb.OleDbParameter() {Me.CreaParamDaData, Me.CreaParamAData, Me.CreaParamModo})

        Dim IDs As String = IDsRegistrazioni(da)

        'Se ci sono registrazioni visualizza form
        If IDs.Length = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("No data selected", "Calsano")
        Else
            'Usa le chiavi evidenziate per scegliere quali registrazioni modificare
            Dim FRG As New frmRegistrazioni(IDs, "", Nothing)
            FRG.ShowDialog()
            FRG.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Opens the same dialog as ModificaTutto, but with IDs supplied by the caller.
    ''' </summary>
    Public Sub ModificaSelezionati(ByVal IDs As String)

        'Se ci sono registrazioni visualizza form
        If IDs.Length = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("No data selected", "Calsano")
        Else
            'Usa le chiavi evidenziate per scegliere quali registrazioni modificare
            Dim FRG As New frmRegistrazioni(IDs, "", Nothing)
            FRG.ShowDialog()
            FRG.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the given registrations after a count-based confirmation. It returns early on empty
    ''' input, a passed trial limit, or any answer other than Yes.
    ''' </summary>
    Public Sub CancellaSelezionati(ByVal IDs As String)

        If IDs.Length = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("No data selected", "Calsano")
            Exit Sub
        End If

        'Utenze Demo..test o licenza scaduta
        If Licenza.LimiteTrialOltrepassato Then Exit Sub

        'Proponi cancellazione
        Dim areIDs() As String = Split(IDs, ",")
        ' The count comes from splitting on commas, so "4,9" asks about 2 entries.
        Dim num As Integer = areIDs.Length
        Dim Messaggio As New Text.StringBuilder
        Messaggio.Append("Are you sure you want to delete the")
        Messaggio.Append(" " & num)
        If num = 1 Then
            Messaggio.Append(" selected data entry?")
        Else
            Messaggio.Append(" selected data entries?")
        End If
        Messaggio.Append(Chr(13) & Chr(10))
        Messaggio.Append("You cannot undo this operation!")
        If DevExpress.XtraEditors.XtraMessageBox.Show(Messaggio.ToString, "Calsano", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        'Se risponde SI procedi.
        Dim IDsNumerici As New Text.StringBuilder
        ' Each part goes through CLng before the command is built, so a non-numeric part raises a
        ' conversion error and no delete runs.
        For Each idTesto As String In areIDs
            If IDsNumerici.Length > 0 Then IDsNumerici.Append(",")
            IDsNumerici.Append(CLng(idTesto).ToString)
        Next
        Dim CMD As New OleDb.OleDbCommand("Delete from Registrazioni where ID IN (" & IDsNumerici.ToString & ")", Com.CN)
        ' The colon keeps both calls under the If, so a delete that removes no rows refreshes
        ' nothing.
        If CMD.ExecuteNonQuery > 0 Then Call Com.RefreshTutto(False) : Me.AggiornaStatoComandi()

    End Sub

#End Region

#Region "Eventi Comandi" '--------------------------------------------------------------

    Private Sub cmdAnteprima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnteprima.Click
        'AZIONE SOLO SU CLICK eccezione frmPlotter
        'Mostro Stato della CalsanoVista Corrente 
        FM.cmdAnteprima.PerformClick()
    End Sub

    ''' <summary>
    ''' Clicking the items label toggles the panel through the same button as the ribbon, so the
    ''' saved setting and button state stay in step.
    ''' </summary>
    Private Sub lblVoci_DescrizioneClick() Handles lblVoci.DescrizioneClick
        Me.cmdVociSelezionate.PerformClick()
    End Sub

#End Region

End Class
