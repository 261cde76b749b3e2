Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   The various things ExtraDataFields can be attached to.
''' </summary>
<SuppressMessage("Microsoft.Design", "CA1008", Justification:="Zero is not a valid value for this enumeration.")>
Public Enum ExtraDataFieldForm
    ''' <summary>
    '''   Specifies that an extra data field applies to computers.
    ''' </summary>
    Computer = 1

    ''' <summary>
    '''   Specifies that an extra data field applies to locations.
    ''' </summary>
    Location = 2

    ''' <summary>
    '''   Specifies that an extra data field applies to clients.
    ''' </summary>
    Client = 3

    ''' <summary>
    '''   Specifies that an extra data field applies to probes.
    ''' </summary>
    Probe = 4

    ''' <summary>
    '''   Specifies that an extra data field applies to network devices.
    ''' </summary>
    NetworkDevice = 5

    ''' <summary>
    '''   Specifies that an extra data field applies to tickets.
    ''' </summary>
    Ticket = 6

    ''' <summary>
    '''   Specifies that an extra data field applies to groups.
    ''' </summary>
    Group = 7

    ''' <summary>
    '''   Specifies that an extra data field applies to client's contacts.
    ''' </summary>
    Contacts = 13

    ''' <summary>
    '''   Specifies that an extra data field applies to a client's services.
    ''' </summary>
    Services = 17
End Enum
