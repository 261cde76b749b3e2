''' <summary>
''' Every job method takes the Job ByRef, so an implementation may assign a new Job and the
''' caller's variable then holds that instance instead of its own; the CA1045 MessageId "0#"
''' marks that first parameter. Each job method returns only a Boolean, so any further result
''' has to travel through the Job object. Initialize takes IServiceHost, not the IServiceHost2
''' given to gather and inventory plugins. Since EngineNumber, IsAvailable, CompatibleEngine and
''' FindEngine are separate members, implementations must keep their answers consistent with
''' each other.
''' </summary>
Public Interface IJobEngine

    ''' <summary>
    ''' This is the first step performed after creating the new instance of your engine.
    ''' </summary>
    ''' <param name="host">This is a reference to the object which is controlling your plugin. It 
    ''' gives you access to the application and the methods of logging and updating task status
    ''' information inside of EvvaLin</param>
    Sub Initialize(ByVal host As IServiceHost)

    ''' <summary>
    ''' This is called to notify you that your plugin is going to be closed, and you need to 
    ''' release your resources
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
        Sub Decommision()

    ''' <summary>
    ''' A short name for the plugin displayed inside of EvvaLin
    ''' </summary>
    ReadOnly Property Name() As String

    ''' <summary>
    ''' This is the number automatically assigned to the type of engine this plugin will provide
    ''' </summary>
    ' 1 = FTP/LocalFile Backup
    '     FTP/LocalFile Copy
    '     FTP/LocalFile Consolidate
    ' 2 = HBSS Backup
    ' 3 = Shadow Protect Backup
    '     Shadow Protect Consolidation
    ReadOnly Property EngineNumber() As Integer

    ''' <summary>
    ''' Returns a boolean stating if the plugin is available. (Does LabVault exist? 
    ''' Is Shadow Protect installed and in WMI? etc.)
    ''' </summary>
    ReadOnly Property IsAvailable() As Boolean

    ''' <summary>
    ''' Returns true only if the passed in engineNumber is compatible with this plugin
    ''' </summary>
    ''' <param name="engineNumber">The number of the engine the caller is requesting to use</param>
    ''' <returns>A boolean value stating if the requested engine matches this plugin.</returns>
    Function CompatibleEngine(ByVal engineNumber As Integer) As Boolean

    ' Determine if this plugin can do the work.
    Function FindEngine() As Boolean

    ' Backup
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function DoBackupJob(ByRef job As Job) As Boolean

    ' Offsite
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function DoOffsiteJob(ByRef job As Job) As Boolean

    ' Restore
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function DoRestoreJob(ByRef job As Job) As Boolean

    ' Consolidation
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function DoConsolidation(ByRef job As Job) As Boolean

    ' Verify
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function DoVerify(ByRef job As Job) As Boolean

    ' Scan
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function DoScan(ByRef job As Job) As Boolean

    ' Update
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function DoUpdate(ByRef job As Job) As Boolean

    ' Cancel a job
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")> _
          Function CancelJob(ByRef job As Job) As Boolean
End Interface
