' Pairs a query string with named parameters held in one list created by the constructor; the
' setter refills that list instead of replacing it.
Imports System.Diagnostics.CodeAnalysis
Imports System.Xml.Serialization

Public Class ParameterizedQuery
  Implements IParameterizedQuery
  Private Property parameterList() As List(Of IQueryParameter)

  Public Sub New()
    Me.parameterList = New List(Of IQueryParameter)
  End Sub

  <SuppressMessage(
      "Microsoft.Design",
      "CA1062",
      MessageId:="0",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Usage",
      "CA2227",
      Justification:="Unable to change - would break compatibility.")>
  <XmlIgnore>
  Public Property Parameters() As IList(Of IQueryParameter) Implements IParameterizedQuery.Parameters
    Get
      ' Returns the inner list itself, so callers' edits change this query's parameters directly.
      Return parameterList
    End Get
    Set(ByVal value As IList(Of IQueryParameter))
      ' A Nothing value throws at the loop, after the list has already been cleared.
      parameterList.Clear()
      For Each parameter As IQueryParameter In value
        parameterList.Add(parameter)
      Next parameter
    End Set
  End Property

  Public Property Query() As String Implements IParameterizedQuery.Query
End Class
