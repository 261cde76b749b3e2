''' <summary>
''' Plugin hooks for daily maintenance start, flagged automatic or not, and finish.
''' </summary>
Public Interface IDailyMaintenance
    Sub Initialize(host As IControlCenter)

    Sub Decommission()

    ReadOnly Property Name() As String

    Sub OnDailyMaintenanceStart(automaticMaintenance As Boolean)

    Sub OnDailyMaintenanceFinished()

End Interface
