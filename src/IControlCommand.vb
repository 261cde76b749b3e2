' Contract for a command plugin that gets its IControlCenter host through Initialize, identifies
' itself by Name and CommandNumber, and turns a command's output and context into a returned
' string through ProcessCommand.
Imports System.Windows.Forms

Public Interface IControlCommand
    Sub Initialize(host As IControlCenter)

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")> _
    Sub Decommision()

    ReadOnly Property Name() As String

    ReadOnly Property CommandNumber() As Integer

    Function ProcessCommand(output As String, _
                            commandId As Integer, _
                            computerId As Integer, _
                            parameters As String, _
                            localAddress As String, _
                            routerAddress As String, _
                            processCommandName As String, _
                            outputForm As Form) As String
End Interface
