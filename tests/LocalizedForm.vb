''' <summary>
''' A caller's form, with its own .resx: btnOk.Text and btnOk.AccessibleName.
''' </summary>
Public Class LocalizedForm
    Inherits Form

    Public ReadOnly btnOk As New Button()
    Public ReadOnly lblTitle As New Label()

    Public Sub New()
        Controls.Add(btnOk)
        Controls.Add(lblTitle)
    End Sub
End Class

Namespace Global.LTClient.Forms
    ''' <summary>
    ''' A form under the host's own LTClient namespace, whose category drops that prefix.
    ''' </summary>
    Public Class ClientForm
        Inherits EvvaLin.Interfaces.Tests.LocalizedForm
    End Class
End Namespace
