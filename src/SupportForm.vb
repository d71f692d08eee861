''' <summary>
''' Shows the application's title and version, opens a configured web address from either the link
''' or the icon, copies the e-mail link's text to the clipboard, and can bring up the intro form.
''' Hovering the icon plays a frame animation through two timers that share one counter. Entering
''' runs the forward timer and leaving runs the backward one, so the animation reverses from
''' whatever frame it had reached. Closing the form activates the main form.
''' </summary>
Public Class SupportForm
    ''' <summary>
    ''' Frame counter shared by both timers: 1 to 10 select text_editor1 to text_editor10, and 0 or
    ''' below means the base image. The forward timer stops once the counter passes 10.
    ''' </summary>
    Dim animator_var As Integer = 0

    Private Sub IconBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconBox.MouseEnter
        ' The other timer is switched off first so that only one timer moves the counter at a
        ' time.
        Animator_minus.Enabled = False
        Animator_plus.Enabled = True
    End Sub

    Private Sub IconBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconBox.MouseLeave
        Animator_plus.Enabled = False
        Animator_minus.Enabled = True
    End Sub

    Private Sub Support_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitleLabel.Text = My.Application.Info.Title
        VersionLabel.Text = "Version " & My.Application.Info.Version.Major.ToString + "." & My.Application.Info.Version.Minor.ToString
        Dim Tip3 As New ToolTip
        Tip3.SetToolTip(Me.WebLink, Customization.Web_tooltip)
        ' With ShowAlways set, the tip appears even when this form is not the active window.
        Tip3.ShowAlways = True

        Dim Tip1 As New ToolTip
        Tip1.SetToolTip(Me.Email_link, "Copy to clipboard")
        Tip1.ShowAlways = True
    End Sub

    Private Sub WebLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebLink.LinkClicked
        System.Diagnostics.Process.Start(Customization.Web_address)
    End Sub

    Private Sub IconBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconBox.Click
        System.Diagnostics.Process.Start(Customization.Web_address)
    End Sub

    Private Sub Email_link_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Email_link.LinkClicked
        ' The clipboard gets the link's displayed text, so that text must be the address itself.
        Clipboard.SetText(Email_link.Text)
    End Sub

    Private Sub Intro_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intro_button.Click
        My.Forms.IntroForm.Show()
        ' Setting Normal after Show restores the form if it was minimized, and Focus then brings
        ' it forward.
        My.Forms.IntroForm.WindowState = FormWindowState.Normal
        My.Forms.IntroForm.Focus()
    End Sub

    Private Sub Animator_plus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Animator_plus.Tick
        ' The counter is raised before it is tested, so the first tick from 0 shows frame 1.
        animator_var += 1
        If animator_var = 1 Then
            IconBox.Image = My.Resources.text_editor1
        ElseIf animator_var = 2 Then
            IconBox.Image = My.Resources.text_editor2
        ElseIf animator_var = 3 Then
            IconBox.Image = My.Resources.text_editor3
        ElseIf animator_var = 4 Then
            IconBox.Image = My.Resources.text_editor4
        ElseIf animator_var = 5 Then
            IconBox.Image = My.Resources.text_editor5
        ElseIf animator_var = 6 Then
            IconBox.Image = My.Resources.text_editor6
        ElseIf animator_var = 7 Then
            IconBox.Image = My.Resources.text_editor7
        ElseIf animator_var = 8 Then
            IconBox.Image = My.Resources.text_editor8
        ElseIf animator_var = 9 Then
            IconBox.Image = My.Resources.text_editor9
        ElseIf animator_var = 10 Then
            IconBox.Image = My.Resources.text_editor10
        ElseIf animator_var >= 11 Then
            ' The counter stays at 11 or above here. Leaving the icon then makes the first
            ' backward tick show frame 10.
            Animator_plus.Enabled = False
        End If

    End Sub

    Private Sub Animator_minus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Animator_minus.Tick
        ' Above 10, a tick changes no image. For example, the counter drops from 12 to 11 and then
        ' shows frame 10 on the next tick.
        animator_var -= 1
        If animator_var = 1 Then
            IconBox.Image = My.Resources.text_editor1
        ElseIf animator_var = 2 Then
            IconBox.Image = My.Resources.text_editor2
        ElseIf animator_var = 3 Then
            IconBox.Image = My.Resources.text_editor3
        ElseIf animator_var = 4 Then
            IconBox.Image = My.Resources.text_editor4
        ElseIf animator_var = 5 Then
            IconBox.Image = My.Resources.text_editor5
        ElseIf animator_var = 6 Then
            IconBox.Image = My.Resources.text_editor6
        ElseIf animator_var = 7 Then
            IconBox.Image = My.Resources.text_editor7
        ElseIf animator_var = 8 Then
            IconBox.Image = My.Resources.text_editor8
        ElseIf animator_var = 9 Then
            IconBox.Image = My.Resources.text_editor9
        ElseIf animator_var = 10 Then
            IconBox.Image = My.Resources.text_editor10
        ElseIf animator_var <= 0 Then
            Animator_minus.Enabled = False
            IconBox.Image = My.Resources.text_editor
        End If
    End Sub

    Private Sub Close_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_button.Click
        Me.Close()
    End Sub

    Private Sub SupportForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Focus returns to the main form when this dialog closes.
        My.Forms.MainForm.Activate()
    End Sub
End Class
