Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Provides a series of properties and methods that allow plug-ins to find
'''   and access EvvaLin features.
''' </summary>
Public Interface IControlCenter
    ''' <summary>
    '''   Allows the plug-in to specify the Indication field is used. This is
    '''   used to synchronize ID codes with third-party programs and skips the
    '''   use of the normal EvvaLin database. 
    ''' 
    ''' 
    '''   Returns true if the Indication field is available in order to look up
    '''   computer information in the database.
    ''' </summary>
    ''' <returns>
    '''   True if the Indication field is available (NOT NULL). Otherwise
    '''   returns false.
    ''' </returns>
    Property IndicationUsed() As Boolean

    ''' <summary>
    '''   Used to indicate to EvvaLin whether or not the indication flag is in
    '''   use by the plugin. This is normally handled through the invocation of
    '''   IndicationUsed and is mostly Read-Only. This will be deprecated and
    '''   eventually removed.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1726", Justification:="Unable to change - will break compatibility.")>
    Property IndicationFlagUsed() As Boolean

    ''' <summary>
    '''   Allows the plug-in to specify the extID_n/extGUID_n field is used for
    '''   Clients,The ID can be found in the Administration view under the
    '''   client's first location, the Advanced tab.
    ''' 
    '''   Returns true if the extID_n / extGUID_n field is available in order to
    '''   look up client information in the database.
    ''' </summary>
    ''' <returns>
    '''   True is the ExternalID fields are available.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Property ClientExternalIDUsed() As Boolean

    ''' <summary>
    '''   Allows the plug-in to specify the extID_n/extGUID_n field is used for
    '''   Contacts, The ID can be found in the Administration view under the
    '''   client's first location, the Advanced tab.
    ''' 
    '''   Returns true if the extID_n / extGUID_n field is available in order to
    '''   look up contact information in the database.
    ''' </summary>
    ''' <returns>
    '''   True is the ExternalID fields are available.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Property ContactExternalIDUsed() As Boolean

    ''' <summary>
    '''   Allows the plug-in to specify that the extGUID_n field is used for
    '''   Clients.
    ''' 
    '''   Returns true if the extGUID_n field is available in order to look up
    '''   client information in the database.
    ''' </summary>
    ''' <returns>
    '''   True is the GUID fields are available.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Property ClientGUIDUsed() As Boolean

    ''' <summary>
    '''   Allows the plug-in to specify that the extGUID_n field is used for
    '''   Contacts.
    ''' 
    '''   Returns true if the extGUID_n field is available in order to look up
    '''   contact information in the database.
    ''' </summary>
    ''' <returns>
    '''   True is the GUID fields are available.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Property ContactGUIDUsed() As Boolean

    ''' <summary>
    '''   Allows a plug-in to specify that tickets will be sync'd between the plug-in and EvvaLin.
    ''' </summary>
    Property TicketSync() As Boolean

    ''' <summary>
    '''   Allows the plug-in to access the main EvvaLin Control Center.
    ''' 
    '''   This is the MDI form into which all EvvaLin forms are embedded.
    ''' </summary>
    ''' <returns>
    '''   The Main Form
    ''' </returns>
    Function FormMain() As Form

    ''' <summary>
    '''   Allows the plug-in to access the main EvvaLin database connection.
    ''' </summary>
    ''' <returns>
    '''   The SQL connection string for EvvaLin.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Function SQLConnection() As String

    ''' <summary>
    '''   Allows the plug-in to access the list of useable EvvaLin windows.
    '''   Currently, this is the mshWinlist from LTSPL.
    ''' </summary>
    ''' <returns>
    '''   The Windows List
    ''' </returns>
    Function WindowsList() As Hashtable

    ''' <summary>
    '''   Allows the plug-in to display a message to the technician on the
    '''   screen.
    ''' </summary>
    ''' <param name="feedback">
    '''   The message to display.
    ''' </param>
    Sub AlertMessage(feedback As String)

    ''' <summary>
    '''   Allows the plug-in to log a message in the system logs table for
    '''   technicians. This message will also be displayed once using the
    '''   <see cref="AlertMessage" /> mechanism.
    ''' </summary>
    ''' <param name="feedback">
    '''   The message to display and store.
    ''' </param>
    Sub LogMessage(feedback As String)

    ''' <summary>
    '''   Reads a property from anywhere in the EvvaLin structure. The general
    '''   form is *PROPERTY*. This is called for specific values when building
    '''   strings.
    ''' </summary>
    ''' <param name="property">
    '''   The property to populate with data.
    ''' </param>
    <SuppressMessage("Microsoft.Naming", "CA1716", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub ReadProperty(ByRef [property] As EvvaLinProperty)

    ''' <summary>
    '''   Writes a property of a class on the ManagedSystem.
    ''' </summary>
    ''' <param name="property">
    '''   The property to persist.
    ''' </param>
    <SuppressMessage("Microsoft.Naming", "CA1716", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub WriteProperty(ByRef [property] As EvvaLinProperty)

    ''' <summary>
    '''   Reads a statistic from anywhere in EvvaLin. Statistics allow changes
    '''   in state to be logged. In a Altiris Managed System, Package 1 means
    '''   the system is an MMC, Package 4 means Altiris Console has performed a
    '''   software inventory.
    ''' </summary>
    ''' <param name="statistic">
    '''   The statistic to populate with data.
    ''' </param>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub ReadStat(ByRef statistic As EvvaLinStat)

    ''' <summary>
    '''   Writes a statistic to EvvaLin.
    ''' </summary>
    ''' <param name="statistic">
    '''   The statistic to write.
    ''' </param>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub WriteStat(ByRef statistic As EvvaLinStat)

    ''' <summary>
    '''   Reads the state from EvvaLin of a particular managed system.
    ''' </summary>
    ''' <param name="state">
    '''   The state to read.
    ''' </param>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub ReadState(ByRef state As EvvaLinState)

    ''' <summary>
    '''   Writes the state to EvvaLin.
    ''' </summary>
    ''' <param name="state">
    '''   The state to write.
    ''' </param>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub WriteState(ByRef state As EvvaLinState)

    ''' <summary>
    '''   Reads the value for an ExtraDataField ID from EvvaLin.
    ''' </summary>
    ''' <param name="extraDataFieldId">
    '''   The ID of the extra data field to read.
    ''' </param>
    ''' <param name="data">
    '''   The extra data field.
    ''' </param>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub ReadExtraData(extraDataFieldId As Integer, ByRef data As EvvaLinExtraData)

    ''' <summary>
    '''   Writes the extra data for computer.
    ''' </summary>
    ''' <param name="extraDataFieldId">
    '''   The ID of the extra data field to read.
    ''' </param>
    ''' <param name="data">
    '''   The extra data field.
    ''' </param>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Sub WriteExtraData(extraDataFieldId As Integer, ByRef data As EvvaLinExtraData)

    ''' <summary>
    '''   Queues a script to be run on a computer based on its targetId and
    '''   dataType.
    ''' </summary>
    ''' <param name="targetId">
    '''   The ID associated with the target of the script.
    ''' </param>
    ''' <param name="dataType">
    '''   The object type which is being targeted. This dictates what field is
    '''   checked for the targetId.
    ''' </param>
    ''' <param name="scriptId">
    '''   The ID of the script as found in the Script Manager. For example, (
    '''   Quick ) Turn ON Cryptainer LE encryption is 1233.
    ''' </param>
    ''' <param name="parameters">
    '''   Parameters to pass to the script engine and underlying script. These
    '''   appear as %parameters% in the scripts.
    ''' </param>
    ''' <param name="runtime">
    '''   The date and time to run the command.
    ''' </param>
    ''' <param name="repeat">
    '''   Indicates whether or not the job should be repeated every day at the
    '''   specified time (instead of deleted when it runs).
    ''' </param>
    Sub QueueScript(targetId As Integer, dataType As IDDataTypes, scriptId As Integer, parameters As String, runtime As Date, repeat As Boolean)

    ''' <summary>
    '''   Sends a command to the ManagedComputer for execution.
    ''' </summary>
    ''' <param name="computerId">
    '''   The computer to execute the command on.
    ''' </param>
    ''' <param name="commandId">
    '''   The command to execute.
    ''' </param>
    ''' <param name="parameters">
    '''   The parameters to pass to the scripting engine.
    ''' </param>
    ''' <returns>
    '''   The command ID for the command.
    ''' </returns>
    Function SendCommand(computerId As Integer, commandId As Integer, parameters As String) As Integer

    ''' <summary>
    '''   Gets the output for a given command ID.
    ''' </summary>
    ''' <param name="commandId">
    '''   The name for which to get the output.
    ''' </param>
    ''' <returns>
    '''   The output of the command in the commandoutput table.
    ''' </returns>
    Function GetCommandOutput(commandId As Integer) As String

    ''' <summary>
    '''   Gets a client from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the ClientInfo to retrieve.
    ''' </param>
    ''' <returns>
    '''   The client's ClientInfo.
    ''' </returns>
    Function GetClient(id As Integer) As ClientInfo

    ''' <summary>
    '''   Gets a contact from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the ContactInfo to retrieve.
    ''' </param>
    ''' <returns>
    '''   The contact's ContactInfo.
    ''' </returns>
    Function GetContact(id As Integer) As ContactInfo

    ''' <summary>
    '''   Gets a ticket from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the TicketInfo to retrieve.
    ''' </param>
    ''' <returns>
    '''   The ticket's TicketInfo.
    ''' </returns>
    Function GetTicket(id As Integer) As TicketInfo

    ''' <summary>
    '''   Gets a location from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the LocationInfo to retrieve.
    ''' </param>
    ''' <returns>
    '''   The location's LocationInfo.
    ''' </returns>
    Function GetLocation(id As Integer) As LocationInfo

    ''' <summary>
    '''   Gets a computer from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the computer to retrieve.
    ''' </param>
    ''' <returns>
    '''   The computer's ComputerInfo.
    ''' </returns>
    Function GetComputer(id As Integer) As ComputerInfo

    ''' <summary>
    '''   Gets a Group from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the group to retrieve.
    ''' </param>
    ''' <returns>
    '''   The group's GroupInfo.
    ''' </returns>
    Function GetGroup(id As Integer) As GroupInfo

    ''' <summary>
    '''   Gets a device from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the device to retrieve.
    ''' </param>
    ''' <returns>
    '''   The device's DeviceInfo.
    ''' </returns>
    Function GetDevice(id As Integer) As DeviceInfo

    ''' <summary>
    '''   Gets a user from EvvaLin.
    ''' </summary>
    ''' <param name="id">
    '''   The ID of the user.
    ''' </param>
    ''' <returns>
    '''   The user's UserInfo.
    ''' </returns>
    Function GetUser(id As Integer) As UserInfo

    ''' <summary>
    '''   Gets a dataview of a given item. Only works for supported tables.
    ''' </summary>
    ''' <param name="id">
    '''   The ID.
    ''' </param>
    ''' <param name="html">
    '''   Should the data be returned as a table/rows/cells.
    ''' </param>
    ''' <returns>
    '''   The datview.
    ''' </returns>
    Function GetReadingView(id As Integer, html As Boolean) As String

    ''' <summary>
    '''   Sets a client in EvvaLin.
    ''' </summary>
    ''' <param name="client">
    '''   The client to add or update.
    ''' </param>
    ''' <returns>
    '''   True if successful, otherwise false.
    ''' </returns>
    Function SetClient(client As ClientInfo) As Boolean

    ''' <summary>
    '''   Sets a contact in EvvaLin.
    ''' </summary>
    ''' <param name="contact">
    '''   The contact to add or update.
    ''' </param>
    ''' <returns>
    '''   True if successful, otherwise false.
    ''' </returns>
    Function SetContact(contact As ContactInfo) As Boolean

    ''' <summary>
    '''   Sets a ticket in EvvaLin.
    ''' </summary>
    ''' <param name="ticket">
    '''   The ticket to add or update.
    ''' </param>
    ''' <returns>
    '''   True if successful, otherwise false.
    ''' </returns>
    Function SetTicket(ticket As TicketInfo) As Boolean

    ''' <summary>
    '''   Sets a location in EvvaLin.
    ''' </summary>
    ''' <param name="location">
    '''   The location to add or update.
    ''' </param>
    ''' <returns>
    '''   True if successful, otherwise false.
    ''' </returns>
    Function SetLocation(location As LocationInfo) As Boolean

    ''' <summary>
    '''   Sets a computer in EvvaLin.
    ''' </summary>
    ''' <param name="computer">
    '''   The computer to add or update.
    ''' </param>
    ''' <returns>
    '''   True if successful, otherwise false.
    ''' </returns>
    Function SetComputer(computer As ComputerInfo) As Boolean

    ''' <summary>
    '''   Sets a group in EvvaLin.
    ''' </summary>
    ''' <param name="group">
    '''   The group to add or update.
    ''' </param>
    ''' <returns>
    '''   True if successful, otherwise false.
    ''' </returns>
    Function SetGroup(group As GroupInfo) As Boolean

    ''' <summary>
    '''   Sets a device in EvvaLin.
    ''' </summary>
    ''' <param name="device">
    '''   The device to add or update.
    ''' </param>
    ''' <returns>
    '''   True if successful, otherwise false.
    ''' </returns>
    Function SetDevice(device As DeviceInfo) As Boolean

    ''' <summary>
    '''   Runs a SQl query against the EvvaLin database.
    ''' </summary>
    ''' <param name="query">
    '''   The query to execute.
    ''' </param>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Sub SetSQL(query As String)

    ''' <summary>
    '''   Sets a SQL query against the EvvaLin database to insert a row into
    '''   the database.
    ''' </summary>
    ''' <param name="query">
    '''   The SQL query to execute.
    ''' </param>
    ''' <returns>
    '''   The ID returned from EvvaLin's database.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Function SetSQLWithID(query As String) As Integer


    ''' <summary>
    '''   Runs a SQL query against the EvvaLin database.
    ''' </summary>
    ''' <param name="query">
    '''   The query to execute.
    ''' </param>
    ''' <returns>
    '''   The string representation of the scalar data returned.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Function GetSQL(query As String) As String

    ''' <summary>
    '''   Loads a dataset from EvvaLin based on a SQL query. Only use this when
    '''   you do not have another way of retrieving the data you need.
    ''' </summary>
    ''' <param name="query">
    '''   The query whose results are desired.
    ''' </param>
    ''' <returns>
    '''   A dataset containing the results of query.
    ''' </returns>
    Function GetDataSet(query As String) As DataSet
    ''' <summary>
    ''' Runs query against the EvvaLin database and returns the results as an untyped
    ''' ArrayList, so callers must cast each element. GetSQL returns only a single scalar as a
    ''' string, and GetDataSet returns a full DataSet. Every member declared in this interface
    ''' is required of every implementation, which is why later members go into IControlCenter2,
    ''' IControlCenter3 and IControlCenter4 instead of here.
    ''' </summary>
    Function GetValues(query As String) As ArrayList
    ''' <summary>
    ''' Looks up the ID of the object called name, within the kind given by dataType. This is
    ''' the same IDDataTypes enumeration QueueScript uses to pick which field holds a target ID.
    ''' strictMode is passed straight to the lookup and its effect is set by the implementation.
    ''' The contract defines no return value for a name that is not found, so check the result
    ''' before passing it to GetClient, GetComputer or QueueScript.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Function GetID(name As String, dataType As IDDataTypes, strictMode As Boolean) As Integer
End Interface
