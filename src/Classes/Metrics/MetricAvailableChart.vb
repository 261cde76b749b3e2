' A plain data holder for a chart that can be offered, with its key, category, name and group
' name, and a flag for whether it is a default chart.
Imports EvvaLin.Interfaces.Consumers.Metrics

Namespace Classes.Metrics
	Public Class MetricAvailableChart
		Implements IMetricAvailableChart

		Public Property ChartKey() As String Implements IMetricAvailableChart.ChartKey
		Public Property ChartCategory() As String Implements IMetricAvailableChart.ChartCategory
		Public Property ChartName() As String Implements IMetricAvailableChart.ChartName
		Public Property ChartGroupName() As String Implements IMetricAvailableChart.ChartGroupName
		Public Property IsDefault() As Boolean Implements IMetricAvailableChart.IsDefault
	End Class
End Namespace
