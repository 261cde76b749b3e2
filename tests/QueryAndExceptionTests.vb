''' <summary>
''' The rules that let a query and a database failure cross a process boundary.
''' </summary>
Public Class QueryAndExceptionTests
    <Fact>
    Public Sub XmlSerializationCarriesTheQueryButNotItsParameters()
        Dim query As New ParameterizedQuery With {.Query = "SELECT Name FROM computers WHERE ClientID = @client AND Os = @os"}
        query.Parameters.Add(New QueryParameter("@client", "12"))
        query.Parameters.Add(New QueryParameter("@os", "Linux"))

        Dim serializer As New XmlSerializer(GetType(ParameterizedQuery))
        Dim xml As New StringWriter()
        serializer.Serialize(xml, query)
        Assert.Contains("WHERE ClientID = @client", xml.ToString())
        ' Query is written to the XML, while parameter values such as Linux are left out.
        Assert.DoesNotContain("Linux", xml.ToString())

        Dim copy = DirectCast(serializer.Deserialize(New StringReader(xml.ToString())), ParameterizedQuery)
        Assert.Equal(query.Query, copy.Query)
        ' Parameters comes back as an empty collection, not Nothing, since Assert.Empty fails on
        ' Nothing.
        Assert.Empty(copy.Parameters)
    End Sub

    <Fact>
    Public Sub DatabaseAccessExceptionKeepsMessageAndInnerExceptionThroughBinarySerialization()
        Dim stream As New MemoryStream()
        Dim formatter As New BinaryFormatter()
        formatter.Serialize(stream, New DatabaseAccessException("query failed", New InvalidOperationException("connection lost")))
        ' Rewinds the stream so Deserialize reads from the first byte written rather than from the
        ' end.
        stream.Position = 0

        Dim copy = DirectCast(formatter.Deserialize(stream), DatabaseAccessException)
        Assert.Equal("query failed", copy.Message)
        ' The inner exception keeps its own type and message across the round trip, not just the
        ' outer message.
        Assert.IsType(Of InvalidOperationException)(copy.InnerException)
        Assert.Equal("connection lost", copy.InnerException.Message)
    End Sub
End Class
