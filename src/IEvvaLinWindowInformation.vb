Public Interface IEvvaLinWindowInformation
    ReadOnly Property WindowName As String
    ''' <summary>
    ''' Only getters are exposed and no change event exists, so the host can learn of attention only
    ''' by reading this.
    ''' </summary>
    ReadOnly Property AttentionRequired As Boolean
End Interface
