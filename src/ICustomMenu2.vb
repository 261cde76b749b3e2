''' <summary>
''' Adds an enabled check and a ShowMenu overload taking an object id.
''' </summary>
Public Interface ICustomMenu2
    Inherits ICustomMenu

    Function IsEnabled(Optional ByVal objectId As Integer = 0) As Boolean
    Function ShowMenu(commandLevel As Integer, userClasses As String, objectId As Integer) As Boolean
End Interface
