' Exposes a monitor's target, action, data, comparer, timing and state as read-only values. Its
' only writable members are the last result, the last retrieved data and the time of that data.
' Code that holds the interface can therefore record outcomes but cannot change the configuration.
Imports System.Diagnostics.CodeAnalysis

Public Interface IRemoteMonitorConfiguration

    ReadOnly Property MonitorAddress As String
    ReadOnly Property MonitorPort As Integer
    ReadOnly Property MonitorActionCode As Integer
    ReadOnly Property MonitorDataIn As String
    ReadOnly Property MonitorDataOut As String
    ReadOnly Property MonitorComparer As String
    ReadOnly Property MonitorName As String
    ReadOnly Property MonitorInterval As Integer
    ReadOnly Property MonitorLastScan As Date
    ReadOnly Property MonitorCurrentState As Integer
    ReadOnly Property MonitorIsDataCollecting As Boolean
    ReadOnly Property MonitorAlertType As Integer
    ReadOnly Property MonitorFailCount As Integer
    ReadOnly Property MonitorIsRunning As Boolean
    ReadOnly Property MonitorIsTest As Boolean

    ''' <summary>
    ''' These three settable members are the only write path through the interface.
    ''' </summary>
    Property MonitorLastResult As String
    Property MonitorLastRetrievedData As String
    Property MonitorLastRetrievedDataTime As Date
End Interface
