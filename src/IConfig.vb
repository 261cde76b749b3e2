Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods required to process configuration
'''   data.
''' </summary>
Public Interface IConfig
    ''' <summary>
    '''   Initializes the instance variables.
    ''' </summary>
    ''' <param name="host">
    '''   The host on which the operations will be executed.
    ''' </param>
    Sub Initialize(host As IServiceHost2)

    ''' <summary>
    '''   Decommissions the instance.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()

    ''' <summary>
    '''   Retrieves a unique name for the configuration data.
    ''' </summary>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Retrieves a unique number for the configuration data.
    ''' </summary>
    ReadOnly Property ConfigurationNumber As Integer

    ''' <summary>
    '''   Processes the configuration data.
    ''' </summary>
    ''' <param name="data">
    '''   The configuration data.
    ''' </param>
    ''' <returns>
    '''   True if the data was processed. Otherwise false.
    ''' </returns>
    Function ProcessConfigData(data As String) As Boolean
End Interface
