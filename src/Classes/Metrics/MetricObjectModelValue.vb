' Pairs an object-model key with a value of any type and a ValueType tag. Value is stored and
' returned as-is, with no conversion and no check against ValueType.
Imports EvvaLin.Interfaces.Consumers.Metrics

Namespace Classes.Metrics
	Public Class MetricObjectModelValue
		Implements IMetricObjectModelValue

		Private _Value As Object

		Public Property ObjectModelKey() As String Implements IMetricObjectModelValue.ObjectModelKey
		Public Property Value() As Object Implements IMetricObjectModelValue.Value
			Get
				Return _Value
			End Get
			Set(value As Object)
				_Value = value
			End Set
		End Property
		Public Property ValueType() As IMetricObjectModelValue.ValueTypes Implements IMetricObjectModelValue.ValueType
	End Class
End Namespace
