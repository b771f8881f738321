Imports System.Data.OleDb

''' <summary>
''' Main is the start-up path: it refuses to run beside another process of the same name, points the
''' shared connection at a location under the startup folder, then reads install, licence and usage
''' values from a writable key under HKEY_LOCAL_MACHINE. An unregistered copy with a usage count of
''' 20 or more must pass the registration dialog, which signals success only by changing
''' MainWindow's title; otherwise the process ends. Unregistered runs then increment the stored
''' count and show the about dialog before the main window, while registered runs set IsLimited and
''' show the main window directly. LoadLookupData fills the main window's category list, unit list
''' and factor from the database.
''' </summary>
Public Module Program

    Public DbCommand As OleDb.OleDbCommand
    Public DbReader As OleDb.OleDbDataReader
    Public RecordCount As Integer

    Public DefaultName As String
    Public UserName As String
    Public DisplayDate As String
    Public InstallDate As String
    Public RegisteredName As String
    Public RegisteredCompany As String
    ''' <summary>
    ''' Kept as registry text; Main compares it with 20 and adds 1 through implicit numeric
    ''' conversion, so a non-numeric stored value makes those steps throw.
    ''' </summary>
    Public UsageCount As String
    Public Edition As String

    Private _newUsageCount As Integer
    ''' <summary>
    ''' Reused for every open of the product key; Close leaves it holding the closed handle rather
    ''' than Nothing, which matters to the catch filters in Main.
    ''' </summary>
    Public _registryKey As Microsoft.Win32.RegistryKey

    Public LicenseStatus As String
    Public ExpectedKey As String
    Public ProductId As String
    Public StoredLicense As String
    Public TrialStatus As String
    Public RegistrationNote As String
    Public SupportContact As String

    ''' <summary>
    ''' Resolved prefix, startup folder and resolved suffix, so the connection targets a location
    ''' relative to where the executable started.
    ''' </summary>
    Public ConnectionString As String = StringResolver.ResolveString(-323215345) + System.Windows.Forms.Application.StartupPath + StringResolver.ResolveString(-323202324)
    Public Connection As New OleDbConnection
    ''' <summary>
    ''' Same object as Connection, so setting its connection string in Main also configures the
    ''' connection used by CreateCommand and CreateDataAdapter.
    ''' </summary>
    Public ActiveConnection As OleDbConnection = Connection
    Public DataAdapter As New OleDbDataAdapter
    ''' <summary>
    ''' ReportAdapter and LookupAdapter both refer to the single adapter created above, not to
    ''' separate adapters.
    ''' </summary>
    Public ReportAdapter As OleDbDataAdapter = DataAdapter
    Public LookupAdapter As OleDbDataAdapter = DataAdapter
    Public KeyPartOne As String = StringResolver.ResolveString(-323214382)
    Public KeyPartTwo As String = StringResolver.ResolveString(-323214392)
    Public KeyPartThree As String = StringResolver.ResolveString(-323214394)
    Public KeyPartFour As String = StringResolver.ResolveString(-323214404)
    Public SelectedOption As String = StringResolver.ResolveString(-323214422)
    ''' <summary>
    ''' Main compares ProductName with this same resolved string, so the registry branch runs unless
    ''' ProductName is reassigned before Main.
    ''' </summary>
    Public ProductName As String = StringResolver.ResolveString(-323214427)
    Public DataFolderPath As String = System.Windows.Forms.Application.StartupPath + StringResolver.ResolveString(-323214442)

    Private _isRegistered As Boolean = False
    Public IsLimited As Boolean = False

    ''' <summary>
    ''' Created when the module initialises, so the forms and SharedState can reach it before Main
    ''' shows it.
    ''' </summary>
    Public MainWindow As New ConverterForm

    Public PiApproximation As Double = 3.142

    Public Sub Main()
        Dim registrationDialog As New RegistrationForm
        Dim aboutDialog As New AboutForm2

        ' The list includes this process, so a length above 1 means another process with the same
        ' name is running, whatever program it is.
        Dim proclist() As Process = _
              Process.GetProcessesByName _
              (Process.GetCurrentProcess.ProcessName)
        If proclist.Length > 1 Then
            MsgBox(StringResolver.ResolveString(-323214479), MsgBoxStyle.Critical, StringResolver.ResolveString(-323205532))
            End
        End If

        ActiveConnection.ConnectionString = ConnectionString

        If ProductName = StringResolver.ResolveString(-323214427) Then
            SharedState.RegistryPath = StringResolver.ResolveString(-323199919) + ProductName
            Try
                ' If the key is missing OpenSubKey returns Nothing and the first GetValue throws;
                ' if opening throws, the field stays Nothing. Both cases end in the outer catch,
                ' whose filter requires Nothing.
                _registryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SharedState.RegistryPath, True)

                DefaultName = StringResolver.ResolveString(-323214508)
                UserName = StringResolver.ResolveString(-323214533)
                _registryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SharedState.RegistryPath, True)
                ' Missing values fall back to defaults: today's date, the two names above, and
                ' resolved strings for the rest.
                InstallDate = _registryKey.GetValue(StringResolver.ResolveString(-323214543), DateTime.Today)
                RegisteredName = _registryKey.GetValue(StringResolver.ResolveString(-323213371), DefaultName)
                RegisteredCompany = _registryKey.GetValue(StringResolver.ResolveString(-323214553), UserName)
                UsageCount = _registryKey.GetValue(StringResolver.ResolveString(-323214575), StringResolver.ResolveString(-323198579))
                MainWindow.Text = ProductName.ToUpper + StringResolver.ResolveString(-323213503) + UserName + StringResolver.ResolveString(-323214993)
                ExpectedKey = KeyPartOne + KeyPartTwo + KeyPartThree + KeyPartFour
                StoredLicense = _registryKey.GetValue(StringResolver.ResolveString(-323214255), StringResolver.ResolveString(-323214579))
                ProductId = _registryKey.GetValue(StringResolver.ResolveString(-323214284), StringResolver.ResolveString(-323214595))
                TrialStatus = _registryKey.GetValue(StringResolver.ResolveString(-323214326), StringResolver.ResolveString(-323214611))
                RegistrationNote = _registryKey.GetValue(StringResolver.ResolveString(-323213333), StringResolver.ResolveString(-323214611))
                SupportContact = _registryKey.GetValue(StringResolver.ResolveString(-323213366), StringResolver.ResolveString(-323214611))

                If Not IsNothing(_registryKey) Then
                    _registryKey.Close()
                End If

                ' Registered only when the stored licence equals the resolved prefix, ExpectedKey
                ' and the resolved suffix exactly; any other value leaves the copy unregistered.
                If StoredLicense = StringResolver.ResolveString(-323214271) + ExpectedKey + StringResolver.ResolveString(-323214280) Then
                    _isRegistered = True
                End If

                ' And evaluates both sides. With a stored count of 19 the dialog is skipped and 20
                ' is written back; on the next run 20 >= 20 brings up the prompt.
                If _isRegistered = False And UsageCount >= 20 Then
                    MsgBox(StringResolver.ResolveString(-323214627))
                    registrationDialog.ShowDialog()

                    ' RegistrationForm reports success only by setting the main window title to
                    ' the registered form ending in this resolved piece; any other title ends the
                    ' process.
                    If MainWindow.Text = ProductName.ToUpper + StringResolver.ResolveString(-323213503) + UserName + StringResolver.ResolveString(-323213505) Then
                        _isRegistered = True
                    Else
                        MainWindow.Dispose()
                        registrationDialog.Dispose()
                        End
                    End If
                End If

                Select Case _isRegistered
                    Case False
                        Try
                            _registryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SharedState.RegistryPath, True)
                            ' Stored text "5" becomes 6; SetValue with an Integer writes a DWORD
                            ' value.
                            _newUsageCount = UsageCount + 1
                            _registryKey.SetValue(StringResolver.ResolveString(-323214575), _newUsageCount)
                            _registryKey.Close()

                        Catch ex As Exception When _registryKey Is Nothing
                            MsgBox(ProductName.ToUpper() + StringResolver.ResolveString(-323213393), MsgBoxStyle.Critical, StringResolver.ResolveString(-323205532))
                            End
                        End Try
                        DisplayDate = InstallDate
                        ' Shows the install date read earlier, or today's date when none was
                        ' stored.
                        aboutDialog._expiryLabel.Text = DisplayDate
                        aboutDialog.ShowDialog()
                        MainWindow.ShowDialog()
                    Case True
                        Try
                            ' Opened and closed only to confirm the key still opens for writing; a
                            ' Nothing result makes Close throw into the filter below.
                            _registryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SharedState.RegistryPath, True)
                            _registryKey.Close()

                        Catch ex As Exception When _registryKey Is Nothing
                            MsgBox(ProductName.ToUpper() + StringResolver.ResolveString(-323213393), MsgBoxStyle.Critical, StringResolver.ResolveString(-323205532))
                            End
                        End Try
                        MainWindow.Text = ProductName.ToUpper + StringResolver.ResolveString(-323213503) + UserName + StringResolver.ResolveString(-323213505)
                        IsLimited = True
                        MainWindow.ShowDialog()
                End Select
            Catch ex As Exception When _registryKey Is Nothing
                MsgBox(ProductName & StringResolver.ResolveString(-323213393))
                End
            Finally
            End Try
        Else
            ' Alternative product name: the export and import menus are hidden before the main
            ' window is shown.
            If ProductName = StringResolver.ResolveString(-323214765) Then
                IsLimited = True
                MainWindow._exportMenuItem.Visible = False
                MainWindow._importMenuItem.Visible = False
                MainWindow.ShowDialog()
            End If

        End If

    End Sub

    Public Function CreateCommand(ByVal sql As String) As System.Data.IDbCommand
        Return New OleDbCommand(sql, Connection)
    End Function

    Public Function CreateDataAdapter(ByVal sql As String) As System.Data.IDbDataAdapter
        Return New OleDbDataAdapter(sql, Connection)
    End Function

    ''' <summary>
    ''' Acts only when the upper-cased key matches one resolved value, and writes into MainWindow's
    ''' controls: the category list, then the category's id, then its units, then a factor for the
    ''' unit shown.
    ''' </summary>
    Public Sub LoadLookupData(ByVal key As String)

        Dim connection As OleDbConnection
        Dim categoryAdapter As OleDb.OleDbDataAdapter
        Dim unitAdapter As OleDb.OleDbDataAdapter
        Dim categorySet As DataSet
        Dim unitSet As DataSet
        Dim categoryView As DataView
        Dim unitView As DataView
        Dim categoryId As Integer
        Dim unitName As String
        Dim categoryName As String
        Dim idCommand As OleDb.OleDbCommand
        Dim factorCommand As OleDb.OleDbCommand
        Dim idReader As OleDb.OleDbDataReader
        Dim factorReader As OleDb.OleDbDataReader
        Dim sql As String
        With MainWindow
            Select Case key.ToUpper()
                Case StringResolver.ResolveString(-323203110)

                    sql = StringResolver.ResolveString(-323206201)

                    connection = New OleDbConnection(ConnectionString)
                    categoryAdapter = New OleDb.OleDbDataAdapter(sql, connection)
                    categorySet = New DataSet
                    categoryId = 0

                    categoryAdapter.Fill(categorySet, StringResolver.ResolveString(-323206677))
                    categoryView = categorySet.Tables(StringResolver.ResolveString(-323206677)).DefaultView

                    ._categoryComboBox.DataSource = categoryView
                    ._categoryComboBox.DisplayMember = StringResolver.ResolveString(-323206690)

                    categoryName = ._categoryInput.Text.ToUpper

                    ' The category name is bound to the positional ? placeholder, which OleDb
                    ' matches by order, not by name.
                    sql = StringResolver.ResolveString(-323206718) & StringResolver.ResolveString(-323206257) & -1 & StringResolver.ResolveString(-323195941)
                    idCommand = New OleDb.OleDbCommand(sql, connection)
                    idCommand.Parameters.AddWithValue("?", categoryName)

                    idCommand.Connection.Open()
                    Try

                        idReader = idCommand.ExecuteReader()

                        ' Every row is read and each non-null first column overwrites categoryId,
                        ' so the last one wins; with no match it stays 0 and the unit query uses
                        ' 0.
                        Do While idReader.Read()
                            If idReader.IsDBNull(0) Then

                            Else
                                categoryId = idReader.Item(0)
                            End If
                        Loop

                        idReader.Close()
                    Finally
                        idCommand.Connection.Close()
                    End Try

                    sql = StringResolver.ResolveString(-323206784) & categoryId

                    unitAdapter = New OleDb.OleDbDataAdapter(sql, connection)
                    unitSet = New DataSet
                    unitAdapter.Fill(unitSet, StringResolver.ResolveString(-323206828))
                    unitView = unitSet.Tables(StringResolver.ResolveString(-323206828)).DefaultView

                    ._unitComboBox.DataSource = unitView
                    ._unitComboBox.DisplayMember = StringResolver.ResolveString(-323206856)

                    ' Reads whatever the unit box shows after rebinding to the new list.
                    unitName = ._unitComboBox.Text

                    ' Here the unit name is joined into the query text itself, whereas the
                    ' category name above went in as a parameter.
                    sql = StringResolver.ResolveString(-323206879) + unitName + StringResolver.ResolveString(-323195941)

                    factorCommand = New OleDb.OleDbCommand(sql, connection)

                    factorCommand.Connection.Open()
                    Try

                        factorReader = factorCommand.ExecuteReader()

                        ' The last non-null factor wins; if no row matches, the factor box keeps
                        ' its previous text.
                        Do While factorReader.Read()

                            If factorReader.IsDBNull(0) Then

                            Else
                                ._factorTextBox.Text = factorReader.Item(0)
                            End If
                        Loop

                        factorReader.Close()
                    Finally
                        factorCommand.Connection.Close()
                    End Try

            End Select
        End With
    End Sub


End Module
