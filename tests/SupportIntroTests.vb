Imports aClipboard_Manager
Imports aClipboard_Manager.My

Public Class SupportIntroTests
    ''' <summary>
    ''' Calls the tick handler directly until the timer disables itself. The 1000-call cap ends an
    ''' animation that never stops, so the next assertion can fail.
    ''' </summary>
    Private Shared Sub TickUntilStopped(ByVal form As Form, ByVal timer As Timer, ByVal handler As String)
        For i = 1 To 1000
            If Not timer.Enabled Then Exit For
            CallPrivate(form, handler)
        Next
    End Sub

    <Fact>
    Public Sub Support_window_shows_the_program_and_its_links()
        Run(Sub()
                ' Another window is made active first, so closing Support can be shown to
                ' reactivate MainForm.
                Dim another = ActivateAnother()
                CallPrivate(Main, "Support_button_Click")
                Dim support = MyProject.Forms.SupportForm
                Assert.Equal("aClipboard Manager", support.TitleLabel.Text)
                Assert.Equal("Version 1.0", support.VersionLabel.Text)

                ' The handler is given Nothing for its event arguments; clicking is expected to
                ' put the link's address on the clipboard.
                CallPrivate(support, "Email_link_LinkClicked", support.Email_link, Nothing)
                Assert.Equal("support@clipboardtool.example", Clipboard.GetText())

                ' Entering the icon starts Animator_plus, whose ticks step to the last frame;
                ' leaving runs Animator_minus back to the first. Colour compares each image's
                ' top-left pixel.
                CallPrivate(support, "IconBox_MouseEnter")
                TickUntilStopped(support, support.Animator_plus, "Animator_plus_Tick")
                Assert.Equal(Colour(aClipboard_Manager.My.Resources.text_editor10), Colour(support.IconBox.Image))
                CallPrivate(support, "IconBox_MouseLeave")
                TickUntilStopped(support, support.Animator_minus, "Animator_minus_Tick")
                Assert.Equal(Colour(aClipboard_Manager.My.Resources.text_editor), Colour(support.IconBox.Image))

                ' The Intro button opens the introduction; Close disposes Support and activation
                ' returns to MainForm.
                CallPrivate(support, "Intro_button_Click")
                Assert.True(MyProject.Forms.IntroForm.Visible)
                MyProject.Forms.IntroForm.Close()
                CallPrivate(support, "Close_button_Click")
                Assert.True(support.IsDisposed)
                Assert.True(MainIsActiveAgain())
                another.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub Introduction_shows_each_topic_and_grows_once()
        Run(Sub()
                Dim another = ActivateAnother()
                Dim intro = MyProject.Forms.IntroForm
                intro.Show()
                ' The vertical middle before growing; the grow animation must keep it within one
                ' pixel.
                Dim centre = intro.Top + intro.Height / 2
                ' Hovering at (150, 45) gives the hand cursor and the highlighted picture; a click
                ' opens topic 2 and starts Intro_move_grow.
                CallPrivate(intro, "Intro_Picture1_MouseMove", intro.Intro_Picture1, New MouseEventArgs(MouseButtons.None, 0, 150, 45, 0))
                Assert.Equal(Cursors.Hand, intro.Intro_Picture1.Cursor)
                Assert.Equal(Colour(aClipboard_Manager.My.Resources.Intro_Picture1_2), Colour(intro.Intro_Picture1.Image))
                CallPrivate(intro, "Intro_Picture1_Click")
                Assert.StartsWith("    2. Text Box", intro.HelpTextTitle.Text)
                Assert.True(intro.Intro_move_grow.Enabled)

                TickUntilStopped(intro, intro.Intro_move_grow, "Intro_move_grow_Tick")
                ' Growing ends at 590 scaled pixels plus the border height, e.g. 885 plus the
                ' border at FormScale 1.5.
                Assert.Equal(CInt(590 * Customization.FormScale) + Customization.BorderHeight, intro.Height)
                Assert.InRange(intro.Top + intro.Height / 2, centre - 1, centre + 1)

                ' Off any spot the cursor is the default, and the picture and topic stay as they
                ' were, even after a click.
                CallPrivate(intro, "Intro_Picture1_MouseMove", intro.Intro_Picture1, New MouseEventArgs(MouseButtons.None, 0, 100, 150, 0))
                Assert.Equal(Cursors.Default, intro.Intro_Picture1.Cursor)
                Assert.Equal(Colour(aClipboard_Manager.My.Resources.Intro_Picture1_2), Colour(intro.Intro_Picture1.Image))
                CallPrivate(intro, "Intro_Picture1_Click")
                Assert.StartsWith("    2. Text Box", intro.HelpTextTitle.Text)
                ' The spot at (28, 15) opens topic 0 with Intro_move_grow left off after the
                ' window has grown.
                CallPrivate(intro, "Intro_Picture1_MouseMove", intro.Intro_Picture1, New MouseEventArgs(MouseButtons.None, 0, 28, 15, 0))
                CallPrivate(intro, "Intro_Picture1_Click")
                Assert.StartsWith("    0. About", intro.HelpTextTitle.Text)
                Assert.False(intro.Intro_move_grow.Enabled)
                intro.Close()
                ' Closing the introduction returns activation to MainForm.
                Assert.True(MainIsActiveAgain())
                another.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub Each_numbered_spot_shows_its_topic()
        Run(Sub()
                Dim intro = MyProject.Forms.IntroForm
                intro.Show()
                ' Each point is one numbered spot, its index being the topic; the title must start
                ' with four spaces, the number and a dot.
                Dim spots = {New Point(28, 15), New Point(187, 108), New Point(157, 50), New Point(194, 63), New Point(126, 253), New Point(194, 253), New Point(63, 253)}
                For topic = 0 To 6
                    CallPrivate(intro, "Intro_Picture1_MouseMove", intro.Intro_Picture1, New MouseEventArgs(MouseButtons.None, 0, spots(topic).X, spots(topic).Y, 0))
                    CallPrivate(intro, "Intro_Picture1_Click")
                    Assert.StartsWith("    " & topic & ". ", intro.HelpTextTitle.Text)
                Next
                intro.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Introduction_icon_plays_forward_then_back_and_closing_restores_the_main_window()
        Run(Sub()
                Dim intro = MyProject.Forms.IntroForm
                intro.Show()
                ' Animator_starter runs first and leads to Animator_plus; when the forward run
                ' ends, Animator_minus is already enabled, so the icon plays back.
                TickUntilStopped(intro, intro.Animator_starter, "Animator_starter_Tick")
                TickUntilStopped(intro, intro.Animator_plus, "Animator_plus_Tick")
                Assert.Equal(Colour(aClipboard_Manager.My.Resources.text_editor10), Colour(intro.W_IconBox.Image))
                Assert.True(intro.Animator_minus.Enabled)
                TickUntilStopped(intro, intro.Animator_minus, "Animator_minus_Tick")
                Assert.Equal(Colour(aClipboard_Manager.My.Resources.text_editor), Colour(intro.W_IconBox.Image))

                ' Closing the introduction while MainForm is minimized restores it to Normal; it
                ' becomes visible once messages are pumped.
                Main.WindowState = FormWindowState.Minimized
                intro.Close()
                Assert.Equal(FormWindowState.Normal, Main.WindowState)
                PumpUntil(Function() Main.Visible)
            End Sub)
    End Sub
End Class
