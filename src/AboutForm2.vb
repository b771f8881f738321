''' <summary>
''' Event handlers for an about dialog. On load the title is set to the upper-cased product name and
''' user name between two resolved pieces, and the description is built from three resolved strings.
''' Two link handlers start a resolved target through the shell and show a critical message with the
''' exception text if that fails. One handler ends the whole process and another disposes only this
''' form.
''' </summary>
Public NotInheritable Class AboutForm2

    'About Form
    Public Sub ExitApplication(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    Public Sub OnTitleClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me._titleLabel.Text = Program.ProductName.ToUpper + StringResolver.ResolveString(-323213503) + Program.UserName + StringResolver.ResolveString(-323214993)
        Me._descriptionLabel.Text = StringResolver.ResolveString(-323215023)
        Me._descriptionLabel.Text += StringResolver.ResolveString(-323215111)
        Me._descriptionLabel.Text += StringResolver.ResolveString(-323215218)
    End Sub

    Public Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Disposing closes the modal dialog that Program.Main shows, so Main then continues to the
        ' main window.
        Me.Dispose()
    End Sub

    Public Sub OpenHomepage(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            System.Diagnostics.Process.Start(StringResolver.ResolveString(-323206999))
        Catch ex As Exception
            MsgBox(StringResolver.ResolveString(-323200033) + ex.Message, MsgBoxStyle.Critical, StringResolver.ResolveString(-323205532))
        End Try
    End Sub

    Public Sub OpenContactLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            System.Diagnostics.Process.Start(StringResolver.ResolveString(-323200422))
        Catch ex As Exception
            MsgBox(StringResolver.ResolveString(-323200033) + ex.Message, MsgBoxStyle.Critical, StringResolver.ResolveString(-323205532))
        End Try
    End Sub

End Class
