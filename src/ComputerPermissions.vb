Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   The permissions that can be assigned to logged in users.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1717", Justification:="Cannot change - will break compatibility.")>
Public Enum ComputerPermissions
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
    '''   Permission to Delete a Monitoring object from a computer
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    monitorDel = 12

    ''' <summary>
    '''   Permission to Add a Monitoring object to a computer
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    monitorAdd = 13

    ''' <summary>
    '''   Permission to modify a Monitoring object from a computer
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    monitorEdit = 14

    ''' <summary>
    '''   Permission to Clear the network alert history. Exists only on toolbar
    '''   menu.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    clearAlerts = 15

    ''' <summary>
    '''   Permission to Schedule Scripts on Client's computers. Only allows for
    '''   scripts run, not command prompts or shells being invoked.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    scheduleScripts = 16

    ''' <summary>
    '''   Permission to Cancel/Delete Scheduled scripts.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Cannot change - will break compatibility.")>
    delScheduleScripts = 17
End Enum
