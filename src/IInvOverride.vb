Imports System.Collections.Specialized

''' <summary>
''' Every hook takes and returns a NameValueCollection of status data. Keys in a default
''' NameValueCollection compare case-insensitively. Add appends another value to an existing
''' key, while Set replaces all values for that key. The indexer returns several values joined
''' by commas, so a value that itself contains a comma cannot be split back reliably. The return
''' type allows handing back either the collection passed in or a new one, so callers must use
''' the returned reference rather than assume their own was changed.
''' </summary>
Public Interface IInvOverride

    ''' <summary>
    ''' Takes IServiceHost2, the same host type as IGather and IInventory, not the
    ''' IControlCenter given to screen-side plugins.
    ''' </summary>
    Sub Initialize(ByVal host As IServiceHost2)

    ' This is called to notify you that you are being disabled and need to 
    ' close all open resources and forms
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
        Sub Decommision()

    ReadOnly Property Name() As String

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function PrinterOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function ServiceOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function HardwareOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Sysinfo", Justification:="Unable to change - will break compatibility.")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function SysinfoOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function NetworkOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function ProcessOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function StartupScanOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function SoftwareOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function EventsOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function DriveOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function HotFixOverRide(ByVal status As NameValueCollection) As NameValueCollection

    ' this should return the status if over-ridden
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1702", MessageId:="OverRide", Justification:="Unable to change - will break compatibility.")> _
    Function StatusOverRide(ByVal status As NameValueCollection) As NameValueCollection

End Interface
