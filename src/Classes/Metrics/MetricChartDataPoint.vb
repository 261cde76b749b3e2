' Holds one point of a chart series: its timestamp, an untyped value, and an optional name, color
' and secondary text. MetricChartInformation.AddDataPoint creates these points, and
' SortAllSeriesByDate orders them by Timestamp.
Imports EvvaLin.Interfaces.Consumers.Metrics

Namespace Classes.Metrics
	Public Class MetricChartDataPoint
		Implements IMetricChartDataPoint

		Private _Value As Object

		Public Property Name() As String Implements IMetricChartDataPoint.Name
		Public Property Timestamp() As Date Implements IMetricChartDataPoint.Timestamp
		Public Property Value() As Object Implements IMetricChartDataPoint.Value
			Get
				Return _Value
			End Get
			Set(value As Object)
				_Value = value
			End Set
		End Property

		Public Property Color() As System.Drawing.Color Implements IMetricChartDataPoint.Color
		Public Property SecondaryText() As String Implements IMetricChartDataPoint.SecondaryText
	End Class
End Namespace
