Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods required to implement an AV server.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Unable to change - will break compatibility.")>
Public Interface IAntiVirusServer
    ''' <summary>
    '''   Initializes the instance variables. Note that this routine is executed
    '''   in the constructor.
    ''' </summary>
    Sub Initialize(host As IServiceHost4)

    ''' <summary>
    '''   Decommissions the instance. Note that this routine is executed in the
    '''   destructor.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()

    ''' <summary>
    '''   Defines the name of the AV Server. This will be displayed in various
    '''   menus.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetName As String

    ''' <summary>
    ''' Returns the AV server's version text, alongside GetName and GetAntiVirusName. It stays a
    ''' method instead of a property, with CA1024 suppressed, because changing the member kind
    ''' would change the signature every existing AV server implements. The contract gives no
    ''' format for the string, so callers should treat it as opaque text and not parse or
    ''' compare it as a number.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetVersion As String

    ''' <summary>
    '''   should be used to define the type of AV (SEP, McAfee, Sophos, etc.).
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Unable to change - will break compatibility.")>
    Function GetAntiVirusName() As String

    ''' <summary>
    '''   Sends remote plug-in a request to apply the policy template data.
    '''   This method overload is called from a remote plug-in.
    ''' </summary>
    ''' <param name="targetPlugIn">
    '''   The target plug-in. This is the GUID for the AV server to which the
    '''   data must be transferred.
    ''' </param>
    ''' <param name="agentIdentifier">
    '''   The computer identifier (computer guid) where the policy data is being
    '''   applied. This computer has checked in with EvvaLin and the server must
    '''   find the best virus utility to transfer that data to, and have it
    '''   applied.
    ''' </param>
    ''' <param name="encodedPolicyData">
    '''   Serialized data which is stored as a string data for transfer to
    '''   Control Center. Use SerializableObject::SerializeToString() to convert
    '''   the data back to its original format.
    ''' </param>
    ''' <param name="policyDefinition">
    '''   The name of the policy template to be applied.
    ''' </param>
    ''' <returns>
    '''   Unique identifier for this policy data that was applied to the client
    '''   machine. This is passed back to the original (calling)
    '''   AntiVirusServer.GetPolicyCompliance() method by Control Center so the
    '''   correct XML response data can be applied.
    ''' </returns>
    Function ApplyPolicySettings(targetPlugIn As Guid, agentIdentifier As String, encodedPolicyData As String, policyDefinition As String) As String

    ''' <summary>
    '''   This function is called when a user from agent has requested a
    '''   Defination Update and AV is managed by EvvaLin RMM. The method will
    '''   attempt to update the SQL tables to indicate the AV has requested a
    '''   definition update. Server processing will run on background thread and
    '''   be cleaned up in a background thread.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Unable to change - will break compatibility.")>
    Sub SendControlledAntiVirusInformation(targetPlugInGuid As String)

    ''' <summary>
    '''   This function will request a list of all clients that have a given AV
    '''   plugin enabled, and will also be managed by the plug-in. The list is
    '''   then returned to the AV Server to run processing on.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Unable to change - will break compatibility.")>
    Sub SendControlledAntiVirusServerData(targetPlugInGuid As String)
End Interface
