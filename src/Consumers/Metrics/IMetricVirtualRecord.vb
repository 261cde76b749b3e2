' One collected record: a key, its Unix collection time, named values and an identifying Guid.
Namespace Consumers.Metrics
Public Interface IMetricVirtualRecord
    Property RecordKey() As String
    Property CollectionUnixTime() As Long
    Property DataValues() As Dictionary(Of String, Object)
    Property RecordGuid() As Guid
End Interface
End Namespace
