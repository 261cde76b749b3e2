Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods required to provide AV Policy
'''   Templates. Plugins with this should use the AvPlugin class.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
<SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
Public Interface IAvPlugin
    ''' <summary>
    '''   Gets the name of the plugin. This should match the value used in the
    '''   Name property of all instances of IAvTemplate.
    ''' </summary>
    ''' <value>
    '''   The plugin's name.
    ''' </value>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Initializes the instance variables. Note that this routine is executed
    '''   in the constructor.
    ''' </summary>
    ''' <param name="host">
    '''   The host used to access the plugin and database.
    ''' </param>
    Sub Initialize(host As IControlCenter)

    ''' <summary>
    '''   Decommissions the instance. Note that this routine is executed in the
    '''   destructor.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()

    ''' <summary>
    '''   Gets a Computer meded policy
    ''' </summary>
    ''' <param name="computerId">
    '''   THe ComputerId
    ''' </param>
    ''' <returns>
    '''   The Policy Template
    ''' </returns>
    Function GetComputerMeldedPolicy(computerId As Integer) As IAvTemplate

    ''' <summary>
    '''   Gets a specific policy
    ''' </summary>
    ''' <param name="id">
    '''   The Policy Template Id
    ''' </param>
    ''' <returns>
    '''   The AvTemplate if found
    ''' </returns>
    Function GetPolicyTemplate(id As Integer) As IAvTemplate
End Interface
