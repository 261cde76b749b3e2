''' <summary>
''' Extends LocationInfo with one extra settable Address2 string, kept in a private field.
''' </summary>
Public Class LocationInfo2
	Inherits LocationInfo

	Private _Address2 As String
	Public Property Address2() As String
		Get
			Return _Address2
		End Get
		Set
			_Address2 = Value
		End Set
	End Property

	Public Sub New()
	End Sub
End Class
