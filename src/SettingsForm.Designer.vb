<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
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
        Me.Startup_size = New System.Windows.Forms.GroupBox()
        Me.Startup_SizeBar_large = New System.Windows.Forms.PictureBox()
        Me.Startup_SizeBar_small = New System.Windows.Forms.PictureBox()
        Me.Startup_SizeBar = New System.Windows.Forms.TrackBar()
        Me.Startup_position = New System.Windows.Forms.GroupBox()
        Me.Left_Top_button = New System.Windows.Forms.Button()
        Me.Right_Top_button = New System.Windows.Forms.Button()
        Me.Right_Bottom_button = New System.Windows.Forms.Button()
        Me.Left_Bottom_button = New System.Windows.Forms.Button()
        Me.MonitorPanel = New System.Windows.Forms.PictureBox()
        Me.Startup_position_edge = New System.Windows.Forms.GroupBox()
        Me.StartupPositionY_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.StartupPositionX_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.StartupPositionY_Label = New System.Windows.Forms.Label()
        Me.StartupPositionX_Label = New System.Windows.Forms.Label()
        Me.Font_size = New System.Windows.Forms.GroupBox()
        Me.Font_SizeBar_large = New System.Windows.Forms.PictureBox()
        Me.Font_SizeBar_small = New System.Windows.Forms.PictureBox()
        Me.Font_SizeBar = New System.Windows.Forms.TrackBar()
        Me.Startup = New System.Windows.Forms.GroupBox()
        Me.StartupHide_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Startup_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Save_Button = New System.Windows.Forms.Button()
        Me.Restore_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.BlackTheme_GroupBox = New System.Windows.Forms.GroupBox()
        Me.BlackTheme_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Startup_size.SuspendLayout()
        CType(Me.Startup_SizeBar_large, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startup_SizeBar_small, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startup_SizeBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Startup_position.SuspendLayout()
        CType(Me.MonitorPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Startup_position_edge.SuspendLayout()
        CType(Me.StartupPositionY_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartupPositionX_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Font_size.SuspendLayout()
        CType(Me.Font_SizeBar_large, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Font_SizeBar_small, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Font_SizeBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Startup.SuspendLayout()
        Me.BlackTheme_GroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Startup_size
        '
        Me.Startup_size.Controls.Add(Me.Startup_SizeBar_large)
        Me.Startup_size.Controls.Add(Me.Startup_SizeBar_small)
        Me.Startup_size.Controls.Add(Me.Startup_SizeBar)
        Me.Startup_size.Location = New System.Drawing.Point(12, 12)
        Me.Startup_size.Name = "Startup_size"
        Me.Startup_size.Size = New System.Drawing.Size(370, 74)
        Me.Startup_size.TabIndex = 0
        Me.Startup_size.TabStop = False
        Me.Startup_size.Text = "Startup Window Size"
        '
        'Startup_SizeBar_large
        '
        Me.Startup_SizeBar_large.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Startup_SizeBar_large.BackColor = System.Drawing.Color.Transparent
        Me.Startup_SizeBar_large.Image = My.Resources.Resources.window_large_32x32
        Me.Startup_SizeBar_large.ImageLocation = ""
        Me.Startup_SizeBar_large.Location = New System.Drawing.Point(332, 25)
        Me.Startup_SizeBar_large.Name = "Startup_SizeBar_large"
        Me.Startup_SizeBar_large.Size = New System.Drawing.Size(32, 32)
        Me.Startup_SizeBar_large.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Startup_SizeBar_large.TabIndex = 13
        Me.Startup_SizeBar_large.TabStop = False
        '
        'Startup_SizeBar_small
        '
        Me.Startup_SizeBar_small.BackColor = System.Drawing.Color.Transparent
        Me.Startup_SizeBar_small.Image = My.Resources.Resources.window_small_32x32
        Me.Startup_SizeBar_small.ImageLocation = ""
        Me.Startup_SizeBar_small.Location = New System.Drawing.Point(6, 25)
        Me.Startup_SizeBar_small.Name = "Startup_SizeBar_small"
        Me.Startup_SizeBar_small.Size = New System.Drawing.Size(32, 32)
        Me.Startup_SizeBar_small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Startup_SizeBar_small.TabIndex = 12
        Me.Startup_SizeBar_small.TabStop = False
        '
        'Startup_SizeBar
        '
        Me.Startup_SizeBar.LargeChange = 2
        Me.Startup_SizeBar.Location = New System.Drawing.Point(44, 19)
        Me.Startup_SizeBar.Maximum = 9
        Me.Startup_SizeBar.Name = "Startup_SizeBar"
        Me.Startup_SizeBar.Size = New System.Drawing.Size(282, 45)
        Me.Startup_SizeBar.TabIndex = 1
        Me.Startup_SizeBar.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Startup_position
        '
        Me.Startup_position.Controls.Add(Me.Left_Top_button)
        Me.Startup_position.Controls.Add(Me.Right_Top_button)
        Me.Startup_position.Controls.Add(Me.Right_Bottom_button)
        Me.Startup_position.Controls.Add(Me.Left_Bottom_button)
        Me.Startup_position.Controls.Add(Me.MonitorPanel)
        Me.Startup_position.Controls.Add(Me.Startup_position_edge)
        Me.Startup_position.Location = New System.Drawing.Point(12, 92)
        Me.Startup_position.Name = "Startup_position"
        Me.Startup_position.Size = New System.Drawing.Size(370, 200)
        Me.Startup_position.TabIndex = 1
        Me.Startup_position.TabStop = False
        Me.Startup_position.Text = "Startup Window Position"
        '
        'Left_Top_button
        '
        Me.Left_Top_button.Location = New System.Drawing.Point(9, 35)
        Me.Left_Top_button.Name = "Left_Top_button"
        Me.Left_Top_button.Size = New System.Drawing.Size(50, 50)
        Me.Left_Top_button.TabIndex = 5
        Me.Left_Top_button.Text = "Set here"
        Me.Left_Top_button.UseVisualStyleBackColor = True
        '
        'Right_Top_button
        '
        Me.Right_Top_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Right_Top_button.Location = New System.Drawing.Point(199, 35)
        Me.Right_Top_button.Name = "Right_Top_button"
        Me.Right_Top_button.Size = New System.Drawing.Size(50, 50)
        Me.Right_Top_button.TabIndex = 4
        Me.Right_Top_button.Text = "Set here"
        Me.Right_Top_button.UseVisualStyleBackColor = True
        '
        'Right_Bottom_button
        '
        Me.Right_Bottom_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Right_Bottom_button.Location = New System.Drawing.Point(199, 120)
        Me.Right_Bottom_button.Name = "Right_Bottom_button"
        Me.Right_Bottom_button.Size = New System.Drawing.Size(50, 50)
        Me.Right_Bottom_button.TabIndex = 2
        Me.Right_Bottom_button.Text = "Set here"
        Me.Right_Bottom_button.UseVisualStyleBackColor = True
        '
        'Left_Bottom_button
        '
        Me.Left_Bottom_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Left_Bottom_button.Location = New System.Drawing.Point(9, 120)
        Me.Left_Bottom_button.Name = "Left_Bottom_button"
        Me.Left_Bottom_button.Size = New System.Drawing.Size(50, 50)
        Me.Left_Bottom_button.TabIndex = 3
        Me.Left_Bottom_button.Text = "Set here"
        Me.Left_Bottom_button.UseVisualStyleBackColor = True
        '
        'MonitorPanel
        '
        Me.MonitorPanel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.MonitorPanel.BackColor = System.Drawing.Color.Black
        Me.MonitorPanel.Image = My.Resources.Resources.MonitorPanel
        Me.MonitorPanel.Location = New System.Drawing.Point(9, 35)
        Me.MonitorPanel.Name = "MonitorPanel"
        Me.MonitorPanel.Size = New System.Drawing.Size(240, 135)
        Me.MonitorPanel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MonitorPanel.TabIndex = 12
        Me.MonitorPanel.TabStop = False
        '
        'Startup_position_edge
        '
        Me.Startup_position_edge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Startup_position_edge.Controls.Add(Me.StartupPositionY_NumericUpDown)
        Me.Startup_position_edge.Controls.Add(Me.StartupPositionX_NumericUpDown)
        Me.Startup_position_edge.Controls.Add(Me.StartupPositionY_Label)
        Me.Startup_position_edge.Controls.Add(Me.StartupPositionX_Label)
        Me.Startup_position_edge.Location = New System.Drawing.Point(255, 35)
        Me.Startup_position_edge.Name = "Startup_position_edge"
        Me.Startup_position_edge.Size = New System.Drawing.Size(109, 135)
        Me.Startup_position_edge.TabIndex = 16
        Me.Startup_position_edge.TabStop = False
        Me.Startup_position_edge.Text = "Distance from edge (in pixel) :"
        '
        'StartupPositionY_NumericUpDown
        '
        Me.StartupPositionY_NumericUpDown.Location = New System.Drawing.Point(38, 91)
        Me.StartupPositionY_NumericUpDown.Name = "StartupPositionY_NumericUpDown"
        Me.StartupPositionY_NumericUpDown.Size = New System.Drawing.Size(60, 20)
        Me.StartupPositionY_NumericUpDown.TabIndex = 7
        Me.StartupPositionY_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StartupPositionY_NumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'StartupPositionX_NumericUpDown
        '
        Me.StartupPositionX_NumericUpDown.Location = New System.Drawing.Point(38, 54)
        Me.StartupPositionX_NumericUpDown.Name = "StartupPositionX_NumericUpDown"
        Me.StartupPositionX_NumericUpDown.Size = New System.Drawing.Size(60, 20)
        Me.StartupPositionX_NumericUpDown.TabIndex = 6
        Me.StartupPositionX_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StartupPositionX_NumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'StartupPositionY_Label
        '
        Me.StartupPositionY_Label.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.StartupPositionY_Label.Location = New System.Drawing.Point(12, 89)
        Me.StartupPositionY_Label.Name = "StartupPositionY_Label"
        Me.StartupPositionY_Label.Size = New System.Drawing.Size(20, 20)
        Me.StartupPositionY_Label.TabIndex = 15
        Me.StartupPositionY_Label.Text = "Y :"
        Me.StartupPositionY_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StartupPositionX_Label
        '
        Me.StartupPositionX_Label.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.StartupPositionX_Label.Location = New System.Drawing.Point(12, 52)
        Me.StartupPositionX_Label.Name = "StartupPositionX_Label"
        Me.StartupPositionX_Label.Size = New System.Drawing.Size(20, 20)
        Me.StartupPositionX_Label.TabIndex = 14
        Me.StartupPositionX_Label.Text = "X :"
        Me.StartupPositionX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Font_size
        '
        Me.Font_size.Controls.Add(Me.Font_SizeBar_large)
        Me.Font_size.Controls.Add(Me.Font_SizeBar_small)
        Me.Font_size.Controls.Add(Me.Font_SizeBar)
        Me.Font_size.Location = New System.Drawing.Point(12, 298)
        Me.Font_size.Name = "Font_size"
        Me.Font_size.Size = New System.Drawing.Size(370, 74)
        Me.Font_size.TabIndex = 2
        Me.Font_size.TabStop = False
        Me.Font_size.Text = "Font Size"
        '
        'Font_SizeBar_large
        '
        Me.Font_SizeBar_large.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Font_SizeBar_large.BackColor = System.Drawing.Color.Transparent
        Me.Font_SizeBar_large.Image = My.Resources.Resources.font_large_32x32
        Me.Font_SizeBar_large.ImageLocation = ""
        Me.Font_SizeBar_large.Location = New System.Drawing.Point(332, 25)
        Me.Font_SizeBar_large.Name = "Font_SizeBar_large"
        Me.Font_SizeBar_large.Size = New System.Drawing.Size(32, 32)
        Me.Font_SizeBar_large.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Font_SizeBar_large.TabIndex = 14
        Me.Font_SizeBar_large.TabStop = False
        '
        'Font_SizeBar_small
        '
        Me.Font_SizeBar_small.BackColor = System.Drawing.Color.Transparent
        Me.Font_SizeBar_small.Image = My.Resources.Resources.font_small_32x32
        Me.Font_SizeBar_small.ImageLocation = ""
        Me.Font_SizeBar_small.Location = New System.Drawing.Point(6, 25)
        Me.Font_SizeBar_small.Name = "Font_SizeBar_small"
        Me.Font_SizeBar_small.Size = New System.Drawing.Size(32, 32)
        Me.Font_SizeBar_small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Font_SizeBar_small.TabIndex = 13
        Me.Font_SizeBar_small.TabStop = False
        '
        'Font_SizeBar
        '
        Me.Font_SizeBar.LargeChange = 2
        Me.Font_SizeBar.Location = New System.Drawing.Point(44, 19)
        Me.Font_SizeBar.Maximum = 9
        Me.Font_SizeBar.Name = "Font_SizeBar"
        Me.Font_SizeBar.Size = New System.Drawing.Size(282, 45)
        Me.Font_SizeBar.TabIndex = 8
        Me.Font_SizeBar.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Startup
        '
        Me.Startup.Controls.Add(Me.StartupHide_CheckBox)
        Me.Startup.Controls.Add(Me.Startup_CheckBox)
        Me.Startup.Location = New System.Drawing.Point(12, 438)
        Me.Startup.Name = "Startup"
        Me.Startup.Size = New System.Drawing.Size(370, 74)
        Me.Startup.TabIndex = 4
        Me.Startup.TabStop = False
        Me.Startup.Text = "Automatic Startup"
        '
        'StartupHide_CheckBox
        '
        Me.StartupHide_CheckBox.AutoSize = True
        Me.StartupHide_CheckBox.Location = New System.Drawing.Point(6, 44)
        Me.StartupHide_CheckBox.Name = "StartupHide_CheckBox"
        Me.StartupHide_CheckBox.Size = New System.Drawing.Size(205, 17)
        Me.StartupHide_CheckBox.TabIndex = 11
        Me.StartupHide_CheckBox.Text = "Hide aClipboard Manager after startup"
        Me.StartupHide_CheckBox.UseVisualStyleBackColor = True
        '
        'Startup_CheckBox
        '
        Me.Startup_CheckBox.AutoSize = True
        Me.Startup_CheckBox.Checked = True
        Me.Startup_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Startup_CheckBox.Location = New System.Drawing.Point(6, 19)
        Me.Startup_CheckBox.Name = "Startup_CheckBox"
        Me.Startup_CheckBox.Size = New System.Drawing.Size(259, 17)
        Me.Startup_CheckBox.TabIndex = 10
        Me.Startup_CheckBox.Text = "Launch aClipboard Manager after Windows starts"
        Me.Startup_CheckBox.UseVisualStyleBackColor = True
        '
        'Save_Button
        '
        Me.Save_Button.Location = New System.Drawing.Point(207, 531)
        Me.Save_Button.Name = "Save_Button"
        Me.Save_Button.Size = New System.Drawing.Size(75, 23)
        Me.Save_Button.TabIndex = 0
        Me.Save_Button.Text = "Save"
        Me.Save_Button.UseVisualStyleBackColor = True
        '
        'Restore_Button
        '
        Me.Restore_Button.Location = New System.Drawing.Point(12, 531)
        Me.Restore_Button.Name = "Restore_Button"
        Me.Restore_Button.Size = New System.Drawing.Size(119, 23)
        Me.Restore_Button.TabIndex = 12
        Me.Restore_Button.Text = "Restore Default"
        Me.Restore_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(307, 531)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 13
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'BlackTheme_GroupBox
        '
        Me.BlackTheme_GroupBox.Controls.Add(Me.BlackTheme_CheckBox)
        Me.BlackTheme_GroupBox.Location = New System.Drawing.Point(12, 380)
        Me.BlackTheme_GroupBox.Name = "BlackTheme_GroupBox"
        Me.BlackTheme_GroupBox.Size = New System.Drawing.Size(370, 50)
        Me.BlackTheme_GroupBox.TabIndex = 3
        Me.BlackTheme_GroupBox.TabStop = False
        Me.BlackTheme_GroupBox.Text = "Window Theme"
        '
        'BlackTheme_CheckBox
        '
        Me.BlackTheme_CheckBox.AutoSize = True
        Me.BlackTheme_CheckBox.Location = New System.Drawing.Point(6, 20)
        Me.BlackTheme_CheckBox.Name = "BlackTheme_CheckBox"
        Me.BlackTheme_CheckBox.Size = New System.Drawing.Size(121, 17)
        Me.BlackTheme_CheckBox.TabIndex = 9
        Me.BlackTheme_CheckBox.Text = "Enable Black theme"
        Me.BlackTheme_CheckBox.UseVisualStyleBackColor = True
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 566)
        Me.Controls.Add(Me.BlackTheme_GroupBox)
        Me.Controls.Add(Me.Restore_Button)
        Me.Controls.Add(Me.Save_Button)
        Me.Controls.Add(Me.Startup)
        Me.Controls.Add(Me.Font_size)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Startup_position)
        Me.Controls.Add(Me.Startup_size)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.text_editor_icon
        Me.MaximizeBox = False
        Me.Name = "SettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings - aClipboard Manager"
        Me.Startup_size.ResumeLayout(False)
        Me.Startup_size.PerformLayout()
        CType(Me.Startup_SizeBar_large, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Startup_SizeBar_small, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Startup_SizeBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Startup_position.ResumeLayout(False)
        CType(Me.MonitorPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Startup_position_edge.ResumeLayout(False)
        CType(Me.StartupPositionY_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartupPositionX_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Font_size.ResumeLayout(False)
        Me.Font_size.PerformLayout()
        CType(Me.Font_SizeBar_large, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Font_SizeBar_small, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Font_SizeBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Startup.ResumeLayout(False)
        Me.Startup.PerformLayout()
        Me.BlackTheme_GroupBox.ResumeLayout(False)
        Me.BlackTheme_GroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Startup_size As System.Windows.Forms.GroupBox
    Friend WithEvents Startup_position As System.Windows.Forms.GroupBox
    Friend WithEvents Font_size As System.Windows.Forms.GroupBox
    Friend WithEvents Startup_SizeBar As System.Windows.Forms.TrackBar
    Friend WithEvents Startup As System.Windows.Forms.GroupBox
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Save_Button As System.Windows.Forms.Button
    Friend WithEvents Restore_Button As System.Windows.Forms.Button
    Friend WithEvents Font_SizeBar As System.Windows.Forms.TrackBar
    Friend WithEvents Startup_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Right_Bottom_button As System.Windows.Forms.Button
    Friend WithEvents Left_Bottom_button As System.Windows.Forms.Button
    Friend WithEvents Right_Top_button As System.Windows.Forms.Button
    Friend WithEvents Left_Top_button As System.Windows.Forms.Button
    Friend WithEvents MonitorPanel As System.Windows.Forms.PictureBox
    Friend WithEvents StartupHide_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BlackTheme_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BlackTheme_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Startup_position_edge As System.Windows.Forms.GroupBox
    Friend WithEvents StartupPositionY_Label As System.Windows.Forms.Label
    Friend WithEvents StartupPositionX_Label As System.Windows.Forms.Label
    Friend WithEvents StartupPositionY_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents StartupPositionX_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Startup_SizeBar_large As System.Windows.Forms.PictureBox
    Friend WithEvents Startup_SizeBar_small As System.Windows.Forms.PictureBox
    Friend WithEvents Font_SizeBar_large As PictureBox
    Friend WithEvents Font_SizeBar_small As PictureBox
End Class
