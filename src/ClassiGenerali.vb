''' <summary>
''' Two option holders whose Boolean flags mirror application settings, so a change made through a
''' property setter is persisted in My.Settings. ClassePresenze treats its five flags as one choice:
''' setting a flag to True writes that flag's name into My.Settings.Presenze, while setting one to
''' False leaves the setting alone. ClasseSerie keeps four series flags, and its mode decides which
''' of them are read from and written back to settings. In the Dipendenti and Center modes, the
''' constructor makes sure at least one flag starts True. Clone builds a fresh instance through the
''' constructor, which reads the settings, and then copies the flags across; copying a True flag
''' writes its setting again.
''' </summary>
Public Class ClassePresenze
    Private mRaggruppate As Boolean = My.Settings.Presenze = Enumeratori.enPresenze.Raggruppate.ToString
    Private mDettagliate As Boolean = My.Settings.Presenze = Enumeratori.enPresenze.Dettagliate.ToString
    ''' <summary>
    ''' These fields are public, so assigning them directly skips the settings write that the
    ''' properties perform.
    ''' </summary>
    Public mOre1 As Boolean = My.Settings.Presenze = Enumeratori.enPresenze.Ore1.ToString
    Public mOre2 As Boolean = My.Settings.Presenze = Enumeratori.enPresenze.Ore2.ToString
    Public mOre3 As Boolean = My.Settings.Presenze = Enumeratori.enPresenze.Ore3.ToString
    Sub New()
        ' If the stored setting matches none of the five names, Raggruppate is chosen, and the
        ' setter also writes that name back to settings.
        If Not Raggruppate And Not Dettagliate And Not Ore1 And Not Ore2 And Not Ore3 Then Raggruppate = True
    End Sub
    Public Property Raggruppate() As Boolean
        Get
            Return mRaggruppate
        End Get
        Set(ByVal value As Boolean)
            mRaggruppate = value
            If mRaggruppate Then My.Settings.Presenze = Enumeratori.enPresenze.Raggruppate.ToString
        End Set
    End Property
    Public Property Dettagliate() As Boolean
        Get
            Return mDettagliate
        End Get
        Set(ByVal value As Boolean)
            mDettagliate = value
            If mDettagliate Then My.Settings.Presenze = Enumeratori.enPresenze.Dettagliate.ToString
        End Set
    End Property
    Public Property Ore1() As Boolean
        Get
            Return mOre1
        End Get
        Set(ByVal value As Boolean)
            mOre1 = value
            If mOre1 Then My.Settings.Presenze = Enumeratori.enPresenze.Ore1.ToString
        End Set
    End Property
    Public Property Ore2() As Boolean
        Get
            Return mOre2
        End Get
        Set(ByVal value As Boolean)
            mOre2 = value
            If mOre2 Then My.Settings.Presenze = Enumeratori.enPresenze.Ore2.ToString
        End Set
    End Property
    Public Property Ore3() As Boolean
        Get
            Return mOre3
        End Get
        Set(ByVal value As Boolean)
            mOre3 = value
            If mOre3 Then My.Settings.Presenze = Enumeratori.enPresenze.Ore3.ToString
        End Set
    End Property
    ''' <summary>
    ''' Only clears the flags; My.Settings.Presenze keeps its last value, because the setters write
    ''' only on True.
    ''' </summary>
    Public Sub Clear()
        Raggruppate = False
        Dettagliate = False
        Ore1 = False
        Ore2 = False
        Ore3 = False
    End Sub
    Function Clone() As ClassePresenze
        Dim Ris As New ClassePresenze
        Ris.Raggruppate = Me.Raggruppate
        Ris.Dettagliate = Me.Dettagliate
        Ris.Ore1 = Me.Ore1
        Ris.Ore2 = Me.Ore2
        Ris.Ore3 = Me.Ore3
        Return Ris
    End Function
    ''' <summary>
    ''' The name that matches becomes the only True flag and is saved; an unknown name leaves all
    ''' five flags False and the setting unchanged.
    ''' </summary>
    Sub AcquisisciDaNome(ByVal Nome As String)
        Raggruppate = Nome = Enumeratori.enPresenze.Raggruppate.ToString
        Dettagliate = Nome = Enumeratori.enPresenze.Dettagliate.ToString
        Ore1 = Nome = Enumeratori.enPresenze.Ore1.ToString
        Ore2 = Nome = Enumeratori.enPresenze.Ore2.ToString
        Ore3 = Nome = Enumeratori.enPresenze.Ore3.ToString
    End Sub
    ''' <summary>
    ''' Returns the first True flag in the order Raggruppate, Dettagliate, Ore1, Ore2, Ore3. If none
    ''' is True, Ris keeps the enum's default value.
    ''' </summary>
    Function Value() As Enumeratori.enPresenze
        Dim Ris As Enumeratori.enPresenze
        With Me
            If .Raggruppate Then
                Ris = Enumeratori.enPresenze.Raggruppate
            ElseIf .Dettagliate Then
                Ris = Enumeratori.enPresenze.Dettagliate
            ElseIf .Ore1 Then
                Ris = Enumeratori.enPresenze.Ore1
            ElseIf .Ore2 Then
                Ris = Enumeratori.enPresenze.Ore2
            ElseIf .Ore3 Then
                Ris = Enumeratori.enPresenze.Ore3
            End If
        End With
        Value = Ris
    End Function
End Class
Public Class ClasseSerie
    Private mModo As Enumeratori.enModo
    Private mPresenze As Boolean
    Private mAssenze As Boolean
    Private mSpese As Boolean
    Private mForniture As Boolean
    ''' <summary>
    ''' mModo must be set before any property is assigned, because every setter checks it to decide
    ''' which setting to persist.
    ''' </summary>
    Sub New(ByVal Modo As Enumeratori.enModo)
        mModo = Modo
        Select Case mModo
            Case Enumeratori.enModo.Dipendenti
                Presenze = My.Settings.SeriePresenzeDIP
                Assenze = My.Settings.SerieAssenzeDIP
                Spese = My.Settings.SerieSpeseDIP
                Forniture = False
                ' For example, if the settings hold all three DIP flags as False, Presenze becomes
                ' True and SeriePresenzeDIP is saved as True.
                If Not Presenze And Not Assenze And Not Spese Then Presenze = True
            Case Enumeratori.enModo.Center
                Presenze = My.Settings.SeriePresenzeCEN
                Assenze = False
                Spese = False
                Forniture = My.Settings.SerieFornitureCEN
                If Not Presenze And Not Forniture Then Presenze = True
            ' In the Assenze, Spese and Forniture modes, no setter persists anything, so these
            ' fixed values never touch settings. A mode not listed here leaves all four flags
            ' False.
            Case Enumeratori.enModo.Assenze
                Presenze = False
                Assenze = True
                Spese = False
                Forniture = False
            Case Enumeratori.enModo.Spese
                Presenze = False
                Assenze = False
                Spese = True
                Forniture = False
            Case Enumeratori.enModo.Forniture
                Presenze = False
                Assenze = False
                Spese = False
                Forniture = True
        End Select
    End Sub
    Public Property Presenze() As Boolean
        Get
            Return mPresenze
        End Get
        Set(ByVal value As Boolean)
            mPresenze = value
            ' Only the Dipendenti and Center modes persist Presenze, each to its own setting.
            If mModo = Enumeratori.enModo.Dipendenti Then My.Settings.SeriePresenzeDIP = value
            If mModo = Enumeratori.enModo.Center Then My.Settings.SeriePresenzeCEN = value
        End Set
    End Property
    Public Property Assenze() As Boolean
        Get
            Return mAssenze
        End Get
        Set(ByVal value As Boolean)
            mAssenze = value
            If mModo = Enumeratori.enModo.Dipendenti Then My.Settings.SerieAssenzeDIP = value
        End Set
    End Property
    Public Property Spese() As Boolean
        Get
            Return mSpese
        End Get
        Set(ByVal value As Boolean)
            mSpese = value
            If mModo = Enumeratori.enModo.Dipendenti Then My.Settings.SerieSpeseDIP = value
        End Set
    End Property
    Public Property Forniture() As Boolean
        Get
            Return mForniture
        End Get
        Set(ByVal value As Boolean)
            mForniture = value
            If mModo = Enumeratori.enModo.Center Then My.Settings.SerieFornitureCEN = value
        End Set
    End Property
    Function Clone() As ClasseSerie
        Dim Ris As New ClasseSerie(mModo)
        Ris.Presenze = Presenze
        Ris.Assenze = Assenze
        Ris.Spese = Spese
        Ris.Forniture = Forniture
        Return Ris
    End Function
    ''' <summary>
    ''' In Dipendenti or Center mode, this also saves False for each flag that the mode persists.
    ''' </summary>
    Sub Clear()
        Presenze = False
        Assenze = False
        Spese = False
        Forniture = False
    End Sub
    ''' <summary>
    ''' Each unselected type is replaced by 'X', so the clause count is always four. For example,
    ''' with Presenze and Forniture set, the result is "Tipo='P' OR Tipo='X' OR Tipo='X' OR
    ''' Tipo='F'"; with no flags set, the filter matches only rows whose Tipo is 'X'.
    ''' </summary>
    Function StringaFiltroTipo() As String
        Dim Risultato As New System.Text.StringBuilder
        Risultato.Append("Tipo='" & IIf(Presenze, "P", "X").ToString & "'")
        Risultato.Append(" OR Tipo='" & IIf(Assenze, "A", "X").ToString & "'")
        Risultato.Append(" OR Tipo='" & IIf(Spese, "S", "X").ToString & "'")
        Risultato.Append(" OR Tipo='" & IIf(Forniture, "F", "X").ToString & "'")
        Return Risultato.ToString
    End Function
    ''' <summary>
    ''' True only when all four flags are False, which is the case StringaFiltroTipo turns into an
    ''' all-'X' filter.
    ''' </summary>
    Function Vuota() As Boolean
        With Me
            If .Presenze Then Return False
            If .Assenze Then Return False
            If .Spese Then Return False
            If .Forniture Then Return False
        End With
        Return True
    End Function
End Class
