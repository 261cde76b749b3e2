' Database access contract mixing raw SQL text calls with IParameterizedQuery calls, plus explicit
' Open, Close and a settable server name. Most SQL calls take an optional IsLongQuery flag that
' defaults to False; ExecuteScalar and ParameterizedQuery lack it.
Imports System.Collections
Imports System.Data.SqlClient

Public Interface IDb
    Property ServerName() As String
    Function ExecuteNonQuery(ByVal sql As String, Optional ByVal IsLongQuery As Boolean = False) As Integer
    Function Execute(ByVal sql As String, Optional ByVal IsLongQuery As Boolean = False) As Integer
    ''' <summary>
    ''' Unless the caller passes NotFoundValue, it is the string "-9999", so callers checking for it
    ''' must compare against the same text.
    ''' </summary>
    Function GetValue(ByVal sql As String, Optional ByVal NotFoundValue As String = "-9999", Optional ByVal IsLongQuery As Boolean = False) As String
    Function ExecuteDataSet(ByVal sql As String, Optional ByVal IsLongQuery As Boolean = False) As DataSet
    Function ExecuteScalar(ByVal sql As String) As Object
    ''' <summary>
    ''' Despite its name it returns a DataSet, same as ExecuteDataSet.
    ''' </summary>
    Function ExecuteDataTable(ByVal sql As String, Optional ByVal IsLongQuery As Boolean = False) As DataSet
    Function Open() As Boolean
    Sub Close()
    Function GetRowsTable(ByVal sql As String, Optional ByVal IsLongQuery As Boolean = False) As Hashtable
    Function GetValues(ByVal sql As String, Optional ByVal IsLongQuery As Boolean = False) As ArrayList
    Function ExecuteSQLL(ByVal sql As String, Optional ByVal IsLongQuery As Boolean = False) As Integer
    ''' <summary>
    ''' Sends a byte array under the named parameter along with the SQL text.
    ''' </summary>
    Sub CommandExecute(ByVal sql As String, ByVal paramName As String, ByVal byteData As Byte(), Optional ByVal IsLongQuery As Boolean = False)

    ' New, parameterized queries
    Sub ParameterizedNonQuery(ByVal stmt As IParameterizedQuery, Optional ByVal IsLongQuery As Boolean = False)
    Function ParameterizedQuery(ByVal statement As IParameterizedQuery) As DataSet
    Function ParameterizedScalarQuery(ByVal statement As IParameterizedQuery, Optional ByVal IsLongQuery As Boolean = False) As String
End Interface
