Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   The second version of the IControlCenter interface.
''' </summary>
Public Interface IControlCenter2
    Inherits IControlCenter

    ''' <summary>
    '''   Executes a redirector process within the ControlCenter.
    ''' </summary>
    ''' <param name="redirectorId">
    '''   The ID of the redirector.
    ''' </param>
    ''' <param name="computerId">
    '''   The ID of computer to send the redir process to.
    ''' </param>
    ''' <param name="ipAddress">
    '''   The IP address to redirect.
    ''' </param>
    ''' <param name="console">
    '''   The console to join.
    ''' </param>
    ''' <param name="targetComputerId">
    '''   The computer ID of the device.
    ''' </param>
    Sub RunRedirector(redirectorId As Integer, computerId As Integer, ipAddress As String, console As Integer, targetComputerId As Integer)

    ''' <summary>
    '''   Gets the tunnels the plugin has created.
    ''' </summary>
    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property Tunnels() As Hashtable

    ''' <summary>
    '''   Gets the groups of the current user for the last call.
    ''' </summary>
    ''' <returns>
    '''   A list of groups that the user falls into or nothing if the user
    '''   calling has access to all groups.
    ''' </returns>
    ReadOnly Property UserGetAccessGroups() As String

    ''' <summary>
    '''   Gets the classes of the current user for the last call.
    ''' </summary>
    ''' <returns>
    '''   A list of classes that the user is associated, otherwise nothing if
    '''   the user is associated with no classes.
    ''' </returns>
    ReadOnly Property UserClasses() As String

    ''' <summary>
    '''   Gets the PSA ID of the current user for the last call.
    ''' </summary>
    ''' <returns>
    '''   The user's PSA ID if found, otherwise null.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="ID", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property UserID() As String

    ''' <summary>
    '''   Gets the e-mail address of the current user for the last call.
    ''' </summary>
    ''' <returns>
    '''   The user's e-mail if found, otherwise null.
    ''' </returns>
    ReadOnly Property UserEmailAddress() As String

    ''' <summary>
    '''   Tests if the user has the given permissions.
    ''' </summary>
    ''' <param name="permissions">
    '''   The permissions.
    ''' </param>
    ''' <returns>
    '''   True if the user has the given permissions. Otherwise, false.
    ''' </returns>
    Function UserSystemAccess(permissions As UserPermissions) As Boolean

    ''' <summary>
    '''   Tests if the user has the given permissions to the group.
    ''' </summary>
    ''' <param name="permissions">
    '''   The permissions.
    ''' </param>
    ''' <param name="groupId">
    '''   The ID of the group.
    ''' </param>
    ''' <returns>
    '''   True if the user has the given permissions. Otherwise, false.
    ''' </returns>
    Function UserGroupAccess(permissions As ComputerPermissions, groupId As Integer) As Boolean

    ''' <summary>
    '''   Tests if the user has the given permissions to the client.
    ''' </summary>
    ''' <param name="permissions">
    '''   The permissions.
    ''' </param>
    ''' <param name="clientId">
    '''   The ID of the client.
    ''' </param>
    ''' <returns>
    '''   True if the user has the given permissions. Otherwise, false.
    ''' </returns>
    Function UserClientAccess(permissions As ClientPermissions, clientId As Integer) As Boolean

    ''' <summary>
    '''   Tests if the user has the given permissions to the computer.
    ''' </summary>
    ''' <param name="permissions">
    '''   The permissions.
    ''' </param>
    ''' <param name="computerId">
    '''   The ID of the computer.
    ''' </param>
    ''' <returns>
    '''   True if the user has the given permissions. Otherwise, false.
    ''' </returns>
    Function UserComputerAccess(permissions As ComputerPermissions, computerId As Integer) As Boolean

    ''' <summary>
    '''   Tests if the user has access to the given command.
    ''' </summary>
    ''' <param name="command">
    '''   The command to execute.
    ''' </param>
    ''' <returns>
    '''   True if the user has access to run the command. Otherwise, false.
    ''' </returns>
    Function UserCheckCommandSecurity(command As Integer) As Boolean

    ''' <summary>
    '''   Audits an action to EvvaLin.
    ''' </summary>
    ''' <param name="message">
    '''   The message.
    ''' </param>
    ''' <param name="action">
    '''   The action being taken.
    ''' </param>
    ''' <param name="id">
    '''   The ID of the affected item.
    ''' </param>
    ''' <param name="undo">
    '''   The data needed to reverse the operation. Not used.
    ''' </param>
    Sub AuditAction(message As String, action As Integer, id As Integer, undo As String)

    ''' <summary>
    '''   Gets a screenshot from a given computer and a user ID.
    ''' </summary>
    ''' <param name="computerId">
    '''   The ID of the computer.
    ''' </param>
    ''' <param name="userId">
    '''   The ID of the console user.
    ''' </param>
    ''' <returns>
    '''   A PNG of the screenshot.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="get", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1702", MessageId:="ScreenShot", Justification:="Unable to change - will break compatibility.")>
    Function getScreenShot(computerId As Integer, userId As Integer) As Byte()

    ''' <summary>
    '''   Uploads a file to the temp directory on the EvvaLin web server.
    ''' </summary>
    ''' <param name="fileName">
    '''   The name of the file.
    ''' </param>
    ''' <param name="data">
    '''   The contents of the file.
    ''' </param>
    ''' <returns>
    '''   True if the file was uploaded. Otherwise, false.
    ''' </returns>
    Function UploadFile(fileName As String, data As Byte()) As Boolean

    ''' <summary>
    '''   Gets a file from the given computer.
    ''' </summary>
    ''' <param name="computerId">
    '''   The ID of the computer.
    ''' </param>
    ''' <param name="fileName">
    '''   The name of the file
    ''' </param>
    ''' <returns>
    '''   The contents of the requested file. If the file is retrieved from
    '''   the cache, the data will always be retrieved. If retrieved from the
    '''   agent, this will return null to indicate that the retrieval has been
    '''   scheduled in the background.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="get", Justification:="Unable to change - will break compatibility.")>
    Function getFile(computerId As Integer, fileName As String) As Byte()

End Interface
