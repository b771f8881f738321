Public NotInheritable Class AboutForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only builds the designer controls; no other setup happens here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
