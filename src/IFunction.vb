''' <summary>
''' Execute always receives exactly four parameter strings, so GetParameterNames and
''' GetParameterDescriptions can usefully describe at most four. The CA1045 MessageIds "4#" and
''' "5#" are the zero-based indexes of userVariables and internalVariables. Both are ByRef
''' Hashtables, so an implementation can change their contents and even assign new instances
''' that the caller then sees; the Read-Only rule for internalVariables is therefore kept by
''' implementations, not by the types. FunctionGUID is a String, so compare it as a parsed Guid
''' when case or braces may differ.
''' </summary>
Public Interface IFunction

    ''' <summary>
    ''' After Initialize is called this function is called to ask your plugin to initailize itself.
    ''' </summary>
    Sub Initialize(ByVal host As IControlCenter)

    ''' <summary>
    ''' Called when the Control Center is about to close, or the function plugin is about to be unloaded.
    ''' </summary>
    ''' <remarks>
    ''' You should close any open forms, release memory, threads or connections.
    ''' </remarks>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
        Sub Decommision()

    ''' <summary>
    ''' A short name for the plugin displayed in the Control Center.
    ''' </summary>
    ReadOnly Property Name() As String

    ''' <summary>
    ''' Whis name is used when displaying the usage help for the function.
    ''' </summary>
    ReadOnly Property FunctionName() As String

    ''' <summary>
    ''' This GUID is used to id the plugin inside of the application, it never changes
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1709", MessageId:="GUID", Justification:="Unable to change - will break compatibility.")> _
    ReadOnly Property FunctionGUID() As String

    ''' <summary>
    ''' This is used to display usage information.
    ''' </summary>
    ''' <returns>An array containing the name of each </returns>
    Function GetParameterNames() As String()

    ''' <summary>
    ''' This is used to display the online help for each of the parameters.
    ''' </summary>
    ''' <returns>An array containing a description for each parameters</returns>
    Function GetParameterDescriptions() As String()

    ''' <summary>
    ''' This is called when the user wants your plugin to run
    ''' </summary>
    ''' <param name="parameter1">The First Parameter as supplied by the user</param>
    ''' <param name="parameter2">The Second Parameter as supplied by the user</param>
    ''' <param name="parameter3">The Third Parameter as supplied by the user</param>
    ''' <param name="parameter4">The Fourth Parameter as supplied by the user</param>
    ''' <param name="userVariables">read-write parameter to store user defined veriables</param>
    ''' <param name="internalVariables">Read-Only as set by EvvaLin applications.</param>
    ''' <returns>The string which replaces the Function when processing a template</returns>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="5#", Justification:="Unable to change - will break compatibility.")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="4#", Justification:="Unable to change - will break compatibility.")> _
    Function Execute(ByVal parameter1 As String, ByVal parameter2 As String, ByVal parameter3 As String, ByVal parameter4 As String, ByRef userVariables As Hashtable, ByRef internalVariables As Hashtable) As String
End Interface
