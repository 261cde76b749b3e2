' Defines the spell-checking plug-in contract: Initialize receives the control-center host,
' CheckSpelling returns a string for the input, and SpellingErrors returns a Boolean for it.
Imports System.Diagnostics.CodeAnalysis

Public Interface ISpellCheck
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String
	Function CheckSpelling(ByVal data As String) As String
	Function SpellingErrors(ByVal data As String) As Boolean
End Interface
