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

        ' Start below the menu bar so the panel does not cover MenuStrip1.
        _contentPanel.Top = MenuStrip1.Height

        ' locationPanel gets the same size and position as _contentPanel.
        locationPanel.Height = Size.Height

        locationPanel.Width = Size.Width

        locationPanel.Left = 0

        locationPanel.Top = MenuStrip1.Height

    End Sub

End Class
