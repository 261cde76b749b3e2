' IRemoteService and IRemoteTray mirror each other. MessageFromTray and MessageFromService both
' carry an Integer command id with untyped Object parameters and result, and the other members are
' fixed typed calls. IRemoteService addresses clients by an Integer console number in
' MessageFromTray, ReRegisterClient and RemoveClient, while RegisterClient takes a user name and
' desktop console and returns an Integer. IRemoteService2 adds registration overloads that also
' carry a user SID string.
Imports System.Diagnostics.CodeAnalysis

Public Interface IRemoteService
    ''' <summary>
    ''' The Object parameters and result have no compile-time shape, so both sides must agree on the
    ''' payload for each commandId.
    ''' </summary>
    Function MessageFromTray(consoleNumber As Integer, commandId As Integer,
                              parameters As Object) As Object
    Function RegisterClient(ByVal userName As String, ByVal desktopConsole As Integer) As Integer
    ''' <summary>
    ''' The flagged member names stay as spelled because every implementer and caller binds to them
    ''' by exact name.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="Re", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1702", MessageId:="ReRegister", Justification:="Unable to change - will break compatibility.")>
    Sub ReRegisterClient(ByVal userName As String, ByVal desktopConsole As Integer, ByVal consoleNumber As Integer)
    Sub SendCommand(ByVal commandNumber As Integer, ByVal parameter As String)
    Sub RemoveClient(ByVal consoleNumber As Integer)
    Sub CreateTicket(ByVal ticketData As String)
    <SuppressMessage("Microsoft.Naming", "CA1702", MessageId:="ScreenShot", Justification:="Unable to change - will break compatibility.")>
    Sub SendScreenShot(ByVal console As String)
    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Successfull", Justification:="Unable to change - will break compatibility.")>
    Function LastSuccessfullConnect() As System.DateTime
End Interface

''' <summary>
''' Implementing IRemoteService2 still requires every IRemoteService member, so the older
''' RegisterClient and ReRegisterClient stay alongside these SID overloads and VB picks one by
''' argument count.
''' </summary>
Public Interface IRemoteService2
    Inherits IRemoteService
    Function RegisterClient(ByVal userName As String, ByVal desktopConsole As Integer, ByVal userSid As String) As Integer
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="Re", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1702", MessageId:="ReRegister", Justification:="Unable to change - will break compatibility.")>
    Sub ReRegisterClient(ByVal userName As String, ByVal desktopConsole As Integer, ByVal consoleNumber As Integer, ByVal userSid As String)
End Interface

Public Interface IRemoteTray
    ''' <summary>
    ''' Same untyped Object contract as MessageFromTray, keyed by commandId.
    ''' </summary>
    Function MessageFromService(commandId As Integer, parameters As Object) As Object
    Sub UpdateConfig()
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetUserPrinters() As String
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetUserDrives() As String
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="Re", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1702", MessageId:="ReRegister", Justification:="Unable to change - will break compatibility.")>
    Sub ReRegisterClient()
    Function ScreenCapture() As Boolean
    Function Message(ByVal value As String) As Integer
    ''' <summary>
    ''' The url stays a String rather than a Uri, so the interface does no address validation.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1054:", MessageId:="0#", Justification:="Unable to change - will break compatibility.")>
    Function IEBrowse(ByVal url As String) As Integer
    Function RunProgram(ByVal target As String, ByVal keystrokes As String) As String
    Function MapDrive(ByVal driveResource As String) As Integer
    Function LogOff() As Integer
    Function AskQuestion(ByVal question As String, ByVal runType As Integer) As Boolean
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="ISVNC", Justification:="Unable to change - will break compatibility.")>
    Function ISVNCDisabled() As Boolean
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetUserIdleTime() As Integer
    Function TerminalConnected() As Boolean
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="VNC", Justification:="Unable to change - will break compatibility.")>
    Sub RunVNC()
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="VNC", Justification:="Unable to change - will break compatibility.")>
    Sub KillVNC()
    Sub ShowRemote()
    Sub HideRemote()
    Sub KillMyself()
End Interface
