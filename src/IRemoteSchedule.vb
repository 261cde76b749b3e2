' Scheduled plug-in with a Guid string, a name and a tooltip, and the lifecycle members Initialize
' with IServiceHost4, Run and Decommission.
Imports System.Diagnostics.CodeAnalysis

Public Interface IRemoteSchedule
    ReadOnly Property ScheduleGuid As String
    ReadOnly Property ScheduleName As String
    ReadOnly Property ScheduleToolTip As String
    Sub Initialize(host As IServiceHost4)
    Sub Decommission()
    Sub Run()
End Interface
