' Wraps database command failures in one exception type, offering the usual message and
' inner-exception constructors plus the serialization constructor.
Imports System.Runtime.Serialization

<Serializable()> _
Public Class DatabaseAccessException
    Inherits Exception

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal innerException As Exception)
        ' Given only an inner exception, a fixed message is used that sends readers to the inner
        ' exception for the actual cause.
        MyBase.new("An exception occurred while executing the command. Check the inner exception for more details.", innerException)
    End Sub

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class
