Imports System.Web

''' <summary>
'''   The third version of the callback processor, based on the request and
'''   response abstractions.
''' </summary>
Public Interface ICallbackProcessor3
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
    ''' <param name="response">
    '''   The response.
    ''' </param>
    ''' <param name="host">
    '''   The host.
    ''' </param>
    ''' <returns>
    '''   The response data.
    ''' </returns>
    Function ProcessCallbackData(callbackData As String, incomingRequest As HttpRequestBase, response As HttpResponseBase, host As IASPHost) As String
End Interface
