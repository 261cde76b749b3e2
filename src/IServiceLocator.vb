' Defines a service registry with three lifetimes keyed by generic type. Singletons are registered
' as ready instances and fetched with LocateSingleton. Disposable and throwaway types are
' registered with a creator delegate and produced by the matching Create call. The IDisposable
' constraint guarantees that a CreateDisposable result has Dispose.
Imports System
''' <summary>
''' The creator takes no arguments and returns Object, so a created instance is typed only through
''' the generic parameter of the Register or Create call.
''' </summary>
Public Delegate Function ServiceCreationFunctionDelegate() As Object

Public Interface IServiceLocator
	#Region "Registration"

	Sub [RegisterSingletonService](Of ServiceObjectType As Class)(ByVal serviceInstance As ServiceObjectType)
	Sub RegisterInterfacesForSingletonService(ByVal serviceInstance As Object)
	Sub [UnregisterSingletonService](Of ServiceObjectType As Class)()
	Sub UnregisterInterfacesForSingletonService(ByVal serviceInstance As Object)
	Sub [RegisterDisposableCreator](Of ServiceObjectType As {Class, IDisposable})(ByVal serviceCreationFunction As ServiceCreationFunctionDelegate)
	Sub [RegisterThrowawayCreator](Of ServiceObjectType As Class)(ByVal serviceCreationFunction As ServiceCreationFunctionDelegate)

	#End Region

	#Region "Location"

	Function [LocateSingleton](Of ServiceObjectType As Class)() As ServiceObjectType
	Function [CreateDisposable](Of ServiceObjectType As {Class, IDisposable})() As ServiceObjectType
	Function [CreateThrowaway](Of ServiceObjectType As Class)() As ServiceObjectType

	#End Region

	#Region "Detection"

	Function [IsSingletonRegistered](Of ServiceObjectType As Class)() As Boolean
	Function [IsDisposableRegistered](Of ServiceObjectType As {Class, IDisposable})() As Boolean
	Function [IsThrowawayRegistered](Of ServiceObjectType As Class)() As Boolean

	#End Region
End Interface
