<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm2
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

    Private _titleLabel As System.Windows.Forms.Label
    Private _contactCaptionLabel As System.Windows.Forms.Label
    Private _contactLink As System.Windows.Forms.LinkLabel
    Private _homepageCaptionLabel As System.Windows.Forms.Label
    Private _descriptionLabel As System.Windows.Forms.Label
    Private _homepageLink As System.Windows.Forms.LinkLabel
    Private _expiryCaptionLabel As System.Windows.Forms.Label
    Private _closeButton As System.Windows.Forms.Button
    Private _exitButton As System.Windows.Forms.Button
    Public _expiryLabel As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm2))
        Me._expiryLabel = New System.Windows.Forms.Label()
        Me._closeButton = New System.Windows.Forms.Button()
        Me._exitButton = New System.Windows.Forms.Button()
        Me._expiryCaptionLabel = New System.Windows.Forms.Label()
        Me._homepageLink = New System.Windows.Forms.LinkLabel()
        Me._descriptionLabel = New System.Windows.Forms.Label()
        Me._homepageCaptionLabel = New System.Windows.Forms.Label()
        Me._contactLink = New System.Windows.Forms.LinkLabel()
        Me._contactCaptionLabel = New System.Windows.Forms.Label()
        Me._titleLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_expiryLabel
        '
        Me._expiryLabel.Location = New System.Drawing.Point(357, 341)
        Me._expiryLabel.Name = StringResolver.ResolveString(-323213750)
        Me._expiryLabel.Size = New System.Drawing.Size(305, 31)
        Me._expiryLabel.TabIndex = 0
        Me._expiryLabel.Text = StringResolver.ResolveString(-323205507)
        '
        '_closeButton
        '
        Me._closeButton.Location = New System.Drawing.Point(171, 378)
        Me._closeButton.Name = StringResolver.ResolveString(-323213765)
        Me._closeButton.Size = New System.Drawing.Size(122, 54)
        Me._closeButton.TabIndex = 1
        Me._closeButton.Text = StringResolver.ResolveString(-323213985)
        Me._closeButton.UseVisualStyleBackColor = True
        AddHandler Me._closeButton.Click, AddressOf Me.CloseForm
        '
        '_exitButton
        '
        Me._exitButton.Location = New System.Drawing.Point(521, 382)
        Me._exitButton.Name = StringResolver.ResolveString(-323191544)
        Me._exitButton.Size = New System.Drawing.Size(128, 50)
        Me._exitButton.TabIndex = 2
        Me._exitButton.Text = StringResolver.ResolveString(-323191560)
        Me._exitButton.UseVisualStyleBackColor = True
        AddHandler Me._exitButton.Click, AddressOf Me.ExitApplication
        '
        '_expiryCaptionLabel
        '
        Me._expiryCaptionLabel.Location = New System.Drawing.Point(113, 334)
        Me._expiryCaptionLabel.Name = StringResolver.ResolveString(-323213769)
        Me._expiryCaptionLabel.Size = New System.Drawing.Size(226, 38)
        Me._expiryCaptionLabel.TabIndex = 3
        Me._expiryCaptionLabel.Text = StringResolver.ResolveString(-323213798)
        Me._expiryCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_homepageLink
        '
        Me._homepageLink.Font = New System.Drawing.Font(StringResolver.ResolveString(-323205165), 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._homepageLink.Location = New System.Drawing.Point(385, 237)
        Me._homepageLink.Name = StringResolver.ResolveString(-323214017)
        Me._homepageLink.Size = New System.Drawing.Size(318, 40)
        Me._homepageLink.TabIndex = 4
        Me._homepageLink.TabStop = True
        Me._homepageLink.Text = StringResolver.ResolveString(-323214034)
        AddHandler Me._homepageLink.LinkClicked, AddressOf Me.OpenHomepage
        '
        '_descriptionLabel
        '
        Me._descriptionLabel.Font = New System.Drawing.Font(StringResolver.ResolveString(-323205165), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._descriptionLabel.Location = New System.Drawing.Point(12, 76)
        Me._descriptionLabel.Name = StringResolver.ResolveString(-323213811)
        Me._descriptionLabel.Size = New System.Drawing.Size(677, 148)
        Me._descriptionLabel.TabIndex = 5
        '
        '_homepageCaptionLabel
        '
        Me._homepageCaptionLabel.Font = New System.Drawing.Font(StringResolver.ResolveString(-323205165), 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._homepageCaptionLabel.Location = New System.Drawing.Point(172, 237)
        Me._homepageCaptionLabel.Name = StringResolver.ResolveString(-323205507)
        Me._homepageCaptionLabel.Size = New System.Drawing.Size(153, 40)
        Me._homepageCaptionLabel.TabIndex = 6
        Me._homepageCaptionLabel.Text = StringResolver.ResolveString(-323214850)
        '
        '_contactLink
        '
        Me._contactLink.Font = New System.Drawing.Font(StringResolver.ResolveString(-323205165), 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._contactLink.Location = New System.Drawing.Point(385, 286)
        Me._contactLink.Name = StringResolver.ResolveString(-323214872)
        Me._contactLink.Size = New System.Drawing.Size(318, 44)
        Me._contactLink.TabIndex = 7
        Me._contactLink.TabStop = True
        Me._contactLink.Text = StringResolver.ResolveString(-323214881)
        AddHandler Me._contactLink.LinkClicked, AddressOf Me.OpenContactLink
        '
        '_contactCaptionLabel
        '
        Me._contactCaptionLabel.Font = New System.Drawing.Font(StringResolver.ResolveString(-323205165), 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._contactCaptionLabel.Location = New System.Drawing.Point(172, 286)
        Me._contactCaptionLabel.Name = StringResolver.ResolveString(-323213934)
        Me._contactCaptionLabel.Size = New System.Drawing.Size(207, 38)
        Me._contactCaptionLabel.TabIndex = 8
        Me._contactCaptionLabel.Text = StringResolver.ResolveString(-323214920)
        '
        '_titleLabel
        '
        Me._titleLabel.Font = New System.Drawing.Font(StringResolver.ResolveString(-323205165), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._titleLabel.Location = New System.Drawing.Point(130, 9)
        Me._titleLabel.Name = StringResolver.ResolveString(-323214942)
        Me._titleLabel.Size = New System.Drawing.Size(469, 57)
        Me._titleLabel.TabIndex = 9
        Me._titleLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        AddHandler Me._titleLabel.Click, AddressOf Me.OnTitleClicked
        '
        'AboutForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 432)
        Me.Controls.Add(Me._titleLabel)
        Me.Controls.Add(Me._contactCaptionLabel)
        Me.Controls.Add(Me._contactLink)
        Me.Controls.Add(Me._homepageCaptionLabel)
        Me.Controls.Add(Me._descriptionLabel)
        Me.Controls.Add(Me._homepageLink)
        Me.Controls.Add(Me._expiryCaptionLabel)
        Me.Controls.Add(Me._exitButton)
        Me.Controls.Add(Me._closeButton)
        Me.Controls.Add(Me._expiryLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject(StringResolver.ResolveString(-323195261)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringResolver.ResolveString(-323214947)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringResolver.ResolveString(-323214963)
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.ResumeLayout(False)
    End Sub
End Class
