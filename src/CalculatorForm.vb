''' <summary>
''' Works as a calculator form. Digit and decimal-point clicks build the entry in Readout, and
''' readoutValue is kept in step through Val. Every other result goes through ShowValue, which sets
''' readoutValue, formats Readout and marks that the next digit starts a new entry. Binary
''' operations are chained through buffer and pendingOperator, guarded by afterOperator. The
''' visibility of the inv and hyp labels, together with degon, picks which trig variant TrigClick
''' computes.
''' </summary>
Friend NotInheritable Class CalculatorForm
    Inherits System.Windows.Forms.Form
   ''' <summary>
   ''' Holds the first instance that the constructor accepts as the default instance. It stays
   ''' Nothing if the entry-point check fails or throws.
   ''' </summary>
   Private Shared m_vb6FormDefInstance As CalculatorForm
   Private Shared m_InitializingDefInstance As Boolean
   Dim number As Short
   Dim num As Short
   Dim power As Short
   ''' <summary>
   ''' Operation code taken from the clicked key's Tag: 0 add, 1 subtract, 2 multiply, 3 divide, 5
   ''' power. Any other code makes the next operator just show the readout.
   ''' </summary>
   Dim pendingOperator As Short
   Dim cc_id As Short
   Dim based As Short
   Dim menus() As Array
   Dim numbr() As Short
   Dim oldnum() As Short
   ''' <summary>
   ''' Left operand of the pending operation. It is replaced by each operator's result.
   ''' </summary>
   Dim buffer As Double
   Dim oldbuffer As Double
   Dim mem1, mem2, mem3, mem4, memu As Double
   ''' <summary>
   ''' Numeric value behind Readout. All operations read their operand from it, not from the text.
   ''' </summary>
   Dim readoutValue As Double
   Dim lcc_id As Short
   Dim lnum As Short
   Dim lPower As Short
   Dim o1, o2, o3, o4, o5, o6, o7, o8 As Object
   Dim m1in As Boolean
   Dim file_path As String
   Dim inmath As Double
   Dim precis As Double
   Dim verif As Double
   Dim flow As Double
   Dim fhigh As Double
   Dim base1 As Short
   Dim last_base As Short
   Dim curs As Short
   Dim pfac() As Double
   Dim lot() As Double
   Dim cuvou As Double
   Dim cval As Double
   Dim cbal As Double
   Dim ctime As Double
   Dim btime As Double
   ''' <summary>
   ''' When True, the next digit or decimal point replaces the readout instead of appending to it.
   ''' </summary>
   Dim startsNewEntry As Boolean
   Dim degon As Boolean
   Dim copycalc As Boolean
   Dim RegVal As Boolean
   ''' <summary>
   ''' True right after an operator key, so a second operator only replaces pendingOperator.
   ''' </summary>
   Dim afterOperator As Boolean
   Dim licarray() As String
   Dim old_x As Short
   Dim old_y As Short

   Public Sub New()
      MyBase.New()
      ' Only the first instance becomes the default instance; later instances leave it unchanged.
      If m_vb6FormDefInstance Is Nothing Then
         ' While the flag is set, the instance under construction is taken as default without
         ' checking the entry point.
         If m_InitializingDefInstance Then
            m_vb6FormDefInstance = Me
         Else
            ' If the assembly has no entry point, the lookup throws and this form is simply not
            ' made the default instance.
            Try
               'For the start-up form, the first instance created is the default instance.
               If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                  m_vb6FormDefInstance = Me
               End If
            Catch
            End Try
         End If
      End If
      'This call is required by the Windows Form Designer.
      InitializeComponent()
   End Sub

   ' The readout shows the value in the format chosen with Fix (Program.SelectedOption), in scientific
   ' notation where that format would round it to 0 or it is too long; the next digit starts a new entry.
   Private Sub ShowValue(ByVal value As Double)
      readoutValue = value
      startsNewEntry = True
      afterOperator = False
      ' Overflow, division by zero or an invalid domain shows "Error" and drops the whole pending
      ' calculation, so the next operator starts from 0 + entry.
      If Double.IsNaN(value) OrElse Double.IsInfinity(value) Then
         Readout.Text = "Error"
         readoutValue = 0
         buffer = 0
         pendingOperator = 0
      Else
         Readout.Text = Format(value, Program.SelectedOption)
         ' If the format were "0.00", then 0.001 would show "0.00", Val gives 0, and so it is
         ' shown as "1.00E-3". Any magnitude of 1E15 or more is always shown in scientific
         ' notation.
         If value <> 0 AndAlso (Val(Readout.Text) = 0 OrElse Math.Abs(value) >= 1.0E+15) Then Readout.Text = Format(value, Program.SelectedOption & "E+0")
      End If
   End Sub

   Private Sub NumberClick(ByVal sender As Object, ByVal e As EventArgs) Handles _Number_0.Click, _Number_1.Click, _Number_2.Click,
         _Number_3.Click, _Number_4.Click, _Number_5.Click, _Number_6.Click, _Number_7.Click, _Number_8.Click, _Number_9.Click,
         mnunumzero.Click, mnunumone.Click, mnunumtwo.Click, mnunumthree.Click, mnunumfour.Click, mnufive.Click, mnunumsix.Click,
         mnunumseven.Click, mnunumeight.Click, mnunumnine.Click
      ' Clearing a lone "0" avoids a leading zero. "0." is not cleared, so decimal digits keep
      ' appending.
      If startsNewEntry OrElse Readout.Text = "0" Then Readout.Text = ""
      ' Takes the last character of the button or menu caption, so each caption must end with its
      ' digit.
      Readout.Text &= Strings.Right(sender.Text, 1)
      ' Val reads the leading numeric part, so "3." gives 3.
      readoutValue = Val(Readout.Text)
      startsNewEntry = False
      afterOperator = False
   End Sub

   Private Sub DecimalClick(ByVal sender As Object, ByVal e As EventArgs) Handles Decimal_Renamed.Click
      If startsNewEntry Then Readout.Text = "0"
      ' A second decimal point is ignored.
      If Not Readout.Text.Contains(".") Then Readout.Text &= "."
      startsNewEntry = False
      afterOperator = False
   End Sub

   ' + - x / = and y^x: the pending operation is done with the left operand (buffer) and the
   ' readout, left to right; an operator right after another one replaces it.
   Private Sub OperatorClick(ByVal sender As Object, ByVal e As EventArgs) Handles _Operator_0.Click, _Operator_1.Click,
         _Operator_2.Click, _Operator_3.Click, _Operator_4.Click, ypx.Click, mnuplus.Click, mnuminus.Click, mnux.Click,
         mnudiv.Click, mnuequals.Click, mnupower.Click
      ' Trace of 2 + 3 =: the + computes 0 + 2 with the initial code 0 and leaves buffer 2. The =
      ' then computes 2 + 3, shows 5 and leaves buffer 5.
      If Not afterOperator Then
         Select Case pendingOperator
            Case 0 : ShowValue(buffer + readoutValue)
            Case 1 : ShowValue(buffer - readoutValue)
            Case 2 : ShowValue(buffer * readoutValue)
            Case 3 : ShowValue(buffer / readoutValue)
            Case 5 : ShowValue(buffer ^ readoutValue)
            Case Else : ShowValue(readoutValue)
         End Select
         ' ShowValue has already set readoutValue to the result, or to 0 after "Error", so buffer
         ' takes the same value.
         buffer = readoutValue
      End If
      ' Set after ShowValue, so it replaces the reset to 0 that an "Error" result made.
      pendingOperator = sender.Tag
      afterOperator = True
   End Sub

   Private Sub CancelClick(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click
      buffer = 0
      pendingOperator = 0
      ' Unlike CancelEntry, this also drops the left operand and the pending operation.
      ShowValue(0)
   End Sub

   Private Sub CancelEntryClick(ByVal sender As Object, ByVal e As EventArgs) Handles CancelEntry.Click
      ' Only the entry becomes 0; buffer and pendingOperator survive, so the pending operation is
      ' then applied to 0.
      ShowValue(0)
   End Sub

   Private Sub SignClick(ByVal sender As Object, ByVal e As EventArgs) Handles _Operator_5.Click
      ' Going through ShowValue ends the entry, so a digit typed after a sign change starts a new
      ' number.
      ShowValue(-readoutValue)
   End Sub

   Private Sub PercentClick(ByVal sender As Object, ByVal e As EventArgs) Handles _Operator_6.Click, mnupercent.Click
      ShowValue(readoutValue / 100)
   End Sub

   Private Sub SqrtClick(ByVal sender As Object, ByVal e As EventArgs) Handles sqrt.Click, mnusqrt.Click
      ShowValue(Math.Sqrt(readoutValue))
   End Sub

   Private Sub SquareClick(ByVal sender As Object, ByVal e As EventArgs) Handles sqr.Click, mnusqr.Click
      ShowValue(readoutValue * readoutValue)
   End Sub

   Private Sub PiClick(ByVal sender As Object, ByVal e As EventArgs) Handles ccpi.Click
      ShowValue(Math.PI)
   End Sub

   Private Sub ReciprocalClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuoneon.Click
      ShowValue(1 / readoutValue)
   End Sub

   Private Sub FactorialClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuxfact.Click
      ' Negative or fractional input gives NaN, which then shows "Error". For 0 and 1 the loop
      ' does not run and the result is 1.
      Dim result As Double = If(readoutValue >= 0 AndAlso readoutValue = Math.Floor(readoutValue), 1, Double.NaN)
      ' The cap keeps the loop short for large inputs. 170! still fits in a Double, but 171!
      ' overflows to Infinity, which shows "Error".
      For factor As Integer = 2 To CInt(Math.Min(readoutValue, 171))
         result *= factor
      Next
      ShowValue(result)
   End Sub

   Private Sub LogClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnulog.Click
      ' Zero gives -Infinity and negatives give NaN; both show "Error".
      ShowValue(Math.Log10(readoutValue))
   End Sub

   Private Sub NaturalLogClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnunatlog.Click
      ShowValue(Math.Log(readoutValue))
   End Sub

   Private Sub ExpClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuexpx.Click
      ShowValue(Math.Exp(readoutValue))
   End Sub

   Private Sub PowerOfTenClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnupow10.Click
      ShowValue(10 ^ readoutValue)
   End Sub

   ' sin, cos, tan (Tag 0, 1, 2): circular in degrees or radians, or hyperbolic; inverse once after Inv.
   Private Sub TrigClick(ByVal sender As Object, ByVal e As EventArgs) Handles ccsin.Click, cccos.Click, ttan.Click,
         mnusinx.Click, mnucosx1.Click, mnutan.Click
      Dim x As Double = readoutValue
      ' Converts degrees to radians for the circular functions only; the hyperbolic branches
      ' ignore it.
      Dim unit As Double = If(degon, Math.PI / 180, 1)
      Dim results As Double()
      If inv.Visible And hyp.Visible Then
         ' These give asinh, acosh and atanh from logarithms. acosh is NaN for x below 1, and x =
         ' 1 makes atanh infinite; both show "Error".
         results = {Math.Log(x + Math.Sqrt(x * x + 1)), Math.Log(x + Math.Sqrt(x * x - 1)), Math.Log((1 + x) / (1 - x)) / 2}
      ElseIf inv.Visible Then
         results = {Math.Asin(x) / unit, Math.Acos(x) / unit, Math.Atan(x) / unit}
      ElseIf hyp.Visible Then
         results = {Math.Sinh(x), Math.Cosh(x), Math.Tanh(x)}
      Else
         results = {Math.Sin(x * unit), Math.Cos(x * unit), Math.Tan(x * unit)}
      End If
      ' Inv applies to one function only, while Hyp stays on until it is toggled again.
      inv.Visible = False
      ' All three results are computed, and the key's Tag selects one. A Tag outside 0 to 2
      ' throws.
      ShowValue(results(sender.Tag))
   End Sub

   Private Sub InverseClick(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_inv_trig.Click
      inv.Visible = Not inv.Visible
   End Sub

   Private Sub HyperbolicClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuhyp.Click
      hyp.Visible = Not hyp.Visible
      mnuhyp.Checked = hyp.Visible
   End Sub

   Private Sub AngleUnitClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnudeg.Click, mnurad.Click
      ' Only mnudeg selects degrees; any other sender selects radians.
      degon = sender Is mnudeg
      ldeg.Visible = degon
      lrad.Visible = Not degon
   End Sub

   Private Sub MemoryStoreClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnumem1.Click, mnumem2.Click, mnumem3.Click, mnumem4.Click
      ' Each slot keeps its value until it is stored again. Its indicator label is shown once a
      ' value has been stored.
      If sender Is mnumem1 Then mem1 = readoutValue : m1lab.Visible = True
      If sender Is mnumem2 Then mem2 = readoutValue : m2lab.Visible = True
      If sender Is mnumem3 Then mem3 = readoutValue : m3lab.Visible = True
      If sender Is mnumem4 Then mem4 = readoutValue : m4lab.Visible = True
      lmem.Visible = True
   End Sub

   Private Sub MemoryRecallClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnurmem1.Click, mnurmem2.Click, mnurmem3.Click, mnurmem4.Click
      ' Recall goes through ShowValue, so the recalled value ends the entry and can serve as an
      ' operand.
      If sender Is mnurmem1 Then ShowValue(mem1)
      If sender Is mnurmem2 Then ShowValue(mem2)
      If sender Is mnurmem3 Then ShowValue(mem3)
      If sender Is mnurmem4 Then ShowValue(mem4)
   End Sub

   ' A physical constant: its value is the key's or the item's Tag.
   Private Sub ConstantClick(ByVal sender As Object, ByVal e As EventArgs) Handles grav.Click, gav.Click, lght.Click, planke.Click,
         boltcon.Click, ce.Click, mve.Click, cme.Click, mprocon.Click, hy.Click, dalton.Click, cav.Click, rgas.Click, facon.Click,
         volmcon.Click, mo.Click, epson.Click, kn.Click, pmeacon.Click, rybergcon.Click, bohrcon.Click, remecon.Click, curie_const.Click,
         mnumuron.Click, mnuhydrogenatommass.Click, mnudeuterium.Click, mnuhelium.Click, mnuelectcomp.Click, mnuelectron.Click,
         mnuprotonmag.Click, mnubohr.Click, mnunuclear.Click, mnufar.Click, mnuelem.Click, mnupro.Click, mnuperm.Click, mnubolt.Click,
         mnumol.Click, mnuryd.Click, mnuato.Click, mnuspeed.Click, mnuavo.Click, mnuele.Click, mnuper.Click, mnugra.Click, mnuuni.Click,
         mnuste.Click, mnucur.Click, mnuelect.Click, mnuneu.Click, mnugrat.Click, mnurat.Click, mnuboh.Click, mnupla.Click
      ' The Tag is converted to Double at run time, so each constant's Tag must hold a numeric
      ' value.
      ShowValue(sender.Tag)
   End Sub

   Private Sub CopyClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnucopy.Click
      ' Copies the displayed text, so the copy is rounded to the chosen format and may be "Error".
      Clipboard.SetText(Readout.Text)
   End Sub

   Private Sub PasteClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnupaste.Click
      ' Val reads only the leading numeric part of the clipboard text; text that does not start
      ' with a number gives 0.
      ShowValue(Val(Clipboard.GetText()))
   End Sub

   Private Sub FixClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnufix.Click
      Using selection As New SelectionForm
         selection.ShowDialog()
      End Using
      ' Redraws the current value with Program.SelectedOption once the dialog has closed. This
      ' also ends the entry.
      ShowValue(readoutValue)
   End Sub

   Private Sub ScientificClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnusci.Click
      ' Only the text changes. readoutValue and the entry flags stay as they were, and the next
      ' ShowValue returns to the Fix format.
      Readout.Text = Format(readoutValue, Program.SelectedOption & "E+0")
   End Sub

   Private Sub DoneClick(ByVal sender As Object, ByVal e As EventArgs) Handles ccdone.Click, mnuexit.Click
      Close()
   End Sub

End Class
