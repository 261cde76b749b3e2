' Value is untyped; ValueType tells how to read it, and ObjectModelKey names it.
Namespace Consumers.Metrics
Public Interface IMetricObjectModelValue
    Property ValueType() As ValueTypes
    Property ObjectModelKey() As String
    Property Value() As Object
    Enum ValueTypes
        ''' <summary>
        ''' Members 0 to 9 match IMetricVirtualValue.ValueTypes in both name and number.
        ''' </summary>
        TypeUnknown
        TypeInteger
        TypeReal
        TypeString
        TypeVersion
        TypeBinary
        TypeDate
        TypeIpAddress
        TypeLong
        TypeUnsignedLong
        TimeSpanAsTicks
        TimeSpanAsSeconds
        TimeSpanAsMinutes
        TypeUnixTimestamp
        TypeBoolean
        TimeSpanInMilliseconds
    End Enum
End Interface
End Namespace
