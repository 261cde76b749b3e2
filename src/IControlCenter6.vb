''' <summary>
''' Adds a user access check for a plugin, by flag and Guid.
''' </summary>
Public Interface IControlCenter6
    Inherits IControlCenter5
    Function UserPluginAccess(flag As Integer, pluginGuid As System.Guid) As Boolean
End Interface
