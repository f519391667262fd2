' Links a ClassePeriodo object to two ribbon editors: a range editor whose drop-down, back and
' forward buttons and popup menu pick a preset period, and a from–to editor whose button opens a
' date dialog. User actions become SetRange or SetDate calls on mPeriodo. The editors are
' refreshed by ElaboraPeriodo when mPeriodo raises PeriodoChanged, after which this class
' re-raises its own PeriodoChanged; the constructor and the Periodo setter also refresh them. The
' button tags are the keys shared by the button arrays, the ButtonPressed handler and
' ElaboraPeriodo, so the constructor must add the buttons and build the popup before its first
' ElaboraPeriodo call.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler

Public Class GestionePeriodo
    ''' <summary>
    ''' Owns the popup menu and all its items, so its single ItemClick handler receives every menu
    ''' choice.
    ''' </summary>
    Private WithEvents BarManager1 As New DevExpress.XtraBars.BarManager
    Private PopupPeriodo As PopupMenu
    Private WithEvents RibbonControl1 As RibbonControl = FM.RibbonControl1
    ''' <summary>
    ''' Declared WithEvents, so assigning a new object, as the Periodo setter does, moves the
    ''' PeriodoChanged handler onto that object.
    ''' </summary>
    Public WithEvents mPeriodo As ClassePeriodo
    Private WithEvents riRange As RepositoryItemButtonEdit
    Private WithEvents BarEditRange As BarEditItem
    Private WithEvents riDaA As RepositoryItemButtonEdit
    Private WithEvents BarEditDaA As BarEditItem

    ''' <summary>
    ''' Raised only after ElaboraPeriodo has updated both editors, so listeners see the editors
    ''' already showing the new period.
    ''' </summary>
    Public Event PeriodoChanged()

    Friend WithEvents cmdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSettimanaCorrente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMeseCorrente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdTrimestreCorrente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSemestreCorrente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnnoCorrente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSettimanaCorrenteAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMeseCorrenteAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdTrimestreCorrenteAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSemestreCorrenteAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnnoCorrenteAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSettimanaScorsa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMeseScorso As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdTrimestreScorso As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSemestreScorso As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnnoScorso As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSettimanaScorsaAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMeseScorsoAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdTrimestreScorsoAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSemestreScorsoAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnnoScorsoAdOggi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdIntervallo As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' These strings are stored in the buttons' Tag and matched in Periodo_ButtonPressed and
    ''' ElaboraPeriodo; changing one without the others breaks that match.
    ''' </summary>
    Private Const constMenu As String = "Menu"
    Private Const constIndietro As String = "Indietro"
    Private Const constAvanti As String = "Avanti"
    Private Const constIntervallo As String = "Intervallo"

    ''' <summary>
    ''' Set by every handled button press and cleared by the next MouseUp on the range editor, so a
    ''' click on a button does not also open the popup from Periodo_MouseUp.
    ''' </summary>
    Private ButtonPressed As Boolean = False
    ''' <summary>
    ''' Receives editors that already exist and replaces their buttons, so any buttons set up
    ''' elsewhere on riRange or riDaA are lost.
    ''' </summary>
    Public Sub New(ByVal Periodo As ClassePeriodo, ByVal riRange As RepositoryItemButtonEdit, ByVal BarEditRange As BarEditItem, ByVal riDaA As RepositoryItemButtonEdit, ByVal BarEditDaA As BarEditItem)
        MyBase.New()

        'Imposto il collegamento alla classe Periodo
        mPeriodo = Periodo

        'Imposto il collegamento alla RepositoryItemButtonEdit del Range
        Me.riRange = riRange

        'Imposto il collegamento al BarEditItem del Range
        Me.BarEditRange = BarEditRange
        BarManager1.Form = FM

        'Imposto il collegamento alla RepositoryItemButtonEdit della Da-A
        Me.riDaA = riDaA

        'Imposto il collegamento al BarEditItem della Da-A
        Me.BarEditDaA = BarEditDaA

        'riRange
        Me.riRange.Buttons.Clear()
        ' Clearing first keeps the collection at exactly the buttons returned here, even if the
        ' repository item already had some.
        Me.riRange.Buttons.AddRange(Bottoni1)
        ' With typing disabled, the period can change only through the buttons, the popup and the
        ' dialog; a click on the text area reaches MouseUp and opens the popup.
        Me.riRange.TextEditStyle = TextEditStyles.DisableTextEditor

        'riDaA
        Me.riDaA.Buttons.Clear()
        Me.riDaA.Buttons.AddRange(Bottoni2)
        Me.riDaA.TextEditStyle = TextEditStyles.DisableTextEditor

        'Inizializzo il menu popup
        InizializzaPopup()

        'Elaboro il Periodo
        ElaboraPeriodo()
    End Sub
    ''' <summary>
    ''' Reads and replaces the whole period object.
    ''' </summary>
    Public Property Periodo() As ClassePeriodo
        Get
            Return mPeriodo
        End Get
        Set(ByVal Value As ClassePeriodo)
            mPeriodo = Value
            ' The setter refreshes the editors but raises no PeriodoChanged, so listeners are not
            ' told about a replaced object.
            ElaboraPeriodo()
        End Set
    End Property
    ''' <summary>
    ''' Builds three buttons: drop-down (Menu), Right (Avanti) and Left (Indietro). Slots are filled
    ''' out of order (0, 2, 1), and the collection keeps array order; lookups are by tag, so
    ''' position does not matter to the handlers.
    ''' </summary>
    Public Function Bottoni1() As EditorButton()
        Dim EditorButtonArray(2) As EditorButton
        ' Standard button.
        EditorButtonArray(0) = New EditorButton()
        EditorButtonArray(0).Kind = ButtonPredefines.DropDown
        EditorButtonArray(0).Tag = constMenu
        ' Standard button.
        EditorButtonArray(2) = New EditorButton()
        EditorButtonArray(2).Kind = ButtonPredefines.Left
        EditorButtonArray(2).IsLeft = True
        EditorButtonArray(2).Tag = constIndietro
        ' Standard button.
        EditorButtonArray(1) = New EditorButton()
        EditorButtonArray(1).Kind = ButtonPredefines.Right
        EditorButtonArray(1).IsLeft = True
        EditorButtonArray(1).Tag = constAvanti

        Return EditorButtonArray
    End Function
    ''' <summary>
    ''' One Glyph button tagged Intervallo, whose caption ElaboraPeriodo overwrites with the current
    ''' from–to dates on each refresh.
    ''' </summary>
    Public Function Bottoni2() As EditorButton()
        Dim EditorButtonArray(0) As EditorButton
        ' Standard button.
        EditorButtonArray(0) = New EditorButton()
        EditorButtonArray(0).Kind = ButtonPredefines.Glyph
        EditorButtonArray(0).Appearance.ForeColor = Color.Black
        EditorButtonArray(0).Tag = constIntervallo

        Return EditorButtonArray
    End Function
    ''' <summary>
    ''' Five groups separated by BeginGroup: today with the current periods, current periods up to
    ''' today, previous periods, previous periods up to today, and the custom interval.
    ''' </summary>
    Private Sub InizializzaPopup()
        PopupPeriodo = New PopupMenu(BarManager1)
        cmdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_OGGI)
        cmdSettimanaCorrente = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SETTIMANA_CORRENTE)
        cmdMeseCorrente = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_MESE_CORRENTE)
        cmdTrimestreCorrente = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_TRIMESTRE_CORRENTE)
        cmdSemestreCorrente = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SEMESTRE_CORRENTE)
        cmdAnnoCorrente = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_ANNO_CORRENTE)
        cmdSettimanaCorrenteAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SETTIMANA_CORRENTE_AD_OGGI)
        cmdMeseCorrenteAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_MESE_CORRENTE_AD_OGGI)
        cmdTrimestreCorrenteAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_TRIMESTRE_CORRENTE_AD_OGGI)
        cmdSemestreCorrenteAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SEMESTRE_CORRENTE_AD_OGGI)
        cmdAnnoCorrenteAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_ANNO_CORRENTE_AD_OGGI)
        cmdSettimanaScorsa = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SETTIMANA_SCORSA)
        cmdMeseScorso = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_MESE_SCORSO)
        cmdTrimestreScorso = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_TRIMESTRE_SCORSO)
        cmdSemestreScorso = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SEMESTRE_SCORSO)
        cmdAnnoScorso = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_ANNO_SCORSO)
        cmdSettimanaScorsaAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SETTIMANA_SCORSA_AD_OGGI)
        cmdMeseScorsoAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_MESE_SCORSO_AD_OGGI)
        cmdTrimestreScorsoAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_TRIMESTRE_SCORSO_AD_OGGI)
        cmdSemestreScorsoAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_SEMESTRE_SCORSO_AD_OGGI)
        cmdAnnoScorsoAdOggi = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_ANNO_SCORSO_AD_OGGI)
        cmdIntervallo = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, My.Resources.s_DA & "... " & My.Resources.s_A & "...")

        PopupPeriodo.ItemLinks.Add(cmdOggi)
        PopupPeriodo.ItemLinks.Add(cmdSettimanaCorrente).BeginGroup = True
        PopupPeriodo.ItemLinks.Add(cmdMeseCorrente)
        PopupPeriodo.ItemLinks.Add(cmdTrimestreCorrente)
        PopupPeriodo.ItemLinks.Add(cmdSemestreCorrente)
        PopupPeriodo.ItemLinks.Add(cmdAnnoCorrente)

        PopupPeriodo.ItemLinks.Add(cmdSettimanaCorrenteAdOggi).BeginGroup = True
        PopupPeriodo.ItemLinks.Add(cmdMeseCorrenteAdOggi)
        PopupPeriodo.ItemLinks.Add(cmdTrimestreCorrenteAdOggi)
        PopupPeriodo.ItemLinks.Add(cmdSemestreCorrenteAdOggi)
        PopupPeriodo.ItemLinks.Add(cmdAnnoCorrenteAdOggi)

        PopupPeriodo.ItemLinks.Add(cmdSettimanaScorsa).BeginGroup = True
        PopupPeriodo.ItemLinks.Add(cmdMeseScorso)
        PopupPeriodo.ItemLinks.Add(cmdTrimestreScorso)
        PopupPeriodo.ItemLinks.Add(cmdSemestreScorso)
        PopupPeriodo.ItemLinks.Add(cmdAnnoScorso)

        PopupPeriodo.ItemLinks.Add(cmdSettimanaScorsaAdOggi).BeginGroup = True
        PopupPeriodo.ItemLinks.Add(cmdMeseScorsoAdOggi)
        PopupPeriodo.ItemLinks.Add(cmdTrimestreScorsoAdOggi)
        PopupPeriodo.ItemLinks.Add(cmdSemestreScorsoAdOggi)
        PopupPeriodo.ItemLinks.Add(cmdAnnoScorsoAdOggi)

        PopupPeriodo.ItemLinks.Add(cmdIntervallo).BeginGroup = True
    End Sub

    ''' <summary>
    ''' Maps each menu item to a SetRange call. Shift 0 means the current period and -1 the previous
    ''' one; the "up to today" items use dedicated range values for the current period, and the
    ''' third argument True for the previous one. Items not listed do nothing.
    ''' </summary>
    Private Sub BarManager_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarManager1.ItemClick
        Select Case True
            Case e.Item Is cmdOggi
                mPeriodo.SetRange(enRange.Oggi, 0)
            Case e.Item Is cmdSettimanaCorrente
                mPeriodo.SetRange(enRange.Settimana, 0)
            Case e.Item Is cmdMeseCorrente
                mPeriodo.SetRange(enRange.Mese, 0)
            Case e.Item Is cmdTrimestreCorrente
                mPeriodo.SetRange(enRange.Trimestre, 0)
            Case e.Item Is cmdSemestreCorrente
                mPeriodo.SetRange(enRange.Semestre, 0)
            Case e.Item Is cmdAnnoCorrente
                mPeriodo.SetRange(enRange.Anno, 0)

            Case e.Item Is cmdSettimanaCorrenteAdOggi
                mPeriodo.SetRange(enRange.SettimanaCorrenteAdOggi, 0)
            Case e.Item Is cmdMeseCorrenteAdOggi
                mPeriodo.SetRange(enRange.MeseCorrenteAdOggi, 0)
            Case e.Item Is cmdTrimestreCorrenteAdOggi
                mPeriodo.SetRange(enRange.TrimestreCorrenteAdOggi, 0)
            Case e.Item Is cmdSemestreCorrenteAdOggi
                mPeriodo.SetRange(enRange.SemestreCorrenteAdOggi, 0)
            Case e.Item Is cmdAnnoCorrenteAdOggi
                mPeriodo.SetRange(enRange.AnnoCorrenteAdOggi, 0)

            Case e.Item Is cmdSettimanaScorsa
                mPeriodo.SetRange(enRange.Settimana, -1)
            Case e.Item Is cmdMeseScorso
                mPeriodo.SetRange(enRange.Mese, -1)
            Case e.Item Is cmdTrimestreScorso
                mPeriodo.SetRange(enRange.Trimestre, -1)
            Case e.Item Is cmdSemestreScorso
                mPeriodo.SetRange(enRange.Semestre, -1)
            Case e.Item Is cmdAnnoScorso
                mPeriodo.SetRange(enRange.Anno, -1)

            Case e.Item Is cmdSettimanaScorsaAdOggi
                mPeriodo.SetRange(enRange.Settimana, -1, True)
            Case e.Item Is cmdMeseScorsoAdOggi
                mPeriodo.SetRange(enRange.Mese, -1, True)
            Case e.Item Is cmdTrimestreScorsoAdOggi
                mPeriodo.SetRange(enRange.Trimestre, -1, True)
            Case e.Item Is cmdSemestreScorsoAdOggi
                mPeriodo.SetRange(enRange.Semestre, -1, True)
            Case e.Item Is cmdAnnoScorsoAdOggi
                mPeriodo.SetRange(enRange.Anno, -1, True)
            Case e.Item Is cmdIntervallo
                ChiediDate()
        End Select
    End Sub
    ''' <summary>
    ''' Shared by both editors; the tag, not the editor, picks the action, so the from–to button
    ''' also sets ButtonPressed.
    ''' </summary>
    Private Sub Periodo_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles riRange.ButtonPressed, riDaA.ButtonPressed
        Select Case e.Button.Tag
            Case constMenu
                ButtonPressed = True
                ShowPopupPeriodo(sender)
            Case constIndietro
                ButtonPressed = True
                ' Steps the same range kind by one unit, keeping the up-to-today setting. Example:
                ' previous month (Mese, shift -1) becomes Mese, shift -2; Avanti from there
                ' returns to -1. The period is read through the Periodo property, which returns
                ' mPeriodo.
                mPeriodo.SetRange(Periodo.Range, Periodo.Shift - 1, Periodo.AdOggi)
            Case constAvanti
                ButtonPressed = True
                mPeriodo.SetRange(Periodo.Range, Periodo.Shift + 1, Periodo.AdOggi)
            Case constIntervallo
                ButtonPressed = True
                ChiediDate()
        End Select


    End Sub
    ''' <summary>
    ''' Handles only the range editor. A plain click on its text opens the popup, while the MouseUp
    ''' that follows a button press is skipped, and the flag is reset either way.
    ''' </summary>
    Private Sub Periodo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles riRange.MouseUp
        If Not ButtonPressed Then
            ShowPopupPeriodo(sender)
        End If
        ButtonPressed = False

    End Sub
    Private Sub ShowPopupPeriodo(ByVal sender As Object)
        ' Shows the menu just below the editor, at its bottom-left corner converted to screen
        ' coordinates; sender must be a Control or DirectCast throws.
        PopupPeriodo.ShowPopup(DirectCast(sender, System.Windows.Forms.Control).PointToScreen(New Point(0, DirectCast(sender, System.Windows.Forms.Control).Height)))
    End Sub
    Private Sub ElaboraPeriodo()
        ' While the range editor is open, the new name must go into that editor, because writing the
        ' item's EditValue would not show in it. DirectCast throws if the open editor is not a
        ' ButtonEdit.
        If FM.RibbonControl1.Manager.ActiveEditor Is Nothing OrElse FM.RibbonControl1.Manager.ActiveEditItemLink Is Nothing OrElse FM.RibbonControl1.Manager.ActiveEditItemLink.Item IsNot BarEditRange Then
            BarEditRange.EditValue = mPeriodo.NomePeriodo
        Else
            DirectCast(FM.RibbonControl1.Manager.ActiveEditor, DevExpress.XtraEditors.ButtonEdit).EditValue = mPeriodo.NomePeriodo
        End If

        ' The editors share these collections with their repository items, so changes made through
        ' them show in the editors.
        Dim BottoniRange As EditorButtonCollection = riRange.Buttons
        Dim BottoniDaA As EditorButtonCollection = riDaA.Buttons
        ' The caption joins the two dates with "&", so their text follows the current culture's
        ' date format.
        Fz.BottoneByTag(BottoniDaA, constIntervallo).Caption = mPeriodo.DaData & " - " & mPeriodo.AData
        ' A custom interval has no unit to step by, so back and forward are disabled while Range
        ' is Intervallo and enabled for every other range.
        Fz.BottoneByTag(BottoniRange, constIndietro).Enabled = Not (mPeriodo.Range = enRange.Intervallo)
        Fz.BottoneByTag(BottoniRange, constAvanti).Enabled = Not (mPeriodo.Range = enRange.Intervallo)
    End Sub

    ''' <summary>
    ''' Refresh comes before the event so handlers of this class's event already find the editors up
    ''' to date.
    ''' </summary>
    Private Sub Periodo_PeriodoChanged() Handles mPeriodo.PeriodoChanged
        ElaboraPeriodo()
        RaiseEvent PeriodoChanged()
    End Sub
    ''' <summary>
    ''' Opens the dialog prefilled with the current dates; only OK calls SetDate, so cancelling
    ''' leaves the period unchanged. Using disposes the form once the dates have been read.
    ''' </summary>
    Private Sub ChiediDate()

        Using objFrmDaA As New frmDaA(mPeriodo.DaData, mPeriodo.AData)
            If objFrmDaA.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Both values go through CDate, so each editor value must be convertible to a date
                ' or this line throws.
                mPeriodo.SetDate(CDate(objFrmDaA.dxDaData.EditValue), CDate(objFrmDaA.dxAData.EditValue))
            End If
        End Using
    End Sub
End Class
