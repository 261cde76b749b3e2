Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   The third version of the IControlCenter interface. This version encapsulates the 
'''   plugin access methods allowing access to other plugins through
'''   an object structure
''' </summary>
Public Interface IControlCenter3
    Inherits IControlCenter2

    ''' <summary>
    '''   Gets the IPluginAccess instance which allows gettings references to
    '''   other plugins registered within the RMM.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property Plugins() As IPluginAccess
End Interface
