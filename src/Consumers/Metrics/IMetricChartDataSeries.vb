' One chart series: an id and name, its list of points, axis captions, line and fill colors, a
' weight and a z-order.
Namespace Consumers.Metrics
Public Interface IMetricChartDataSeries
    Property SeriesId() As Integer
    Property SeriesName() As String
    Property DataPoints() As List(Of IMetricChartDataPoint)
    Property XAxisText() As String
    Property YAxisText() As String
    Property SeriesColor() As Drawing.Color
    Property FillColor() As Drawing.Color
    Property Weight() As Integer
    Property ZOrder() As Integer
End Interface
End Namespace
