''' <summary>
''' Gathers everything one view needs: a mode, its own copy of the period, the series flags, the
''' presence options, the selected source IDs in Fonte and the display options. Setting Modo to a
''' different value replaces Serie with a fresh one for the new mode and leaves Fonte untouched.
''' Clone copies each part through that part's own Clone. The text functions build captions from
''' these parts: a single name or a count plus the mode for the selection, the two period dates, and
''' a list of the enabled series. Vuota and SingolaSerie test the same series flags.
''' </summary>
Public Class ClasseImpostazioni

    Private mModo As enModo
    Public Periodo As ClassePeriodo
    Public Serie As ClasseSerie
    Public Presenze As ClassePresenze
    Public Fonte As ClasseFonte
    Public Opzioni As ClasseOpzioni

    Public Sub New(ByVal Modo As enModo, ByVal Periodo As ClassePeriodo)
        Me.mModo = Modo
        Me.Periodo = Periodo.Clone()
        Me.Serie = New ClasseSerie(Me.mModo)
        Me.Presenze = New ClassePresenze()
        Me.Fonte = New ClasseFonte(Me.mModo)
        Me.Opzioni = New ClasseOpzioni()
    End Sub

    Public Property Modo() As enModo
        Get
            Return Me.mModo
        End Get
        Set(ByVal value As enModo)
            ' Serie is rebuilt only on a real change, so assigning the current mode again keeps
            ' the existing series choices.
            If Not (value = Me.mModo) Then
                Me.mModo = value
                Me.Serie = New ClasseSerie(Me.mModo)
            End If
        End Set
    End Property

    Public Function Clone() As ClasseImpostazioni
        ' The constructor builds default parts, and each one is then replaced by a copy of this
        ' instance's part.
        Clone = New ClasseImpostazioni(mModo, Me.Periodo.Clone())
        Clone.Periodo = Me.Periodo.Clone()
        Clone.Serie = Me.Serie.Clone()
        Clone.Presenze = Me.Presenze.Clone()
        Clone.Fonte = Me.Fonte.Clone()
        Clone.Opzioni = Me.Opzioni.Clone()
    End Function

    Public Function Titolo() As String
        If Me.Fonte.Vuota Then
            Titolo = My.Resources.s_NESSUN_ELEMENTO_SELEZIONATO
        ElseIf Me.Fonte.Elementi.Count = 1 Then
            ' With exactly one selected ID the caption is that item's name, looked up for the
            ' current mode.
            Titolo = RecuperaNomeDaID(Me.Fonte.Elementi(0), Modo)
        Else
            Titolo = ""

            Titolo = EnumToString(GetType(enModo), Me.mModo)
            ' With several IDs the caption is the count followed by the mode's text, for example 3
            ' IDs give "3 " followed by the text that EnumToString returns for the mode.
            Titolo = Me.Fonte.Elementi.Count & " " & Titolo

        End If
    End Function

    Public Function SottotitoloVOCI() As String
        If Me.Fonte.Vuota Then
            SottotitoloVOCI = My.Resources.s_NESSUN_ELEMENTO_SELEZIONATO
        ElseIf Me.Fonte.Elementi.Count = 1 Then
            SottotitoloVOCI = RecuperaNomeDaID(Me.Fonte.Elementi(0), Modo)
        Else
            SottotitoloVOCI = ""

            SottotitoloVOCI = EnumToString(GetType(enModo), Me.mModo)
            SottotitoloVOCI = Me.Fonte.Elementi.Count & " " & SottotitoloVOCI

        End If
    End Function

    Public Function SottotitoloPERIODO() As String
        ' Both dates use the current culture's short date format, joined by " - ".
        SottotitoloPERIODO = Me.Periodo.DaData.ToShortDateString & " - " & Me.Periodo.AData.ToShortDateString
    End Function

    Public Function SottotitoloSERIE() As String
        Dim tmp As New Text.StringBuilder

        If Me.Serie.Presenze Then
            If tmp.Length > 0 Then tmp.Append(", ")
            If Me.Presenze.Raggruppate Then tmp.Append(My.Resources.s_PRESENZE)
            If Me.Presenze.Dettagliate Then tmp.Append(My.Resources.s_PRESENZE)
            If Me.Presenze.Ore1 Then tmp.Append(Preferenze.TipoOre1)
            If Me.Presenze.Ore2 Then tmp.Append(Preferenze.TipoOre2)
            If Me.Presenze.Ore3 Then tmp.Append(Preferenze.TipoOre3)
        End If
        ' Each series after the first is preceded by ", ", so Assenze plus Spese gives the two
        ' resource texts separated by a comma.
        If Me.Serie.Assenze Then
            If tmp.Length > 0 Then tmp.Append(", ")
            tmp.Append(My.Resources.s_ASSENZE)
        End If
        If Me.Serie.Spese Then
            If tmp.Length > 0 Then tmp.Append(", ")
            tmp.Append(My.Resources.s_SPESE)
        End If
        If Me.Serie.Forniture Then
            If tmp.Length > 0 Then tmp.Append(", ")
            tmp.Append(My.Resources.s_FORNITURE)
        End If
        SottotitoloSERIE = tmp.ToString()
    End Function


    ''' <summary>
    ''' Returns True when no series is enabled or no source ID is selected; either one alone makes
    ''' the settings empty.
    ''' </summary>
    Public Function Vuota()
        Return (Me.Serie.Vuota OrElse Me.Fonte.Vuota)
    End Function

    Public Function SingolaSerie() As Boolean
        Dim contatore As Integer = 0

        If Me.Serie.Presenze Then contatore += 1
        If Me.Serie.Assenze Then contatore += 1
        If Me.Serie.Spese Then contatore += 1
        If Me.Serie.Forniture Then contatore += 1

        ' Detailed presences count as an extra series, so Presenze with Dettagliate alone gives a
        ' count of 2 and the function returns False.
        If Me.Serie.Presenze AndAlso Me.Presenze.Dettagliate Then contatore += 1

        Return (contatore < 2)

    End Function


End Class
