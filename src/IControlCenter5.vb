' Extends the IControlCenter4 host contract with three groups: opening entity screens that each
' return a Form, managing redirectors, and auditing. CreateRedirector builds a redirector from
' integer ids and an address but returns a string id, and that string is what CloseRedirector,
' RedirectorRunning and RedirectorStatus take, so callers must keep it. An IAuditAction comes from
' RegisterAuditAction or a lookup by name or number and is then passed to AuditAction.
Imports System.Windows.Forms

Public Interface IControlCenter5
    Inherits IControlCenter4

#Region "Screens"
    Function OpenClientScreen(clientId As Integer, sectionName As String) As Form
    Function OpenComputerScreen(computerId As Integer, sectionName As String) As Form
    Function OpenInternalMonitorScreen(monitorId As Integer, sectionName As String) As Form
    Function OpenLocationScreen(locationId As Integer, sectionName As String) As Form
    Function OpenNetworkDeviceScreen(networkDeviceId As Integer, sectionName As String) As Form
    Function OpenTicketScreen(ticketId As Integer, sectionName As String) As Form
    Function OpenGroupScreen(groupId As Integer, sectionName As String) As Form
    Function OpenRemoteMonitorScreen(monitorId As Integer, sectionName As String) As Form
    ''' <summary>
    ''' Takes both a template id and a computer id, unlike the single-id screen openers around it.
    ''' </summary>
    Function OpenTemplateConfigScreen(templateId As Integer, computerId As Integer, sectionName As String) As Form
    Function OpenContactScreen(contactId As Integer, sectionName As String) As Form
#End Region

#Region "Redirectors"
    Function CreateRedirector(id As Integer, computerId As Integer, ipAddress As String, console As Integer, targetComputerId As Integer) As String
    Function CloseRedirector(id As String) As Boolean
    Function RedirectorRunning(id As String) As Boolean
    Function RedirectorStatus(id As String) As String
    Function WebRedirectorAvailable(computerId As Integer) As Boolean
#End Region

#Region "Audit"
    Function RegisterAuditAction(auditActionName As String, auditActionLevel As AuditActionLevel) As IAuditAction
    Function GetAuditAction(auditActionName As String) As IAuditAction
    Function GetAuditAction(auditActionId As Integer) As IAuditAction
    Sub AuditAction(message As String, action As IAuditAction, undo As String)
    Sub AuditAction(message As String, action As IAuditAction)
#End Region

End Interface
