''' <summary>
''' Runs a key-entry dialog: on load it fills a label, and on submit it compares the typed text with
''' Program.ExpectedKey, ignoring case. A match writes several values containing the key under a
''' LocalMachine registry path built from Program.ProductName, retitles Program.MainWindow, sets
''' Program.IsLimited and closes the form. Blank input just closes it, and any other text shows a
''' warning and waits for another try. Cancel closes the form without writing anything.
''' </summary>
Public NotInheritable Class RegistrationForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        Label2.Text = StringResolver.ResolveString(-323214175)
    End Sub

    Public Sub ValidateKeyAndRegister(ByVal sender As Object, ByVal e As EventArgs)
        If TextBox1.Text.ToUpper() = Program.ExpectedKey.ToUpper() Then
            SharedState.RegistryPath = StringResolver.ResolveString(-323199919) & Program.ProductName
            Try
                ' Opening with True asks for write access; OpenSubKey returns Nothing when the
                ' subkey is missing, so the first SetValue then throws and the Catch filter below
                ' matches.
                Program._registryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SharedState.RegistryPath, True)
                Program._registryKey.SetValue(StringResolver.ResolveString(-323214255), StringResolver.ResolveString(-323214271) & Program.ExpectedKey & StringResolver.ResolveString(-323214280))
                Program._registryKey.SetValue(StringResolver.ResolveString(-323214284), StringResolver.ResolveString(-323214297) & Program.ExpectedKey & StringResolver.ResolveString(-323214306))
                Program._registryKey.SetValue(StringResolver.ResolveString(-323214326), StringResolver.ResolveString(-323214336) & Program.ExpectedKey & StringResolver.ResolveString(-323213313))
                Program._registryKey.SetValue(StringResolver.ResolveString(-323213333), StringResolver.ResolveString(-323213337) & Program.ExpectedKey & StringResolver.ResolveString(-323213346))
                Program._registryKey.SetValue(StringResolver.ResolveString(-323213366), StringResolver.ResolveString(-323213337) & Program.ExpectedKey & StringResolver.ResolveString(-323213346))
                Program._registryKey.SetValue(StringResolver.ResolveString(-323213371), Program.ExpectedKey & StringResolver.ResolveString(-323213390))
                Program._registryKey.Close()
            Catch ex As Exception When Program._registryKey Is Nothing
                ' End stops the whole application, so a failed open never reaches the title change
                ' or the IsLimited flag.
                MsgBox(Program.ProductName.ToUpper() & StringResolver.ResolveString(-323213393), MsgBoxStyle.OkOnly)
                End
            End Try
            ' The new title combines the upper-cased product name with Program.UserName.
            Program.MainWindow.Text = Program.ProductName.ToUpper() & StringResolver.ResolveString(-323213503) & Program.UserName & StringResolver.ResolveString(-323213505)
            MsgBox(StringResolver.ResolveString(-323213533), MsgBoxStyle.Information, StringResolver.ResolveString(-323205532))
            Program.IsLimited = True
            Dispose()
        ElseIf IsNothing(TextBox1.Text.ToUpper()) Or TextBox1.Text.ToUpper() = "" Then
            ' Blank input closes the form like Cancel, with no message and no registry write.
            Dispose()
        Else
            MsgBox(StringResolver.ResolveString(-323213645), MsgBoxStyle.Exclamation, StringResolver.ResolveString(-323205532))
            ' Clearing the box and giving it focus lets the user retype at once.
            TextBox1.Clear()
            TextBox1.Focus()
        End If
    End Sub

    Public Sub HandleCancelClick(ByVal sender As Object, ByVal e As EventArgs)
        Dispose()
    End Sub

End Class
