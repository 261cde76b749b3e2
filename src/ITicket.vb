' Defines the ticket plug-in contract: after Initialize receives the host, UpdateTicket gets a
' TicketInfo with a data type code, data, address and user id, and CombineTicket gets source and
' destination ids.
Imports System.Diagnostics.CodeAnalysis

Public Interface ITicket
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	Sub UpdateTicket(ByVal ticket As TicketInfo, ByVal dataType As Integer, ByVal data As String, ByVal address As String, ByVal userId As Integer)
	Sub DeleteTicket(ByVal ticket As TicketInfo)
	Sub CombineTicket(ByVal sourceId As Integer, ByVal destinationId As Integer)
End Interface
