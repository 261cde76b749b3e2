' Defines the tray-side plug-in contract: Initialize receives an ITrayHost, MessageFromService
' exchanges untyped Object values, and CreateTrayMenu returns an array of Windows Forms MenuItem.
Imports System.Diagnostics.CodeAnalysis
Imports System.Windows.Forms

Public Interface ITray
	Sub Initialize(ByVal host As ITrayHost)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	ReadOnly Property CommandNumber() As Integer
	Function MessageFromService(ByVal parameters As Object) As Object
	Function CreateTrayMenu() As MenuItem()
End Interface
