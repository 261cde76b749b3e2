''' <summary>
''' Declares four operations without implementing them: building an alert from a template, sending
''' an email, creating a ticket, and adding a data item to a ticket. CreateTicketDataItem takes a
''' ticketId of the same Integer type that CreateTicket returns.
''' </summary>
Public Interface ICoreFunctionality
    ''' <summary>
    ''' Code analysis reads these attributes and they have no effect at run time. Visual Basic
    ''' compiles optional parameter defaults into each caller, so changing a default here needs
    ''' callers to be rebuilt.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1030", Justification:="While it uses raise for the name, it is definitely not raising an event.")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")> _
    Function RaiseAlertTemplate(templateId As Integer, deviceType As Integer, deviceId As Integer, message As String, replacements As String, Optional clientId As Integer = 0, Optional contactId As Integer = 0, Optional locationId As Integer = 0) As String

    ''' <summary>
    ''' A caller that leaves out the trailing arguments passes Nothing for ccEmails and attachment
    ''' and an empty string for attachmentName.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")> _
    Sub SendEmail(ByVal body As String, ByVal subject As String, ByVal from As String, ByVal toEmail As String, Optional ByVal ccEmails As String() = Nothing, Optional ByVal attachmentName As String = "", Optional ByVal attachment As Byte() = Nothing)

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")> _
    Function CreateTicket(ByVal clientId As Integer, ByVal computerId As Integer, ByVal projectId As Integer, ByVal email As String, ByVal carbonCopyEmails As String, ByVal subject As String, ByVal [priority] As Integer, Optional ByVal level As Integer = 0, Optional ByVal userId As Integer = 0, Optional ByVal category As Integer = 0, Optional ByVal monitorId As Integer = 0, Optional ByVal groupId As Integer = 0) As Integer

    ''' <summary>
    ''' timeWhen defaults to the literal string "NOW()", not a date value. sendEmail is True unless
    ''' the caller passes False.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")> _
    Function CreateTicketDataItem(ByVal ticketId As Integer, ByVal type As Integer, ByVal data As String, ByVal fileName As String, ByVal userId As Integer, ByVal clientId As Integer, ByVal minutes As Integer, Optional ByVal attachment As Byte() = Nothing, Optional ByVal address As String = "", Optional ByVal headers As String = "", Optional ByVal timeCategory As Integer = 1, Optional ByVal timeWhen As String = "NOW()", Optional ByVal sendEmail As Boolean = True) As Integer

End Interface
