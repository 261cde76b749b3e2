''' <summary>
'''   Enumeration indicating flags that are set on shells to be opened.
''' </summary>
<Flags>
Public Enum CustomMenuShellFlag
    ''' <summary>
    '''   Indicates that the command should be ran using PowerShell.
    ''' </summary>
    PowerShell = 1

    ''' <summary>
    '''   Indicates that the command should be ran in an elevated security
    '''   context.
    ''' </summary>
    RunAsAdministrator = 2
End Enum
