Imports System.ComponentModel
Imports System.Resources
Imports System.Windows.Forms

Namespace Localization
''' <summary>
''' 	Provides Methods for localized manipulation of controls.
''' </summary>
Public Class LTCompentResourceManager
    Inherits ComponentResourceManager
    Implements IDisposable

#Region "Methods"

#Region "Constructors"

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="LTCompentResourceManager" /> class.
    ''' </summary>
    ''' <param name="type">Base Name</param>
    ''' <param name="localizationService">The localization service.</param>
    Public Sub New(ByVal type As Type, ByVal localizationService As ILocalizationService)
        ' Used only when the invariant culture is requested; every other culture is read from the
        ' localization service alone.
        _internalComponentResourceManager = New ComponentResourceManager(type)
        Dim resourceNames = type.Assembly.GetManifestResourceNames()
        Dim resourceName As String = Nothing
        ' The first manifest resource whose name contains "LocalizationResources.resources" is
        ' taken. If none matches, the localization manager stays Nothing and is skipped when
        ' building resource sets.
        For Each rn As String In resourceNames
            If (rn.IndexOf("LocalizationResources.resources") > -1) Then
                resourceName = rn
                Exit For
            End If
        Next rn
        If (Not String.IsNullOrEmpty(resourceName)) Then
            ' The base name is the resource name without its ".resources" extension, e.g.
            ' "A.LocalizationResources.resources" gives "A.LocalizationResources". It is looked up
            ' in the assembly of the given type, where it was found.
            _internalLocalizationResourceManager = New System.Resources.ResourceManager(System.IO.Path.GetFileNameWithoutExtension(resourceName), type.Assembly)
        End If
        _category = type.FullName
        ' The category is the type's full name with the leading "LTClient." cut off, e.g.
        ' "LTClient.Forms.Main" becomes "Forms.Main". Resource keys are filtered by this value.
        If _category.StartsWith("LTClient") Then
            _category = _category.Substring(("LTClient.").Length)
        End If
        _localizedControls = New Dictionary(Of Object, String)()
        _localizationService = localizationService
        ' Removing before adding leaves exactly one subscription for this instance, so a culture
        ' change reapplies resources once.
        RemoveHandler _localizationService.CultureChanged, AddressOf CultureChangedHandler
        AddHandler _localizationService.CultureChanged, AddressOf CultureChangedHandler
        ' Replaces the base class cache. InternalGetResourceSet reads and fills it, keyed by
        ' culture name.
        ResourceSets = New System.Collections.Hashtable()
    End Sub

#End Region

#Region "Other Methods"

    ''' <summary>
    ''' 	Applies the resources.
    ''' </summary>
    ''' <param name="value">The object to apply the resources to.</param>
    ''' <param name="objectName">The assets name.</param>
    ''' <param name="culture">The culture to apply resources for.</param>
    Public Overrides Sub ApplyResources(ByVal value As System.Object, ByVal objectName As String, ByVal culture As System.Globalization.CultureInfo)
        ' Each object is recorded once, with the name from its first call. A later call with
        ' another name still applies that name now, but culture changes keep replaying the first
        ' one.
        If Not _localizedControls.ContainsKey(value) Then
            _localizedControls.Add(value, objectName)
        End If
        MyBase.ApplyResources(value, objectName, culture)
    End Sub

    ''' <summary>
    ''' 	Gets the resource set.
    ''' </summary>
    ''' <param name="culture">The culture.</param>
    ''' <param name="createIfNotExists">if set to <c>true</c> [create if not exists].</param>
    ''' <param name="tryParents">if set to <c>true</c> [try parents].</param>
    ''' <returns></returns>
    Protected Overrides Function InternalGetResourceSet(ByVal culture As Globalization.CultureInfo, ByVal createIfNotExists As Boolean, ByVal tryParents As Boolean) As ResourceSet
        ' Each culture's set is built once per instance and then served from the cache.
        If ResourceSets.Contains(culture.Name) Then Return DirectCast(ResourceSets(culture.Name), ResourceSet)

        Dim result As ResourceSet
        ' Only the invariant culture gets the combined set: localization file entries, then
        ' component resources, then the service's en-US strings, appended in that order.
        If culture Is System.Globalization.CultureInfo.InvariantCulture Then
            ' The base method is not public, so it is called by reflection on the two inner
            ' managers.
            Dim internalGetResourceSetMethod = GetType(System.Resources.ResourceManager).GetMethod("InternalGetResourceSet", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New Type() {GetType(System.Globalization.CultureInfo), GetType(Boolean), GetType(Boolean)}, Nothing)
            Dim cultureSet = New CompoundResourceReader()
            If Not _internalLocalizationResourceManager Is Nothing Then
                ' Any failure reading the localization file, including duplicate keys from the
                ' filter below, is ignored. The component resources and service strings
                ' are still appended.
                Try
                    cultureSet.Append(Me.GetValuesForCategoryFromResourceSet(TryCast(internalGetResourceSetMethod.Invoke(_internalLocalizationResourceManager, New Object() {culture, createIfNotExists, tryParents}), System.Resources.ResourceSet)))
                Catch ex As Exception
                    'Do nothing
                End Try
            End If

            If Not _internalComponentResourceManager Is Nothing Then
                cultureSet.Append(TryCast(internalGetResourceSetMethod.Invoke(_internalComponentResourceManager, New Object() {culture, createIfNotExists, tryParents}), System.Resources.ResourceSet))
            End If

            cultureSet.Append(New LTResourceSet(_category, System.Globalization.CultureInfo.GetCultureInfo("en-US"), _localizationService))

            result = New ResourceSet(cultureSet)
        Else
            result = New LTResourceSet(_category, culture, _localizationService)
        End If
        ' The key cannot already be present here because of the cache check at the top.
        ResourceSets.Add(culture.Name, result)
        Return result
    End Function

    ''' <summary>
    ''' Keeps only keys that start with the category and a ".", ignoring case, and removes both.
    ''' For example, with category "Forms.Main", the key
    ''' "Forms.Main.btnOk.Text" becomes "btnOk.Text". Two keys that become equal after stripping
    ''' make Add throw.
    ''' </summary>
    Private Function GetValuesForCategoryFromResourceSet(ByVal resourceSet As ResourceSet) As System.Collections.IDictionary
        Dim resources = New Dictionary(Of Object, Object)()
        Dim resourceEnumerator = resourceSet.GetEnumerator()
        While resourceEnumerator.MoveNext()
            Dim entry = DirectCast(resourceEnumerator.Current, System.Collections.DictionaryEntry)
            If (entry.Key.ToString().StartsWith(_category & ".", StringComparison.InvariantCultureIgnoreCase)) Then
                resources.Add(entry.Key.ToString().Remove(0, _category.Length + 1), entry.Value)
            End If
        End While
        Return resources
    End Function

    ''' <summary>
    ''' 	The Handler for events when the culture of the application changes.
    '''     Applies appropriate resources to the Control.
    ''' </summary>
    ''' <param name="sender">The sender.</param>
    ''' <param name="e">The <see cref="EvvaLin.Interfaces.Localization.CultureEventArgs" /> instance containing the event data.</param>
    Private Sub CultureChangedHandler(ByVal sender As Object, ByVal e As CultureEventArgs)
        ' Only the first registered object is checked. If it is not a Control, layout is not
        ' suspended at all.
        Dim searchControl As Control = Nothing
        For Each key As Object In _localizedControls.Keys
            searchControl = TryCast(key, Control)
            Exit For
        Next
        If Not (searchControl Is Nothing) Then
            ' Suspending layout lets every registered control take its new text before a single
            ' relayout.
            searchControl.FindForm().SuspendLayout()
        End If
        For Each KeyPair As KeyValuePair(Of Object, String) In _localizedControls
            ' Calls the base directly. The override would only re-check keys that are all already
            ' registered.
            MyBase.ApplyResources(KeyPair.Key, KeyPair.Value, e.NewCulture)
        Next
        If Not (searchControl Is Nothing) Then
            searchControl.FindForm().ResumeLayout()
        End If
    End Sub

#End Region

#Region "Dispose"

    ''' <summary>
    ''' Unsubscribing happens only when disposing is True, but the flag is set either way, so a
    ''' later call does nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If _localizationService IsNot Nothing Then
                    ' While subscribed, the service's event holds a reference to this instance and
                    ' keeps it and its registered controls alive.
                    RemoveHandler _localizationService.CultureChanged, AddressOf CultureChangedHandler
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Visual Basic 添加此代码是为了正确实现可处置模式。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' 请勿更改此代码。请将清理代码放入上面的 Dispose(ByVal disposing As Boolean)中。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#End Region

#Region "Properties"

#End Region

#Region "Fields"

    Private ReadOnly _category As String
    Private ReadOnly _internalComponentResourceManager As System.ComponentModel.ComponentResourceManager
    Private ReadOnly _internalLocalizationResourceManager As System.Resources.ResourceManager
    ''' <summary>
    ''' Keys are the objects passed to ApplyResources; values are their resource names. Entries are
    ''' never removed.
    ''' </summary>
    Private ReadOnly _localizedControls As Dictionary(Of Object, String)
    Private ReadOnly _localizationService As ILocalizationService
    Private disposedValue As Boolean        ' 检测冗余的调用

#End Region

End Class

''' <summary>
''' 	Provides LTClient implementation of ResourceSet class that reads resource data values from EvvaLin enabled databases.
''' </summary>
Public Class LTResourceSet
    Inherits ResourceSet

#Region "Methods"

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="LTResourceSet" /> class.
    ''' </summary>
    ''' <param name="category">The category Identifier.</param>
    ''' <param name="cultureInfo">The culture to use.</param>
    ''' <param name="localizationService">The localization service to use retrieving resources.</param>
    Public Sub New(ByVal category As String, ByVal cultureInfo As System.Globalization.CultureInfo, ByVal localizationService As ILocalizationService)
        ' Values come from the localization service for the given category and culture.
        MyBase.New(New LocalizationServiceResourceReader(category, cultureInfo, localizationService))
    End Sub

#End Region

End Class
End Namespace
