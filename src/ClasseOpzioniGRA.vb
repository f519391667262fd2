''' <summary>
''' Holds the chart options. Each field starts from its My.Settings value, and each setter updates
''' both the field and the setting. The four string options (Tipo, Argomento, Explode, Label) are
''' checked against Lit.Grafico only when read: a stored value that fails the check is replaced by a
''' fixed fallback string. Clone reads through these getters, so an invalid stored Tipo comes back
''' as "Pie", is assigned to the copy, and that "Pie" is also written to GRA_Tipo.
''' </summary>
Public Class ClasseOpzioniGRA

    Private mTipo As String = My.Settings.GRA_Tipo
    Private mExplode As String = My.Settings.GRA_Explode
    ''' <summary>
    ''' The field is named mSortByValue, but its setting is named GRA_Sort.
    ''' </summary>
    Private mSortByValue As Boolean = My.Settings.GRA_Sort
    Private mCrescente As Boolean = My.Settings.GRA_Crescente
    Private mArgomento As String = My.Settings.GRA_Argomento
    Private mValori As Boolean = My.Settings.GRA_Valori
    Private mPercento As Boolean = My.Settings.GRA_Percento
    Private mLabel As String = My.Settings.GRA_Label

    Public Property Tipo() As String
        Get
            ' If the stored value fails Lit.Grafico.Tipo.Valido, the getter returns "Pie" and the
            ' field keeps the invalid value.
            If (Lit.Grafico.Tipo.Valido(Me.mTipo)) Then
                Return Me.mTipo
            Else
                Return "Pie"
            End If
        End Get
        Set(ByVal value As String)
            ' The setter stores any string without a check; validation happens only in the getter.
            Me.mTipo = value
            My.Settings.GRA_Tipo = value
        End Set
    End Property

    Public Property Argomento() As String
        Get
            If (Lit.Grafico.Argomento.Valido(Me.mArgomento)) Then
                Return Me.mArgomento
            Else
                ' The fallback when the stored argument fails its check.
                Return "By Day"
            End If
        End Get
        Set(ByVal value As String)
            Me.mArgomento = value
            My.Settings.GRA_Argomento = value
        End Set
    End Property

    Public Property Explode() As String
        Get
            If (Lit.Grafico.Explode.Valido(Me.mExplode)) Then
                Return Me.mExplode
            Else
                ' The fallback when the stored explode value fails its check.
                Return "None"
            End If
        End Get
        Set(ByVal value As String)
            Me.mExplode = value
            My.Settings.GRA_Explode = value
        End Set
    End Property

    Public Property Valori() As Boolean
        Get
            Return Me.mValori
        End Get
        Set(ByVal value As Boolean)
            Me.mValori = value
            My.Settings.GRA_Valori = value
        End Set
    End Property

    Public Property Percento() As Boolean
        Get
            Return Me.mPercento
        End Get
        Set(ByVal value As Boolean)
            Me.mPercento = value
            My.Settings.GRA_Percento = value
        End Set
    End Property

    Public Property SortByValue() As Boolean
        Get
            Return Me.mSortByValue
        End Get
        Set(ByVal value As Boolean)
            Me.mSortByValue = value
            My.Settings.GRA_Sort = value
        End Set
    End Property

    Public Property Crescente() As Boolean
        Get
            Return Me.mCrescente
        End Get
        Set(ByVal value As Boolean)
            Me.mCrescente = value
            My.Settings.GRA_Crescente = value
        End Set
    End Property

    Public Property Label() As String
        Get
            If (Lit.Grafico.Label.Valido(Me.mLabel)) Then
                Return Me.mLabel
            Else
                ' The fallback when the stored label value fails its check.
                Return "Two Columns"
            End If
        End Get
        Set(ByVal value As String)
            Me.mLabel = value
            My.Settings.GRA_Label = value
        End Set
    End Property

    ''' <summary>
    ''' Copying through the getters means the copy, and My.Settings, receive the fallback strings
    ''' instead of any invalid stored values.
    ''' </summary>
    Public Function Clone() As ClasseOpzioniGRA
        Dim r As New ClasseOpzioniGRA
        r.Tipo = Me.Tipo
        r.Explode = Me.Explode
        r.SortByValue = Me.SortByValue
        r.Crescente = Me.Crescente
        r.Argomento = Me.Argomento
        r.Percento = Me.Percento
        r.Valori = Me.Valori
        r.Label = Me.Label
        Return r
    End Function


End Class
