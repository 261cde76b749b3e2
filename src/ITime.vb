' Defines the time-entry plug-in contract: Initialize receives the control-center host, and
' UpdateTime and DeleteTime each get a TimeInfo.
Imports System.Diagnostics.CodeAnalysis

Public Interface ITime
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	Sub UpdateTime(ByVal time As TimeInfo)
	Sub DeleteTime(ByVal time As TimeInfo)
End Interface
