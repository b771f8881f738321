Imports System.Windows.Forms

''' <summary>
''' Checks the converter window against the test database through its fields and handlers.
''' Program.MainWindow is one shared window, not one made per test. The constructor therefore points
''' the program at the test database and shows the window only if it is hidden. Each test enters a
''' category first, which replaces whatever an earlier test left. EnterCategory calls the key
''' handler with a made-up Enter key, so no focus or real keystroke is needed.
''' </summary>
Public Class ConverterTests

    Private ReadOnly _window As ConverterForm = Program.MainWindow

    Public Sub New()
        StartTests.UseTestDatabase()
        If Not _window.Visible Then _window.Show()
    End Sub

    Private Sub EnterCategory(ByVal name As String)
        _window._categoryInput.Text = name
        _window.OnCategoryKeyDown(_window._categoryInput, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Sub Convert(ByVal unit As String, ByVal value As String)
        ' FindStringExact gives -1 for a unit that is not listed, and setting SelectedIndex to -1
        ' leaves nothing selected.
        _window._unitComboBox.SelectedIndex = _window._unitComboBox.FindStringExact(unit)
        _window._valueTextBox.Text = value
        _window._convertButton.PerformClick()
    End Sub

    <Fact>
    Public Sub ConvertsAValueInAUnitOtherThanTheFirst()
        EnterCategory("length")
        Assert.True(_window._convertButton.Visible)
        Convert("Feet", "3")
        ' The factor for Feet is 0.3048, so 3 feet give 3 × 0.3048 = 0.9144. That value is
        ' compared to 12 decimals to allow for floating-point error.
        Assert.Equal(0.3048, Val(_window._factorTextBox.Text))
        Assert.Equal(0.9144, Val(_window._targetLabel.Text), 12)
    End Sub

    <Fact>
    Public Sub AnUnknownCategoryListsNoUnitsAndAnEmptyValueConvertsToZero()
        EnterCategory("no such category")
        Assert.Equal(0, _window._unitComboBox.Items.Count)
        ' A name with an apostrophe must also give an empty unit list and not an error.
        EnterCategory("it's")
        Assert.Equal(0, _window._unitComboBox.Items.Count)
        _window._valueTextBox.Text = ""
        ' The handler is called directly with Nothing as sender, so it must work without a real
        ' click.
        _window.OnConvertClicked(Nothing, EventArgs.Empty)
        Assert.Equal(0, Val(_window._targetLabel.Text))
    End Sub

    <Fact>
    Public Sub ResetGoesBackToTheStartState()
        EnterCategory("mass")
        Convert("Pounds", "2")
        _window._resetButton.PerformClick()
        Assert.False(_window._convertButton.Visible)
        Assert.False(_window._unitComboBox.Visible)
        Assert.Equal("", _window._valueTextBox.Text)
        Assert.Equal("", _window._targetLabel.Text)
    End Sub

    <Fact>
    Public Sub ExportWritesTheConversionThatImportReadsBack()
        Dim file As String = Path.GetTempFileName()
        EnterCategory("volume")
        Convert("US gallons", "2")
        Dim result As String = _window._targetLabel.Text
        _window.ExportTo(file)
        Assert.StartsWith("2 US gallons", IO.File.ReadAllText(file))

        ' The value and result are overwritten first, so the checks below pass only if ImportFrom
        ' sets them from the file.
        _window._valueTextBox.Text = "7"
        _window._targetLabel.Text = ""
        _window.ImportFrom(file)
        Assert.Equal("2", _window._valueTextBox.Text)
        Assert.Equal(result, _window._targetLabel.Text)
        IO.File.Delete(file)
    End Sub

End Class
