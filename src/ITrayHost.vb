' Defines the host that tray plug-ins talk to. It exposes the service object, the console number,
' the desktop console, the user name, and CallServicePlugin. That call takes a console number, a
' command number and an Object, and returns an Object. ITrayHost2 extends it with DelayInevitable.
Imports System
Imports System.Diagnostics.CodeAnalysis
Public Interface ITrayHost
	ReadOnly Property ServiceObject() As Object
	ReadOnly Property ConsoleNumber() As Integer
	ReadOnly Property DesktopConsole() As Integer
	ReadOnly Property UserName() As String

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Plugin", Justification := "Unable to change - will break compatibility.")>
	Function [CallServicePlugin](ByVal consoleNumber As Integer, ByVal commandNumber As Integer, ByVal parameter As Object) As Object
End Interface

   Public Interface ITrayHost2
	Inherits ITrayHost

	#Region "DelayInevitable"
	''' <summary>
	''' The time arguments use three units, minutes, hours and seconds, so a deadlineHours value of
	''' 30 means thirty hours. endAction receives a Boolean.
	''' </summary>
	Sub [DelayInevitable](ByVal endAction As Action(Of Boolean), ByVal promptMessage As String, ByVal deadlineMessage As String, ByVal promptIntervalMinutes As Integer, ByVal deadlineHours As Integer, ByVal deadlinePromptDurationSeconds As Integer, ByVal acceptButtonText As String)
	#End Region

End Interface
