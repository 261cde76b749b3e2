' Describes a selectable chart by key, category, name and group name, with a flag marking it as
' default.
Namespace Consumers.Metrics
Public Interface IMetricAvailableChart
    Property ChartKey() As String
    Property ChartCategory() As String
    Property ChartName() As String
    Property ChartGroupName() As String
    Property IsDefault() As Boolean
End Interface
End Namespace
