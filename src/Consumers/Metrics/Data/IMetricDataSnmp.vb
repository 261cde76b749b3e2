' Holds one SNMP value as a numeric type tag, a text form of the value and its raw bytes.
Namespace Consumers.Metrics.Data
Public Interface IMetricDataSnmp
    Property DataType() As Integer
    Property DataValue() As String
    Property RawData() As Byte()
    ''' <summary>
    ''' Values follow the SNMP BER type tags; 128 to 130 mark exceptions that come back in place of
    ''' a value.
    ''' </summary>
    Enum DataTypes
        dtInteger = 2
        dtOctectString = 4
        dtNull = 5
        dtObjectId = 6
        dtIPAddress = 64
        dtCounter32 = 65
        dtGauge32 = 66
        dtTimeTicks = 67
        dtOpaque = 68
        dtNSAP = 69
        dtCounter64 = 70
        dtUnsignedInteger32 = 71
        dtNoSuchObject = 128
        dtNoSuchInstance = 129
        dtEndOfMibView = 130
    End Enum

End Interface
End Namespace
