Friend NotInheritable Class CalculatorForm
    Inherits System.Windows.Forms.Form
   Private Shared m_vb6FormDefInstance As CalculatorForm
   Private Shared m_InitializingDefInstance As Boolean
   Dim number As Short
   Dim num As Short
   Dim power As Short
   Dim Id As Short
   Dim cc_id As Short
   Dim based As Short
   Dim menus() As Array
   Dim numbr() As Short
   Dim oldnum() As Short
   Dim buffer As Double
   Dim oldbuffer As Double
   Dim mem1, mem2, mem3, mem4, memu As Double
   Dim itemp As Double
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
   Dim retval As Boolean
   Dim degon As Boolean
   Dim copycalc As Boolean
   Dim RegVal As Boolean
   Dim crp As Boolean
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

End Class
