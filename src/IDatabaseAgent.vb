''' <summary>
''' Combines the IControlCenter, ICoreFunctionality and IDatabaseAccess contracts and adds creation
''' calls for a named property, a role definition, a role-to-remote-plugin link and an extra data
''' field. CreateProperty's default value may be omitted. Role definitions and extra data fields are
''' created from a caller-chosen Guid and return a string, while CreateRoleRemotePlugin takes the
''' role definition's Guid as a string alongside the plugin's Guid.
''' </summary>
Public Interface IDatabaseAgent
    Inherits IControlCenter
    Inherits ICoreFunctionality
    Inherits IDatabaseAccess
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")> _
        Function CreateProperty(ByVal propertyName As String, Optional ByVal defaultValue As String = "") As Boolean
    Function CreateRoleDefinition(ByVal name As String, ByVal type As String, ByVal subtype As String, ByVal detection As String, ByVal method As String, ByVal serialKey As String, ByVal productKey As String, ByVal expectedResult As String, ByVal isRemote As String, ByVal identifier As System.Guid) As String
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Plugin", Justification:="Unable to change - will break compatibility.")> _
        Function CreateRoleRemotePlugin(ByVal roleDefinitionGuid As String, ByVal plugInIdentifier As System.Guid) As Boolean
    Function CreateExtraDataField(ByVal name As String, ByVal form As Integer, ByVal sort As Integer, ByVal noBreak As Integer, ByVal fieldType As Integer, ByVal section As String, ByVal isEncrypted As Boolean, ByVal locked As Boolean, ByVal collapsed As Boolean, ByVal fill As String, ByVal identifier As System.Guid) As String
End Interface
