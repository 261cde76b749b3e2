' One chart point: a name, a time, a value of any type, a color and extra text.
Namespace Consumers.Metrics
Public Interface IMetricChartDataPoint
    Property Name() As String
    Property Timestamp() As DateTime
    Property Value() As Object
    Property Color() As Drawing.Color
    Property SecondaryText() As String
End Interface
End Namespace
