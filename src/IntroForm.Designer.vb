<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IntroForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IntroForm))
        Me.Animator_minus = New System.Windows.Forms.Timer(Me.components)
        Me.Animator_plus = New System.Windows.Forms.Timer(Me.components)
        Me.Animator_starter = New System.Windows.Forms.Timer(Me.components)
        Me.HelpText = New System.Windows.Forms.TextBox
        Me.HelpTextTitle = New System.Windows.Forms.TextBox
        Me.Intro_move_grow = New System.Windows.Forms.Timer(Me.components)
        Me.W_IconBox = New System.Windows.Forms.PictureBox
        Me.Intro_Picture2 = New System.Windows.Forms.PictureBox
        Me.Intro_Picture1 = New System.Windows.Forms.PictureBox
        CType(Me.W_IconBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Intro_Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Intro_Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Animator_minus
        '
        Me.Animator_minus.Interval = 60
        '
        'Animator_plus
        '
        Me.Animator_plus.Interval = 60
        '
        'Animator_starter
        '
        Me.Animator_starter.Enabled = True
        '
        'HelpText
        '
        Me.HelpText.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.HelpText.BackColor = System.Drawing.SystemColors.Window
        Me.HelpText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpText.Location = New System.Drawing.Point(0, 336)
        Me.HelpText.Multiline = True
        Me.HelpText.Name = "HelpText"
        Me.HelpText.ReadOnly = True
        Me.HelpText.Size = New System.Drawing.Size(600, 264)
        Me.HelpText.TabIndex = 1
        Me.HelpText.TabStop = False
        '
        'HelpTextTitle
        '
        Me.HelpTextTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.HelpTextTitle.BackColor = System.Drawing.SystemColors.Window
        Me.HelpTextTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.HelpTextTitle.Location = New System.Drawing.Point(0, 310)
        Me.HelpTextTitle.Name = "HelpTextTitle"
        Me.HelpTextTitle.ReadOnly = True
        Me.HelpTextTitle.Size = New System.Drawing.Size(600, 26)
        Me.HelpTextTitle.TabIndex = 0
        Me.HelpTextTitle.TabStop = False
        '
        'Intro_move_grow
        '
        Me.Intro_move_grow.Interval = 15
        '
        'W_IconBox
        '
        Me.W_IconBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.W_IconBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W_IconBox.Image = Global.aClipboard_Manager.My.Resources.Resources.text_editor
        Me.W_IconBox.Location = New System.Drawing.Point(319, 76)
        Me.W_IconBox.Name = "W_IconBox"
        Me.W_IconBox.Size = New System.Drawing.Size(128, 128)
        Me.W_IconBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.W_IconBox.TabIndex = 3
        Me.W_IconBox.TabStop = False
        '
        'Intro_Picture2
        '
        Me.Intro_Picture2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Intro_Picture2.Image = Global.aClipboard_Manager.My.Resources.Resources.Intro_Picture2
        Me.Intro_Picture2.Location = New System.Drawing.Point(230, 0)
        Me.Intro_Picture2.Name = "Intro_Picture2"
        Me.Intro_Picture2.Size = New System.Drawing.Size(370, 310)
        Me.Intro_Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Intro_Picture2.TabIndex = 1
        Me.Intro_Picture2.TabStop = False
        '
        'Intro_Picture1
        '
        Me.Intro_Picture1.Image = Global.aClipboard_Manager.My.Resources.Resources.Intro_Picture1_None
        Me.Intro_Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Intro_Picture1.Name = "Intro_Picture1"
        Me.Intro_Picture1.Size = New System.Drawing.Size(230, 310)
        Me.Intro_Picture1.TabIndex = 0
        Me.Intro_Picture1.TabStop = False
        '
        'Intro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(600, 310)
        Me.Controls.Add(Me.HelpTextTitle)
        Me.Controls.Add(Me.HelpText)
        Me.Controls.Add(Me.W_IconBox)
        Me.Controls.Add(Me.Intro_Picture2)
        Me.Controls.Add(Me.Intro_Picture1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Global.aClipboard_Manager.My.Resources.Resources.text_editor_icon
        Me.MaximizeBox = False
        Me.Name = "Intro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introduction - aClipboard Manager"
        CType(Me.W_IconBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Intro_Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Intro_Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Intro_Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Intro_Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents W_IconBox As System.Windows.Forms.PictureBox
    Friend WithEvents Animator_minus As System.Windows.Forms.Timer
    Friend WithEvents Animator_plus As System.Windows.Forms.Timer
    Friend WithEvents Animator_starter As System.Windows.Forms.Timer
    Friend WithEvents HelpText As System.Windows.Forms.TextBox
    Friend WithEvents HelpTextTitle As System.Windows.Forms.TextBox
    Friend WithEvents Intro_move_grow As System.Windows.Forms.Timer
End Class
