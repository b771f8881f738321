''' <summary>
''' Helpers that act on Program.MainWindow and hold shared values such as the registry path Main
''' sets. SetControlsVisible hides the conversion controls for mode 1 and shows them for mode 2;
''' UpdateProduct computes value times factor into the target label for one key.
''' </summary>
Public Module SharedState

    Public _isEnabled As Boolean = False
    Public _counter As Integer = 0

    Public ProductTitle As String
    Public VendorName As String
    Public EditionName As String
    Public LicenseKey As String
    Public RegistryPath As String

    Public Function Multiply(ByVal value As Double, ByVal factor As Double) As Double
        Return value * factor
    End Function

    Public Sub SetControlsVisible(ByVal mode As Integer)

        With Program.MainWindow
            Select Case mode
                Case 1
                    ._convertButton.Visible = False
                    ._resetButton.Visible = False
                    ._categoryComboBox.Visible = False
                    ._unitComboBox.Visible = False
                    ._factorTextBox.Visible = False
                    ._footerLabel.Visible = False
                    ._outputLabel.Visible = False
                Case 2
                    ._convertButton.Visible = True
                    ._resetButton.Visible = True
                    ._categoryComboBox.Visible = True
                    ._unitComboBox.Visible = True
                    ._factorTextBox.Visible = True
                    ._footerLabel.Visible = True
                    ._outputLabel.Visible = True
            End Select

            ' Runs for any mode, including values other than 1 or 2, which change no visibility.
            ._inputLabel.Text = StringResolver.ResolveString(-323215331)
            ._statusLabel.Text = StringResolver.ResolveString(-323215331)
        End With
    End Sub

    Public Sub UpdateProduct(ByVal key As String)

        With Program.MainWindow
            Select Case key
                Case StringResolver.ResolveString(-323203110)
                    ' Val reads the leading number, so "12abc" gives 12 and empty text gives 0;
                    ' value 2.5 and factor 4 show " 10", since Str pads non-negative numbers with
                    ' a space.
                    ._targetLabel.Text = Str(Multiply(Val(._valueTextBox.Text), Val(._factorTextBox.Text)))
            End Select

        End With
    End Sub

End Module
