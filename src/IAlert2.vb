''' <summary>
'''   The second version of the IAlert interface. In addition to the proeprties
'''   exposed in the original version of the interface, this one also includes
'''   a method that allows for more information to be passed in about an alert
'''   when it is triggered.
''' </summary>
Public Interface IAlert2
    Inherits IAlert

    ''' <summary>
    '''   Fires an alert.
    ''' </summary>
    ''' <param name="contact">
    '''   The contact to send an email to if needed.
    ''' </param>
    ''' <param name="clientId">
    '''   The client's ID which had the alert.
    ''' </param>
    ''' <param name="computerId">
    '''   The computer's ID which had the alert.
    ''' </param>
    ''' <param name="message">
    '''   An informational message.
    ''' </param>
    ''' <param name="agentName">
    '''   The name of the agent.
    ''' </param>
    ''' <param name="agentId">
    '''   The id of the agent associated with the alert.
    ''' </param>
    ''' <param name="groupId">
    '''   The id of the group where the alert originated.
    ''' </param>
    ''' <param name="fieldName">
    '''   The alert's fieldname.
    ''' </param>
    ''' <param name="result">
    '''   The alert's result.
    ''' </param>
    ''' <param name="what">
    '''   A brief message describing 
    ''' </param>
    ''' <returns>
    '''   A string which is printed in the Alert Log if not null.
    ''' </returns>
    Overloads Function ExecuteAlert(contact As ContactInfo, clientId As Integer, computerId As Integer, message As String, agentName As String, agentId As Integer, groupId As Integer, fieldName As String, result As String, what As String, where As String) As String
End Interface
