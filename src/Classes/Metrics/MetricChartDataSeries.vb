' One series of chart points, with its axis labels, colors, weight and z-order.
' MetricChartInformation finds each series by SeriesId and appends points to its DataPoints list.
Imports EvvaLin.Interfaces.Consumers.Metrics

Namespace Classes.Metrics
	Public Class MetricChartDataSeries
		Implements IMetricChartDataSeries

		Public Property SeriesId() As Integer Implements IMetricChartDataSeries.SeriesId
		Public Property SeriesName() As String Implements IMetricChartDataSeries.SeriesName
		''' <summary>
		''' The initializer gives each series its own empty list, so points can be appended without
		''' a null check.
		''' </summary>
		Public Property DataPoints() As New List(Of IMetricChartDataPoint) Implements IMetricChartDataSeries.DataPoints
		Public Property XAxisText() As String Implements IMetricChartDataSeries.XAxisText
		Public Property YAxisText() As String Implements IMetricChartDataSeries.YAxisText
		Public Property SeriesColor() As System.Drawing.Color Implements IMetricChartDataSeries.SeriesColor
		Public Property FillColor() As System.Drawing.Color Implements IMetricChartDataSeries.FillColor
		Public Property Weight() As Integer Implements IMetricChartDataSeries.Weight
		Public Property ZOrder() As Integer Implements IMetricChartDataSeries.ZOrder
	End Class
End Namespace
