' Declares two host contracts. IServiceHost5 extends IServiceHost4 with a string transform,
' performance-counter calls for monitors, lists of consoles and monitored devices, and local
' database calls that take a location and SQL text. Counters are loaded from category, counter and
' instance names under a monitorId, and the instance-values call also takes a monitorId. The
' removal and single-value calls take an agentId instead. IServiceHost6 adds twelve Update calls
' that take no arguments and return nothing.
Imports System.Collections.Generic
Imports System.Data
Public Interface IServiceHost5
	Inherits IServiceHost4

	#Region "Configuration Settings"

	#Region "EvvaLinReplacement"
	Function EvvaLinReplacement(ByVal input As String) As String
	#End Region

	#End Region

	#Region "Monitors"
	ReadOnly Property MonitorPerformanceCountersAvailable As Boolean
	Sub LoadMonitorPerformanceCounter(ByVal monitorId As Integer, ByVal category As String, ByVal counter As String, ByVal instance As String)
	Sub RemoveMonitorPerformanceCounter(ByVal agentId As Integer)
	Function GetMonitorPerformanceValue(ByVal agentId As Integer) As String
	Function GetMonitorPerformanceInstanceValues(ByVal monitorId As Integer) As Dictionary(Of String, String)
	#End Region

	#Region "Consoles"

	ReadOnly Property Consoles As IList(Of IConsole)
	Function GetConsole(ByVal consoleNumber As Integer) As IConsole

	#End Region

	#Region "Network Devices"

	ReadOnly Property MonitoredDevices As IList(Of IMonitoredNetworkDevice)

	#End Region

	#Region "Local Database"

	''' <summary>
	''' Every local database member takes the database location as its first argument, so the
	''' contract keeps no open connection or current database between calls.
	''' </summary>
	Function LocalDatabaseEnsureExists(ByVal databaseLocation As String, ByVal deleteIfExists As Boolean) As Boolean
	Function LocalDatabaseExecuteNonQuery(ByVal databaseLocation As String, ByVal sql As String) As Integer
	Function LocalDatabaseGetDataSet(ByVal databaseLocation As String, ByVal sql As String) As DataSet

	#End Region

End Interface

Public Interface IServiceHost6
	Inherits IServiceHost5

	#Region "Config"

	Sub UpdateConfig()
	Sub UpdateEventLogs()
	Sub UpdateSystemInfo()
	Sub UpdateNetworkInventory()
	Sub UpdateHardware()
	Sub UpdateProcesses()
	Sub UpdateSpyware()
	Sub UpdateDiskInfo()
	Sub UpdateSoftware()
	Sub UpdateServices()
	Sub UpdatePrinters()
	Sub UpdateMetricTemplates()

	#End Region

End Interface
