Partial Friend NotInheritable Class CalculatorForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ccpi As System.Windows.Forms.Button
    Friend WithEvents sqrt As System.Windows.Forms.Button
    Friend WithEvents sqr As System.Windows.Forms.Button
    Friend WithEvents ypx As System.Windows.Forms.Button
    Friend WithEvents cmd_inv_trig As System.Windows.Forms.Button
    Friend WithEvents _Operator_6 As System.Windows.Forms.Button
    Friend WithEvents _Operator_5 As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents ttan As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents dalton As System.Windows.Forms.Button
    Friend WithEvents curie_const As System.Windows.Forms.Button
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents bohrcon As System.Windows.Forms.Button
    Friend WithEvents rybergcon As System.Windows.Forms.Button
    Friend WithEvents volmcon As System.Windows.Forms.Button
    Friend WithEvents boltcon As System.Windows.Forms.Button
    Friend WithEvents pmeacon As System.Windows.Forms.Button
    Friend WithEvents mprocon As System.Windows.Forms.Button
    Friend WithEvents remecon As System.Windows.Forms.Button
    Friend WithEvents facon As System.Windows.Forms.Button
    Friend WithEvents mve As System.Windows.Forms.Button
    Friend WithEvents gav As System.Windows.Forms.Button
    Friend WithEvents kn As System.Windows.Forms.Button
    Friend WithEvents rgas As System.Windows.Forms.Button
    Friend WithEvents planke As System.Windows.Forms.Button
    Friend WithEvents epson As System.Windows.Forms.Button
    Friend WithEvents cme As System.Windows.Forms.Button
    Friend WithEvents ce As System.Windows.Forms.Button
    Friend WithEvents cav As System.Windows.Forms.Button
    Friend WithEvents lght As System.Windows.Forms.Button
    Friend WithEvents hy As System.Windows.Forms.Button
    Friend WithEvents mo As System.Windows.Forms.Button
    Friend WithEvents grav As System.Windows.Forms.Button
    Friend WithEvents ccdone As System.Windows.Forms.Button
    Friend WithEvents cccos As System.Windows.Forms.Button
    Friend WithEvents ccsin As System.Windows.Forms.Button
    Friend WithEvents degms As System.Windows.Forms.PictureBox
    Friend WithEvents drtan As System.Windows.Forms.PictureBox
    Friend WithEvents _Number_7 As System.Windows.Forms.Button
    Friend WithEvents _Number_8 As System.Windows.Forms.Button
    Friend WithEvents _Number_9 As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents CancelEntry As System.Windows.Forms.Button
    Friend WithEvents _Number_4 As System.Windows.Forms.Button
    Friend WithEvents _Number_5 As System.Windows.Forms.Button
    Friend WithEvents _Number_6 As System.Windows.Forms.Button
    Friend WithEvents _Operator_1 As System.Windows.Forms.Button
    Friend WithEvents _Operator_3 As System.Windows.Forms.Button
    Friend WithEvents _Number_1 As System.Windows.Forms.Button
    Friend WithEvents _Number_2 As System.Windows.Forms.Button
    Friend WithEvents _Number_3 As System.Windows.Forms.Button
    Friend WithEvents _Operator_2 As System.Windows.Forms.Button
    Friend WithEvents _Operator_0 As System.Windows.Forms.Button
    Friend WithEvents _Number_0 As System.Windows.Forms.Button
    Friend WithEvents Decimal_Renamed As System.Windows.Forms.Button
    Friend WithEvents _Operator_4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents inv As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents m4lab As System.Windows.Forms.Label
    Friend WithEvents m3lab As System.Windows.Forms.Label
    Friend WithEvents m2lab As System.Windows.Forms.Label
    Friend WithEvents m1lab As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents hyp As System.Windows.Forms.Label
    Friend WithEvents itan As System.Windows.Forms.Label
    Friend WithEvents nlabel As System.Windows.Forms.Label
    Friend WithEvents shlight As System.Windows.Forms.Label
    Friend WithEvents lrad As System.Windows.Forms.Label
    Friend WithEvents ldeg As System.Windows.Forms.Label
    Friend WithEvents lmem As System.Windows.Forms.Label
    Friend WithEvents Readout As System.Windows.Forms.Label
    Friend WithEvents mnudeg As System.Windows.Forms.MenuItem
    Friend WithEvents mnuhyp As System.Windows.Forms.MenuItem
    Friend WithEvents mnurad As System.Windows.Forms.MenuItem
    Friend WithEvents mnumode As System.Windows.Forms.MenuItem
    Friend WithEvents mnuexp As System.Windows.Forms.MenuItem
    Friend WithEvents munhype As System.Windows.Forms.MenuItem
    Friend WithEvents mnucopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnupaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuhype1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuexit As System.Windows.Forms.MenuItem
    Friend WithEvents mnumain As System.Windows.Forms.MenuItem
    Friend WithEvents mnusqrt As System.Windows.Forms.MenuItem
    Friend WithEvents mnusqr As System.Windows.Forms.MenuItem
    Friend WithEvents mnupower As System.Windows.Forms.MenuItem
    Friend WithEvents mnuoneon As System.Windows.Forms.MenuItem
    Friend WithEvents mnuxfact As System.Windows.Forms.MenuItem
    Friend WithEvents mnulog As System.Windows.Forms.MenuItem
    Friend WithEvents mnunatlog As System.Windows.Forms.MenuItem
    Friend WithEvents mnuexpx As System.Windows.Forms.MenuItem
    Friend WithEvents mnupow10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnupercent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuhyp9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnufix As System.Windows.Forms.MenuItem
    Friend WithEvents mnusinx As System.Windows.Forms.MenuItem
    Friend WithEvents mnucosx1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnutan As System.Windows.Forms.MenuItem
    Friend WithEvents mnusci As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumzero As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumone As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumtwo As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumthree As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumfour As System.Windows.Forms.MenuItem
    Friend WithEvents mnufive As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumsix As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumseven As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumeight As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumnine As System.Windows.Forms.MenuItem
    Friend WithEvents mnunumbers As System.Windows.Forms.MenuItem
    Friend WithEvents mnuplus As System.Windows.Forms.MenuItem
    Friend WithEvents mnuminus As System.Windows.Forms.MenuItem
    Friend WithEvents mnux As System.Windows.Forms.MenuItem
    Friend WithEvents mnudiv As System.Windows.Forms.MenuItem
    Friend WithEvents mnuequals As System.Windows.Forms.MenuItem
    Friend WithEvents mnuoperations As System.Windows.Forms.MenuItem
    Friend WithEvents mnumem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnumem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnumem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnumem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnumemstore As System.Windows.Forms.MenuItem
    Friend WithEvents mnurmem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnurmem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnurmem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnurmem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnumemuse As System.Windows.Forms.MenuItem
    Friend WithEvents mnumemory As System.Windows.Forms.MenuItem
    Friend WithEvents mnucommands As System.Windows.Forms.MenuItem
    Friend WithEvents mnumuron As System.Windows.Forms.MenuItem
    Friend WithEvents mnuhydrogenatommass As System.Windows.Forms.MenuItem
    Friend WithEvents mnudeuterium As System.Windows.Forms.MenuItem
    Friend WithEvents mnuhelium As System.Windows.Forms.MenuItem
    Friend WithEvents mnuelectcomp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuelectron As System.Windows.Forms.MenuItem
    Friend WithEvents mnuprotonmag As System.Windows.Forms.MenuItem
    Friend WithEvents mnubohr As System.Windows.Forms.MenuItem
    Friend WithEvents mnunuclear As System.Windows.Forms.MenuItem
    Friend WithEvents mnuextra As System.Windows.Forms.MenuItem
    Friend WithEvents mnufar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuelem As System.Windows.Forms.MenuItem
    Friend WithEvents mnupro As System.Windows.Forms.MenuItem
    Friend WithEvents mnuperm As System.Windows.Forms.MenuItem
    Friend WithEvents mnubolt As System.Windows.Forms.MenuItem
    Friend WithEvents mnumol As System.Windows.Forms.MenuItem
    Friend WithEvents mnuryd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuato As System.Windows.Forms.MenuItem
    Friend WithEvents mnuspeed As System.Windows.Forms.MenuItem
    Friend WithEvents mnuavo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuele As System.Windows.Forms.MenuItem
    Friend WithEvents mnuper As System.Windows.Forms.MenuItem
    Friend WithEvents mnugra As System.Windows.Forms.MenuItem
    Friend WithEvents mnuuni As System.Windows.Forms.MenuItem
    Friend WithEvents mnuste As System.Windows.Forms.MenuItem
    Friend WithEvents mnucur As System.Windows.Forms.MenuItem
    Friend WithEvents mnuelect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuneu As System.Windows.Forms.MenuItem
    Friend WithEvents mnugrat As System.Windows.Forms.MenuItem
    Friend WithEvents mnurat As System.Windows.Forms.MenuItem
    Friend WithEvents mnuboh As System.Windows.Forms.MenuItem
    Friend WithEvents mnupla As System.Windows.Forms.MenuItem
    Friend WithEvents mnuconstants As System.Windows.Forms.MenuItem
    Public MenuBar As System.Windows.Forms.MainMenu
    Friend WithEvents richtxt_readout As System.Windows.Forms.RichTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Name = "CalculatorForm"
        Me.Text = "Scientific calculator"
    End Sub
End Class
