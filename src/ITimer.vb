' Defines the timer plug-in contract: Initialize receives the host, and ThirtySecondCallback takes
' no arguments and returns nothing.
Imports System.Diagnostics.CodeAnalysis

Public Interface ITimer
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	Sub ThirtySecondCallback()
End Interface
