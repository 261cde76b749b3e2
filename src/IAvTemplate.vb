Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods required to provide AV Policy
'''   Templates. Plugins with this should use the AvTemplate class.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
Public Interface IAvTemplate
    ''' <summary>
    '''   Gets the ID of the template in the dtblAvPolicyTemplates
    '''   table of the database.
    ''' </summary>
    Property TemplateId As Integer

    ''' <summary>
    '''   Gets the name of the template in the dtblAvPolicyTemplates
    '''   table of the database.
    ''' </summary>
    Property TemplateName As String

    ''' <summary>
    '''   Gets the description of the template in the
    '''   dtblAvPolicyTemplates table of the database.
    ''' </summary>
    Property Description As String

    ''' <summary>
    '''   Gets the image for the template in the dtblAvPolicyTemplates
    '''   table of the database.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
    Property AvImage As Image

    ''' <summary>
    '''   Intializes the instance variables. Note that this routine is executed
    '''   in the constructor.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Intialize(host As IControlCenter)

    ''' <summary>
    '''   Saves the data for the template in the EvvaLin database.
    ''' </summary>
    Sub Save()

    ''' <summary>
    '''   Gets the sections.
    ''' </summary>
    ''' <returns>
    '''   The list of sections.
    ''' </returns>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1002", Justification:="Unable to change - will break compatibility.")>
    Function GetSections() As List(Of IAvSection)

    ''' <summary>
    '''   Retrieves tree nodes for the module.
    ''' </summary>
    ''' <returns>
    '''   A treenode for the module.
    ''' </returns>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetTreeNodes() As TreeNode
End Interface
