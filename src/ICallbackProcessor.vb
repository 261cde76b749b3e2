Imports System.Web

''' <summary>
'''   Defines the properties and methods required to process callback data
'''   sent to the web server.
''' </summary>
Public Interface ICallbackProcessor
    ''' <summary>
    '''   Initializes the instance variables.
    ''' </summary>
    ''' <param name="host">
    '''   The host on which the operations will be executed.
    ''' </param>
    Sub Initialize(host As IASPHost)

    ''' <summary>
    '''   Decommissions the instance.
    ''' </summary>
    Sub Decommission()

    ''' <summary>
    '''   Gets the name of the callback processor.
    ''' </summary>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Gets the unique number of the callback processor.
    ''' </summary>
    ReadOnly Property CallbackProcessorNumber As Integer

    ''' <summary>
    '''   Processes the callback data.
    ''' </summary>
    ''' <param name="callbackData">
    '''   The callback data.
    ''' </param>
    ''' <param name="incomingRequest">
    '''   The incoming request.
    ''' </param>
    ''' <param name="host">
    '''   The host.
    ''' </param>
    ''' <returns>
    '''   The response data.
    ''' </returns>
    Function ProcessCallbackData(callbackData As String, incomingRequest As HttpRequest, host As IASPHost) As String
End Interface
