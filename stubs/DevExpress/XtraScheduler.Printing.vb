' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraScheduler.Printing): only the members Calsano uses, written from its callers.
' The styles only keep their settings: the printed calendar is the control as it shows.
Imports System.Drawing.Printing

Namespace DevExpress.XtraScheduler.Printing

Public Class CalendarDetailsPrintStyle
    Inherits DevExpress.XtraScheduler.Printing.SchedulerPrintStyle
End Class

Public Class DailyPrintStyle
    Inherits DevExpress.XtraScheduler.Printing.SchedulerPrintStyle
    Public Property CalendarHeaderVisible As Boolean
    Public ReadOnly Property PrintTime As TimeOfDayInterval = New TimeOfDayInterval()
    Public Overrides Function Clone() As SchedulerPrintStyle
        Dim c = CType(MyBase.Clone(), DailyPrintStyle)
        c._PrintTime = New TimeOfDayInterval With {.Start = PrintTime.Start, .End = PrintTime.End}
        Return c
    End Function
End Class

Public Class MemoPrintStyle
    Inherits DevExpress.XtraScheduler.Printing.SchedulerPrintStyle
End Class

Public Class MonthlyPrintStyle
    Inherits DevExpress.XtraScheduler.Printing.SchedulerPrintStyle
End Class

Public Class SchedulerPrintStyle
    Private mPage As PageSettings
    Public Property PageSettings As PageSettings
        Get
            If mPage Is Nothing Then mPage = New PageSettings()
            Return mPage
        End Get
        Set(value As PageSettings)
            mPage = value
        End Set
    End Property
    Public ReadOnly Property ResourceOptions As SchedulerPrintStyleResourceOptions = New SchedulerPrintStyleResourceOptions()

    ' A copy whose option objects are its own.
    Public Overridable Function Clone() As SchedulerPrintStyle
        Dim c = CType(MemberwiseClone(), SchedulerPrintStyle)
        c._ResourceOptions = New SchedulerPrintStyleResourceOptions With {.PrintAllResourcesOnOnePage = ResourceOptions.PrintAllResourcesOnOnePage, .ResourcesPerPage = ResourceOptions.ResourcesPerPage}
        If mPage IsNot Nothing Then c.mPage = CType(mPage.Clone(), PageSettings)
        Return c
    End Function
End Class

Public Enum SchedulerPrintStyleKind
    Daily
    Monthly
    Weekly
End Enum

Public Class SchedulerPrintStyleResourceOptions
    Public Property PrintAllResourcesOnOnePage As Boolean
    Public Property ResourcesPerPage As Integer
End Class

Public Class TriFoldPrintStyle
    Inherits DevExpress.XtraScheduler.Printing.SchedulerPrintStyle
End Class

Public Class WeeklyPrintStyle
    Inherits DevExpress.XtraScheduler.Printing.SchedulerPrintStyle
End Class

End Namespace
