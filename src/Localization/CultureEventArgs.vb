Namespace Localization
''' <summary>
''' 	Provides data for <c>CultureChanged</c> event arguments.
''' </summary>
Public Class CultureEventArgs
    Inherits EventArgs

#Region "Constructors"

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="CultureEventArgs" /> class.
    ''' </summary>
    ''' <param name="newCulture">The new culture.</param>
    ''' <param name="oldCulture">The old culture.</param>
    Public Sub New(ByVal newCulture As System.Globalization.CultureInfo, ByVal oldCulture As System.Globalization.CultureInfo)
        ' Neither culture is checked, so either may be Nothing. The culture-change handler passes
        ' NewCulture straight to ApplyResources.
        _newCulture = newCulture
        _oldCulture = oldCulture
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' 	Gets the New culture.
    ''' </summary>
    ''' <value>The New.</value>
    Public ReadOnly Property NewCulture() As System.Globalization.CultureInfo
        Get
            Return _newCulture
        End Get
    End Property

    ''' <summary>
    ''' 	Gets the old culture.
    ''' </summary>
    ''' <value>The old.</value>
    Public ReadOnly Property OldCulture() As System.Globalization.CultureInfo
        Get
            Return _oldCulture
        End Get
    End Property

#End Region

#Region "Fields"

    ''' <summary>
    ''' Both are fixed at construction, so handlers see the pair exactly as the sender raised it.
    ''' </summary>
    Private ReadOnly _newCulture As System.Globalization.CultureInfo
    Private ReadOnly _oldCulture As System.Globalization.CultureInfo

#End Region

End Class
End Namespace
