''' <summary>
'''   The data types which an ExtraDataField can have.
''' </summary>
Public Enum ExtraDataFieldType
    ''' <summary>
    '''   Indicates that the ExtraDataField should contain text, but not
    '''   necessarily visible as text on the UI.
    ''' </summary>
    TextBox = 0

    ''' <summary>
    '''   Indicates that the ExtraDataField can have two values.
    ''' </summary>
    CheckBox = 1

    ''' <summary>
    '''   Indicates that the ExtraDataField can have multiple specific values.
    ''' </summary>
    DropDown = 2
End Enum
