''' <summary>
''' Kinds of record an id can refer to. No values are assigned, so members number from 0 in order
''' (Client 0, Location 1, Computer 2), and inserting one shifts every later value.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1717", Justification:="Unable to change - will break compatibility.")> _
<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1709", MessageId:="ID", Justification:="Unable to change - will break compatibility.")> _
Public Enum IDDataTypes
    Client
    Location
    Computer
    Contact
    Group
    Search
    Ticket
    Script
    Tool
    CustomCommand
    User
    Schedule
    Template
    ExtraDataComputer
    ExtraDataClient
    ExtraDataLocation
    ExtraDataTicket
    ExtraDataDevice
    ExtraDataProbe
End Enum
