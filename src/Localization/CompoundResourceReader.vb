Namespace Localization
''' <summary>
''' 	Combines several sources of resources into one reader. Sources are appended in priority
''' 	order: a key that an earlier source gave keeps its earlier value, so each key is read once.
''' </summary>
Public Class CompoundResourceReader
    Implements System.Resources.IResourceReader

#Region "Methods"

    ''' <summary>
    ''' 	Appends the entries of a dictionary; Nothing appends nothing.
    ''' </summary>
    Public Sub Append(ByVal values As IDictionary)
        If values IsNot Nothing Then Append(values.GetEnumerator())
    End Sub

    ''' <summary>
    ''' 	Appends the entries of a resource set; Nothing appends nothing.
    ''' </summary>
    Public Sub Append(ByVal resourceSet As System.Resources.ResourceSet)
        If resourceSet IsNot Nothing Then Append(resourceSet.GetEnumerator())
    End Sub

    Private Sub Append(ByVal entries As IDictionaryEnumerator)
        While entries.MoveNext()
            If Not _entries.ContainsKey(entries.Key) Then
                _entries.Add(entries.Key, entries.Value)
            End If
        End While
    End Sub

    Public Function GetEnumerator() As IDictionaryEnumerator Implements System.Resources.IResourceReader.GetEnumerator
        Return _entries.GetEnumerator()
    End Function

    Private Function GetEnumeratorOfEnumerable() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function

    ''' <summary>
    ''' 	Holds nothing open, so there is nothing to close.
    ''' </summary>
    Public Sub Close() Implements System.Resources.IResourceReader.Close
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close()
    End Sub

#End Region

#Region "Fields"

    Private ReadOnly _entries As New Dictionary(Of Object, Object)()

#End Region

End Class
End Namespace
