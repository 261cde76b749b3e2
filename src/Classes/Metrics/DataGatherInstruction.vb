' Describes one data-gathering step, such as an SNMP walk, an SNMP get or a UPnP bandwidth read,
' as a plain value object. The factory functions fill only the fields that each kind uses, and the
' constructor supplies defaults for the rest. CompareTo orders instructions field by field, so
' lists of them can be sorted or checked for duplicates.
Imports EvvaLin.Interfaces.Consumers.Metrics

Namespace Classes.Metrics
	Public Class DataGatherInstruction
		Implements IDataGatherInstruction
		Implements IComparable

		Public Property InstructionType() As IDataGatherInstruction.InstructionTypes Implements IDataGatherInstruction.InstructionType
		Public Property SnmpOid() As String Implements IDataGatherInstruction.SnmpOid
		Public Property SnmpWalkLimit() As Integer Implements IDataGatherInstruction.SnmpWalkLimit
		Public Property RegistryKey() As String Implements IDataGatherInstruction.RegistryKey
		Public Property CommandText() As String Implements IDataGatherInstruction.CommandText
		Public Property ResultKey() As String Implements IDataGatherInstruction.ResultKey

		''' <summary>
		''' Factories build through this constructor before their initializers run, so unset strings
		''' stay "" rather than Nothing and String.CompareTo in CompareTo has an instance to call
		''' on; for example, CreateUpnpBandwidth leaves SnmpOid as "".
		''' </summary>
		Public Sub New()
			InstructionType = IDataGatherInstruction.InstructionTypes.Unknown
			SnmpOid = ""
			SnmpWalkLimit = -1
			RegistryKey = ""
			CommandText = ""
		End Sub

		Public Shared Function CreateSnmpWalkInstruction(oid As String, Optional walkLimit As Integer = -1) As DataGatherInstruction
			Return New DataGatherInstruction With {.InstructionType = IDataGatherInstruction.InstructionTypes.SnmpWalk, .SnmpOid = oid, .SnmpWalkLimit = walkLimit}
		End Function

		Public Shared Function CreateSnmpGetInstruction(oid As String) As DataGatherInstruction
			Return New DataGatherInstruction With {.InstructionType = IDataGatherInstruction.InstructionTypes.SnmpGet, .SnmpOid = oid}
		End Function

		Public Shared Function CreateUpnpBandwidth() As DataGatherInstruction
			Return New DataGatherInstruction With {.InstructionType = IDataGatherInstruction.InstructionTypes.UpnpBandwidth}
		End Function

		''' <summary>
		''' Fields are compared in this order: type, OID, walk limit, registry key, then command
		''' text, and ResultKey plays no part. Numbers are subtracted, so limits 5 versus -1 give 6
		''' and the -1 default sorts first. A non-instruction argument makes CType throw.
		''' </summary>
		Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
			Dim tmpOther As DataGatherInstruction = CType(obj, DataGatherInstruction)
			Dim result As Integer
			result = InstructionType - tmpOther.InstructionType
			If result <> 0 Then
				Return result
			End If
			result = SnmpOid.CompareTo(tmpOther.SnmpOid)
			If result <> 0 Then
				Return result
			End If
			result = SnmpWalkLimit - tmpOther.SnmpWalkLimit
			If result <> 0 Then
				Return result
			End If
			result = RegistryKey.CompareTo(tmpOther.RegistryKey)
			If result <> 0 Then
				Return result
			End If
			result = CommandText.CompareTo(tmpOther.CommandText)
			If result <> 0 Then
				Return result
			End If
			Return 0
		End Function
	End Class
End Namespace
