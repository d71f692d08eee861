<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SupportForm))
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.Close_button = New System.Windows.Forms.Button()
        Me.WebLink = New System.Windows.Forms.LinkLabel()
        Me.Intro_button = New System.Windows.Forms.Button()
        Me.Animator_plus = New System.Windows.Forms.Timer(Me.components)
        Me.Animator_minus = New System.Windows.Forms.Timer(Me.components)
        Me.Email_link = New System.Windows.Forms.LinkLabel()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.IconBox = New System.Windows.Forms.PictureBox()
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(12, 150)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(370, 32)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VersionLabel
        '
        Me.VersionLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.VersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.Location = New System.Drawing.Point(12, 195)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(370, 24)
        Me.VersionLabel.TabIndex = 2
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Close_button
        '
        Me.Close_button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Close_button.Location = New System.Drawing.Point(160, 341)
        Me.Close_button.Name = "Close_button"
        Me.Close_button.Size = New System.Drawing.Size(75, 23)
        Me.Close_button.TabIndex = 4
        Me.Close_button.Text = "Close"
        Me.Close_button.UseVisualStyleBackColor = True
        '
        'WebLink
        '
        Me.WebLink.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.WebLink.Cursor = System.Windows.Forms.Cursors.Default
        Me.WebLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebLink.Location = New System.Drawing.Point(12, 219)
        Me.WebLink.Name = "WebLink"
        Me.WebLink.Size = New System.Drawing.Size(370, 24)
        Me.WebLink.TabIndex = 1
        Me.WebLink.TabStop = True
        Me.WebLink.Text = "https://clipboardtool.example"
        Me.WebLink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Intro_button
        '
        Me.Intro_button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Intro_button.Location = New System.Drawing.Point(122, 292)
        Me.Intro_button.Name = "Intro_button"
        Me.Intro_button.Size = New System.Drawing.Size(150, 23)
        Me.Intro_button.TabIndex = 0
        Me.Intro_button.Text = "View Introduction"
        Me.Intro_button.UseVisualStyleBackColor = True
        '
        'Animator_plus
        '
        Me.Animator_plus.Interval = 60
        '
        'Animator_minus
        '
        Me.Animator_minus.Interval = 60
        '
        'Email_link
        '
        Me.Email_link.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Email_link.Cursor = System.Windows.Forms.Cursors.Default
        Me.Email_link.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email_link.Location = New System.Drawing.Point(12, 243)
        Me.Email_link.Name = "Email_link"
        Me.Email_link.Size = New System.Drawing.Size(370, 24)
        Me.Email_link.TabIndex = 2
        Me.Email_link.TabStop = True
        Me.Email_link.Text = "support@clipboardtool.example"
        Me.Email_link.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CopyrightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyrightLabel.Location = New System.Drawing.Point(12, 182)
        Me.CopyrightLabel.Name = "CopyrightLabel"
        Me.CopyrightLabel.Size = New System.Drawing.Size(370, 13)
        Me.CopyrightLabel.TabIndex = 3
        Me.CopyrightLabel.Text = "© Sample Developer"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconBox
        '
        Me.IconBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.IconBox.BackColor = System.Drawing.Color.Transparent
        Me.IconBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IconBox.Image = My.Resources.Resources.text_editor
        Me.IconBox.Location = New System.Drawing.Point(133, 12)
        Me.IconBox.Name = "IconBox"
        Me.IconBox.Size = New System.Drawing.Size(128, 128)
        Me.IconBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.IconBox.TabIndex = 0
        Me.IconBox.TabStop = False
        '
        'Support
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 376)
        Me.Controls.Add(Me.CopyrightLabel)
        Me.Controls.Add(Me.Email_link)
        Me.Controls.Add(Me.Intro_button)
        Me.Controls.Add(Me.WebLink)
        Me.Controls.Add(Me.Close_button)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.IconBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.text_editor_icon
        Me.MaximizeBox = False
        Me.Name = "Support"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Support - aClipboard Manager"
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IconBox As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents Close_button As System.Windows.Forms.Button
    Friend WithEvents WebLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Intro_button As System.Windows.Forms.Button
    Friend WithEvents Animator_plus As System.Windows.Forms.Timer
    Friend WithEvents Animator_minus As System.Windows.Forms.Timer
    Friend WithEvents Email_link As System.Windows.Forms.LinkLabel
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
End Class
