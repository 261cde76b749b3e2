Imports System.Data

''' <summary>
''' Only parameterized-statement members are exposed here, whereas IDb also accepts raw SQL
''' strings.
''' </summary>
Public Interface IDatabaseAccess
    Function ParameterizedQuery(ByVal statement As IParameterizedQuery) As DataSet
    Function ParameterizedScalarQuery(ByVal statement As IParameterizedQuery) As String

    ' These must have a parameter passed to them...
    Sub ParameterizedNonQuery(ByVal statement As IParameterizedQuery)
End Interface
