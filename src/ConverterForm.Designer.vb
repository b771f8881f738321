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
        Me._contentPanel = New System.Windows.Forms.Panel()
        Me.locationPanel = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(464, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        '_contentPanel
        '
        Me._contentPanel.Name = "_contentPanel"
        Me._contentPanel.TabIndex = 1
        '
        'locationPanel
        '
        Me.locationPanel.Name = "locationPanel"
        Me.locationPanel.TabIndex = 2
        '
        'ConverterForm
        '
        Me.ClientSize = New System.Drawing.Size(464, 321)
        Me.Controls.Add(Me._contentPanel)
        Me.Controls.Add(Me.locationPanel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ConverterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
