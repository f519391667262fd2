' Holds the calendar options. Each field starts from the matching My.Settings value when an
' instance is created, and each setter writes to both the field and My.Settings, so a change
' becomes the starting value of every instance created afterwards. Clone assigns through the
' setters, so cloning also writes the values back to My.Settings. ActiveView is stored as an
' Integer and exposed as the DevExpress XtraScheduler SchedulerViewType enum.
Imports DevExpress.XtraScheduler

Public Class ClasseOpzioniCAL

    Private mNavigator As Boolean = My.Settings.CAL_Navigator
    Private mRisorse As Integer = My.Settings.CAL_Risorse
    Private mActiveView As Integer = CType(My.Settings.CAL_ActiveView, Integer)
    Private mLarghezza As Integer = My.Settings.CAL_Larghezza
    Private mDescrizioneLunga As Boolean = My.Settings.CAL_DescrizioneLunga

    Public Property Navigator() As Boolean
        Get
            Return Me.mNavigator
        End Get
        Set(ByVal value As Boolean)
            Me.mNavigator = value
            My.Settings.CAL_Navigator = value
        End Set
    End Property

    Public Property Risorse() As Integer
        Get
            Return Me.mRisorse
        End Get
        Set(ByVal value As Integer)
            Me.mRisorse = value
            My.Settings.CAL_Risorse = value
        End Set
    End Property

    Public Property ActiveView() As SchedulerViewType
        Get
            ' The stored integer is cast back to the enum, and a number that matches none of its
            ' members still casts without error.
            Return CType(Me.mActiveView, SchedulerViewType)
        End Get
        Set(ByVal value As SchedulerViewType)
            Me.mActiveView = value
            My.Settings.CAL_ActiveView = value
        End Set
    End Property

    Public Property Larghezza() As Integer
        Get
            Return Me.mLarghezza
        End Get
        Set(ByVal value As Integer)
            Me.mLarghezza = value
            My.Settings.CAL_Larghezza = value
        End Set
    End Property

    Public Property DescrizioneLunga() As Boolean
        Get
            Return Me.mDescrizioneLunga
        End Get
        Set(ByVal value As Boolean)
            Me.mDescrizioneLunga = value
            My.Settings.CAL_DescrizioneLunga = value
        End Set
    End Property

    Public Function Clone() As ClasseOpzioniCAL
        ' New has already loaded the values from My.Settings. The setters then store this
        ' instance's values and write them to My.Settings as well.
        Dim r As New ClasseOpzioniCAL
        r.Navigator = Me.Navigator
        r.Risorse = Me.Risorse
        r.ActiveView = Me.ActiveView
        r.Larghezza = Me.Larghezza
        r.DescrizioneLunga = Me.DescrizioneLunga
        Return r
    End Function

End Class
