' Contract for a plugin hosted by IServiceHost2 that gathers machine inventory. Whole-category
' reads (hardware, disks, processes, services, printers, event logs, hot fixes, software) return a
' NameValueCollection, while the network browse, DNS, adapter and update queries return a single
' string. Disk calls also include a per-drive group taking a drive string, where DefragStatus
' answers with a collection but SmartStatus and DefragDrive answer with text. PushRemote takes a
' target computer and credentials and returns a string.
Imports System.Collections.Specialized

Public Interface IInventory

    ''' <summary>
    ''' The host is an IServiceHost2, the same host type IGather receives, not the IControlCenter
    ''' that menu and command plugins get.
    ''' </summary>
    Sub Initialize(ByVal host As IServiceHost2)

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
        Sub Decommision()

    ReadOnly Property Name() As String

    ' Hardware
    Function HardwareInventory() As NameValueCollection

    ' Disk
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Inventroy", Justification:="Unable to change - will break compatibility.")> _
          Function DiskInventroy() As NameValueCollection
    ''' <summary>
    ''' SmartStatus, DefragStatus and DefragDrive each take the drive as a plain string, unlike the
    ''' whole-category reads, which take no arguments.
    ''' </summary>
    Function SmartStatus(ByVal drive As String) As String
    Function DefragStatus(ByVal drive As String) As NameValueCollection
    Function DefragDrive(ByVal drive As String) As String

    ''' <summary>
    ''' Each of these attributes only stops a code analysis naming warning; the member names as
    ''' spelled here are what callers must use.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Inventroy", Justification:="Unable to change - will break compatibility.")> _
          Function ProcessInventroy() As NameValueCollection

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Inventroy", Justification:="Unable to change - will break compatibility.")> _
    Function ServiceInventroy() As NameValueCollection

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Inventroy", Justification:="Unable to change - will break compatibility.")> _
    Function PrinterInventroy() As NameValueCollection

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Inventroy", Justification:="Unable to change - will break compatibility.")> _
    Function EventLogInventroy() As NameValueCollection

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Inventroy", Justification:="Unable to change - will break compatibility.")> _
    Function HotFixInventroy() As NameValueCollection

    ' Browse Network
    Function BrowseNetwork() As String

    ' DNS
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1709", MessageId:="DNS", Justification:="Unable to change - will break compatibility.")> _
    Function DNSInformation() As String

    ' NIC
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1709", MessageId:="NIC", Justification:="Unable to change - will break compatibility.")> _
    Function NICInformation() As String

    ' Windows Update
    Function WindowsUpdate() As String

    ' Software Inventroy
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Inventroy", Justification:="Unable to change - will break compatibility.")> _
    Function SoftwareInventroy() As NameValueCollection

    ' Remote Push
    Function PushRemote(ByVal computer As String, ByVal userName As String, ByVal password As String) As String

End Interface
