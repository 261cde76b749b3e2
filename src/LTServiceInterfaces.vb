Imports System.Collections.Specialized
Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' Each host version inherits the previous one. A plug-in handed an earlier version, as
''' IMonitor.Initialize is, must type-check before using later members.
''' </summary>
Public Interface IServiceHost
    Function SendIndicator(ByVal data As String) As Boolean
    Property Indicator() As Boolean
    ''' <summary>
    ''' The Hashtable is untyped, so keys and values must be cast at runtime.
    ''' </summary>
    ReadOnly Property Consoles() As Hashtable

    ''' <summary>
    ''' Parameter and result are Object, so callers must cast the result; consoleNumber and
    ''' commandNumber are bare Integers with no range in the contract.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugin", Justification:="Unable to change - will break compatibility.")>
    Function CallTrayPlugin(ByVal consoleNumber As Integer, ByVal commandNumber As Integer, ByVal parameter As Object) As Object

    Function RunRedirector(ByVal redirectorServer As String, ByVal passwordCode As Integer, ByVal serverName As String, ByVal serverPort As Integer, ByVal computerId As Integer) As String
End Interface

Public Interface IServiceHost2
    Inherits IServiceHost

    Function ExpandEnvironment(ByVal data As String) As String

    ''' <summary>
    ''' Both properties return arrays, so a caller can overwrite elements of what it receives; the
    ''' contract leaves open whether that touches host state.
    ''' </summary>
    <SuppressMessage("Microsoft.Performance", "CA1819", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property SystemSettings() As Object()
    <SuppressMessage("Microsoft.Performance", "CA1819", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property SystemSchedule() As Date()
    ReadOnly Property GlobalSettings() As Hashtable
End Interface

Public Interface IServiceHost3
    Inherits IServiceHost2
    ReadOnly Property Updating As Boolean
    ReadOnly Property UpdatingConfig As Boolean
    ReadOnly Property BasePath As String
    ReadOnly Property DefaultTempPath As String
    ReadOnly Property TrayPort As Integer

    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="VNC", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property VNCServiceName As String
    ReadOnly Property FullSystemFunction As Boolean

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Regkey", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property MainRegkey As String

    ''' <summary>
    ''' RunningJobs is an ArrayList and Jobs and JobsToRun are Hashtables, so entries come back as
    ''' Object and need a cast on every read.
    ''' </summary>
    ReadOnly Property RunningJobs As ArrayList
    ReadOnly Property Jobs() As Hashtable
    ReadOnly Property JobsToRun() As Hashtable
    ReadOnly Property LastBackupScan As Date

    Function FormatString(ByVal data As String) As String

    ''' <summary>
    ''' values is passed ByRef, so the host may replace the caller's NameValueCollection with
    ''' another instance, not just read or fill it.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1054", MessageId:="0#", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Rqst", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")>
    Function WebRqst(ByVal url As String, ByRef values As NameValueCollection) As String

    ''' <summary>
    ''' The defaults for fileType here and action on SendFile are compiled into each caller, so a
    ''' call that omits them passes 3 and 1 as built.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")>
    Function GetFile(ByVal remotePath As String, ByVal localFile As String, ByVal fileName As String, Optional fileType As Integer = 3) As String
    Function GetRemoteFile(ByVal remoteFile As String, ByVal localFile As String) As String

    <SuppressMessage("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")>
    Function SendFile(ByVal localFile As String, Optional ByVal action As Integer = 1) As String
    Sub EnqueueCommand(ByVal commandId As Integer, ByVal parameters As String)

    ''' <summary>
    ''' errorLevel is Optional ByRef with a default of Nothing, which for Integer is 0; a caller
    ''' that omits it passes a temporary, so the written value is never seen.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="2#", Justification:="Unable to change - will break compatibility.")>
    Function RunProcess(processName As String, processArgs As String,
                        Optional ByRef errorLevel As Integer = Nothing,
                        Optional dataIn As String = "", Optional guard As Boolean = True) As String

    ''' <summary>
    ''' Omitting severe passes False, fixed into the caller at compile time.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")>
    Sub LogEvent(ByVal message As String, Optional severe As Boolean = False)
End Interface

Public Interface IServiceHost4
    Inherits IServiceHost3
    ReadOnly Property LTSvcName() As String
    ''' <summary>
    ''' status is passed ByVal, but NameValueCollection is a reference type, so the host can still
    ''' change its entries.
    ''' </summary>
    Function IGatherProcessSendData(status As NameValueCollection, configurationNumber As Integer) As String
End Interface
