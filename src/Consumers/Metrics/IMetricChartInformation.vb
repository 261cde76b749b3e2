' Describes a whole chart: its type, the series it draws, titles for the chart and both axes, and
' Y-axis minimum and maximum.
Namespace Consumers.Metrics
Public Interface IMetricChartInformation
    Property ChartType() As ChartTypes
    Property DataSeries() As List(Of IMetricChartDataSeries)
    Property ChartXAxisTitle() As String
    Property ChartTitle() As String
    Property ChartYAxisTitle() As String
    Property YAxisMinValue() As Double
    Property YAxisMaxValue() As Double
    Enum ChartTypes
        ''' <summary>
        ''' NoChart is 0, the value of an unset ChartType.
        ''' </summary>
        NoChart
        LineChart
        HorizontalBar
        VerticalBar
        PieChart
    End Enum
End Interface
End Namespace
