''' <summary>
'''   Enumeration to indicate what goes in the paths field.
''' </summary>
<Flags()>
Public Enum CustomMenuAction
    ''' <summary>
    '''   The selected option on the EvvaLin menu(s) will run on the controlling
    '''   Control Center. For example, this would be used to open a 3rd party
    '''   application (Adobe Reader, etc.).
    ''' </summary>
    RunOnControlCenter = 1

    ''' <summary>
    '''   REMOVED - The selected option on the EvvaLin menu(s) will run on the
    '''   remote system using the specified shell. This was only really partially
    '''   implemented and probably shouldn't be used. This was kept here to
    '''   prevent renumbering of the enumeration.
    ''' </summary>
    RemoteShellExecute = 2

    ''' <summary>
    '''   The selected option on the EvvaLin menu(s) will invoke a shell the
    '''   user may interact with on the remote system. TCP/IP is used to
    '''   transmit data between the remote system and controlling Control Center.
    '''   Users can double-click an option to invoke PowerShell or press the
    '''   Shift key to elevate to RunAs.
    ''' </summary>
    RemoteCommand = 4

    ''' <summary>
    '''   The selected option on the EvvaLin menu(s) will run a "quick script" on
    '''   the remote system. "Quick scripts" are scripts that exist in the EvvaLin
    '''   script database that begin with the text "(Quick)".
    ''' </summary>
    RunScript = 8

    ''' <summary>
    '''   The selected option on the EvvaLin menu(s) will run custom
    '''   PowerShell code. The configuration of a CustomMenuAction can
    '''   only have this if no other flags are set. This was
    '''   implemented very early in the EvvaLin Control Center's
    '''   development.
    ''' </summary>
    ExecuteCode = 16
End Enum
