Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods required to implement configuration
'''   data.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
Public Interface IConfigProcess
    ''' <summary>
    '''   Initializes the instance variables. Note that this routine is executed
    '''   in the constructor.
    ''' </summary>
    ''' <param name="host">
    '''   The instance on which the operations will be executed.
    ''' </param>
    Sub Initialize(host As IASPHost)
    ''' <summary>
    '''   Decommissions the instance. Note that this routine is executed in the
    '''   destructor.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()

    ''' <summary>
    '''   Retrieves a unique name for the configuration data.
    ''' </summary>
    '''<value>A unique name.</value>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Retrieves a unique number for the configuration data.
    ''' </summary>
    ReadOnly Property ConfigurationNumber As Integer

    ''' <summary>
    '''   Gets the computer-specific configuration data.
    ''' </summary>
    ''' <param name="computerId">
    '''   The computer to get the data for.
    ''' </param>
    ''' <param name="connection">
    '''   The database connection.
    ''' </param>
    ''' <returns>The configuration data to send.</returns>
    <SuppressMessage("Microsoft.Design", "CA1007", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    Function GetConfigData(computerId As Integer, ByRef [connection] As Object) As String

    ''' <summary>
    '''   Gets the computer-specific configuration data.
    ''' </summary>
    ''' <param name="computerId">
    '''   The computer ID.
    ''' </param>
    ''' <returns>
    '''   The computer-specific configuration data.
    ''' </returns>
    Function GetConfigData(computerId As Integer) As String
End Interface
