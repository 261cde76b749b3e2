Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Provides the framework for the ControlAlert classes.
''' </summary>
Public Interface IControlAlert
    ''' <summary>
    '''   Initializes the instance variables. Note that this routine is executed
    '''   in the constructor.
    ''' </summary>
    ''' <param name="host">
    '''   The instance on which the operations will be executed.
    ''' </param>
    Sub Initialize(host As IControlCenter)

    ''' <summary>
    '''   Decommissions the instance. Note that this routine is executed in the
    '''   destructor.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()

    ''' <summary>
    '''   Gets the name of the alert configuration to load from the database.
    ''' </summary>
    ''' <value>
    '''   The alert's name.
    ''' </value>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Gets the name of the alert.
    ''' </summary>
    ''' <value>
    '''   Every implementation of IControlAlert must provide a unique name for
    '''   the alert table, which is added to the current database.
    ''' </value>
    ReadOnly Property AlertName As String

    ''' <summary>
    '''   A unique number assigned to indicate which alert was triggered.
    ''' </summary>
    ReadOnly Property AlertNumber As Integer
End Interface
