' Describes one named value: its type, description, size, whether it belongs to the primary key or
' is archived, and which CondenseMethod reduces many samples to one.
Namespace Consumers.Metrics
Public Interface IMetricVirtualValue
    Property ValueName() As String
    Property ValueType() As ValueTypes
    Property IsPrimaryKey() As Boolean
    Property ValueDescription() As String
    Property ValueSize() As Integer
    Property IsArchived() As Boolean
    Property CondenseMethod() As CondenseMethods

    Enum ValueTypes
        ''' <summary>
        ''' TypeUnknown is 0, so an unset ValueType reads as unknown; Unknown has the same role in
        ''' CondenseMethods.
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
    End Enum
    Enum CondenseMethods
        Unknown
        CondenseAverage
        CondenseMinimum
        CondenseMaximum
        CondenseMostCommon
        CondenseSum
        CondenseFirstSample
        CondenseLastSample
        CondenseMiddleSample
    End Enum
End Interface
End Namespace
