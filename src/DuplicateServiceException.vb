''' <summary>
''' 	Exception thrown when a service is already registered on the DI container.
''' </summary>
Public Class DuplicateServiceException
    Inherits System.Exception

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="DuplicateServiceException" /> class.
    ''' </summary>
    ''' <param name="duplicateType">Type of the duplicate.</param>
    ''' <param name="innerException">The inner exception.</param>
    Public Sub New(ByVal duplicateType As Type, ByVal innerException As System.Exception)
        ' Passing Nothing throws NullReferenceException here, because FullName is read before the
        ' exception exists.
        MyBase.New(String.Format("Service with full name {0} is already registered.", duplicateType.FullName), innerException)
        ServiceType = duplicateType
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
    ''' 	Initializes a new instance of the <see cref="DuplicateServiceException" /> class.
    ''' </summary>
    ''' <param name="duplicateType">Type of the duplicate.</param>
    Public Sub New(ByVal duplicateType As Type)
        ' Same message as the other constructor, but without an inner exception.
        MyBase.New(String.Format("Service with full name {0} is already registered.", duplicateType.FullName))
        ServiceType = duplicateType
    End Sub
End Class
