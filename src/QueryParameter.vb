''' <summary>
''' Holds one parameter name and its text value; the empty constructor leaves both Nothing for later
''' assignment.
''' </summary>
Public Class QueryParameter
  Implements IQueryParameter
  Public Property Name() As String Implements IQueryParameter.Name
  Public Property Data() As String Implements IQueryParameter.Data

  Public Sub New()
  End Sub
  Public Sub New(ByVal parameterName As String, ByVal parameterData As String)
    Name = parameterName
    Data = parameterData
  End Sub
End Class
