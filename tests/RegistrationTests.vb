Imports System.Windows.Forms

''' <summary>
''' Checks RegistrationForm's key check by calling its handler directly. Program.ExpectedKey is set
''' before the form is shown, since the dialog compares against it. A WinForms Timer is started just
''' before the call and ticks on the UI thread while the message box runs its modal loop. On each
''' tick it records every modal form's title and closes it, so the call returns and the test can
''' compare the titles.
''' </summary>
Public Class RegistrationTests

    Private ReadOnly _form As New RegistrationForm
    Private ReadOnly _boxes As New List(Of String)
    Private WithEvents _answer As New Timer With {.Interval = 200}

    Public Sub New()
        ' As Main sets it before it shows the dialog.
        Program.ExpectedKey = Program.KeyPartOne + Program.KeyPartTwo + Program.KeyPartThree + Program.KeyPartFour
        _form.Show()
    End Sub

    ' Answers the message boxes that the dialog opens, so that they do not block the test.
    Private Sub AnswerBox() Handles _answer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(form) form.Modal).ToList()
            _boxes.Add(box.Text)
            box.Close()
        Next
    End Sub

    Private Function KeyBox() As TextBox
        ' Single throws unless the form has exactly one TextBox.
        Return _form.Controls.OfType(Of TextBox)().Single()
    End Function

    <Fact>
    Public Sub AWrongKeyShowsTheErrorAndClearsTheBoxForAnotherTry()
        KeyBox().Text = "not the key"
        _answer.Start()
        _form.ValidateKeyAndRegister(Nothing, EventArgs.Empty)
        _answer.Stop()
        ' Exactly one box must have opened, and its title must be the resolved text.
        Assert.Equal({StringResolver.ResolveString(-323205532)}, _boxes)
        Assert.Equal("", KeyBox().Text)
        Assert.False(_form.IsDisposed)
        _form.Dispose()
    End Sub

    <Fact>
    Public Sub AnEmptyKeyClosesTheDialog()
        _form.ValidateKeyAndRegister(Nothing, EventArgs.Empty)
        Assert.True(_form.IsDisposed)
        Assert.Empty(_boxes)
    End Sub

End Class
