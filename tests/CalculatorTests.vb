''' <summary>
''' Drives a CalculatorForm through its own buttons and menu items, then checks the readout text.
''' xUnit makes a new instance for each test, so the constructor shows a fresh form and Dispose ends
''' it, and memory and angle mode do not carry over between tests. Within one test, each Press call
''' goes on from the state the previous call left. Only the readout after the last key of a call is
''' compared.
''' </summary>
Public Class CalculatorTests
    Implements IDisposable

    Private ReadOnly _calculator As New CalculatorForm

    Public Sub New()
        _calculator.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _calculator.Dispose()
    End Sub

    ' Clicks keys and menu items in turn, and gives the readout.
    Private Function Press(ParamArray keys As Object()) As String
        For Each key As Object In keys
            ' This is a late-bound call, so buttons and menu items can be mixed in one call, and
            ' an object without PerformClick throws MissingMemberException at run time.
            key.PerformClick()
        Next
        Return _calculator.Readout.Text
    End Function

    <Fact>
    Public Sub OperationsChainLeftToRight()
        With _calculator
            Assert.Equal("42", Press(._Number_1, ._Number_2, ._Operator_0, ._Number_3, ._Number_0, ._Operator_4))
            Assert.Equal("1024", Press(._Number_2, .ypx, ._Number_1, ._Number_0, .mnuequals))
            Assert.Equal("2", Press(._Number_6, ._Operator_1, ._Number_2, ._Operator_2, ._Operator_3, ._Number_2, ._Operator_4))
        End With
    End Sub

    <Fact>
    Public Sub DivisionByZeroShowsAnErrorAndTheNextEntryStartsAnew()
        With _calculator
            Assert.Equal("Error", Press(._Number_5, ._Operator_3, ._Number_0, ._Operator_4))
            ' The error must not leak into the next entry, so 1, _Operator_0, 2 gives 3 as on a
            ' fresh form.
            Assert.Equal("3", Press(._Number_1, ._Operator_0, ._Number_2, ._Operator_4))
        End With
    End Sub

    <Fact>
    Public Sub TrigonometryInDegreesAndRadiansWithInverse()
        With _calculator
            Assert.Equal("0.5", Press(.mnudeg, ._Number_3, ._Number_0, .ccsin))
            Assert.Equal("30", Press(.cmd_inv_trig, .Decimal_Renamed, ._Number_5, .ccsin))
            Assert.Equal("0.7853982", Press(.mnurad, .cmd_inv_trig, ._Number_1, .ttan))
            Assert.Equal("1.5430806", Press(.mnuhyp, ._Number_1, .cccos))
        End With
    End Sub

    <Fact>
    Public Sub AStoredValueComesBackAfterCancel()
        With _calculator
            Press(._Number_7, .Decimal_Renamed, ._Number_2, .mnumem2, .Cancel)
            ' Cancel resets the readout to 0 but keeps the stored value and its m2lab indicator,
            ' and m1lab stays hidden.
            Assert.Equal("0", .Readout.Text)
            Assert.True(.m2lab.Visible)
            Assert.False(.m1lab.Visible)
            Assert.Equal("7.2", Press(.mnurmem2))
        End With
    End Sub

    <Fact>
    Public Sub AConstantIsEnteredAndTinyValuesShowInScientificNotation()
        With _calculator
            Assert.Equal("299792458", Press(.lght))
            Assert.Equal("1.6021766E-19", Press(.ce))
        End With
    End Sub

    <Fact>
    Public Sub TheReadoutTakesTheFormatChosenWithFix()
        ' SelectedOption belongs to Program and outlives this form, so it is saved here and
        ' restored in Finally, even when an assertion fails.
        Dim chosen As String = Program.SelectedOption
        Program.SelectedOption = StringResolver.ResolveString(-323214840)
        Try
            ' With the format chosen above, pi shows four decimals, and mnusci gives the same
            ' digits in exponent form.
            Assert.Equal("3.1416", Press(_calculator.ccpi))
            Assert.Equal("3.1416E+0", Press(_calculator.mnusci))
        Finally
            Program.SelectedOption = chosen
        End Try
    End Sub

End Class
