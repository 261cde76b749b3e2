' Contract for a plugin that adds a menu entry: it reports its text, MenuLocations placement and
' identifier, answers through ShowMenu with a Boolean from a user's command level, permission bits
' and classes, and offers several ways to act when chosen. Besides Execute against a form, it can
' supply a command id with parameters, a script identifier with parameters, or a shell command
' line with flags. Each parameter-building member takes a computer id and a replacement Hashtable
' passed by reference.
Imports System.Windows.Forms
Imports System.Collections

Public Interface ICustomMenu
    Sub Initialize(host As IControlCenter)

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
    Sub Decommision()

    ReadOnly Property Name() As String

    ReadOnly Property MenuText() As String

    ReadOnly Property MenuLocation() As MenuLocations

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1709", MessageId:="GUID", Justification:="Unable to change - will break compatibility.")> _
    ReadOnly Property MenuGUID() As String

    ''' <summary>
    ''' permissions arrives as one Long and userClasses as one string, not as collections.
    ''' </summary>
    Function ShowMenu(commandLevel As Integer, permissions As Long, userClasses As String) As Boolean

    ReadOnly Property MenuAction() As Integer

    Function LoadParameters(sourceForm As Form) As Hashtable

    ''' <summary>
    ''' replacements is ByRef, so an implementation may assign a new Hashtable and the caller's
    ''' variable then points to it, rather than only seeing changed entries.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="2#", Justification:="Unable to change - will break compatibility.")> _
    Sub Execute(computerId As Integer, sourceForm As Form, ByRef replacements As Hashtable)

    ''' <summary>
    ''' Same ByRef replacement-table rule as Execute, but the result comes back as a string instead
    ''' of acting on a form.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")> _
    Function ControlCenterExecute(computerId As Integer, ByRef replacements As Hashtable) As String

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")> _
    Function ControlCenterParameters(computerId As Integer, ByRef replacements As Hashtable) As String

    ReadOnly Property ControlCenterOnce As Boolean

    ''' <summary>
    ''' CommandID pairs with CommandParameters, as ScriptGUID does with ScriptParameters and
    ''' ShellCommandLine with ShellFlags.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1709", MessageId:="ID", Justification:="Unable to change - will break compatibility.")> _
    ReadOnly Property CommandID As Integer

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")> _
    Function CommandParameters(computerId As Integer, ByRef replacements As Hashtable) As String

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1709", MessageId:="GUID", Justification:="Unable to change - will break compatibility.")> _
    ReadOnly Property ScriptGUID As String

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")> _
    Function ScriptParameters(computerId As Integer, ByRef replacements As Hashtable) As String

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="1#", Justification:="Unable to change - will break compatibility.")> _
    Function ShellCommandLine(computerId As Integer, ByRef replacements As Hashtable) As String

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1726", MessageId:="Flags", Justification:="Unable to change - will break compatibility.")> _
    ReadOnly Property ShellFlags As Integer

End Interface
