' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraScheduler.Drawing): only the members Calsano uses, written from its callers.
Imports DevExpress.XtraScheduler

Namespace DevExpress.XtraScheduler.Drawing

Public Class AppointmentImageInfo
    Public Sub New()
    End Sub
    Public Property Image As Image
End Class

Public Class AppointmentImageInfoCollection
    Inherits System.Collections.ObjectModel.Collection(Of AppointmentImageInfo)
    Public Sub New()
    End Sub
End Class

Public Class SchedulerHitInfo
    Public Sub New()
    End Sub
    Friend Sub New(v As SelectableIntervalViewInfo)
        ViewInfo = v
    End Sub
    Public ReadOnly Property ViewInfo As SelectableIntervalViewInfo = New SelectableIntervalViewInfo()
End Class

Public Class SelectableIntervalViewInfo
    Public Sub New()
    End Sub
    Friend Sub New(i As TimeInterval, r As Resource)
        Interval = i
        Resource = r
    End Sub
    Public ReadOnly Property Interval As TimeInterval = New TimeInterval()
    Public ReadOnly Property Resource As Resource = New Resource()
End Class

' A date header as it is about to be drawn (CustomDrawDayHeader may change its Caption).
Public Class TimeScaleHeader
    Public Sub New()
    End Sub
    Friend Sub New(caption As String, i As TimeInterval, s As TimeScale)
        Me.Caption = caption
        Interval = i
        Scale = s
    End Sub
    Public Property Caption As String
    Public ReadOnly Property Interval As TimeInterval = New TimeInterval()
    Public ReadOnly Property Scale As TimeScale
End Class

Public Class ViewInfoBase
    Friend Owner As SchedulerControl
    Public Sub New()
    End Sub
    ' The day cell under pt (its day and resource); outside the cells, the current selection.
    Public Function CalcHitInfo(pt As Point, layoutOnly As Boolean) As SchedulerHitInfo
        Dim c = Owner.CellAt(pt)
        If c Is Nothing Then Return New SchedulerHitInfo(New SelectableIntervalViewInfo(New TimeInterval(Owner.SelectedInterval.Start, Owner.SelectedInterval.End), Owner.SelectedResource))
        Return New SchedulerHitInfo(New SelectableIntervalViewInfo(New TimeInterval(c.Day, c.Day.AddDays(1)), c.Res))
    End Function
End Class

End Namespace
