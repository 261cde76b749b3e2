' Declares two contracts for plug-ins that contribute Windows Forms tab pages. Each Init member
' returns a TabPage, and its matching Close member receives the same kind of id. ITabs covers
' clients, locations, computers, tickets, devices and groups, plus config, search, alerts and
' monitors pages that take no id. ITabs2 covers contacts, history, management, configurations and
' main config. Neither contract inherits the other.
Imports System.Windows.Forms
Imports System.Diagnostics.CodeAnalysis

Public Interface ITabs
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	''' <summary>
	''' ClientInit and ClientClose take the same clientId, and every Init/Close pair below follows
	''' that pattern.
	''' </summary>
	Function ClientInit(ByVal clientId As Integer) As TabPage
	Sub ClientClose(ByVal clientId As Integer)
	Function LocationInit(ByVal locationId As Integer) As TabPage
	Sub LocationClose(ByVal locationId As Integer)
	Function ComputerInit(ByVal computerId As Integer) As TabPage
	Sub ComputerClose(ByVal computerId As Integer)
	Function TicketInit(ByVal ticketId As Integer) As TabPage
	Sub TicketClose(ByVal ticketId As Integer)
	Function DeviceInit(ByVal deviceId As Integer) As TabPage
	Sub DeviceClose(ByVal deviceId As Integer)
	Function GroupInit(ByVal groupId As Integer) As TabPage
	Sub GroupClose(ByVal groupId As Integer)
	Function ConfigInit() As TabPage
	Sub ConfigClose()
	Function SearchInit() As TabPage
	Sub SearchClose()
	Function AlertsInit() As TabPage
	Sub AlertsClose()
	Function MonitorsInit() As TabPage
	Sub MonitorsClose()
End Interface

Public Interface ITabs2
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	Function ContactInit(ByVal contactId As Integer) As TabPage
	Sub ContactClose(ByVal contactId As Integer)
	''' <summary>
	''' History, Management, Configurations and MainConfig take a generic id, so their signatures
	''' alone don't say which entity kind the number refers to.
	''' </summary>
	Function HistoryInit(ByVal id As Integer) As TabPage
	Sub HistoryClose(ByVal id As Integer)
	Function ManagementInit(ByVal id As Integer) As TabPage
	Sub ManagementClose(ByVal id As Integer)
	Function ConfigurationsInit(ByVal id As Integer) As TabPage
	Sub ConfigurationsClose(ByVal id As Integer)
	Function [MainConfigInit](ByVal id As Integer) As TabPage
	Sub [MainConfigClose](ByVal id As Integer)
End Interface
