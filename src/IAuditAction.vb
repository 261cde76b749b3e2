''' <summary>
'''   Provides the framework for the AuditAction classes.
''' </summary>
Public Interface IAuditAction
    ''' <summary>
    '''   Gets the ID for the action. All user-defined IDs start at 256.
    ''' </summary>
    ''' <value>
    '''   The action ID.
    ''' </value>
    ReadOnly Property ActionId As Integer

    ''' <summary>
    '''   Gets the name of the action.
    ''' </summary>
    ''' <value>
    '''   The action's name.
    ''' </value>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Gets the level for the action.
    ''' </summary>
    ''' <value>
    '''   The action's level.
    ''' </value>
    ReadOnly Property Level As AuditActionLevel
End Interface
