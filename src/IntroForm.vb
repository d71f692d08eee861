''' <summary>
''' Shows an interactive help window: a picture carries seven numbered hot spots, 0 to 6. Hovering
''' over a spot swaps in a highlighted picture and a hand cursor, and clicking it fills the title
''' and text boxes with that topic. The first click also starts a timer that grows the window
''' vertically around its middle, with rising speed, to a height computed at load time. An icon runs
''' a ten-frame animation through three timers that share one frame counter: a delay timer hands off
''' to a forward timer, which either stops on the last frame or hands off to a reverse timer.
''' Closing the window brings the main form back to normal state and focus.
''' </summary>
Public Class IntroForm
    ''' <summary>
    ''' Current icon frame, shared by the forward and reverse timers. Values 1 to 10 select
    ''' text_editor1 to text_editor10, and 0 or below shows the resting text_editor image. Values
    ''' above 10 select nothing, so the last shown frame stays on screen.
    ''' </summary>
    Dim animator_var As Integer = 0
    ''' <summary>
    ''' Counts ticks of Animator_starter, and at 20 the forward animation begins; nothing in this
    ''' class resets it.
    ''' </summary>
    Dim animator_starter_var As Integer = 0
    '----------------------------Variables---------------------------
    Dim circled_number_focused As Integer = -1
    ''' <summary>
    ''' Last hot spot clicked, or -1 before any click; MouseMove uses it to keep that spot
    ''' highlighted once the pointer is off every spot.
    ''' </summary>
    Dim circled_number_clicked As Integer = -1
    ''' <summary>
    ''' When True, the forward timer hands off to the reverse timer at the end, after a pause,
    ''' instead of stopping on the last frame. That hand-off clears it, and so does the pointer
    ''' entering the icon.
    ''' </summary>
    Dim auto_animation As Boolean = True
    ''' <summary>
    ''' Prepended to every help title, indenting it by four spaces.
    ''' </summary>
    Dim TitleString As String = "    "
    ''' <summary>
    ''' Prepended to every help text, so each topic starts with an empty line.
    ''' </summary>
    Dim HelpString As String = Environment.NewLine
    ''' <summary>
    ''' Captured at load; the final top is derived from them so the grown window stays centred on
    ''' its original middle.
    ''' </summary>
    Dim Form_old_top As Integer, Form_old_height As Integer
    ''' <summary>
    ''' Speed in pixels per tick, which rises by the acceleration each tick.
    ''' </summary>
    Dim Form_animtion_speed As Double, Form_animtion_acceleration As Double
    ''' <summary>
    ''' Next top and height to apply. Top is a Double, so fractional speeds add up across ticks
    ''' instead of being rounded away each time.
    ''' </summary>
    Dim Form_change_top As Double, Form_change_height As Integer, Form_new_height As Integer
    ''' <summary>
    ''' Ensures that only the first topic click starts the grow animation.
    ''' </summary>
    Dim first_circled_number_clicked As Boolean = False
    '--------------------------Submodules-------------------------------
    Private Sub Intro_move_grow_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Intro_move_grow.Tick
        ' Each tick first applies the values computed on the previous tick, so the first tick
        ' leaves the form where it was. It then speeds up, moves the top up by the speed and adds
        ' twice the speed to the height, so the bottom edge moves down by about the same amount.
        ' With FormScale 1 the speed runs 0.4, 0.8, 1.2, and the height gains CInt of 0.8, 1.6 and
        ' 2.4, which is 1, 2 and 2 pixels.
        If Intro_move_grow.Enabled = True Then
            Me.Top = CInt(Form_change_top)
            Me.Height = Form_change_height
            Form_animtion_speed += Form_animtion_acceleration
            Form_change_top -= Form_animtion_speed
            Form_change_height += CInt(Form_animtion_speed * 2)
            ' The height can overshoot the target by one step, so the form is snapped to the exact
            ' height and re-centred. With an old top of 200, an old height of 400 and a target of
            ' 620, the top becomes 200 - 110 = 90. CInt rounds halves to even, so a growth of 221
            ' gives 110.5, which rounds to 110.
            If Form_change_height >= Form_new_height Then
                Intro_move_grow.Enabled = False
                Me.Height = Form_new_height
                Me.Top = Form_old_top - CInt((Me.Height - Form_old_height) / 2)
            End If
        End If
    End Sub
    Private Sub W_IconBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_IconBox.Click
        ' Passes Customization.Web_address to Process.Start, which asks the shell to open it with
        ' the handler registered for that kind of target.
        System.Diagnostics.Process.Start(Customization.Web_address)
    End Sub

    Private Sub W_IconBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_IconBox.MouseEnter
        ' Hovering takes over from the automatic run: with auto_animation cleared, the forward
        ' timer stops on frame 10 and holds it. Forward play resumes from the current counter, so
        ' an icon caught mid-reverse turns around without jumping.
        auto_animation = False
        Animator_starter.Enabled = False
        Animator_minus.Enabled = False
        Animator_plus.Enabled = True
    End Sub

    Private Sub W_IconBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_IconBox.MouseLeave
        ' Plays the frames back from wherever the counter stands down to the resting image. While
        ' the counter is above 10, ticks change nothing until it falls to 10.
        Animator_starter.Enabled = False
        Animator_plus.Enabled = False
        Animator_minus.Enabled = True
    End Sub

    Private Sub Animator_plus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Animator_plus.Tick
        ' Advances one frame per tick; reaching 11 ends the forward run.
        animator_var += 1
        If animator_var = 1 Then
            W_IconBox.Image = My.Resources.text_editor1
        ElseIf animator_var = 2 Then
            W_IconBox.Image = My.Resources.text_editor2
        ElseIf animator_var = 3 Then
            W_IconBox.Image = My.Resources.text_editor3
        ElseIf animator_var = 4 Then
            W_IconBox.Image = My.Resources.text_editor4
        ElseIf animator_var = 5 Then
            W_IconBox.Image = My.Resources.text_editor5
        ElseIf animator_var = 6 Then
            W_IconBox.Image = My.Resources.text_editor6
        ElseIf animator_var = 7 Then
            W_IconBox.Image = My.Resources.text_editor7
        ElseIf animator_var = 8 Then
            W_IconBox.Image = My.Resources.text_editor8
        ElseIf animator_var = 9 Then
            W_IconBox.Image = My.Resources.text_editor9
        ElseIf animator_var = 10 Then
            W_IconBox.Image = My.Resources.text_editor10
        ElseIf animator_var >= 11 Then
            ' In automatic mode the counter jumps to 51. The reverse timer then spends 40 ticks,
            ' from 50 down to 11, matching no frame, which holds frame 10 as a pause. On the 41st
            ' tick it reaches 10 and plays back to the resting image.
            Animator_plus.Enabled = False
            If auto_animation = True Then
                animator_var = 51
                Animator_minus.Enabled = True
                auto_animation = False
            End If
        End If

    End Sub

    Private Sub Animator_minus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Animator_minus.Tick
        ' Steps one frame back per tick; values of 11 and above match no branch and leave the
        ' image unchanged.
        animator_var -= 1
        If animator_var = 1 Then
            W_IconBox.Image = My.Resources.text_editor1
        ElseIf animator_var = 2 Then
            W_IconBox.Image = My.Resources.text_editor2
        ElseIf animator_var = 3 Then
            W_IconBox.Image = My.Resources.text_editor3
        ElseIf animator_var = 4 Then
            W_IconBox.Image = My.Resources.text_editor4
        ElseIf animator_var = 5 Then
            W_IconBox.Image = My.Resources.text_editor5
        ElseIf animator_var = 6 Then
            W_IconBox.Image = My.Resources.text_editor6
        ElseIf animator_var = 7 Then
            W_IconBox.Image = My.Resources.text_editor7
        ElseIf animator_var = 8 Then
            W_IconBox.Image = My.Resources.text_editor8
        ElseIf animator_var = 9 Then
            W_IconBox.Image = My.Resources.text_editor9
        ElseIf animator_var = 10 Then
            W_IconBox.Image = My.Resources.text_editor10
        ElseIf animator_var <= 0 Then
            ' At zero or below, the timer stops and the resting image replaces frame 1.
            Animator_minus.Enabled = False
            W_IconBox.Image = My.Resources.text_editor
        End If

    End Sub

    Private Sub Animator_starter_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Animator_starter.Tick
        ' A delay before the first forward run: once the count reaches 20 it enables Animator_plus
        ' and switches itself off.
        animator_starter_var += 1

        If animator_starter_var >= 20 Then
            Animator_plus.Enabled = True
            Animator_starter.Enabled = False
        End If
    End Sub

    Private Sub Intro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Records the starting geometry and seeds the grow animation from it, so the first
        ' Intro_move_grow tick reapplies the current top and height. Both the acceleration and the
        ' target height (590 plus BorderHeight) scale with FormScale.
        Form_old_top = Me.Top
        Form_old_height = Me.Height
        Form_animtion_acceleration = 0.4 * Customization.FormScale
        Form_animtion_speed = 0
        Form_change_top = Form_old_top
        Form_change_height = Form_old_height
        Form_new_height = CInt(590.0 * Customization.FormScale) + Customization.BorderHeight
    End Sub

    Private Sub Do_task_after_circled_number_clicked()
        ' Only the first topic click grows the window; later clicks just change the text and
        ' replay the icon.
        If first_circled_number_clicked = False Then
            first_circled_number_clicked = True
            Intro_move_grow.Enabled = True
        End If
        ' Every click restarts the icon animation from frame 0 in automatic mode and cancels any
        ' running delay or reverse run. The icon then plays forward, pauses on frame 10 and plays
        ' back.
        auto_animation = True
        Animator_starter.Enabled = False
        Animator_minus.Enabled = False
        Animator_plus.Enabled = True
        animator_var = 0
    End Sub

    Private Sub Intro_Picture1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Intro_Picture1.Click
        ' MouseMove sets circled_number_focused to -1 whenever the pointer is off every spot, so
        ' a click anywhere else on the picture shows no topic.
        If circled_number_focused = 0 Then
            ' Each branch follows the same pattern: the title and text replace the previous topic,
            ' then the shared click handling runs.
            HelpTextTitle.Text = TitleString & "0. About aClipboard Manager"
            HelpText.Text = HelpString & "aClipboard Manager manages text clipboards in an easy way. Users do not need any practice to be comfortable with aClipboard Manager because it is an easy-to-use program. In fact, aClipboard Manager has been created for the developer's own purposes. But it is better to distribute aClipboard Manager among others so that many users can be benefited by using aClipboard Manager." & Environment.NewLine & Environment.NewLine & "Again, aClipboard Manager is a free program developed by Sam Rivers. Users can use aClipboard Manager for any purpose at free of cost."
            Do_task_after_circled_number_clicked()

            ' Recorded so MouseMove keeps this spot's highlighted picture after the pointer moves
            ' off it.
            circled_number_clicked = 0
        ElseIf circled_number_focused = 1 Then
            HelpTextTitle.Text = TitleString & "1. List Box of Copied Text Items"
            HelpText.Text = HelpString & "List Box contains text items (both plain text and rich text) which you have copied from any other Windows® applicaton after starting aClipboard Manager. List Box does not save any duplicate text items. Even if you repeatedly copy the same text with different font styles (or with a variety of font styles within one text item), the last text item will remain saved and others will be replaced eventually." & Environment.NewLine & Environment.NewLine & "To retrieve desired text item for copying, you just need to click on the item in List Box, place cursor on the other Windows® applicaton and simply press Ctrl + V."
            Do_task_after_circled_number_clicked()

            circled_number_clicked = 1
        ElseIf circled_number_focused = 2 Then
            HelpTextTitle.Text = TitleString & "2. Text Box for Instant Copying"
            HelpText.Text = HelpString & "The main purpose of Text Box is to copy slightly edited text from List Box text item instantly. To do this, you just need to click on the item in List Box, place cursor on Text Box, edit text, place cursor on the other Windows® applicaton and simply press Ctrl + V. Thus you do not need to select all text in Text Box and press Ctrl + C to copy edited text; This step is really unnecessary." & Environment.NewLine & Environment.NewLine & "If you edit text in Text Box and paste edited text on the other Windows® applicaton, your original text item in List Box will be replaced with edited text. If you need to save the both text items (original and edited text), use Copy Button (Click circled number 3 for more info)." & Environment.NewLine & Environment.NewLine & "Note that when you use Text Box, font style info (if any in the text item) will be removed and the edited text in Text Box will turn into a plain text from a rich text. So do not use Text Box if you really need to preserve font style info of the edited text in Text Box. In this case, click the text item (which you want to edit) in List Box, paste it to the other Windows® applicaton and edit it from that application."
            Do_task_after_circled_number_clicked()

            circled_number_clicked = 2
        ElseIf circled_number_focused = 3 Then
            HelpTextTitle.Text = TitleString & "3. Copy Button to Add Edited Text Item to List Box"
            HelpText.Text = HelpString & "Copy Button only appears when you edit text in Text Box. Click Copy Button if you need to save edited text (from Text Box) in List Box. Copy Button is useful if you need to use further both the edited text in Text Box and the original text in List Box. Copy Button adds a new edited text item from Text Box to List Box."
            Do_task_after_circled_number_clicked()

            circled_number_clicked = 3
        ElseIf circled_number_focused = 4 Then
            HelpTextTitle.Text = TitleString & "4. Clear Button to Clear All Text Items of List Box"
            HelpText.Text = HelpString & "Clear Button only appears when List Box contains at least one text item. Use Clear Button to clear all text items of List Box. If you need to remove an individual text item from List Box, use Delete key on your keyboard." & Environment.NewLine & Environment.NewLine & "Removing an individual text item from List Box is very useful when you do not need all of the text items in List Box. Select an unnecessary text item in List Box and press Delete key. Thus you can free up List Box and increase the usability of aClipboard Manager." & Environment.NewLine & Environment.NewLine & "Clear Button is also very useful when you do different work with your computer. For example, suppose you are a computer programmer. You have done C++ programming for a while. Now you want to do some other stuff such as Python programming or .NET® programming. Then you can use Clear Button after C++ programming."
            Do_task_after_circled_number_clicked()

            circled_number_clicked = 4
        ElseIf circled_number_focused = 5 Then
            HelpTextTitle.Text = TitleString & "5. Settings Button to Customize aClipboard Manager"
            HelpText.Text = HelpString & "Click Settings Button to customize aClipboard Manager according to your own preference. aClipboard Manager Settings contains useful options such as startup window size, startup window position, font size, window theme and automatic startup. You can also restore original factory settings if you need."
            Do_task_after_circled_number_clicked()

            circled_number_clicked = 5
        ElseIf circled_number_focused = 6 Then
            HelpTextTitle.Text = TitleString & "6. Support Button for Updates and Feedback"
            HelpText.Text = HelpString & "Click Support Button to easily get updates right from the developer's website. You can also send feedback or report issues of aClipboard Manager. Introductory manual is also available under aClipboard Manager Support."
            Do_task_after_circled_number_clicked()

            circled_number_clicked = 6
        End If
    End Sub

    Private Sub Intro_Picture1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Intro_Picture1.MouseMove
        ' Each spot is a 23 by 23 pixel square with both ends inclusive (17 to 39 is 23 values),
        ' in the picture's own unscaled coordinates. The squares do not overlap, so the order of
        ' the tests does not matter.
        If 17 <= e.X And e.X <= 39 And 4 <= e.Y And e.Y <= 26 Then
            Intro_Picture1.Image = My.Resources.Intro_Picture1_0
            Intro_Picture1.Cursor = Cursors.Hand
            circled_number_focused = 0

        ElseIf 176 <= e.X And e.X <= 198 And 97 <= e.Y And e.Y <= 119 Then
            Intro_Picture1.Image = My.Resources.Intro_Picture1_1
            Intro_Picture1.Cursor = Cursors.Hand
            circled_number_focused = 1

        ElseIf 146 <= e.X And e.X <= 168 And 39 <= e.Y And e.Y <= 61 Then
            Intro_Picture1.Image = My.Resources.Intro_Picture1_2
            Intro_Picture1.Cursor = Cursors.Hand
            circled_number_focused = 2

        ElseIf 183 <= e.X And e.X <= 205 And 52 <= e.Y And e.Y <= 74 Then
            Intro_Picture1.Image = My.Resources.Intro_Picture1_3
            Intro_Picture1.Cursor = Cursors.Hand
            circled_number_focused = 3

        ElseIf 115 <= e.X And e.X <= 137 And 242 <= e.Y And e.Y <= 264 Then
            Intro_Picture1.Image = My.Resources.Intro_Picture1_4
            Intro_Picture1.Cursor = Cursors.Hand
            circled_number_focused = 4

        ElseIf 183 <= e.X And e.X <= 205 And 242 <= e.Y And e.Y <= 264 Then
            Intro_Picture1.Image = My.Resources.Intro_Picture1_5
            Intro_Picture1.Cursor = Cursors.Hand
            circled_number_focused = 5

        ElseIf 52 <= e.X And e.X <= 74 And 242 <= e.Y And e.Y <= 264 Then
            Intro_Picture1.Image = My.Resources.Intro_Picture1_6
            Intro_Picture1.Cursor = Cursors.Hand
            circled_number_focused = 6

        Else
            ' Off every spot, the picture falls back to the clicked spot's highlight, or to the
            ' plain picture if nothing has been clicked yet.
            If circled_number_clicked = 0 Then
                Intro_Picture1.Image = My.Resources.Intro_Picture1_0
            ElseIf circled_number_clicked = 1 Then
                Intro_Picture1.Image = My.Resources.Intro_Picture1_1
            ElseIf circled_number_clicked = 2 Then
                Intro_Picture1.Image = My.Resources.Intro_Picture1_2
            ElseIf circled_number_clicked = 3 Then
                Intro_Picture1.Image = My.Resources.Intro_Picture1_3
            ElseIf circled_number_clicked = 4 Then
                Intro_Picture1.Image = My.Resources.Intro_Picture1_4
            ElseIf circled_number_clicked = 5 Then
                Intro_Picture1.Image = My.Resources.Intro_Picture1_5
            ElseIf circled_number_clicked = 6 Then
                Intro_Picture1.Image = My.Resources.Intro_Picture1_6
            Else
                Intro_Picture1.Image = My.Resources.Intro_Picture1_None
            End If
            Intro_Picture1.Cursor = Cursors.Default
            circled_number_focused = -1
        End If
    End Sub

    Private Sub IntroForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Setting Normal brings the main form out of a minimized or maximized state before
        ' Activate gives it focus.
        My.Forms.MainForm.WindowState = FormWindowState.Normal
        My.Forms.MainForm.Activate()
    End Sub
End Class
