' A unit converter form. Choosing a category clears the factor and reloads lookup data. Choosing a
' unit copies that unit's factor from its row, and Convert passes the work to
' SharedState.UpdateProduct. Export writes the value, the unit and the result as one line to a
' file. Import reads a number back from a file's first line and runs Convert.
' SharedState.SetControlsVisible sets which controls show on load, on a category load and on
' reset.
Partial Public NotInheritable Class ConverterForm

    Dim ProcessList As Process

    Dim WorkPath As String = Application.StartupPath

    Dim filestartpath As String = WorkPath & StringResolver.ResolveString(-323191495)

    Dim expendornot As String
    Dim fromtext As String

    Dim isshowtree As Boolean = False

    Dim converttext As String

    Dim languageString As String

    Dim isvisible As Boolean = False

    Dim expend As Byte = 0

    Public Sub New()

        InitializeComponent()

        ' 设置状态

        _contentPanel.Height = Size.Height

        _contentPanel.Width = Size.Width

        _contentPanel.Left = 0

        ' Both panels sit just under the menu strip, in the same spot. They take the whole outer
        ' form height, so they reach below the client area.
        _contentPanel.Top = MenuStrip1.Height

        locationPanel.Height = Size.Height

        locationPanel.Width = Size.Width

        locationPanel.Left = 0

        locationPanel.Top = MenuStrip1.Height

    End Sub

    Public Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SharedState.SetControlsVisible(1)
    End Sub

    ' A category entered (Enter, or leaving the box) or picked: its units, and the first one's factor.
    Public Sub LoadCategory(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender Is _categoryComboBox Then _categoryInput.Text = _categoryComboBox.Text
        ' Cleared first, so the old category's factor does not stay until a new unit is picked.
        _factorTextBox.Clear()
        Program.LoadLookupData(StringResolver.ResolveString(-323203110))
        _categoryComboBox.Text = _categoryInput.Text
        SharedState.SetControlsVisible(2)
    End Sub

    Public Sub OnCategoryKeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then LoadCategory(sender, e)
    End Sub

    ' The factor of the picked unit, from its row: name, factor.
    Public Sub OnUnitChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index 1 is the row's second column, the factor. With no selection, the box keeps its
        ' text.
        If _unitComboBox.SelectedItem IsNot Nothing Then _factorTextBox.Text = _unitComboBox.SelectedItem(1)
    End Sub

    Public Sub OnConvertClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SharedState.UpdateProduct(StringResolver.ResolveString(-323203110))
    End Sub

    Public Sub OnResetClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SharedState.SetControlsVisible(1)
        _valueTextBox.Clear()
        _targetLabel.Text = ""
    End Sub

    Public Sub OnExportClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _saveFileDialog.ShowDialog() = DialogResult.OK Then ExportTo(_saveFileDialog.FileName)
    End Sub

    ' One line: the value, the unit and the result.
    Public Sub ExportTo(ByVal path As String)
        ' WriteAllText replaces any existing file. A value of 12, unit "m" and result "39.37" give
        ' the line "12 m 39.37".
        IO.File.WriteAllText(path, _valueTextBox.Text & " " & _unitComboBox.Text & " " & _targetLabel.Text & Environment.NewLine)
    End Sub

    Public Sub OnImportClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _openFileDialog.ShowDialog() = DialogResult.OK Then ImportFrom(_openFileDialog.FileName)
    End Sub

    ' The value that the file's first line starts with into the value box, then Convert.
    Public Sub ImportFrom(ByVal path As String)
        ' Val reads only the leading number, so the exported line "12 m 39.37" gives 12.
        _valueTextBox.Text = Val(IO.File.ReadLines(path).FirstOrDefault())
        OnConvertClicked(Me, EventArgs.Empty)
    End Sub

    Public Sub OnCalculatorClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Using disposes the dialog once it closes.
        Using calculator As New CalculatorForm
            calculator.ShowDialog()
        End Using
    End Sub

    Public Sub OnExitClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

End Class
