Imports System.Web

''' <summary>
'''   The second version of the ICallbackProcessor interface, which also
'''   passes the response.
''' </summary>
Public Interface ICallbackProcessor2
    Inherits ICallbackProcessor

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
    Function ProcessCallbackData2(callbackData As String, incomingRequest As HttpRequest, response As HttpResponse, host As IASPHost) As String
End Interface
