<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ClipboardList = New System.Windows.Forms.ListBox
        Me.ClipboardRefresh_timer = New System.Windows.Forms.Timer(Me.components)
        Me.TextEdit = New System.Windows.Forms.TextBox
        Me.System_tray_icon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Clear_button = New System.Windows.Forms.PictureBox
        Me.Copy_button = New System.Windows.Forms.PictureBox
        Me.Support_button = New System.Windows.Forms.PictureBox
        Me.Settings_button = New System.Windows.Forms.PictureBox
        CType(Me.Clear_button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Copy_button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Support_button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Settings_button, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClipboardList
        '
        Me.ClipboardList.Enabled = False
        Me.ClipboardList.FormattingEnabled = True
        Me.ClipboardList.IntegralHeight = False
        Me.ClipboardList.Location = New System.Drawing.Point(0, 54)
        Me.ClipboardList.Name = "ClipboardList"
        Me.ClipboardList.Size = New System.Drawing.Size(160, 148)
        Me.ClipboardList.TabIndex = 0
        Me.ClipboardList.TabStop = False
        '
        'ClipboardRefresh_timer
        '
        Me.ClipboardRefresh_timer.Interval = 1000
        '
        'TextEdit
        '
        Me.TextEdit.Enabled = False
        Me.TextEdit.Location = New System.Drawing.Point(0, 0)
        Me.TextEdit.Multiline = True
        Me.TextEdit.Name = "TextEdit"
        Me.TextEdit.Size = New System.Drawing.Size(128, 48)
        Me.TextEdit.TabIndex = 1
        Me.TextEdit.TabStop = False
        '
        'System_tray_icon
        '
        Me.System_tray_icon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.System_tray_icon.Icon = My.Resources.Resources.text_editor_icon
        Me.System_tray_icon.Text = "aClipboard Manager"
        Me.System_tray_icon.Visible = True
        '
        'Clear_button
        '
        Me.Clear_button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Clear_button.BackColor = System.Drawing.Color.Transparent
        Me.Clear_button.Image = My.Resources.Resources.bin_32x32
        Me.Clear_button.ImageLocation = ""
        Me.Clear_button.Location = New System.Drawing.Point(64, 208)
        Me.Clear_button.Name = "Clear_button"
        Me.Clear_button.Size = New System.Drawing.Size(32, 32)
        Me.Clear_button.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Clear_button.TabIndex = 4
        Me.Clear_button.TabStop = False
        Me.Clear_button.Visible = False
        '
        'Copy_button
        '
        Me.Copy_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Copy_button.BackColor = System.Drawing.Color.Transparent
        Me.Copy_button.Image = My.Resources.Resources.copy_32x32
        Me.Copy_button.ImageLocation = ""
        Me.Copy_button.Location = New System.Drawing.Point(128, 16)
        Me.Copy_button.Name = "Copy_button"
        Me.Copy_button.Size = New System.Drawing.Size(32, 32)
        Me.Copy_button.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Copy_button.TabIndex = 3
        Me.Copy_button.TabStop = False
        Me.Copy_button.Visible = False
        '
        'Support_button
        '
        Me.Support_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Support_button.BackColor = System.Drawing.Color.Transparent
        Me.Support_button.Image = My.Resources.Resources.info_32x32
        Me.Support_button.ImageLocation = ""
        Me.Support_button.Location = New System.Drawing.Point(0, 208)
        Me.Support_button.Name = "Support_button"
        Me.Support_button.Size = New System.Drawing.Size(32, 32)
        Me.Support_button.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Support_button.TabIndex = 2
        Me.Support_button.TabStop = False
        '
        'Settings_button
        '
        Me.Settings_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Settings_button.BackColor = System.Drawing.Color.Transparent
        Me.Settings_button.Image = My.Resources.Resources.settings_32x32
        Me.Settings_button.ImageLocation = ""
        Me.Settings_button.Location = New System.Drawing.Point(128, 208)
        Me.Settings_button.Name = "Settings_button"
        Me.Settings_button.Size = New System.Drawing.Size(32, 32)
        Me.Settings_button.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Settings_button.TabIndex = 1
        Me.Settings_button.TabStop = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(160, 240)
        Me.Controls.Add(Me.Clear_button)
        Me.Controls.Add(Me.Copy_button)
        Me.Controls.Add(Me.TextEdit)
        Me.Controls.Add(Me.Support_button)
        Me.Controls.Add(Me.Settings_button)
        Me.Controls.Add(Me.ClipboardList)
        Me.Icon = My.Resources.Resources.text_editor_icon
        Me.Location = New System.Drawing.Point(-3000, -3000)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "aC.M"
        Me.TopMost = True
        CType(Me.Clear_button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Copy_button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Support_button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Settings_button, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClipboardList As System.Windows.Forms.ListBox
    Friend WithEvents Settings_button As System.Windows.Forms.PictureBox
    Friend WithEvents Support_button As System.Windows.Forms.PictureBox
    Friend WithEvents ClipboardRefresh_timer As System.Windows.Forms.Timer
    Friend WithEvents TextEdit As System.Windows.Forms.TextBox
    Friend WithEvents Copy_button As System.Windows.Forms.PictureBox
    Friend WithEvents Clear_button As System.Windows.Forms.PictureBox
    Friend WithEvents System_tray_icon As System.Windows.Forms.NotifyIcon

End Class
