<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm
    Inherits System.Windows.Forms.Form

    'Form переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Private _confirmButton As System.Windows.Forms.Button
    Private _optionComboBox As System.Windows.Forms.ComboBox
    Private _promptLabel As System.Windows.Forms.Label

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectionForm))
        Me._promptLabel = New System.Windows.Forms.Label()
        Me._optionComboBox = New System.Windows.Forms.ComboBox()
        Me._confirmButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '_promptLabel
        '
        Me._promptLabel.Location = New System.Drawing.Point(12, 11)
        Me._promptLabel.Name = StringResolver.ResolveString(-323205507)
        Me._promptLabel.Size = New System.Drawing.Size(347, 46)
        Me._promptLabel.TabIndex = 0
        Me._promptLabel.Text = StringResolver.ResolveString(-323214781)
        '
        '_optionComboBox
        '
        Me._optionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._optionComboBox.FormattingEnabled = True
        Me._optionComboBox.Items.AddRange(New Object() { _
            StringResolver.ResolveString(-323214840), _
            StringResolver.ResolveString(-323214842), _
            StringResolver.ResolveString(-323211789), _
            StringResolver.ResolveString(-323214422), _
            StringResolver.ResolveString(-323211793), _
            StringResolver.ResolveString(-323211815), _
            StringResolver.ResolveString(-323211830), _
            StringResolver.ResolveString(-323211846), _
            StringResolver.ResolveString(-323211863), _
            StringResolver.ResolveString(-323211873), _
            StringResolver.ResolveString(-323211892)})
        Me._optionComboBox.Location = New System.Drawing.Point(37, 95)
        Me._optionComboBox.Name = StringResolver.ResolveString(-323211920)
        Me._optionComboBox.Size = New System.Drawing.Size(286, 24)
        Me._optionComboBox.TabIndex = 1
        '
        '_confirmButton
        '
        Me._confirmButton.Location = New System.Drawing.Point(95, 161)
        Me._confirmButton.Name = StringResolver.ResolveString(-323191237)
        Me._confirmButton.Size = New System.Drawing.Size(154, 38)
        Me._confirmButton.TabIndex = 2
        Me._confirmButton.Text = StringResolver.ResolveString(-323213985)
        Me._confirmButton.UseVisualStyleBackColor = True
        AddHandler Me._confirmButton.Click, AddressOf Me.OnConfirmClicked
        '
        'SelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ClientSize = New System.Drawing.Size(367, 257)
        Me.ControlBox = False
        Me.Controls.Add(Me._confirmButton)
        Me.Controls.Add(Me._optionComboBox)
        Me.Controls.Add(Me._promptLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject(StringResolver.ResolveString(-323195261)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringResolver.ResolveString(-323211936)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringResolver.ResolveString(-323211951)
        Me.ResumeLayout(False)
    End Sub
End Class
