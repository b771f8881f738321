''' <summary>
''' Holds a choice in Program.SelectedOption: the combo box starts with the stored value, and
''' confirming writes the box text back and closes the form.
''' </summary>
Public NotInheritable Class SelectionForm

    Public Sub New()
        InitializeComponent()
        If Program.SelectedOption = StringResolver.ResolveString(-323214422) Then
            _optionComboBox.Text = StringResolver.ResolveString(-323214422)
        Else
            _optionComboBox.Text = Program.SelectedOption
        End If
    End Sub


    Public Sub OnConfirmClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Program.SelectedOption = _optionComboBox.Text
        Me.Close()
    End Sub

End Class
