''' <summary>
''' A plug-in tied to a URL keyword that receives a launch's parameters as a string array, with
''' Initialize and Decommission lifecycle calls.
''' </summary>
Public Interface IPlugInUrlHandler
    ReadOnly Property Name As String
    ReadOnly Property Keyword As String

    Sub Initialize(host As IControlCenter)
    Sub Decommission()
    Sub UrlLaunched(ByVal parameters As String())
End Interface
