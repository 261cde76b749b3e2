''' <summary>
''' 	Exception thrown when a service lookup is unable to be found in the DI container.
''' </summary>
Public Class ServiceNotFoundException
    Inherits System.Exception

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="ServiceNotFoundException" /> class.
    ''' </summary>
    ''' <param name="notFoundType">Type of the not found.</param>
    ''' <param name="innerException">The inner exception.</param>
    Public Sub New(ByVal notFoundType As Type, ByVal innerException As System.Exception)
        ' Passing Nothing throws NullReferenceException here, because FullName is read before the
        ' exception exists.
        MyBase.New(String.Format("Service with full name {0} is not registered.", notFoundType.FullName), innerException)
        ServiceType = notFoundType
    End Sub

    ''' <summary>
    ''' Public setter, so ServiceType can be changed later and no longer match the type named in the
    ''' message.
    ''' </summary>
    Public Property ServiceType() As Type
        Get
            Return _ServiceType
        End Get
        Set(ByVal value As Type)
            _ServiceType = value
        End Set
    End Property

    Private _ServiceType As Type

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="ServiceNotFoundException" /> class.
    ''' </summary>
    ''' <param name="notFoundType">Type of the not found.</param>
    Public Sub New(ByVal notFoundType As Type)
        ' Same message as the other constructor, but without an inner exception.
        MyBase.New(String.Format("Service with full name {0} is not registered.", notFoundType.FullName))
        ServiceType = notFoundType
    End Sub
End Class
