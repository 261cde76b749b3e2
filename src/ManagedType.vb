''' <summary>
''' Lists the managed object kinds, numbered implicitly from System = 0 to DataviewFolder = 22.
''' </summary>
Public Enum ManagedType
    System
    Computer
    Location
    Client
    Probe
    NetworkDevice
    Ticket
    Group
    MobileDevice
    Vendor
    VendorProduct
    Possibility
    Opportunity
    Contact
    User
    Script
    Plugin
    Service
    ServiceBundle
    Search
    SearchFolder
    Dataview
    DataviewFolder
End Enum
