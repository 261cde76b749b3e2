' Extends ICoreFunctionality with loaders that fill a caller-supplied Hashtable of replacement
' variables for an id, and ReplaceVariables, which applies such a table to an input string, so a
' table is filled first and then used.
Imports System.Collections

Public Interface ICoreFunctionality2
    Inherits ICoreFunctionality

    Sub LoadEvvaLinReplacementVariables(ByVal variableTable As Hashtable, ByVal id As Integer, ByVal idType As ReplacementVariableIdType, ByVal indicator As String)
    Sub LoadEvvaLinReplacementVariables(ByVal variableTable As Hashtable, ByVal id As Integer, ByVal idType As ReplacementVariableIdType)
    Sub LoadEvvaLinComputerClientReplacementVariables(ByVal variableTable As Hashtable, ByVal computerId As Integer)
    Sub LoadEvvaLinMobileClientReplacementVariables(ByVal variableTable As Hashtable, ByVal mobileId As Integer)
    Function ReplaceVariables(ByVal input As String, ByVal variableTable As Hashtable) As String
End Interface
