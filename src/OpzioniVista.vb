''
' CLASSE
'''''''''''''''''''''''''''
' ClasseOpzioniSETTIMANA
'''''''''''''''''''''''''''
''
Public Class ClasseOpzioniSETTIMANA
    ''' <summary>
    ''' Each option starts from the value last stored in My.Settings. Because every setter below
    ''' writes back to the same settings entry, a new instance created later in the same run starts
    ''' from the most recent values set on any earlier instance.
    ''' </summary>
    Public Sub New()
        mRaggruppato = My.Settings.SETT_Raggruppato
        mMostraAttivi = My.Settings.SETT_MostraAttivi
        mMostraSabato = My.Settings.SETT_MostraSabato
        mMostraDomenica = My.Settings.SETT_MostraDomenica
        mOre1 = My.Settings.SETT_Ore1
        mOre2 = My.Settings.SETT_Ore2
        mOre3 = My.Settings.SETT_Ore3
    End Sub

    Private mRaggruppato As Boolean
    ''' <summary>
    ''' Unlike the other options, this one is a String rather than a Boolean. It is passed through
    ''' to and from SETT_MostraAttivi unchanged, with no check on its content.
    ''' </summary>
    Private mMostraAttivi As String
    Private mMostraSabato As Boolean
    Private mMostraDomenica As Boolean
    Private mOre1 As Boolean
    Private mOre2 As Boolean
    Private mOre3 As Boolean


    ''' <summary>
    ''' Every property in this class follows the same pattern: the getter returns the field, and the
    ''' setter updates both the field and the matching My.Settings entry. The in-memory copy and the
    ''' stored setting therefore never differ after an assignment.
    ''' </summary>
    Public Property MostraAttivi() As String
        Get
            Return mMostraAttivi
        End Get
        Set(ByVal value As String)
            mMostraAttivi = value
            My.Settings.SETT_MostraAttivi = value
        End Set
    End Property
    Public Property MostraSabato() As Boolean
        Get
            Return mMostraSabato
        End Get
        Set(ByVal value As Boolean)
            mMostraSabato = value
            My.Settings.SETT_MostraSabato = value
        End Set
    End Property
    Public Property MostraDomenica() As Boolean
        Get
            Return mMostraDomenica
        End Get
        Set(ByVal value As Boolean)
            mMostraDomenica = value
            My.Settings.SETT_MostraDomenica = value
        End Set
    End Property
    Public Property Raggruppato() As Boolean
        Get
            Return mRaggruppato
        End Get
        Set(ByVal value As Boolean)
            mRaggruppato = value
            My.Settings.SETT_Raggruppato = value
        End Set
    End Property

    ''' <summary>
    ''' Ore1, Ore2 and Ore3 are three independent flags, each kept in step with its own SETT_Ore
    ''' setting. The class places no rule on how they combine; all, some or none may be true.
    ''' </summary>
    Public Property Ore1() As Boolean
        Get
            Return mOre1
        End Get
        Set(ByVal value As Boolean)
            mOre1 = value
            My.Settings.SETT_Ore1 = value
        End Set
    End Property

    Public Property Ore2() As Boolean
        Get
            Return mOre2
        End Get
        Set(ByVal value As Boolean)
            mOre2 = value
            My.Settings.SETT_Ore2 = value
        End Set
    End Property

    Public Property Ore3() As Boolean
        Get
            Return mOre3
        End Get
        Set(ByVal value As Boolean)
            mOre3 = value
            My.Settings.SETT_Ore3 = value
        End Set
    End Property

End Class
''
' CLASSE
'''''''''''''''''''''''''
' ClasseOpzioniSTA
'''''''''''''''''''''''''
''
Public Class ClasseOpzioniSTA
    ''' <summary>
    ''' Loads the grouping interval and the two display flags from the STA_ settings. A freshly
    ''' constructed instance reflects whatever was last written through any instance's setters.
    ''' </summary>
    Public Sub New()
        mGroupInterval = My.Settings.STA_GroupInterval
        mDettagliata = My.Settings.STA_Dettagliata
        mSubTotali = My.Settings.STA_SubTotali
    End Sub

    Private mGroupInterval As DevExpress.XtraPivotGrid.PivotGroupInterval
    Private mDettagliata As Boolean
    Private mSubTotali As Boolean

    ''' <summary>
    ''' The value is a DevExpress pivot grid grouping interval. It is stored in settings as that
    ''' enum type, so any member of PivotGroupInterval round-trips unchanged.
    ''' </summary>
    Public Property GroupInterval() As DevExpress.XtraPivotGrid.PivotGroupInterval
        Get
            Return mGroupInterval
        End Get
        Set(ByVal value As DevExpress.XtraPivotGrid.PivotGroupInterval)
            mGroupInterval = value
            My.Settings.STA_GroupInterval = value
        End Set
    End Property

    Public Property Dettagliata() As Boolean
        Get
            Return mDettagliata
        End Get
        Set(ByVal value As Boolean)
            mDettagliata = value
            My.Settings.STA_Dettagliata = value
        End Set
    End Property
    Public Property SubTotali() As Boolean
        Get
            Return mSubTotali
        End Get
        Set(ByVal value As Boolean)
            mSubTotali = value
            My.Settings.STA_SubTotali = value
        End Set
    End Property

    ''' <summary>
    ''' Copies the three options by assigning through the public setters. Each assignment therefore
    ''' also rewrites the corresponding STA_ setting, although the value written equals the source
    ''' instance's value.
    ''' </summary>
    Public Function Clone() As ClasseOpzioniSTA
        ' The constructor first fills the copy from My.Settings. The three assignments that follow
        ' then overwrite those values with this instance's own values.
        Dim good As New ClasseOpzioniSTA
        good.GroupInterval = Me.GroupInterval
        good.Dettagliata = Me.Dettagliata
        good.SubTotali = Me.SubTotali

        Return good
    End Function
End Class
''
' CLASSE
''''''''''''''''''''''''''
' ClasseOpzioniVOCI
''''''''''''''''''''''''''
''
Public Class ClasseOpzioniVOCI
    ''' <summary>
    ''' The mode chosen here decides which family of VOCI_ settings the instance reads and writes
    ''' for its whole life. Only the Dipendenti and Center modes load a Mostra value. A mode not
    ''' listed in the Select leaves every field at its default: an empty Mostra and False flags.
    ''' </summary>
    Public Sub New(ByVal QualeModo As Enumeratori.enModo)
        mModo = QualeModo
        Select Case QualeModo
            Case enModo.Dipendenti
                mRaggruppato = My.Settings.VOCI_RaggruppatoDIP
                mDescrizione = My.Settings.VOCI_DescrizioneDIP
                mMostra = My.Settings.VOCI_MostraDIP
            Case enModo.Center
                mRaggruppato = My.Settings.VOCI_RaggruppatoCEN
                mDescrizione = My.Settings.VOCI_DescrizioneCEN
                mMostra = My.Settings.VOCI_MostraCEN
            ' For Assenze, Spese and Forniture no Mostra setting is read, so Mostra stays at its
            ' initial empty string.
            Case enModo.Assenze
                mRaggruppato = My.Settings.VOCI_RaggruppatoASS
                mDescrizione = My.Settings.VOCI_DescrizioneASS

            Case enModo.Spese
                mRaggruppato = My.Settings.VOCI_RaggruppatoSPE
                mDescrizione = My.Settings.VOCI_DescrizioneSPE

            Case enModo.Forniture
                mRaggruppato = My.Settings.VOCI_RaggruppatoFOR
                mDescrizione = My.Settings.VOCI_DescrizioneFOR
        End Select

    End Sub
    Private mMostra As String = ""
    Private mRaggruppato As Boolean
    Private mDescrizione As Boolean
    ''' <summary>
    ''' Set once by the constructor and never changed afterwards. It selects the settings keys in
    ''' every setter below.
    ''' </summary>
    Private mModo As enModo


    ''' <summary>
    ''' The setter always stores the value in the field, but persists it only in Dipendenti or
    ''' Center mode. In other modes, a value set here is kept only for this instance's lifetime.
    ''' </summary>
    Public Property Mostra() As String
        Get
            Return mMostra
        End Get
        Set(ByVal value As String)
            mMostra = value
            If mModo = enModo.Dipendenti Then My.Settings.VOCI_MostraDIP = value
            If mModo = enModo.Center Then My.Settings.VOCI_MostraCEN = value
        End Set
    End Property

    Public Property Descrizione() As Boolean
        Get
            Return mDescrizione
        End Get
        Set(ByVal value As Boolean)
            mDescrizione = value
            ' Unlike Mostra, Descrizione is persisted in all five modes, each to its own settings
            ' key.
            Select Case mModo
                Case enModo.Dipendenti
                    My.Settings.VOCI_DescrizioneDIP = value
                Case enModo.Center
                    My.Settings.VOCI_DescrizioneCEN = value
                Case enModo.Assenze
                    My.Settings.VOCI_DescrizioneASS = value
                Case enModo.Spese
                    My.Settings.VOCI_DescrizioneSPE = value
                Case enModo.Forniture
                    My.Settings.VOCI_DescrizioneFOR = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Mirrors Descrizione. The field always takes the value, and the setting written depends on
    ''' mModo.
    ''' </summary>
    Public Property Raggruppato() As Boolean
        Get
            Return mRaggruppato
        End Get
        Set(ByVal value As Boolean)
            mRaggruppato = value
            Select Case mModo
                Case enModo.Dipendenti
                    My.Settings.VOCI_RaggruppatoDIP = value
                Case enModo.Center
                    My.Settings.VOCI_RaggruppatoCEN = value
                Case enModo.Assenze
                    My.Settings.VOCI_RaggruppatoASS = value
                Case enModo.Spese
                    My.Settings.VOCI_RaggruppatoSPE = value
                Case enModo.Forniture
                    My.Settings.VOCI_RaggruppatoFOR = value
            End Select
        End Set
    End Property


End Class
''
' CLASSE
''''''''''''''''''''''''''
' ClassePeriodo
''''''''''''''''''''''''''
''
Public Class ClassePeriodo
    ''' <summary>
    ''' Starts as a one-day custom interval on today's date, named with the generic from/to label.
    ''' The PeriodoChanged event raised during construction reaches no handler, because none can be
    ''' attached before the constructor returns.
    ''' </summary>
    Sub New()
        SetDate(Date.Today, Date.Today)
    End Sub

    ''' <summary>
    ''' Builds a custom interval from the given dates. No check is made that DaData precedes AData.
    ''' </summary>
    Sub New(ByVal DaData As Date, ByVal AData As Date)
        SetDate(DaData, AData)
    End Sub

    ''' <summary>
    ''' Builds a preset period with no shift and without clipping to today. For example, Mese run in
    ''' March 2024 gives 1 to 31 March 2024.
    ''' </summary>
    Sub New(ByVal Range As enRange)
        SetRange(Range, 0, False)
    End Sub


    ''' <summary>
    ''' Copies the fields directly rather than calling SetRange or SetDate. The clone therefore
    ''' keeps the original's dates and name even if today has since changed, and raising
    ''' PeriodoChanged is skipped.
    ''' </summary>
    Public Function Clone() As ClassePeriodo
        Dim good As New ClassePeriodo
        good.mRange = Me.mRange
        good.mDaData = Me.mDaData
        good.mAData = Me.mAData
        good.mShift = Me.mShift
        good.mAdOggi = Me.mAdOggi
        good.mNomePeriodo = Me.mNomePeriodo

        Return good
    End Function

    ''' <summary>
    ''' Range, shift and clipping flag are assigned first, so the Range check below sees the saved
    ''' range. Only a custom interval reuses the saved dates. Every preset range is recomputed
    ''' relative to today, so the stored DaData and AData are ignored for it.
    ''' </summary>
    Public Sub CaricaDaSettings()
        mRange = My.Settings.PERIODO_Range
        mShift = My.Settings.PERIODO_Shift
        mAdOggi = My.Settings.PERIODO_AdOggi

        If Me.Range = enRange.Intervallo Then
            ' SetDate forces the shift back to 0 and the clipping flag back to False, overriding
            ' the two values just loaded.
            SetDate(My.Settings.PERIODO_DaData, My.Settings.PERIODO_AData)
        Else
            SetRange(My.Settings.PERIODO_Range, My.Settings.PERIODO_Shift, mAdOggi)
        End If

    End Sub

    ''' <summary>
    ''' Saves the dates even for preset ranges. They are read back only when the saved range is
    ''' Intervallo.
    ''' </summary>
    Public Sub SalvaNeiSettings()
        My.Settings.PERIODO_Range = Me.Range
        My.Settings.PERIODO_Shift = Me.Shift
        My.Settings.PERIODO_AdOggi = Me.AdOggi
        My.Settings.PERIODO_DaData = Me.DaData
        My.Settings.PERIODO_AData = Me.AData
    End Sub

    Private mNomePeriodo As String
    ReadOnly Property NomePeriodo() As String
        Get
            Return mNomePeriodo
        End Get
    End Property

    ''' <summary>
    ''' Stores the inputs, recomputes dates and name through Calcola, and only then raises
    ''' PeriodoChanged. Handlers therefore always observe the updated DaData, AData and NomePeriodo.
    ''' </summary>
    Public Sub SetRange(ByVal Range As enRange, ByVal Shift As Integer, Optional ByVal AdOggi As Boolean = False)
        mRange = Range
        mShift = Shift
        mAdOggi = AdOggi
        Calcola()
        RaiseEvent PeriodoChanged()
    End Sub
    ''' <summary>
    ''' The dates must be stored before SetRange runs. Calcola's Intervallo branch leaves both dates
    ''' untouched, and a zero shift with AdOggi False skips both later adjustments.
    ''' </summary>
    Public Sub SetDate(ByVal DaData As Date, ByVal AData As Date)
        mDaData = DaData
        mAData = AData
        SetRange(enRange.Intervallo, 0, False)
    End Sub

    ''' <summary>
    ''' Counts calendar-day boundaries from start to end. A single day gives 0, a Monday-to-Sunday
    ''' week gives 6, and an end date earlier than the start gives a negative result.
    ''' </summary>
    Public Function DifferenzaGiorni() As Long
        Return DateDiff(DateInterval.Day, mDaData, mAData)
    End Function

    Private mRange As Calsano.Enumeratori.enRange
    Private mDaData As Date
    Private mAData As Date
    Private mShift As Integer
    Private mAdOggi As Boolean

    ReadOnly Property DaData() As Date
        Get
            Return mDaData
        End Get
    End Property


    ReadOnly Property AData() As Date
        Get
            Return mAData
        End Get
    End Property

    ReadOnly Property Shift() As Integer
        Get
            Return mShift
        End Get
    End Property
    ReadOnly Property AdOggi() As Boolean
        Get
            Return mAdOggi
        End Get
    End Property

    ReadOnly Property Range() As Calsano.Enumeratori.enRange
        Get
            Return mRange
        End Get
    End Property
    Public Event PeriodoChanged()

    ''' <summary>
    ''' Delegates to Fz.InizioSettimana, so this method adopts that helper's definition of where a
    ''' week begins.
    ''' </summary>
    Public Function DaDataInizioSettimana() As Date
        Return Calsano.Fz.InizioSettimana(mDaData)
    End Function

    ''' <summary>
    ''' Takes the start of the week containing AData and adds 6 days, giving the last day of that
    ''' seven-day week.
    ''' </summary>
    Public Function ADataFineSettimana() As Date
        Return Calsano.Fz.InizioSettimana(mAData).AddDays(6)
    End Function

    Public Function DaDataInizioMese() As Date
        Return DateSerial(mDaData.Year, mDaData.Month, 1)
    End Function

    Public Function ADataFineMese() As Date
        Dim inizioMese As Date = DateSerial(mAData.Year, mAData.Month, 1)
        ' Adds the month's length minus one to its first day. For example, AData 10 Feb 2024 gives
        ' 1 Feb plus 28 days, which is 29 Feb 2024.
        Return DateAdd(DateInterval.Day, DateTime.DaysInMonth(inizioMese.Year, inizioMese.Month) - 1, inizioMese)
    End Function

    ''' <summary>
    ''' Works in three stages. First it sets a base period around today according to mRange. Next, a
    ''' non-zero mShift moves that period by whole units and renames it. Finally, when mAdOggi is
    ''' set, the end date is clipped to today. The stages depend on the first stage always leaving
    ''' DaData on the first day of the unit.
    ''' </summary>
    Private Sub Calcola()
        Dim appo As Integer
        Dim stranno As Integer
        Dim oggi As Date = Date.Today

        Select Case mRange
            Case enRange.Oggi
                mDaData = oggi
                mAData = oggi
                mNomePeriodo = My.Resources.s_OGGI

            Case enRange.Settimana
                mDaData = Calsano.Fz.InizioSettimana(oggi)
                mAData = DateAdd(DateInterval.Day, 6, mDaData)
                mNomePeriodo = My.Resources.s_SETTIMANA_CORRENTE

            Case enRange.SettimanaCorrenteAdOggi
                mDaData = Calsano.Fz.InizioSettimana(oggi)
                mAData = oggi
                mNomePeriodo = My.Resources.s_SETTIMANA_CORRENTE_AD_OGGI

            Case enRange.Mese
                mDaData = DateSerial(oggi.Year, oggi.Month, 1)
                mAData = DateAdd(DateInterval.Day, DateTime.DaysInMonth(mDaData.Year, mDaData.Month) - 1, mDaData)
                mNomePeriodo = My.Resources.s_MESE_CORRENTE

            Case enRange.MeseCorrenteAdOggi
                mDaData = DateSerial(oggi.Year, oggi.Month, 1)
                mAData = oggi
                mNomePeriodo = My.Resources.s_MESE_CORRENTE_AD_OGGI

            ' Picks the calendar quarter that contains today. For example, any day in May gives 1
            ' April to 30 June.
            Case enRange.Trimestre
                Select Case oggi.Month
                    Case 1 To 3
                        mDaData = DateSerial(oggi.Year, 1, 1)
                        mAData = DateSerial(oggi.Year, 3, 31)
                    Case 4 To 6
                        mDaData = DateSerial(oggi.Year, 4, 1)
                        mAData = DateSerial(oggi.Year, 6, 30)
                    Case 7 To 9
                        mDaData = DateSerial(oggi.Year, 7, 1)
                        mAData = DateSerial(oggi.Year, 9, 30)
                    Case 10 To 12
                        mDaData = DateSerial(oggi.Year, 10, 1)
                        mAData = DateSerial(oggi.Year, 12, 31)
                End Select
                mNomePeriodo = My.Resources.s_TRIMESTRE_CORRENTE

            Case enRange.TrimestreCorrenteAdOggi
                Select Case oggi.Month
                    Case 1 To 3
                        mDaData = DateSerial(oggi.Year, 1, 1)
                        mAData = oggi
                    Case 4 To 6
                        mDaData = DateSerial(oggi.Year, 4, 1)
                        mAData = oggi
                    Case 7 To 9
                        mDaData = DateSerial(oggi.Year, 7, 1)
                        mAData = oggi
                    Case 10 To 12
                        mDaData = DateSerial(oggi.Year, 10, 1)
                        mAData = oggi
                End Select
                mNomePeriodo = My.Resources.s_TRIMESTRE_CORRENTE_AD_OGGI

            Case enRange.Semestre
                Select Case oggi.Month
                    Case 1 To 6
                        mDaData = DateSerial(oggi.Year, 1, 1)
                        mAData = DateSerial(oggi.Year, 6, 30)
                    Case 7 To 12
                        mDaData = DateSerial(oggi.Year, 7, 1)
                        mAData = DateSerial(oggi.Year, 12, 31)
                End Select
                mNomePeriodo = My.Resources.s_SEMESTRE_CORRENTE

            Case enRange.SemestreCorrenteAdOggi
                Select Case oggi.Month
                    Case 1 To 6
                        mDaData = DateSerial(oggi.Year, 1, 1)
                        mAData = oggi
                    Case 7 To 12
                        mDaData = DateSerial(oggi.Year, 7, 1)
                        mAData = oggi
                End Select
                mNomePeriodo = My.Resources.s_SEMESTRE_CORRENTE_AD_OGGI

            Case enRange.Anno
                mDaData = DateSerial(oggi.Year, 1, 1)
                mAData = DateSerial(oggi.Year, 12, 31)
                mNomePeriodo = My.Resources.s_ANNO_CORRENTE

            Case enRange.AnnoCorrenteAdOggi
                mDaData = DateSerial(oggi.Year, 1, 1)
                mAData = oggi
                mNomePeriodo = My.Resources.s_ANNO_CORRENTE_AD_OGGI


            ' A custom interval keeps whatever dates SetDate stored. The name is just the generic
            ' label built from the s_DA and s_A resources.
            Case enRange.Intervallo
                mNomePeriodo = My.Resources.s_DA & "... " & My.Resources.s_A & "..."

        End Select


        'SHIFT
        If mShift <> 0 Then

            ' The "to date" range variants share a branch with their full-period counterparts.
            ' Here AData is always recomputed as the full period's end, so any clipping comes only
            ' from mAdOggi afterwards.
            Select Case mRange

                Case enRange.Oggi
                    ' Moves today by mShift days. For example, -1 gives yesterday as both start
                    ' and end. The name falls back to the generic from/to label.
                    mDaData = oggi.AddDays(mShift)
                    mAData = oggi.AddDays(mShift)
                    mNomePeriodo = My.Resources.s_DA & "... " & My.Resources.s_A & "..."

                Case enRange.Settimana, enRange.SettimanaCorrenteAdOggi
                    ' Moves the week start by mShift weeks. The end is then always six days later,
                    ' even for SettimanaCorrenteAdOggi.
                    mDaData = DateAdd(DateInterval.WeekOfYear, mShift, mDaData)
                    mAData = DateAdd(DateInterval.Day, 6, mDaData)

                    ' When the week counts as number 1, the label uses the year of its last day. A
                    ' week that starts in late December but counts as week 1 is therefore labelled
                    ' with the new year.
                    appo = NumeroSettimana(mDaData)
                    If appo = 1 Then
                        stranno = mAData.Year
                    Else
                        stranno = DaData.Year
                    End If
                    mNomePeriodo = My.Resources.s_SETTIMANA & " " & Calsano.Fz.NumeroSettimana(mDaData) & " (" & stranno & ")"

                Case enRange.Mese, enRange.MeseCorrenteAdOggi
                    ' DaData is the 1st at this point, so adding months stays on the 1st. For
                    ' example, -1 in March 2024 gives 1 to 29 February 2024.
                    mDaData = DateAdd(DateInterval.Month, mShift, mDaData)
                    mAData = DateAdd(DateInterval.Day, DateTime.DaysInMonth(DaData.Year, mDaData.Month) - 1, mDaData)
                    ' With mAdOggi set, the month name comes from the fixed English list.
                    ' Otherwise "MMMM" uses the current culture's month name.
                    If mAdOggi Then
                        Dim sMese As String = ""
                        Select Case mDaData.Month
                            Case 1 : sMese = "January"
                            Case 2 : sMese = "February"
                            Case 3 : sMese = "March"
                            Case 4 : sMese = "April"
                            Case 5 : sMese = "May"
                            Case 6 : sMese = "June"
                            Case 7 : sMese = "July"
                            Case 8 : sMese = "August"
                            Case 9 : sMese = "September"
                            Case 10 : sMese = "October"
                            Case 11 : sMese = "November"
                            Case 12 : sMese = "December"
                        End Select

                        mNomePeriodo = sMese & " " & mDaData.ToString("yyyy")
                    Else
                        mNomePeriodo = mDaData.ToString("MMMM yyyy")
                    End If

                Case enRange.Trimestre, enRange.TrimestreCorrenteAdOggi
                    ' The end is the start plus three months, minus one day. For example, shifting
                    ' May 2024 by -1 gives 1 January to 31 March, named quarter 1 (2024).
                    mDaData = DateAdd(DateInterval.Quarter, mShift, mDaData)
                    mAData = DateAdd(DateInterval.Month, 3, mDaData)
                    mAData = DateAdd(DateInterval.Day, -1, mAData)
                    mNomePeriodo = My.Resources.s_TRIMESTRE & " " & DatePart(DateInterval.Quarter, mDaData) & " (" & mDaData.Year & ")"

                Case enRange.Semestre, enRange.SemestreCorrenteAdOggi
                    ' Each shift step is two quarters, which is six months. The half-year number
                    ' is 1 when the start month is before July and 2 otherwise.
                    mDaData = DateAdd(DateInterval.Quarter, mShift * 2, mDaData)
                    mAData = DateAdd(DateInterval.Month, 6, mDaData)
                    mAData = DateAdd(DateInterval.Day, -1, mAData)
                    mNomePeriodo = My.Resources.s_SEMESTRE & " " & IIf(mDaData.Month < 7, "1", "2") & " (" & mDaData.Year & ")"

                Case enRange.Anno, enRange.AnnoCorrenteAdOggi
                    ' The start stays on 1 January, and the end is set to 31 December of the
                    ' shifted year.
                    mDaData = DateAdd(DateInterval.Year, mShift, mDaData)
                    mAData = DateSerial(mDaData.Year, 12, 31)
                    mNomePeriodo = My.Resources.s_ANNO & " " & mDaData.Year

            End Select
        End If

        ' Clips only when the period began before today. For example, the current month with
        ' mAdOggi ends today and gains " to Date", while a period shifted into the future is left
        ' whole. This step runs after any shift.
        If mAdOggi Then
            If mDaData < oggi Then
                mAData = oggi
                mNomePeriodo &= " to Date"
            End If
        End If
    End Sub

End Class
''
' CLASSE
''''''''''''''''''''''''''''''''
' ClassePreferenze
''''''''''''''''''''''''''''''''
''
Public Class ClassePreferenze
    Sub New()
    End Sub

    ''' <summary>
    ''' These defaults are public fields that callers can overwrite. The properties below return
    ''' whatever value these fields hold at the moment of failure.
    ''' </summary>
    Public def_SimboloValuta As String = Fz.SimboloValuta
    Public def_SimboloOre As String = "hrs"
    Public def_TipoOre1 As String = My.Resources.s_DEFAULT_TIPO_ORE_1
    Public def_TipoOre2 As String = My.Resources.s_DEFAULT_TIPO_ORE_2
    Public def_TipoOre3 As String = My.Resources.s_DEFAULT_TIPO_ORE_3


    ReadOnly Property Intestazione() As String
        Get
            Try
                ' Reads the first row of Com.dtPREFERENZE on every call, with no caching. Any
                ' exception, such as an empty table, a missing column or a null value that cannot
                ' become a String, yields an empty string.
                Return Com.dtPREFERENZE.Rows(0).Item("Intestazione")
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property
    ReadOnly Property SimboloValuta() As String
        Get
            Try
                ' Uses the same lookup as Intestazione. The fallback is the def_ field, which
                ' defaults to the symbol supplied by Fz.SimboloValuta.
                Return Com.dtPREFERENZE.Rows(0).Item("SimboloValuta")
            Catch ex As Exception
                Return def_SimboloValuta
            End Try
        End Get
    End Property
    ReadOnly Property SimboloOre() As String
        Get
            Try
                Return Com.dtPREFERENZE.Rows(0).Item("SimboloOre")
            Catch ex As Exception
                Return def_SimboloOre
            End Try
        End Get
    End Property
    ReadOnly Property TipoOre1() As String
        Get
            Try
                Return Com.dtPREFERENZE.Rows(0).Item("TipoOre1")
            Catch ex As Exception
                Return def_TipoOre1
            End Try
        End Get
    End Property
    ReadOnly Property TipoOre2() As String
        Get
            Try
                Return Com.dtPREFERENZE.Rows(0).Item("TipoOre2")
            Catch ex As Exception
                Return def_TipoOre2
            End Try
        End Get
    End Property
    ReadOnly Property TipoOre3() As String
        Get
            Try
                Return Com.dtPREFERENZE.Rows(0).Item("TipoOre3")
            Catch ex As Exception
                Return def_TipoOre3
            End Try
        End Get
    End Property
    ReadOnly Property IDs() As String
        Get
            Try
                ' Like Intestazione, this property falls back to an empty string rather than to a
                ' def_ field whenever the preferences row cannot be read.
                Return Com.dtPREFERENZE.Rows(0).Item("IDs")
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property
End Class
