''' <summary>
''' NotInheritable plus a private constructor means this class can neither be created nor derived
''' from.
''' </summary>
Public NotInheritable Class Constants
	Private Sub New()
	End Sub
End Class
