''' <summary>
'''   The properties that must be exposed for each console.
''' </summary>
Public Interface IConsole
    ''' <summary>
    '''   Gets/sets the name of the console.
    ''' </summary>
    ''' <value>
    '''   The name of the console.
    ''' </value>
    Property Name As String

    ''' <summary>
    '''   Gets/sets the printers that are attached to the console.
    ''' </summary>
    ''' <value>
    '''   The printers attached to the console.
    ''' </value>
    Property Printers As String

    ''' <summary>
    '''   Gets/sets the network drives attached to the console.
    ''' </summary>
    ''' <value>
    '''   The network drives attached to the console.
    ''' </value>
    Property NetDrives As String

    ''' <summary>
    '''   Gets/sets whether the console is done with processing.
    ''' </summary>
    ''' <value>
    '''   True if the console is done running all scripts. Otherwise false.
    ''' </value>
    Property Done As Boolean

    ''' <summary>
    '''   Gets/sets the name of the console.
    ''' </summary>
    Property Console As Integer

    ''' <summary>
    '''   Gets/sets the number the console can be found under.
    ''' </summary>
    ''' <value>
    '''   The number the console can be found under.
    ''' </value>
    Property ConsoleNumber As Integer

    ''' <summary>
    '''   Gets/sets the tray associated with the console.
    ''' </summary>
    ''' <value>
    '''   The tray associated with the console.
    ''' </value>
    Property Tray As IRemoteTray

    ''' <summary>
    '''   Gets/sets the user SID of the console user.
    ''' </summary>
    ''' <value>
    '''   The user SID.
    ''' </value>
    Property UserSid As String
End Interface
