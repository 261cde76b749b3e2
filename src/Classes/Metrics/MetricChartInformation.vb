' Builds a chart's content. Callers create series with AddDataSeries, append points to a series by
' its id with AddDataPoint, and can then put each series' points in time order with
' SortAllSeriesByDate. AddDataSeries keeps series ids unique, but adding straight to the public
' DataSeries list skips that check.
Imports EvvaLin.Interfaces.Consumers.Metrics

Namespace Classes.Metrics
	Public Class MetricChartInformation
		Implements IMetricChartInformation

		Public Property ChartType() As IMetricChartInformation.ChartTypes Implements IMetricChartInformation.ChartType
		Public Property DataSeries() As New List(Of IMetricChartDataSeries) Implements IMetricChartInformation.DataSeries
		Public Property ChartXAxisTitle() As String Implements IMetricChartInformation.ChartXAxisTitle
		Public Property ChartTitle() As String Implements IMetricChartInformation.ChartTitle
		Public Property ChartYAxisTitle() As String Implements IMetricChartInformation.ChartYAxisTitle
		Public Property YAxisMinValue As Double Implements IMetricChartInformation.YAxisMinValue
		Public Property YAxisMaxValue As Double Implements IMetricChartInformation.YAxisMaxValue

		''' <summary>
		''' A linear scan that returns the first series with a matching id, or Nothing if none
		''' matches.
		''' </summary>
		Public Function FindDataSeries(id As Integer) As IMetricChartDataSeries
			For Each s As IMetricChartDataSeries In DataSeries
				If s.SeriesId = id Then
					Return s
				End If
			Next
			Return Nothing
		End Function

		Public Function AddDataSeries(seriesId As Integer, seriesName As String, xAxis As String, yAxis As String) As MetricChartDataSeries
			If FindDataSeries(seriesId) IsNot Nothing Then
				Throw New Exception(String.Format("Data Series {0}({1}) already exists", seriesName, seriesId))
			End If
			Dim tmpSeries As New MetricChartDataSeries
			With tmpSeries
				.SeriesId = seriesId
				.SeriesName = seriesName
				.XAxisText = xAxis
				.YAxisText = yAxis
			End With
			DataSeries.Add(tmpSeries)
			Return tmpSeries
		End Function

		''' <summary>
		''' Throws instead of creating a missing series, so the series must be added first. Points
		''' are appended as they arrive, so a point at 10:05 followed by one at 10:00 keeps that
		''' order until the series is sorted.
		''' </summary>
		Public Function AddDataPoint(seriesId As Integer, dataValue As Object, dataTime As Date, Optional dataName As String = Nothing) As MetricChartDataPoint
			Dim tmpSeries As IMetricChartDataSeries = FindDataSeries(seriesId)
			If tmpSeries IsNot Nothing Then
				Dim tmpDataPoint As New MetricChartDataPoint
				tmpDataPoint.Timestamp = dataTime
				tmpDataPoint.Value = dataValue
				tmpDataPoint.Name = dataName
				tmpSeries.DataPoints.Add(tmpDataPoint)
				Return tmpDataPoint
			Else
				Throw New Exception(String.Format("Data Series {0} does not exist", seriesId))
			End If
		End Function

		Public Function DoesContainSeries(seriesId As Integer) As Boolean
			Return FindDataSeries(seriesId) IsNot Nothing
		End Function

		Public Sub SortAllSeriesByDate()
			For Each tmpSeries As IMetricChartDataSeries In DataSeries
				With tmpSeries.DataPoints
					' Compares timestamps only, and List.Sort is not stable, so points with equal
					' timestamps may swap places.
					.Sort(Function(p1 As IMetricChartDataPoint, p2 As IMetricChartDataPoint) p1.Timestamp.CompareTo(p2.Timestamp))
				End With
			Next
		End Sub
	End Class
End Namespace
