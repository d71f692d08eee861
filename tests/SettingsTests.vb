Imports aClipboard_Manager
Imports aClipboard_Manager.My

''' <summary>
''' Changes are made through SettingsForm's private handlers. Each test checks their live effect on
''' MainForm and what MySettings.Default holds after Reload.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' The dark theme's back colour, expected on MainForm and its list.
    ''' </summary>
    Private Shared ReadOnly Black As Color = Color.FromArgb(30, 30, 30)

    Private Shared Function ShortcutPath(ByVal settings As SettingsForm) As String
        ' Reads the private ShortcutPath field, where the launch-at-startup shortcut file goes.
        Return CStr(GetPrivate(settings, "ShortcutPath"))
    End Function

    <Fact>
    Public Sub Changes_preview_live_and_Save_keeps_them()
        Run(Sub()
                ' Another window is activated first, so the test can check after Save that
                ' MainForm becomes active again.
                Dim another = ActivateAnother()
                Dim settings = OpenSettings()
                Dim scale = Customization.FormScale
                settings.Startup_SizeBar.Value = 3
                CallPrivate(settings, "Startup_SizeBar_Scroll")
                ' Size step 3 gives 160 + 20 × 3 = 220 by 240 + 30 × 3 = 330, times FormScale.
                Assert.Equal(New Size(CInt(220 * scale), CInt(330 * scale)), Main.ClientSize)
                ' The large button jumps to step 9: 160 + 180 = 340 by 240 + 270 = 510.
                CallPrivate(settings, "Startup_SizeBar_large_Click")
                Assert.Equal(New Size(CInt(340 * scale), CInt(510 * scale)), Main.ClientSize)
                ' Left_Top places the window at the edges; changing X to 20 moves it at once,
                ' keeping Y at 5.
                CallPrivate(settings, "Left_Top_button_Click")
                settings.StartupPositionX_NumericUpDown.Value = 20
                Assert.Equal(New Point(20, 5), Main.Location)
                settings.Font_SizeBar.Value = 4
                CallPrivate(settings, "Font_SizeBar_Scroll")
                ' Font step 4 gives the list 8 + 4 = 12 points and the editor 8 + 4 \ 2 = 10.
                Assert.Equal({12.0F, 10.0F}, {Main.ClipboardList.Font.Size, Main.TextEdit.Font.Size})
                settings.BlackTheme_CheckBox.Checked = True
                CallPrivate(settings, "BlackTheme_CheckBox_Click")
                Assert.Equal(Black, Main.BackColor)
                Assert.Equal(Black, Main.ClipboardList.BackColor)
                settings.StartupHide_CheckBox.Checked = True
                ' Save disposes the form, returns activation to MainForm and stores each previewed
                ' value.
                CallPrivate(settings, "Save_Button_Click")

                Assert.True(settings.IsDisposed)
                Assert.True(MainIsActiveAgain())
                another.Dispose()
                ' Reload reads back size step 9, left and top, edges 20 and 5, font step 4, dark
                ' theme and hide at startup.
                MySettings.Default.Reload()
                With MySettings.Default
                    Assert.Equal(New Object() {9, True, True, 20, 5, 4, True, True},
                                 New Object() {.Startup_size, .Startup_pos_left, .Startup_pos_top, .Startup_pos_edge_X, .Startup_pos_edge_Y, .Font_size, .BlackTheme, .StartupHide})
                End With
                Assert.Equal(Black, Main.BackColor)
                ' OpenSettings resets every setting and refreshes MainForm, so later tests start
                ' from defaults.
                OpenSettings().Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_puts_the_window_back_and_stores_nothing()
        Run(Sub()
                Dim settings = OpenSettings()
                ' Rectangle is a structure, so this keeps the window's place and size from before
                ' the preview.
                Dim before = Main.Bounds
                CallPrivate(settings, "Startup_SizeBar_large_Click")
                CallPrivate(settings, "Right_Top_button_Click")
                CallPrivate(settings, "Font_SizeBar_large_Click")
                settings.BlackTheme_CheckBox.Checked = True
                CallPrivate(settings, "BlackTheme_CheckBox_Click")
                ' Cancel undoes each preview: the bounds, the default theme and the 8-point list
                ' font come back.
                CallPrivate(settings, "Cancel_Button_Click")

                Assert.Equal(before, Main.Bounds)
                Assert.NotEqual(Black, Main.BackColor)
                Assert.Equal(8.0F, Main.ClipboardList.Font.Size)
                ' Nothing was stored, so the values reload as OpenSettings' Reset left them: 0, 0,
                ' False, False.
                MySettings.Default.Reload()
                Assert.Equal(New Object() {0, 0, False, False}, New Object() {MySettings.Default.Startup_size, MySettings.Default.Font_size, MySettings.Default.BlackTheme, MySettings.Default.Startup_pos_top})
            End Sub)
    End Sub

    <Fact>
    Public Sub Restore_Default_asks_first_then_resets_everything()
        Run(Sub()
                Dim settings = OpenSettings()
                settings.Font_SizeBar.Value = 6
                settings.BlackTheme_CheckBox.Checked = True
                settings.Startup_CheckBox.Checked = True
                ' Saving with launch at startup on writes the shortcut, so Restore can be shown to
                ' remove it.
                CallPrivate(settings, "Save_Button_Click")
                ' Save disposed the old form, so My.Forms hands out a new default instance that
                ' must be shown again.
                settings = MyProject.Forms.SettingsForm
                settings.Show()
                Dim shortcut = ShortcutPath(settings)
                Assert.True(IO.File.Exists(shortcut))

                ' The answering timer is armed before the call, because the confirmation box
                ' blocks until a button is pressed. "No" keeps the form open and font step 6.
                AnswerMessageBox("No")
                CallPrivate(settings, "Restore_Button_Click")
                Assert.False(settings.IsDisposed)
                Assert.Equal(6, MySettings.Default.Font_size)

                ' "Yes" closes the form, deletes the shortcut and stores defaults: font step 0, no
                ' theme, edge X 5. MainForm reverts to the 8-point list.
                AnswerMessageBox("Yes")
                CallPrivate(settings, "Restore_Button_Click")
                Assert.True(settings.IsDisposed)
                Assert.False(IO.File.Exists(shortcut))
                MySettings.Default.Reload()
                Assert.Equal(New Object() {0, False, 5}, New Object() {MySettings.Default.Font_size, MySettings.Default.BlackTheme, MySettings.Default.Startup_pos_edge_X})
                Assert.NotEqual(Black, Main.BackColor)
                Assert.Equal(8.0F, Main.ClipboardList.Font.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub Launch_at_startup_writes_and_removes_the_shortcut()
        Run(Sub()
                Dim settings = OpenSettings()
                Dim shortcut = ShortcutPath(settings)
                Assert.False(settings.Startup_CheckBox.Checked)
                settings.Startup_CheckBox.Checked = True
                CallPrivate(settings, "Save_Button_Click")
                ' WScriptShortcut.Save writes one Key=value line per property, so the target line
                ' can be matched: the program folder joined with the running file's name.
                Assert.Contains("TargetPath=" & System.Windows.Forms.Application.StartupPath & "\" & AppDomain.CurrentDomain.FriendlyName, IO.File.ReadAllLines(shortcut))

                settings = MyProject.Forms.SettingsForm
                settings.Show()
                ' A new form opens with the box checked after the save.
                Assert.True(settings.Startup_CheckBox.Checked)
                settings.Startup_CheckBox.Checked = False
                CallPrivate(settings, "Save_Button_Click")
                ' Unchecking and saving deletes the file, and the next form opens unchecked.
                Assert.False(IO.File.Exists(shortcut))
                settings = MyProject.Forms.SettingsForm
                settings.Show()
                Assert.False(settings.Startup_CheckBox.Checked)
                settings.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Each_size_step_and_corner_places_the_window()
        Run(Sub()
                Dim settings = OpenSettings()
                Dim scale = Customization.FormScale
                For n = 0 To 9
                    settings.Startup_SizeBar.Value = n
                    CallPrivate(settings, "Startup_SizeBar_Scroll")
                    ' Step n gives (160 + 20n) by (240 + 30n) before scaling, e.g. 160 × 240 at
                    ' step 0 and 340 × 510 at step 9.
                    Assert.Equal(New Size(CInt((160 + 20 * n) * scale), CInt((240 + 30 * n) * scale)), Main.ClientSize)
                Next
                settings.StartupPositionX_NumericUpDown.Value = 10
                settings.StartupPositionY_NumericUpDown.Value = 30
                Dim area = Screen.PrimaryScreen.WorkingArea
                Dim corners = {"Right_Bottom", "Left_Bottom", "Right_Top", "Left_Top"}
                ' Right and bottom subtract the window's outer size and the edge from the working
                ' area's width or height; left and top use the edge alone. So Left_Top with edges
                ' 10 and 30 gives (10, 30).
                Dim expected = {New Point(area.Width - Main.Width - 10, area.Height - Main.Height - 30), New Point(10, area.Height - Main.Height - 30),
                                New Point(area.Width - Main.Width - 10, 30), New Point(10, 30)}
                For i = 0 To 3
                    ' Handler names are built from the corners array, so its order must match the
                    ' expected points.
                    CallPrivate(settings, corners(i) & "_button_Click")
                    Assert.Equal(expected(i), Main.Location)
                Next
                settings.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Each_font_step_sizes_the_list_and_the_editor()
        Run(Sub()
                Dim settings = OpenSettings()
                For n = 0 To 9
                    settings.Font_SizeBar.Value = n
                    CallPrivate(settings, "Font_SizeBar_Scroll")
                    ' The list grows one point per step to step 8 and two at step 9, the editor
                    ' one point per two steps. Step 9 gives 8 + 8 + 1 = 17 and 8 + 4 = 12; step 3
                    ' gives 11 and 9.
                    Assert.Equal({8.0F + Math.Min(n, 8) + If(n = 9, 1, 0), 8.0F + n \ 2}, {Main.ClipboardList.Font.Size, Main.TextEdit.Font.Size})
                Next
                settings.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Hide_after_startup_starts_in_the_tray()
        ' Written on the new thread and read after OnNewThread returns, which joins it.
        Dim seen As Boolean() = Nothing
        OnNewThread(Sub()
                        ' Set before the form is made, so the new MainForm starts with hide at
                        ' startup on.
                        MySettings.Default.StartupHide = True
                        Dim form = MyProject.Forms.MainForm
                        form.Show()
                        PumpUntil(Function() Not form.Visible)
                        ' Hidden means the window is invisible while its tray icon stays visible;
                        ' a tray click must show it.
                        Dim hidden = Not form.Visible And form.System_tray_icon.Visible
                        CallPrivate(form, "System_tray_icon_Click")
                        seen = {hidden, form.Visible}
                        form.Dispose()
                        ' Turned off again so later forms start shown.
                        MySettings.Default.StartupHide = False
                    End Sub)
        Assert.Equal({True, True}, seen)
    End Sub
End Class
