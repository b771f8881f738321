Partial Class ConverterForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _categoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_covertlist As System.Windows.Forms.ComboBox
    Friend WithEvents _valueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btn_result As System.Windows.Forms.Button
    Friend WithEvents lbl_result As System.Windows.Forms.Label
    Friend WithEvents _factorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _unitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _categoryInput As System.Windows.Forms.ComboBox

    Private ganfile As System.Windows.Forms.ToolStripMenuItem
    Private convertFiles As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Public _exportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public _importMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Private Label1 As System.Windows.Forms.Label
    Private Button1 As System.Windows.Forms.Button
    Private Label2 As System.Windows.Forms.Label
    Private Button2 As System.Windows.Forms.Button
    Private Button3 As System.Windows.Forms.Button
    Private Label3 As System.Windows.Forms.Label
    Private Label4 As System.Windows.Forms.Label
    Private Label5 As System.Windows.Forms.Label
    Private Label6 As System.Windows.Forms.Label
    Private Label7 As System.Windows.Forms.Label
    Private Button4 As System.Windows.Forms.Button
    Public _statusLabel As System.Windows.Forms.Label
    Private ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Private Button5 As System.Windows.Forms.Button
    Private folerdialog As System.Windows.Forms.FolderBrowserDialog
    Private Label8 As System.Windows.Forms.Label
    Public _saveFileDialog As System.Windows.Forms.SaveFileDialog
    Public _openFileDialog As System.Windows.Forms.OpenFileDialog
    Private Label9 As System.Windows.Forms.Label
    Private Button6 As System.Windows.Forms.Button
    Private locationPanel As System.Windows.Forms.Panel
    Public _copyButton As System.Windows.Forms.Button
    Public _autoConvertCheckBox As System.Windows.Forms.CheckBox
    Friend _contentPanel As System.Windows.Forms.Panel
    Public _reverseButton As System.Windows.Forms.Button
    Public _outputLabel As System.Windows.Forms.Label
    Public _inputLabel As System.Windows.Forms.Label
    Friend _resetButton As System.Windows.Forms.Button
    Private ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Private MenuStrip1 As System.Windows.Forms.MenuStrip
    Public _sourceLabel As System.Windows.Forms.Label
    Public _targetLabel As System.Windows.Forms.Label
    Friend _convertButton As System.Windows.Forms.Button
    Friend _clearInputButton As System.Windows.Forms.Button
    Friend _swapUnitsButton As System.Windows.Forms.Button
    Public _footerLabel As System.Windows.Forms.Label
    Friend _closeButton As System.Windows.Forms.Button

    'Windows 窗体设计器所必需的
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._exportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._importMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me._contentPanel = New System.Windows.Forms.Panel()
        Me._inputLabel = New System.Windows.Forms.Label()
        Me._categoryInput = New System.Windows.Forms.ComboBox()
        Me._categoryComboBox = New System.Windows.Forms.ComboBox()
        Me._unitComboBox = New System.Windows.Forms.ComboBox()
        Me._footerLabel = New System.Windows.Forms.Label()
        Me._factorTextBox = New System.Windows.Forms.TextBox()
        Me._valueTextBox = New System.Windows.Forms.TextBox()
        Me._convertButton = New System.Windows.Forms.Button()
        Me._resetButton = New System.Windows.Forms.Button()
        Me._outputLabel = New System.Windows.Forms.Label()
        Me._targetLabel = New System.Windows.Forms.Label()
        Me._statusLabel = New System.Windows.Forms.Label()
        Me.locationPanel = New System.Windows.Forms.Panel()
        Me._saveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me._openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me._contentPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(464, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._exportMenuItem, Me._importMenuItem, Me.ToolStripMenuItem3})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "&File"
        '
        '_exportMenuItem
        '
        Me._exportMenuItem.Name = "_exportMenuItem"
        Me._exportMenuItem.Text = "&Export..."
        AddHandler Me._exportMenuItem.Click, AddressOf Me.OnExportClicked
        '
        '_importMenuItem
        '
        Me._importMenuItem.Name = "_importMenuItem"
        Me._importMenuItem.Text = "&Import..."
        AddHandler Me._importMenuItem.Click, AddressOf Me.OnImportClicked
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "E&xit"
        AddHandler Me.ToolStripMenuItem3.Click, AddressOf Me.OnExitClicked
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "&Tools"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "&Calculator..."
        AddHandler Me.ToolStripMenuItem4.Click, AddressOf Me.OnCalculatorClicked
        '
        '_contentPanel
        '
        Me._contentPanel.Controls.Add(Me._inputLabel)
        Me._contentPanel.Controls.Add(Me._categoryInput)
        Me._contentPanel.Controls.Add(Me._categoryComboBox)
        Me._contentPanel.Controls.Add(Me._unitComboBox)
        Me._contentPanel.Controls.Add(Me._footerLabel)
        Me._contentPanel.Controls.Add(Me._factorTextBox)
        Me._contentPanel.Controls.Add(Me._valueTextBox)
        Me._contentPanel.Controls.Add(Me._convertButton)
        Me._contentPanel.Controls.Add(Me._resetButton)
        Me._contentPanel.Controls.Add(Me._outputLabel)
        Me._contentPanel.Controls.Add(Me._targetLabel)
        Me._contentPanel.Controls.Add(Me._statusLabel)
        Me._contentPanel.Name = "_contentPanel"
        Me._contentPanel.TabIndex = 1
        '
        '_inputLabel
        '
        Me._inputLabel.Location = New System.Drawing.Point(12, 10)
        Me._inputLabel.Name = "_inputLabel"
        Me._inputLabel.Size = New System.Drawing.Size(420, 20)
        Me._inputLabel.TabIndex = 0
        Me._inputLabel.Text = "Enter a category, or pick one"
        '
        '_categoryInput
        '
        Me._categoryInput.Location = New System.Drawing.Point(12, 34)
        Me._categoryInput.Name = "_categoryInput"
        Me._categoryInput.Size = New System.Drawing.Size(200, 24)
        Me._categoryInput.TabIndex = 1
        AddHandler Me._categoryInput.KeyDown, AddressOf Me.OnCategoryKeyDown
        AddHandler Me._categoryInput.Leave, AddressOf Me.LoadCategory
        '
        '_categoryComboBox
        '
        Me._categoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._categoryComboBox.Location = New System.Drawing.Point(232, 34)
        Me._categoryComboBox.Name = "_categoryComboBox"
        Me._categoryComboBox.Size = New System.Drawing.Size(200, 24)
        Me._categoryComboBox.TabIndex = 2
        AddHandler Me._categoryComboBox.SelectionChangeCommitted, AddressOf Me.LoadCategory
        '
        '_unitComboBox
        '
        Me._unitComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._unitComboBox.Location = New System.Drawing.Point(12, 74)
        Me._unitComboBox.Name = "_unitComboBox"
        Me._unitComboBox.Size = New System.Drawing.Size(200, 24)
        Me._unitComboBox.TabIndex = 3
        AddHandler Me._unitComboBox.SelectedIndexChanged, AddressOf Me.OnUnitChanged
        '
        '_footerLabel
        '
        Me._footerLabel.Location = New System.Drawing.Point(232, 77)
        Me._footerLabel.Name = "_footerLabel"
        Me._footerLabel.Size = New System.Drawing.Size(60, 20)
        Me._footerLabel.TabIndex = 4
        Me._footerLabel.Text = "Factor:"
        '
        '_factorTextBox
        '
        Me._factorTextBox.Location = New System.Drawing.Point(292, 74)
        Me._factorTextBox.Name = "_factorTextBox"
        Me._factorTextBox.Size = New System.Drawing.Size(140, 22)
        Me._factorTextBox.TabIndex = 5
        '
        '_valueTextBox
        '
        Me._valueTextBox.Location = New System.Drawing.Point(12, 114)
        Me._valueTextBox.Name = "_valueTextBox"
        Me._valueTextBox.Size = New System.Drawing.Size(200, 22)
        Me._valueTextBox.TabIndex = 6
        '
        '_convertButton
        '
        Me._convertButton.Location = New System.Drawing.Point(232, 110)
        Me._convertButton.Name = "_convertButton"
        Me._convertButton.Size = New System.Drawing.Size(95, 30)
        Me._convertButton.TabIndex = 7
        Me._convertButton.Text = "&Convert"
        AddHandler Me._convertButton.Click, AddressOf Me.OnConvertClicked
        '
        '_resetButton
        '
        Me._resetButton.Location = New System.Drawing.Point(337, 110)
        Me._resetButton.Name = "_resetButton"
        Me._resetButton.Size = New System.Drawing.Size(95, 30)
        Me._resetButton.TabIndex = 8
        Me._resetButton.Text = "&Reset"
        AddHandler Me._resetButton.Click, AddressOf Me.OnResetClicked
        '
        '_outputLabel
        '
        Me._outputLabel.Location = New System.Drawing.Point(12, 156)
        Me._outputLabel.Name = "_outputLabel"
        Me._outputLabel.Size = New System.Drawing.Size(160, 20)
        Me._outputLabel.TabIndex = 9
        Me._outputLabel.Text = "In the base unit:"
        '
        '_targetLabel
        '
        Me._targetLabel.Location = New System.Drawing.Point(172, 156)
        Me._targetLabel.Name = "_targetLabel"
        Me._targetLabel.Size = New System.Drawing.Size(260, 20)
        Me._targetLabel.TabIndex = 10
        '
        '_statusLabel
        '
        Me._statusLabel.Location = New System.Drawing.Point(12, 196)
        Me._statusLabel.Name = "_statusLabel"
        Me._statusLabel.Size = New System.Drawing.Size(420, 20)
        Me._statusLabel.TabIndex = 11
        '
        'locationPanel
        '
        Me.locationPanel.Name = "locationPanel"
        Me.locationPanel.TabIndex = 2
        '
        'ConverterForm
        '
        Me.ClientSize = New System.Drawing.Size(444, 250)
        Me.Controls.Add(Me._contentPanel)
        Me.Controls.Add(Me.locationPanel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "ConverterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me._contentPanel.ResumeLayout(False)
        Me._contentPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
