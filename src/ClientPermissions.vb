Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   The permissions that can be assigned to a client.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1717", Justification:="Cannot change - will break compatibility.")>
Public Enum ClientPermissions
    ''' <summary>
    '''   The permission to edit a computer's configuration.
    ''' </summary>
    EditConfig = 0

    ''' <summary>
    '''   The permission to edit a computer's info.
    ''' </summary>
    EditInfo = 1

    ''' <summary>
    '''   The permission to send commands to a computer.
    ''' </summary>
    SendCommands = 2

    ''' <summary>
    '''   The permission to use VNC (a remote control program) to control a
    '''   computer.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    AllowVNC = 3

    ''' <summary>
    '''   The permission to use Redirector (a backdoor program) to get access to
    '''   a computer.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    AllowRedir = 4

    ''' <summary>
    '''   The permission to use File Explorer to manipulate the files on a
    '''   computer.
    ''' </summary>
    AllowFileExplorer = 5

    ''' <summary>
    '''   The permission to use Regedit to change Registry settings on a
    '''   computer.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    AllowRegedit = 6

    ''' <summary>
    '''   The permission to use a command prompt to access a computer.
    ''' </summary>
    CommandPrompt = 7

    ''' <summary>
    '''   The permission to perform traffic monitoring on a computer.
    ''' </summary>
    SniffNetwork = 8

    ''' <summary>
    '''   The permission to install or uninstall software on a computer.
    ''' </summary>
    Install = 9

    ''' <summary>
    '''   The permission to see changes in various fields.
    ''' </summary>
    History = 10

    ''' <summary>
    '''   The permission to view commands on the network.
    ''' </summary>
    ViewCommands = 11

    ''' <summary>
    '''   Permission to delete monitors
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    monitorDel = 12

    ''' <summary>
    '''   Permission to add monitors
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    monitorAdd = 13

    ''' <summary>
    '''   Permission to edit monitors
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    monitorEdit = 14

    ''' <summary>
    '''   Permission to clear network alert history 
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    clearAlerts = 15

    ''' <summary>
    '''   Permission to schedule scripts on client's computers
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    scheduleScripts = 16

    ''' <summary>
    '''   Permission to cancel scheduled scripts.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    delScheduleScripts = 17

    ''' <summary>
    '''   Read-only permissions for seeing a client's locations.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    Locationread = 18

    ''' <summary>
    '''   Permission to modify or add new client locations.
    ''' </summary>
    LocationEdit = 19

    ''' <summary>
    '''   Permission to delete existing client locations.
    ''' </summary>
    LocationDel = 20

    ''' <summary>
    '''   Read-only permissions for seeing client's projects.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    Projectread = 21

    ''' <summary>
    '''   Permission to modify or add new client projects.
    ''' </summary>
    ProjectEdit = 22

    ''' <summary>
    '''   Permission to delete existing client projects.
    ''' </summary>
    ProjectDel = 23

    ''' <summary>
    '''   Permission to view products for client
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    Productread = 24

    ''' <summary>
    '''   Permission to edit products for client
    ''' </summary>
    ProductEdit = 25

    ''' <summary>
    '''   Permission to delete products for client
    ''' </summary>
    ProductDel = 26

    ''' <summary>
    '''   Permission to view documents for client
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    Documentread = 27

    ''' <summary>
    '''   Permission to edit documents for client
    ''' </summary>
    DocumentEdit = 28

    ''' <summary>
    '''   Permission to delete documents for client
    ''' </summary>
    DocumentDel = 29

    ''' <summary>
    '''   Permission to view passwords for client
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")>
    Passwordread = 30

    ''' <summary>
    '''   Permission to modify or add passwords for client
    ''' </summary>
    PasswordEdit = 31

    ''' <summary>
    '''   Permission to delete passwords for client
    ''' </summary>
    PasswordDel = 32
End Enum
