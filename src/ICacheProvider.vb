Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods required to implement a cache
'''   provider. This facilitates storing information for the lifetime of a
'''   request to the web service.
''' </summary>
Public Interface ICacheProvider
    ''' <summary>
    '''   Key Word for Compatibility.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1716", Justification:="Unable to change - will break compatibility.")>
    Function [Get](key As String) As Object

    ''' <summary>
    '''   Key Word for Compatibility.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1716", Justification:="Unable to change - will break compatibility.")>
    Sub [Set](key As String, value As Object)

    ''' <summary>
    ''' Removes the entry stored under key. Set, Get and Destroy share one string key space, so
    ''' the key passed to Destroy must match the one used with Set. The contract does not say
    ''' what happens for a key that was never set.
    ''' </summary>
    Sub Destroy(key As String)

    ''' <summary>
    '''   Get a generic item from the cache.
    ''' </summary>
    ''' <typeparam name="T">
    '''   The datatype that the incoming data should be loaded into.
    ''' </typeparam>
    ''' <param name="key">
    '''   The key to attempt to retrieve from the cache.
    ''' </param>
    ''' <returns>
    '''   The value stored in the cache after safe casting, or null if the
    '''   item was not found in the cache or the proper type.
    ''' </returns>
    <SuppressMessage("Microsoft.Naming", "CA1716", Justification:="Unable to change - will break compatibility.")>
    Function [Get](Of T)(key As String) As T
End Interface
