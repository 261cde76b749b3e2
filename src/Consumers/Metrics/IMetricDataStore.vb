' Storage contract for collected metrics in three parts: a key/value property bag whose getter
' takes a fallback value, virtual records added singly and read back as the latest set or by key
' and count, and object model values stored and read by key.
Namespace Consumers.Metrics
Public Interface IMetricDataStore
    Sub SetPropertyBagValue(ByVal propertyKey As String, ByVal value As Object)
    Function GetPropertyBagValue(ByVal propertyKey As String, ByVal defaultValue As Object) As Object
    Sub AddVirtualRecord(ByVal mvr As IMetricVirtualRecord)
    Function GetMostRecentVirtualRecords() As List(Of IMetricVirtualRecord)
    Function GetRecentRecords(ByVal recordKey As String, ByVal recordCount As Integer) As List(Of IMetricVirtualRecord)
    Sub UpdateObjectModelValue(ByVal mvv As IMetricObjectModelValue)
    Function GetObjectModelValue(ByVal valueKey As String) As IMetricObjectModelValue
    Function GetAllObjectModels() As List(Of IMetricObjectModelValue)
    ''' <summary>
    ''' Turns a Unix timestamp, such as a record's CollectionUnixTime, into a local DateTime.
    ''' </summary>
    Function GetLocalTimeFromUnixTimeStamp(ByVal unixTimeStamp As Long) As DateTime
End Interface
End Namespace
