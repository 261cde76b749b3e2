' Lists menu locations with implicit values from Drives = 0 to ComputerList = 40, so each number
' depends on the member's position. The attributes only silence naming rules for plural enum names
' and spelling.
Imports System
Imports System.Diagnostics.CodeAnalysis
<SuppressMessage("Microsoft.Naming", "CA1717", Justification := "Unable to change - would break compatibility.")> Public Enum MenuLocations
	Drives
	Shares
	Printers
	Processes
	Software
	Services
	Inventory
	SystemTools
	File
	UsersDesktop
	Network
	Shutdown
	Memory
	Processors
	Users
	BrowseList
	LocalShares
	NetworkInterface
	Commands
	Tasks
	UploadedFiles
	Patching
	Logs
	StartupList
	Monitors
	LocalAddress
	RouterAddress
	''' <summary>
	''' Evvalin is 27, between RouterAddress and Probe, and moving it would renumber every later
	''' member.
	''' </summary>
	<SuppressMessage("Microsoft.Naming", "CA1704:IdentifiersShouldBeSpelledCorrectly", MessageId := "Evvalin", Justification := "Unable to change - would break compatibility.")>
	Evvalin
	Probe
	Tickets
	Time
	Alerts
	Client
	Location
	Contact
	Group
	Monitor
	Search
	Computer
	ComputerCommands
	ComputerList
End Enum
