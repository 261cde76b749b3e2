' Pairs a property name, set at construction, with a string Value that starts as Nothing and is
' assigned through the public field.
Imports System.Diagnostics.CodeAnalysis

Public Class EvvaLinProperty
  Public Sub New(ByVal propertyName As String)
    Name = propertyName
  End Sub

  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Name As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Value As String
End Class
