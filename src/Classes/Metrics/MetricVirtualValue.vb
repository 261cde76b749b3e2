' Describes one named value: its type, description and size, whether it is a primary key or
' archived, and how it is condensed.
Imports EvvaLin.Interfaces.Consumers.Metrics

Namespace Classes.Metrics
	Public Class MetricVirtualValue
		Implements IMetricVirtualValue

		''' <summary>
		''' New values are not a primary key, not archived, averaged when condensed, and have size
		''' 0. ValueName and ValueDescription stay Nothing until set.
		''' </summary>
		Public Sub New()
			IsPrimaryKey = False
			IsArchived = False
			CondenseMethod = IMetricVirtualValue.CondenseMethods.CondenseAverage
			ValueSize = 0
		End Sub
		Public Property ValueName() As String Implements IMetricVirtualValue.ValueName
		Public Property ValueType() As IMetricVirtualValue.ValueTypes Implements IMetricVirtualValue.ValueType
		Public Property IsPrimaryKey() As Boolean Implements IMetricVirtualValue.IsPrimaryKey
		Public Property ValueDescription() As String Implements IMetricVirtualValue.ValueDescription
		Public Property IsArchived() As Boolean Implements IMetricVirtualValue.IsArchived
		Public Property CondenseMethod() As IMetricVirtualValue.CondenseMethods Implements IMetricVirtualValue.CondenseMethod
		Public Property ValueSize() As Integer Implements IMetricVirtualValue.ValueSize
	End Class
End Namespace
