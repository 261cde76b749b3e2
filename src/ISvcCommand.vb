' Defines the service-side command plug-in contract, initialized with an IServiceHost2 and
' identified by Name and CommandNumber.
Imports System.Diagnostics.CodeAnalysis

Public Interface ISvcCommand
	Sub Initialize(ByVal host As IServiceHost2)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	ReadOnly Property CommandNumber() As Integer

	''' <summary>
	''' errorLevel is ByRef, so the implementation writes the caller's variable as well as returning
	''' a string; the attribute silences the analysis rule against reference parameters.
	''' </summary>
	<SuppressMessage("Microsoft.Design", "CA1045", MessageId := "1#", Justification := "Unable to change - will break compatibility.")>
	Function ExecuteCommand(ByVal parameters As String, ByRef errorLevel As Integer) As String
	Function MessageFromTray(ByVal consoleNumber As Integer, ByVal parameters As Object) As Object
End Interface
