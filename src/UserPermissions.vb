''' <summary>
''' Gives each permission a named integer value. Most members take their value from their position,
''' one above the member before. Members with an explicit value restart that count, which leaves
''' unused numbers before them, and one explicit value repeats an earlier number. The integers are
''' therefore neither contiguous nor one-to-one with the names. They are consecutive rather than
''' single bits, so Or-ing members does not build a set of permissions: SystemConfig Or ClassConfig
''' is 1 Or 2 = 3, the same value as CreateTickets.
''' </summary>
<Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1717", Justification:="Unable to change - would break compatibility.")> _
Public Enum UserPermissions
    ''' <summary>
    ''' SuperAdmin is 0, the value of an unset UserPermissions.
    ''' </summary>
    SuperAdmin
    ''' <summary>
    ''' SystemConfig is 1 and ClassConfig is 2 only because of their position after SuperAdmin. One
    ''' member added above them would make SystemConfig 2, ClassConfig 3 and CreateTickets 4, while
    ''' TicketingTime keeps its fixed 3 and would then equal ClassConfig instead.
    ''' </summary>
    SystemConfig
    ClassConfig
    ''' <summary>
    ''' CreateTickets and TicketingTime hold the same integer, so an equality test against either
    ''' name is also true for a value holding the other. A stored value alone cannot tell these two
    ''' permissions apart.
    ''' </summary>
    CreateTickets
    ''' <summary>
    ''' CreateTickets is 3 by position, so TicketingTime = 3 gives both names one value, and a 3
    ''' converts back to only one of the names.
    ''' </summary>
    TicketingTime = 3
    ''' <summary>
    ''' No member has 4. From here templateread through dashoverview run from 6 to 32.
    ''' </summary>
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Sharedlinks", Justification:="Unable to change - would break compatibility.")> _
    Sharedlinks = 5 'Warning: This and next are spelled wrong. Need to be used.
    ''' <summary>
    ''' The SuppressMessage attributes on this and the following members only silence code-analysis
    ''' naming rules and leave the values unchanged. The values keep counting up by one from
    ''' Sharedlinks, so changing Sharedlinks moves every member through DataviewShowAll by the same
    ''' amount. For example, Sharedlinks = 7 would make DataviewShowAll 39, the same as
    ''' UsersShowAll.
    ''' </summary>
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="templateread", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="templateread")> _
    templateread
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="templateedit", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="templateedit")> _
    templateedit
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="templatedel", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="templatedel")> _
    templatedel
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="clientread", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="clientread")> _
    clientread
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="clientedit", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="clientedit")> _
    clientedit
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="clientdel", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="clientdel")> _
    clientdel
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="reportread", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="reportread")> _
    reportread
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="reportedit", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="reportedit")> _
    reportedit
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="reportdel", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="reportdel")> _
    reportdel
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="contactread", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="contactread")> _
    contactread
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="contactedit", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="contactedit")> _
    contactedit
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="contactdel", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="contactdel")> _
    contactdel
    ''' <summary>
    ''' Each area in this run takes three consecutive values in read, edit, del order, here 18, 19
    ''' and 20. Reordering the three lines swaps their stored numbers without any compile error;
    ''' moving userdel first would make it 18.
    ''' </summary>
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="userread", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="userread")> _
    userread
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="useredit", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="useredit")> _
    useredit
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="userdel", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="userdel")> _
    userdel
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="toolread", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="toolread")> _
    toolread
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="tooledit", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="tooledit")> _
    tooledit
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="tooldel", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="tooldel")> _
    tooldel
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="scriptread", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="scriptread")> _
    scriptread
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="scriptedit", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="scriptedit")> _
    scriptedit
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="scriptdel", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="scriptdel")> _
    scriptdel
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="managegroups", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709:", MessageId:="managegroups")> _
    managegroups
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="dashticketing", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="dashticketing")> _
    dashticketing
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="dashtime", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="dashtime")> _
    dashtime
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="dashmanage", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="dashmanage")> _
    dashmanage
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="dashtrending", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="dashtrending")> _
    dashtrending
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="dashoverview", Justification:="Unable to change - would break compatibility.")> _
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="dashoverview")> _
    dashoverview
    ''' <summary>
    ''' HudUpdate is 33, following dashoverview at 32. This run ends with DataviewShowAll at 37, and
    ''' no member has 38.
    ''' </summary>
    HudUpdate
    ''' <summary>
    ''' HudShowAll through DataviewShowAll continue by position from HudUpdate. One member inserted
    ''' anywhere in this run still fits, because DataviewShowAll would become the unused 38. A
    ''' second insertion would push it to 39, the value pinned on UsersShowAll.
    ''' </summary>
    HudShowAll
    DataviewUpdate
    DataviewDelete
    DataviewShowAll
    ''' <summary>
    ''' UsersShowAll through ReportsCreate are 39 to 43; no member has 44 or 45.
    ''' </summary>
    UsersShowAll = 39
    UserclassCreate
    UserclassUpdate
    PatchManagerConfig
    ''' <summary>
    ''' ReportsCreate is 43 by position. Two members appended after it would take the unused 44 and
    ''' 45, but a third would reach 46 and share ProbeTemplatesExecute's fixed value.
    ''' </summary>
    ReportsCreate
    ''' <summary>
    ''' 46; no member has 47.
    ''' </summary>
    ProbeTemplatesExecute = 46
    ''' <summary>
    ''' 48; no member has 49.
    ''' </summary>
    ScheduledScriptsUpdate = 48
    ''' <summary>
    ''' ClientShowAll through ComputersForceUpdate are 50 to 57; no member has 58.
    ''' </summary>
    ClientShowAll = 50
    ShowPasswords
    LocationsShowAll
    ComputersCreate
    ComputersUpdate
    ComputersDelete
    ComputersShowAll
    ''' <summary>
    ''' ComputersForceUpdate is 57, and only 58 is free before NetworkDeviceUpdate's explicit 59.
    ''' Adding two members anywhere in this run would make ComputersForceUpdate 59, duplicating
    ''' NetworkDeviceUpdate.
    ''' </summary>
    ComputersForceUpdate
    ''' <summary>
    ''' NetworkDeviceUpdate through RetiredAssetsDelete are 59 to 62; no member has 63.
    ''' </summary>
    NetworkDeviceUpdate = 59
    NetworkDeviceDelete
    NetworkDeviceShowAll
    RetiredAssetsDelete
    ''' <summary>
    ''' GroupsCreate through RemoteMonitorsDelete are 64 to 72; no member has 73.
    ''' </summary>
    GroupsCreate = 64
    GroupsDelete
    GroupsShowAll
    GroupsScheduleScript
    GroupsMonitorsUpdate
    GroupInfoUpdate
    GroupManagedServices
    RemoteMonitorsCreate
    RemoteMonitorsDelete
    ''' <summary>
    ''' InternalMonitorsCreate through AlertsUpdate are 74 to 77; no member has 78.
    ''' </summary>
    InternalMonitorsCreate = 74
    InternalMonitorsUpdate
    InternalMonitorsDelete
    AlertsUpdate
    ''' <summary>
    ''' AlertsDeleteAll through TicketsRequest are 79 to 83; no member has 84.
    ''' </summary>
    AlertsDeleteAll = 79
    ''' <summary>
    ''' TicketsRead through TicketsRequest are 80 to 83, far from CreateTickets and TicketingTime at
    ''' 3. The ticket-related names therefore do not share one numeric range.
    ''' </summary>
    TicketsRead
    TicketsUpdate
    TicketsDelete
    TicketsRequest
    ''' <summary>
    ''' SearchesRead through NavMenuUpdate are 85 to 92; no member has 93.
    ''' </summary>
    SearchesRead = 85
    SearchesUpdate
    SearchesDelete
    PatchManagerRead
    PatchManagerUpdate
    LanguagepackEditor
    ManagedServiceCatalog
    NavMenuUpdate
    ''' <summary>
    ''' RssFeedRead through ServerStatus are 94 to 100; no member has 101.
    ''' </summary>
    RssFeedRead = 94
    RssFeedUpdate
    LinksDelete
    PluginManager
    SolutionCenter
    DatabaseExecute
    ServerStatus
    ''' <summary>
    ''' ManageAudits through ManageScheduleClientScripts are 102 to 107; no member has 108.
    ''' </summary>
    ManageAudits = 102
    ''' <summary>
    ''' Each member here is one above the member before, so ManageRemoteCommands is 103 and
    ''' ManageScheduleClientScripts is 107. One insertion in this run fits, making the last member
    ''' 108. A second would make it 109, the value pinned on DashboardConfig.
    ''' </summary>
    ManageRemoteCommands
    ManageServiceLogs
    ManageOutdated
    ManageOfflineComputers
    ManageScheduleClientScripts
    ''' <summary>
    ''' DashboardConfig through UserclassDelete are 109 to 115, so the next member added at the end
    ''' would be 116.
    ''' </summary>
    DashboardConfig = 109
    ConfigAppList
    ConfigEventBlacklist
    QuickConnect
    PermissionsUpdated
    ''' <summary>
    ''' UserclassRead is 114 and UserclassDelete is 115, while UserclassCreate and UserclassUpdate
    ''' are 40 and 41. The four Userclass permissions do not form one contiguous range.
    ''' </summary>
    UserclassRead
    ''' <summary>
    ''' A member added at the end, or directly before a member with an explicit value, leaves every
    ''' existing value unchanged. Inserting one anywhere else shifts each following member up by one
    ''' until the next explicit value, which changes what stored integers map to.
    ''' </summary>
    UserclassDelete
End Enum
