''' <summary>
''' Holds the consultation options in the same way. Each field starts from its My.Settings value
''' when an instance is created, and each setter updates both the field and the setting, so
''' instances created later start from the last value set. Clone copies through the setters and so
''' also writes every value back to My.Settings.
''' </summary>
Public Class ClasseOpzioniCON


    Private mSubTotali As Boolean = My.Settings.CON_SubTotali
    Private mMostraRighe As Boolean = My.Settings.CON_MostraRighe
    Private mRaggruppaPrefixControparte As Boolean = My.Settings.CON_RaggruppaPrefixControparte
    Private mDataLunga As Boolean = My.Settings.CON_DataLunga


    Public Property MostraRighe() As Boolean
        Get
            Return Me.mMostraRighe
        End Get
        Set(ByVal value As Boolean)
            Me.mMostraRighe = value
            My.Settings.CON_MostraRighe = value
        End Set
    End Property

    Public Property SubTotali() As Boolean
        Get
            Return Me.mSubTotali
        End Get
        Set(ByVal value As Boolean)
            Me.mSubTotali = value
            My.Settings.CON_SubTotali = value
        End Set
    End Property

    ''' <summary>
    ''' The property is named RaggruppaTipo, but it reads and writes mRaggruppaPrefixControparte and
    ''' the CON_RaggruppaPrefixControparte setting; look for that name when tracing the stored
    ''' value.
    ''' </summary>
    Public Property RaggruppaTipo() As Boolean
        Get
            Return Me.mRaggruppaPrefixControparte
        End Get
        Set(ByVal value As Boolean)
            Me.mRaggruppaPrefixControparte = value
            My.Settings.CON_RaggruppaPrefixControparte = value
        End Set
    End Property

    Public Property DataLunga() As Boolean
        Get
            Return Me.mDataLunga
        End Get
        Set(ByVal value As Boolean)
            Me.mDataLunga = value
            My.Settings.CON_DataLunga = value
        End Set
    End Property



    Public Function Clone() As ClasseOpzioniCON
        Dim r As New ClasseOpzioniCON
        r.SubTotali = Me.SubTotali
        r.MostraRighe = Me.MostraRighe
        r.RaggruppaTipo = Me.RaggruppaTipo
        r.DataLunga = Me.DataLunga
        Return r
    End Function


End Class
