Imports System.Collections.Specialized
Imports System

''' <summary>
''' Both ProcessGatheredData overloads are interface members, so every implementation must
''' supply the one with the ByRef Object as well as the shorter one. Initialize takes IASPHost,
''' unlike IGather, which takes IServiceHost2.
''' </summary>
Public Interface IGatherProcess

    ''' <summary>
    ''' internalUseOnly is ByRef, so any assignment to it reaches the caller's variable.
    ''' </summary>
    Sub Initialize(ByVal host As IASPHost)

    ' This is called to notify you that you are being disabled and need to 
    ' close all open resources and forms
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
        Sub Decommision()

    ReadOnly Property Name() As String

    ReadOnly Property ConfigurationNumber() As Integer

    ' Version 1.0 This is called with a collection of name value pairs
    ' it should return a JavaScript which should be executed
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1045", MessageId:="2#", Justification:="Unable to change - will break compatibility.")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1007", Justification:="Unable to change - will break compatibility.")> _
    Function ProcessGatheredData(ByVal computerId As Integer, ByVal data As NameValueCollection, ByRef internalUseOnly As [Object]) As String

    ' Version 2.1 This is called with a collection of name value pairs
    ' it should return a JavaScript which should be executed
    Function ProcessGatheredData(ByVal computerId As Integer, ByVal data As NameValueCollection) As String

End Interface
