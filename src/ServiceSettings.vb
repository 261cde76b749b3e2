' Lists the service's settings as seventy implicitly numbered members, from ReportFreq at 0 to
' HeartbeatNoAuth at 69. No member sets a value, so each number is the member's position and
' depends on every member above it. Every attribute here is SuppressMessage, which only silences a
' code-analysis naming rule and leaves the compiled values unchanged.
Imports System
Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' CA1717 objects to a plural name on an enum without the Flags attribute. None is applied here, so
''' members are not separate bits and combining them collides: UpdateTime (1) Or SoftwareTime (2)
''' gives 3, which is BackupTime.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1717", Justification:="Unable to change - would break compatibility.")> Public Enum ServiceSettings
       ''' <summary>
       ''' ReportFreq takes 0, the default of any unassigned ServiceSettings variable, so an
       ''' uninitialized value reads as ReportFreq.
       ''' </summary>
       ReportFreq
       UpdateTime
       SoftwareTime
       BackupTime
       PatchTime
       CacheDir
       TempDir
       CachePatch
       CacheSoftware
       CacheUpdate
       ''' <summary>
       ''' CA1709 flags the capitalized acronym VNC. Each suppression covers only the member it
       ''' precedes, so every acronym member carries its own attribute.
       ''' </summary>
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "VNC", Justification:="Unable to change - would break compatibility.")> AllowVNCDisable
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "VNC", Justification:="Unable to change - would break compatibility.")> VNCMode
       RebootMode
       BackupServer
       BackupUser
       BackupPass
       ServerAddress
       TrayText
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "URL", Justification:="Unable to change - would break compatibility.")> SupportURL
       ShowTicket
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "URL", Justification:="Unable to change - would break compatibility.")> HelpURL
       ShowHelp
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "URL", Justification:="Unable to change - would break compatibility.")> CustomURL
       ShowCustom
       ShowTray
       <SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Desc", Justification:="Unable to change - would break compatibility.")> AddRemDesc
       <SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Debuging", Justification:="Unable to change - would break compatibility.")> Debuging
       NewMessageText
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "RSS", Justification:="Unable to change - would break compatibility.")> NewRSSFeedText
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "RSS", Justification:="Unable to change - would break compatibility.")> EnableRSS
       ''' <summary>
       ''' The four feed-address members run consecutively from 30 to 33, so RSSFeedAddress1 + 2
       ''' gives 32, which is RSSFeedAddress3.
       ''' </summary>
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "RSS", Justification:="Unable to change - would break compatibility.")> RSSFeedAddress1
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "RSS", Justification:="Unable to change - would break compatibility.")> RSSFeedAddress2
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "RSS", Justification:="Unable to change - would break compatibility.")> RSSFeedAddress3
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "RSS", Justification:="Unable to change - would break compatibility.")> RSSFeedAddress4
       ShowTicketStatus
       BalloonTipTitleText
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "VNC", Justification:="Unable to change - would break compatibility.")> VNCConnectMessage
       VerifyLookupEmail
       TicketFromName
       TicketSubjectName
       TechConnectedTitle
       SystemMessageTitle
       ServiceTicketTitle
       InterruptUserWithChat
       NewTechChatMessage
       ChatTitle
       NoExit
       RegEditMode
       FileExMode
       <SuppressMessage("Microsoft.Naming", "CA1702", MessageId := "ScreenShot", Justification:="Unable to change - would break compatibility.")> ScreenShotMode
       WindowsUpdateMode
       <SuppressMessage("Microsoft.Naming", "CA1702", MessageId := "Logoff", Justification:="Unable to change - would break compatibility.")> RestartLogoffMessage
       ShutdownMessage
       FileExpMessage
       RegExpMessage
       <SuppressMessage("Microsoft.Naming", "CA1702", MessageId := "ScreenShot", Justification:="Unable to change - would break compatibility.")> ScreenShotMessage
       EventLogMode
       DisablePoweredBy
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "URL", Justification:="Unable to change - would break compatibility.")> ProxyServerURL
       <SuppressMessage("Microsoft.Naming", "CA1702", MessageId := "Username", Justification:="Unable to change - would break compatibility.")> ProxyUsername
       ProxyPassword
       <SuppressMessage("Microsoft.Naming", "CA1702", MessageId := "Username", Justification:="Unable to change - would break compatibility.")> CacheUsername
       CachePassword
       <SuppressMessage("Microsoft.Naming", "CA1709", MessageId := "SSL", Justification:="Unable to change - would break compatibility.")> SSLPolicy
       DefaultCultureCode
       HeartbeatEnable
       HeartbeatServer
       HeartbeatPort
       HeartbeatFrequency
       ''' <summary>
       ''' HeartbeatNoAuth is last at 69. Appending after it gives the new member 70 and keeps the
       ''' existing numbers, while inserting anywhere earlier shifts every later member up by one.
       ''' </summary>
       HeartbeatNoAuth
   End Enum
