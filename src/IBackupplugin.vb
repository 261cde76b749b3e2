Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods availiable to backup plugins.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
Public Interface IBackupPlugin
    ''' <summary>
    '''   The Solution Name, used for display in the backup dashboard.
    ''' </summary>
    ReadOnly Property SolutionName() As String

    ''' <summary>
    '''   The Solution Icon, used for display in the backup dashboard.
    ''' </summary>
    ReadOnly Property SolutionIcon() As System.Drawing.Icon

    ''' <summary>
    '''   GUIDs of role definitions to apply to user if a backup account has
    '''   been setup. When left nothing will be applied.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1002:DoNotExposeGenericLists", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property RoleDefinitionGuids() As List(Of Guid)

    ''' <summary>
    '''   Method to get a backup tab.
    ''' </summary>
    ''' <param name="computerId">
    '''   The computerId.
    ''' </param>
    ''' <returns>
    '''   The Backup Tab
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Function GetBackupPluginScreen(computerId As Integer) As TabPage

    ''' <summary>
    '''   The initialize method for the backup plug in
    ''' </summary>
    ''' <param name="host">
    '''   The Control Center Instance
    ''' </param>
    Sub Initialize(host As IControlCenter)

    ''' <summary>
    '''   The de-initialization method for the backup plug in
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()
End Interface
