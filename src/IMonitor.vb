Imports System.Diagnostics.CodeAnalysis

Public Interface IMonitor
    ''' <summary>
    ''' Initialize receives IServiceHost2, so members of later host versions need a runtime type
    ''' check before use.
    ''' </summary>
    Sub Initialize(host As IServiceHost2)

    ''' <summary>
    ''' The spelling Decommision is part of the contract, so implementers must declare exactly this
    ''' name for the interface to be satisfied.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()
    ReadOnly Property Name As String
    ReadOnly Property MonitorName As String
    ReadOnly Property MonitorNumber As Integer

    ''' <summary>
    ''' Besides the returned String, the two ByRef parameters act as extra outputs, so callers must
    ''' pass variables to read them afterwards.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="2#", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")>
    Function ExecuteMonitor(parameters As String, ByRef successMessage As String, ByRef failMessage As String) As String

    Function ConfigureMonitor(parameters As String) As String
End Interface

''' <summary>
''' An IMonitor2 implementer must supply both the three- and four-parameter ExecuteMonitor; code
''' holding only an IMonitor reference can reach just the older overload.
''' </summary>
Public Interface IMonitor2
    Inherits IMonitor
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="2#", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")>
    Function ExecuteMonitor(parameters As String, ByRef successMessage As String, ByRef failMessage As String, monitorConfig As IRemoteMonitorConfiguration) As String
End Interface
