' Numbers the kinds of source for replacement variables explicitly from Computer = 1 to
' LocationAndClient = 23, with no zero member. A variable left at its default of 0 therefore
' matches no name, and CType(0, ReplacementVariableIdType).ToString() returns "0".
Imports System.Diagnostics.CodeAnalysis

<SuppressMessage("Microsoft.Design", "CA1008", Justification := "Zero is not a valid value in areas in which this enumeration is used.")>
Public Enum ReplacementVariableIdType
	Computer = 1
	Client = 2
	Location = 3
	Agent = 4
	AgentHistory = 5
	Contact = 6
	ComputerConfig = 7
	Device = 8
	ComputerExtraData = 9
	ClientExtraData = 10
	LocationExtraData = 11
	NetworkDeviceExtraData = 12
	ProbeComputerExtraData = 13
	TicketData = 14
	Ticket = 15
	UserInformation = 16
	SystemLogTrap = 17
	SnmpTrap = 18
	MobileDevice = 19
	MobileRunningConfig = 20
	AgentAndAgentHistory = 21
	ComputerClientConfigAndLocation = 22
	LocationAndClient = 23
End Enum
