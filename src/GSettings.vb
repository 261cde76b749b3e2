' Lists the setting names kept in the settings table as an enumeration with no zero member (the
' CA1008 suppression covers that), starting at ID = 1. Every later member has no explicit value
' and takes the previous value plus one, so each number depends on its position. Inserting,
' removing or reordering a member renumbers everything after it. The SuppressMessage attributes
' only silence code-analysis naming and design rules; they change no values.
Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Enumeration to contain the names used in the settings table.
''' </summary>
<SuppressMessage("Microsoft.Design", "CA1008", Justification:="Cannot change - will break compatibility.")>
<SuppressMessage("Microsoft.Naming", "CA1717", Justification:="Cannot change - will break compatibility.")>
Public Enum GSettings
    ''' <summary>
    '''   Setting name for href for connecting to the server.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    ID = 1

    ''' <summary>
    ''' Implicitly 2, one more than ID.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    ClientID

    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    LocID
    ''' <summary>
    ''' Counting on from ID = 1, Server is 4 and Pass is 5.
    ''' </summary>
    Server
    Pass

    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    SvrPass
    FastTalk

    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    StartupDefs
    Schedule
    LastScans
    ProcessFilter
    EventFilter
    VirusScanners
    Monitor
    NumberOfMonitors

    ''' <summary>
    ''' Sixteenth member, so its value is 16. The name is kept exactly as spelled because the enum's
    ''' names are part of its surface.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    Compatiblity
    Router
    UserConsoles
    UserPrinters
    UserNetDrives

    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Cannot change - will break compatibility.")>
    LockDown
    NoUpdate

    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    NoVNC
    NoDebug
    NoBranding
    DomainCont
    MasterPC
    TempLoc

    ''' <summary>
    ''' Value 29, after TempLoc at 28.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    ISAdmin
    CommunityStrings

    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Unable to change - will break compatibility.")>
    Usernames

    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    SyslogFilter

    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    TFTPFilter
    StartupNew
    ProbeInstalled

    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    TFTPUpload

    ''' <summary>
    ''' Value 37, counted from ID = 1 through the thirty-six members before it.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    EvvalinPush

    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    SyslogTraps
    PushAccounts

    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    SNMPTraps

    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    LocalIP
    ShadowPro

    ''' <summary>
    ''' This suppression gives the full rule identifier with its title. The others give only the
    ''' rule number; both forms suppress the same rule.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709:IdentifiersShouldBeCasedCorrectly", Justification:="Cannot change - will break compatibility.")>
    MAC
    Indicator
    Subnets

    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    TrkLoc

    ''' <summary>
    ''' Two attributes stack on one member, one per suppressed rule, and together they cover
    ''' SNMPComm (value 47).
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    SNMPComm

    SnmpCollectionTemplate

    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Cannot change - will break compatibility.")>
    DeviceLibraryHashTable

    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Cannot change - will break compatibility.")>
    DetectionTemplateHashTable

    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Cannot change - will break compatibility.")>
    CollectionTemplateHashTable
    RoleDefinitions
    SoftwareDefinitions
    UserNameProcessIsRunningAs
    NewCommunication
    ''' <summary>
    ''' Key is the last member, with value 56. Appending new members after it keeps all existing
    ''' values unchanged.
    ''' </summary>
    Key
End Enum
