Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   The 4th version of the IControlCenter interface. This version exposes
'''   database, audit/logging , stats, and state methods built into the core
'''   of the control center through inheritance.
''' </summary>
Public Interface IControlCenter4
    Inherits IControlCenter3, ICoreFunctionality, IDatabaseAccess

    ''' <summary>
    '''   Opens a EvvaLin URL.
    ''' </summary>
    ''' <param name="url">
    '''   The standard form is "lt:screenname". The "lt:" tag can be left off,
    '''   though it is recommended to include it.
    ''' </param>
    ''' <param name="external">
    '''   An optional parameter that indicates the URL should be launched
    '''   outside EvvaLin. Defaults to false.
    ''' </param>
    <SuppressMessage("Microsoft.Design", "CA1054", MessageId:="0#",
                     Justification:="Unable to change - will break compatibility."),
     SuppressMessage("Microsoft.Design", "CA1026",
                     Justification:="Unable to change - will break compatibility.")>
    Sub OpenEvvaLinUrl(url As String, Optional external As Boolean = False)

    ''' <summary>
    '''   Opens a client's screen.
    ''' </summary>
    ''' <param name="clientId">The client's ID.</param>
    Sub OpenClientScreen(clientId As Integer)

    ''' <summary>
    '''   Opens a computer's screen.
    ''' </summary>
    ''' <param name="computerId">The computer's ID.</param>
    Sub OpenComputerScreen(computerId As Integer)

    ''' <summary>
    '''   Opens an internal monitor's screen.
    ''' </summary>
    ''' <param name="monitorId">The internal monitor's ID.</param>
    Sub OpenInternalMonitorScreen(monitorId As Integer)

    ''' <summary>
    '''   Opens a location's screen.
    ''' </summary>
    ''' <param name="locationId">The location's ID.</param>
    Sub OpenLocationScreen(locationId As Integer)

    ''' <summary>
    '''   Opens a network device's screen.
    ''' </summary>
    ''' <param name="networkDeviceId">The network device's ID.</param>
    Sub OpenNetworkDeviceScreen(networkDeviceId As Integer)

    ''' <summary>
    '''   Opens a ticket's screen.
    ''' </summary>
    ''' <param name="ticketId">The ticket's ID.</param>
    Sub OpenTicketScreen(ticketId As Integer)

    ''' <summary>
    '''   Opens a group's screen.
    ''' </summary>
    ''' <param name="groupId">The group's ID.</param>
    Sub OpenGroupScreen(groupId As Integer)

    ''' <summary>
    '''   Opens a remote monitor's screen.
    ''' </summary>
    ''' <param name="monitorId">The remote monitor's ID.</param>
    Sub OpenRemoteMonitorScreen(monitorId As Integer)

End Interface
