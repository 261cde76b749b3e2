' Describes one collection step: InstructionType picks the method, and the other properties carry
' its inputs (SNMP OID, walk limit, registry key, command text) plus a ResultKey string.
Namespace Consumers.Metrics
Public Interface IDataGatherInstruction
    Property InstructionType() As InstructionTypes
    Property SnmpOid() As String
    Property SnmpWalkLimit() As Integer
    Property RegistryKey() As String
    Property CommandText() As String
    Property ResultKey() As String
    Enum InstructionTypes
        ''' <summary>
        ''' Unknown is 0, the value of an unset InstructionType.
        ''' </summary>
        Unknown
        SnmpWalk
        SnmpGet
        UpnpBandwidth
        GetRegistryValue
        CommandLine
        WmiQuery
        PowerShell
        DoPing
        GetDriveInformation
        GetProcessInformation
    End Enum
End Interface
End Namespace
