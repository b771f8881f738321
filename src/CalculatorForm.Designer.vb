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
    'Keys and menu items are made by NewKey and NewItem below; each one's Tag holds its operator,
    'function or constant.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Readout and indicators
        '
        Me.Readout = New System.Windows.Forms.Label With {.Name = "Readout", .Text = "0", .BackColor = System.Drawing.SystemColors.Window,
            .BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D, .TextAlign = System.Drawing.ContentAlignment.MiddleRight,
            .Font = New System.Drawing.Font(System.Drawing.SystemFonts.DefaultFont.FontFamily, 14.0!), .Location = New System.Drawing.Point(8, 8), .Size = New System.Drawing.Size(572, 32)}
        Me.Controls.Add(Me.Readout)
        Me.inv = NewIndicator("INV", 0, False)
        Me.hyp = NewIndicator("HYP", 1, False)
        Me.ldeg = NewIndicator("DEG", 2, False)
        Me.lrad = NewIndicator("RAD", 3, True)
        Me.lmem = NewIndicator("MEM", 4, False)
        Me.m1lab = NewIndicator("M1", 5, False)
        Me.m2lab = NewIndicator("M2", 6, False)
        Me.m3lab = NewIndicator("M3", 7, False)
        Me.m4lab = NewIndicator("M4", 8, False)
        '
        'Functions
        '
        Me.cmd_inv_trig = NewKey("Inv", 0, 0, Nothing, "Inverse of the next sin, cos or tan")
        Me.ccsin = NewKey("sin", 1, 0, 0)
        Me.cccos = NewKey("cos", 2, 0, 1)
        Me.ttan = NewKey("tan", 3, 0, 2)
        Me.ccpi = NewKey("π", 4, 0)
        Me.sqrt = NewKey("√x", 0, 1)
        Me.sqr = NewKey("x²", 1, 1)
        Me.ypx = NewKey("y^x", 2, 1, 5)
        Me.ccdone = NewKey("Done", 4, 1)
        '
        'Constants
        '
        Me.grav = NewKey("G", 0, 2, 0.000000000066743, "Gravitational constant (m³/kg s²)")
        Me.gav = NewKey("g", 1, 2, 9.80665, "Standard acceleration of gravity (m/s²)")
        Me.lght = NewKey("c", 2, 2, 299792458.0, "Speed of light in vacuum (m/s)")
        Me.planke = NewKey("h", 3, 2, 6.62607015E-34, "Planck constant (J s)")
        Me.boltcon = NewKey("k", 4, 2, 1.380649E-23, "Boltzmann constant (J/K)")
        Me.ce = NewKey("e", 0, 3, 1.602176634E-19, "Elementary charge (C)")
        Me.mve = NewKey("eV", 1, 3, 1.602176634E-19, "Electron volt (J)")
        Me.cme = NewKey("me", 2, 3, 9.1093837015E-31, "Electron mass (kg)")
        Me.mprocon = NewKey("mp", 3, 3, 1.67262192369E-27, "Proton mass (kg)")
        Me.hy = NewKey("mH", 4, 3, 1.6735575E-27, "Hydrogen atom mass (kg)")
        Me.dalton = NewKey("u", 0, 4, 1.6605390666E-27, "Atomic mass unit, dalton (kg)")
        Me.cav = NewKey("NA", 1, 4, 6.02214076E+23, "Avogadro constant (1/mol)")
        Me.rgas = NewKey("R", 2, 4, 8.314462618, "Molar gas constant (J/mol K)")
        Me.facon = NewKey("F", 3, 4, 96485.33212, "Faraday constant (C/mol)")
        Me.volmcon = NewKey("Vm", 4, 4, 0.02241396954, "Molar volume of an ideal gas at 0 °C, 101.325 kPa (m³/mol)")
        Me.mo = NewKey("µ0", 0, 5, 0.00000125663706212, "Magnetic constant, permeability of vacuum (N/A²)")
        Me.epson = NewKey("ε0", 1, 5, 0.0000000000088541878128, "Electric constant, permittivity of vacuum (F/m)")
        Me.kn = NewKey("µN", 2, 5, 5.0507837461E-27, "Nuclear magneton (J/T)")
        Me.pmeacon = NewKey("µp", 3, 5, 1.41060679736E-26, "Proton magnetic moment (J/T)")
        Me.rybergcon = NewKey("R∞", 4, 5, 10973731.56816, "Rydberg constant (1/m)")
        Me.bohrcon = NewKey("a0", 0, 6, 0.0000000000529177210903, "Bohr radius (m)")
        Me.remecon = NewKey("re", 1, 6, 2.8179403262E-15, "Classical electron radius (m)")
        Me.curie_const = NewKey("Ci", 2, 6, 37000000000.0, "Curie (Bq)")
        '
        'Keypad
        '
        Me.Cancel = NewKey("C", 6, 0, Nothing, "Clear all")
        Me.CancelEntry = NewKey("CE", 7, 0, Nothing, "Clear entry")
        Me._Operator_6 = NewKey("%", 8, 0)
        Me._Operator_3 = NewKey("÷", 9, 0, 3)
        Me._Number_7 = NewKey("7", 6, 1)
        Me._Number_8 = NewKey("8", 7, 1)
        Me._Number_9 = NewKey("9", 8, 1)
        Me._Operator_2 = NewKey("×", 9, 1, 2)
        Me._Number_4 = NewKey("4", 6, 2)
        Me._Number_5 = NewKey("5", 7, 2)
        Me._Number_6 = NewKey("6", 8, 2)
        Me._Operator_1 = NewKey("−", 9, 2, 1)
        Me._Number_1 = NewKey("1", 6, 3)
        Me._Number_2 = NewKey("2", 7, 3)
        Me._Number_3 = NewKey("3", 8, 3)
        Me._Operator_0 = NewKey("+", 9, 3, 0)
        Me._Number_0 = NewKey("0", 6, 4)
        Me.Decimal_Renamed = NewKey(".", 7, 4)
        Me._Operator_5 = NewKey("±", 8, 4)
        Me._Operator_4 = NewKey("=", 9, 4, 4)
        '
        'MenuBar
        '
        Me.MenuBar = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnucommands = NewItem(Me.MenuBar, "&Commands")
        Me.mnucopy = NewItem(Me.mnucommands, "&Copy")
        Me.mnupaste = NewItem(Me.mnucommands, "&Paste")
        Me.mnufix = NewItem(Me.mnucommands, "&Fix...")
        Me.mnusci = NewItem(Me.mnucommands, "&Scientific notation")
        Me.mnuexit = NewItem(Me.mnucommands, "E&xit")
        Me.mnumode = NewItem(Me.MenuBar, "&Mode")
        Me.mnudeg = NewItem(Me.mnumode, "&Degrees")
        Me.mnurad = NewItem(Me.mnumode, "&Radians")
        Me.mnuhyp = NewItem(Me.mnumode, "&Hyperbolic")
        Me.mnunumbers = NewItem(Me.MenuBar, "&Numbers")
        Me.mnunumzero = NewItem(Me.mnunumbers, "0")
        Me.mnunumone = NewItem(Me.mnunumbers, "1")
        Me.mnunumtwo = NewItem(Me.mnunumbers, "2")
        Me.mnunumthree = NewItem(Me.mnunumbers, "3")
        Me.mnunumfour = NewItem(Me.mnunumbers, "4")
        Me.mnufive = NewItem(Me.mnunumbers, "5")
        Me.mnunumsix = NewItem(Me.mnunumbers, "6")
        Me.mnunumseven = NewItem(Me.mnunumbers, "7")
        Me.mnunumeight = NewItem(Me.mnunumbers, "8")
        Me.mnunumnine = NewItem(Me.mnunumbers, "9")
        Me.mnuoperations = NewItem(Me.MenuBar, "&Operations")
        Me.mnuplus = NewItem(Me.mnuoperations, "&Plus", 0)
        Me.mnuminus = NewItem(Me.mnuoperations, "&Minus", 1)
        Me.mnux = NewItem(Me.mnuoperations, "&Times", 2)
        Me.mnudiv = NewItem(Me.mnuoperations, "&Divided by", 3)
        Me.mnuequals = NewItem(Me.mnuoperations, "&Equals", 4)
        Me.mnuexp = NewItem(Me.MenuBar, "&Functions")
        Me.mnusqrt = NewItem(Me.mnuexp, "Square root")
        Me.mnusqr = NewItem(Me.mnuexp, "Square")
        Me.mnupower = NewItem(Me.mnuexp, "y to the power x", 5)
        Me.mnuoneon = NewItem(Me.mnuexp, "1/x")
        Me.mnuxfact = NewItem(Me.mnuexp, "x!")
        Me.mnulog = NewItem(Me.mnuexp, "log x")
        Me.mnunatlog = NewItem(Me.mnuexp, "ln x")
        Me.mnuexpx = NewItem(Me.mnuexp, "e^x")
        Me.mnupow10 = NewItem(Me.mnuexp, "10^x")
        Me.mnupercent = NewItem(Me.mnuexp, "Percent")
        Me.mnusinx = NewItem(Me.mnuexp, "sin x", 0)
        Me.mnucosx1 = NewItem(Me.mnuexp, "cos x", 1)
        Me.mnutan = NewItem(Me.mnuexp, "tan x", 2)
        Me.mnumemory = NewItem(Me.MenuBar, "M&emory")
        Me.mnumemstore = NewItem(Me.mnumemory, "&Store in")
        Me.mnumem1 = NewItem(Me.mnumemstore, "Memory 1")
        Me.mnumem2 = NewItem(Me.mnumemstore, "Memory 2")
        Me.mnumem3 = NewItem(Me.mnumemstore, "Memory 3")
        Me.mnumem4 = NewItem(Me.mnumemstore, "Memory 4")
        Me.mnumemuse = NewItem(Me.mnumemory, "&Recall")
        Me.mnurmem1 = NewItem(Me.mnumemuse, "Memory 1")
        Me.mnurmem2 = NewItem(Me.mnumemuse, "Memory 2")
        Me.mnurmem3 = NewItem(Me.mnumemuse, "Memory 3")
        Me.mnurmem4 = NewItem(Me.mnumemuse, "Memory 4")
        Me.mnuconstants = NewItem(Me.MenuBar, "Con&stants")
        Me.mnumuron = NewItem(Me.mnuconstants, "Muon mass", 1.883531627E-28)
        Me.mnuhydrogenatommass = NewItem(Me.mnuconstants, "Hydrogen atom mass", 1.6735575E-27)
        Me.mnudeuterium = NewItem(Me.mnuconstants, "Deuteron mass", 3.3435837724E-27)
        Me.mnuhelium = NewItem(Me.mnuconstants, "Helium-4 atom mass", 6.6464764E-27)
        Me.mnuelectcomp = NewItem(Me.mnuconstants, "Electron Compton wavelength", 2.42631023867E-12)
        Me.mnuelectron = NewItem(Me.mnuconstants, "Electron mass", 9.1093837015E-31)
        Me.mnuprotonmag = NewItem(Me.mnuconstants, "Proton magnetic moment", 1.41060679736E-26)
        Me.mnubohr = NewItem(Me.mnuconstants, "Bohr magneton", 9.2740100783E-24)
        Me.mnunuclear = NewItem(Me.mnuconstants, "Nuclear magneton", 5.0507837461E-27)
        Me.mnufar = NewItem(Me.mnuconstants, "Faraday constant", 96485.33212)
        Me.mnuelem = NewItem(Me.mnuconstants, "Elementary charge", 1.602176634E-19)
        Me.mnupro = NewItem(Me.mnuconstants, "Proton mass", 1.67262192369E-27)
        Me.mnuperm = NewItem(Me.mnuconstants, "Permeability of vacuum", 0.00000125663706212)
        Me.mnubolt = NewItem(Me.mnuconstants, "Boltzmann constant", 1.380649E-23)
        Me.mnumol = NewItem(Me.mnuconstants, "Molar volume of an ideal gas", 0.02241396954)
        Me.mnuryd = NewItem(Me.mnuconstants, "Rydberg constant", 10973731.56816)
        Me.mnuato = NewItem(Me.mnuconstants, "Atomic mass unit", 1.6605390666E-27)
        Me.mnuspeed = NewItem(Me.mnuconstants, "Speed of light", 299792458.0)
        Me.mnuavo = NewItem(Me.mnuconstants, "Avogadro constant", 6.02214076E+23)
        Me.mnuele = NewItem(Me.mnuconstants, "Electron volt", 1.602176634E-19)
        Me.mnuper = NewItem(Me.mnuconstants, "Permittivity of vacuum", 0.0000000000088541878128)
        Me.mnugra = NewItem(Me.mnuconstants, "Gravitational constant", 0.000000000066743)
        Me.mnuuni = NewItem(Me.mnuconstants, "Universal gas constant", 8.314462618)
        Me.mnuste = NewItem(Me.mnuconstants, "Stefan-Boltzmann constant", 0.00000005670374419)
        Me.mnucur = NewItem(Me.mnuconstants, "Curie", 37000000000.0)
        Me.mnuelect = NewItem(Me.mnuconstants, "Electron charge to mass quotient", -175882001076.0)
        Me.mnuneu = NewItem(Me.mnuconstants, "Neutron mass", 1.67492749804E-27)
        Me.mnugrat = NewItem(Me.mnuconstants, "Standard acceleration of gravity", 9.80665)
        Me.mnurat = NewItem(Me.mnuconstants, "Proton-electron mass ratio", 1836.15267343)
        Me.mnuboh = NewItem(Me.mnuconstants, "Bohr radius", 0.0000000000529177210903)
        Me.mnupla = NewItem(Me.mnuconstants, "Planck constant", 6.62607015E-34)
        '
        'CalculatorForm
        '
        Me.ClientSize = New System.Drawing.Size(588, 318)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MenuBar
        Me.Name = "CalculatorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scientific calculator"
        Me.ResumeLayout(False)
    End Sub

    Private Function NewKey(ByVal text As String, ByVal column As Integer, ByVal row As Integer, Optional ByVal tag As Object = Nothing, Optional ByVal tip As String = Nothing) As System.Windows.Forms.Button
        Dim key As New System.Windows.Forms.Button With {.Text = text, .Tag = tag, .Location = New System.Drawing.Point(8 + column * 58, 72 + row * 34), .Size = New System.Drawing.Size(54, 30)}
        Me.Controls.Add(key)
        If tip IsNot Nothing Then Me.ToolTip.SetToolTip(key, tip)
        Return key
    End Function

    Private Function NewItem(ByVal parent As System.Windows.Forms.Menu, ByVal text As String, Optional ByVal tag As Object = Nothing) As System.Windows.Forms.MenuItem
        Dim item As New System.Windows.Forms.MenuItem(text) With {.Tag = tag}
        parent.MenuItems.Add(item)
        Return item
    End Function

    Private Function NewIndicator(ByVal text As String, ByVal column As Integer, ByVal visible As Boolean) As System.Windows.Forms.Label
        Dim indicator As New System.Windows.Forms.Label With {.Text = text, .Visible = visible, .Location = New System.Drawing.Point(8 + column * 40, 46), .Size = New System.Drawing.Size(36, 18)}
        Me.Controls.Add(indicator)
        Return indicator
    End Function
End Class
