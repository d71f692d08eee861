''' <summary>
''' Form for settings
''' </summary>
Public Class SettingsForm
    ' shortcut path for automatic startup
    Private ShortcutPath As String = My.Computer.FileSystem.SpecialDirectories.Programs.ToString() & "\Startup\" & My.Application.Info.Title & ".lnk"
    ' variables used to save variables for resorting settings changes
    Private form_width As Integer, form_height As Integer, form_left As Integer, form_top As Integer, form_black_theme As Boolean, form_font As Integer
    ''' <summary>
    ''' FormClosing undoes every live preview unless this is True. Save and Restore set it just
    ''' before Me.Close, because Close raises FormClosing right away.
    ''' </summary>
    Private Settings_saved As Boolean = False ' boolean for test if settings are correctly saved
    ''' <summary>
    ''' ValueChanged also fires when a value is set in code. This flag stays False until
    ''' Settings_Load ends, so the edge boxes cannot move MainForm while the form is still loading.
    ''' </summary>
    Private Settings_loaded As Boolean = False ' boolean for test if settings are correctly loaded (needed in the definition of box for the boundaries/borders)

#Region "FORM LOAD, SAVE AND CLOSE"

    ''' <summary>
    ''' form loading (data proper loading from storage)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before the snapshot below, so that form_black_theme and form_font record
        ' the stored values rather than the designer defaults.
        Get_data_from_storage() ' get data from storage

        ' temporary save of variables (before changes by the user) to permit sort of the window changes in case of cancel
        form_width = MainForm.Width
        ' The five values below are what FormClosing puts back when the dialog ends without
        ' saving.
        form_height = MainForm.Height
        form_left = MainForm.Left
        form_top = MainForm.Top
        form_black_theme = BlackTheme_CheckBox.Checked
        form_font = Font_SizeBar.Value

        ' disable automatic startup if needed
        If Not System.IO.File.Exists(ShortcutPath) Then
            ' The designer checks this box. The shortcut file, not a setting, decides whether
            ' launch at startup is on.
            Startup_CheckBox.Checked = False
        End If

        ' retrieve second automatic startup option
        StartupHide_CheckBox.Checked = My.Settings.StartupHide

        ' Settings are loaded
        Settings_loaded = True
    End Sub

    ''' <summary>
    ''' save button actions
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Save_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Save_Button.Click
        ' save new size
        My.Settings.Startup_size = Startup_SizeBar.Value
        ' save new position
        If Not Right_Bottom_button.Enabled Then
            ' Exactly one corner button is disabled after a corner click. Both flags False mean
            ' the right bottom corner.
            My.Settings.Startup_pos_left = False
            My.Settings.Startup_pos_top = False
        ElseIf Not Left_Bottom_button.Enabled Then
            My.Settings.Startup_pos_left = True
            My.Settings.Startup_pos_top = False
        ElseIf Not Right_Top_button.Enabled Then
            My.Settings.Startup_pos_left = False
            My.Settings.Startup_pos_top = True
        Else
            ' This branch also covers the case where no corner button is disabled.
            My.Settings.Startup_pos_left = True
            My.Settings.Startup_pos_top = True
        End If
        ' Save aClipboard Manager position distance from screen edge
        My.Settings.Startup_pos_edge_X = Convert.ToInt32(StartupPositionX_NumericUpDown.Value)
        ' The boxes keep the NumericUpDown defaults (range 0 to 100, no decimals), so the stored
        ' distance is a whole number from 0 to 100.
        My.Settings.Startup_pos_edge_Y = Convert.ToInt32(StartupPositionY_NumericUpDown.Value)
        ' save black theme option
        My.Settings.BlackTheme = BlackTheme_CheckBox.Checked
        ' save font size
        My.Settings.Font_size = Font_SizeBar.Value
        ' delete automatic startup if needed
        If System.IO.File.Exists(ShortcutPath) Then
            ' Deleting first lets an unchecked box remove launch at startup. A checked box then
            ' rewrites the shortcut to point at the current exe location.
            System.IO.File.Delete(ShortcutPath)
        End If
        ' add automatic startup if needed
        If Startup_CheckBox.Checked = True Then
            Add_shortcut()
        End If
        ' add second automatic startup option
        My.Settings.StartupHide = StartupHide_CheckBox.Checked
        ' save settings
        My.Settings.Save()
        ' actualize data
        Refresh_form()
        ' Settings have been saved
        Settings_saved = True
        ' close the form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restoration of original factory settings
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Restore_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Restore_Button.Click
        ' warning message before action
        Dim response As DialogResult = MessageBox.Show("Original factory settings will be restored. Are you sure?", _
            "Restore Default", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' Button2 makes No the default, so pressing Enter does not wipe the settings.
        If response = DialogResult.Yes Then
            ' reset settings
            My.Settings.Reset()
            ' save settings
            My.Settings.Save()
            ' Data retrieval
            Get_data_from_storage()
            ' delete automatic startup if needed
            If System.IO.File.Exists(ShortcutPath) Then
                ' Restore always removes the shortcut, so the defaults leave launch at startup off
                ' whatever Startup_CheckBox shows.
                System.IO.File.Delete(ShortcutPath)
            End If
            ' actualize data
            Refresh_form()
            ' Settings have been saved
            Settings_saved = True
            ' close the form
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sort all changes made if settings are not saved (click cancel, click Set data/black theme/screen position/window size button or close windows with alt+F4)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SettingsForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel, Alt+F4 and the title bar close button all arrive here with Settings_saved False.
        If Settings_saved = False Then
            MainForm.Width = form_width
            MainForm.Height = form_height
            MainForm.Left = form_left
            MainForm.Top = form_top
            ' Each control is set back before the same refresh call its live preview makes after a
            ' change.
            Refresh_form_element()
            BlackTheme_CheckBox.Checked = form_black_theme
            Refresh_form_theme()
            ' Setting Value in code does not raise Scroll, so the font refresh has to be called
            ' directly.
            Font_SizeBar.Value = form_font
            Refresh_form_font()
        End If
        ' MainForm gets focus back on both the saved path and the cancelled path.
        MainForm.Activate()
    End Sub

#End Region

#Region "AUTOMATIC STARTUP"

    ''' <summary>
    ''' Addition of a shortcut for automatic startup
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Add_shortcut()
        ' The shell object and myShortcut are late bound. The path points into the Startup folder
        ' under the Start Menu Programs folder.
        Dim myShell As Object, myShortcut
        myShell = CreateObject("WScript.Shell")
        myShortcut = myShell.CreateShortcut(ShortcutPath)
        ' FriendlyName of the default domain is the exe file name, so the target is the running
        ' exe. ExpandEnvironmentStrings only changes %NAME% tokens.
        myShortcut.TargetPath = myShell.ExpandEnvironmentStrings(Application.StartupPath & "\" & AppDomain.CurrentDomain.FriendlyName)
        myShortcut.WorkingDirectory = myShell.ExpandEnvironmentStrings(Application.StartupPath)
        myShortcut.Description = My.Application.Info.Description
        ' If a shortcut already exists at this path, Save overwrites it.
        myShortcut.Save()
    End Sub

#End Region

#Region "ACTIONS: FONT SIZE, WINDOW SIZE AND POSITION, WINDOW THEME"

#Region "WINDOW SCREEN POSITION AND DISTANCES"

    ''' <summary>
    ''' reset all buttons of aClipboard Manager screen position
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Enable_all_position()
        ' After this, each corner click disables only its own button. Save_Button_Click reads the
        ' disabled button as the chosen corner.
        Right_Bottom_button.Enabled = True
        Left_Bottom_button.Enabled = True
        Right_Top_button.Enabled = True
        Left_Top_button.Enabled = True
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize position (Right Bottom), position distance (right and bottom) and store value action
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Right_Bottom_button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Right_Bottom_button.Click
        ' reset all buttons of aClipboard Manager screen position
        Enable_all_position()
        ' disable this button as this new state is active
        Right_Bottom_button.Enabled = False
        ' Refresh form screen position and position distance
        Refresh_form_position()
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize position (Left Bottom), position distance (left and bottom)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Left_Bottom_button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Left_Bottom_button.Click
        ' reset all buttons of aClipboard Manager screen position
        Enable_all_position()
        ' disable this button as this new state is active
        Left_Bottom_button.Enabled = False
        ' Refresh form screen position and position distance
        Refresh_form_position()
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize position (Right Top), position distance (right and top)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Right_Top_button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Right_Top_button.Click
        ' reset all buttons of aClipboard Manager screen position
        Enable_all_position()
        ' disable this button as this new state is active
        Right_Top_button.Enabled = False
        ' Refresh form screen position and position distance
        Refresh_form_position()
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize position (Left Top), position distance (left and top)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Left_Top_button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Left_Top_button.Click
        ' reset all buttons of aClipboard Manager screen position
        Enable_all_position()
        ' disable this button as this new state is active
        Left_Top_button.Enabled = False
        ' Refresh form screen position and position distance
        Refresh_form_position()
    End Sub

    ''' <summary>
    ''' refresh screen position and position distance on changes on distance position X numeric updown
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartupPositionX_NumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StartupPositionX_NumericUpDown.ValueChanged
        ' Without this guard, setting the value during loading would move MainForm before the
        ' snapshot could be restored.
        If Settings_loaded Then ' do the actual refresh only after settings are loaded (so, after form load)
            ' Refresh form screen position and position distance
            Refresh_form_position()
        End If
    End Sub

    ''' <summary>
    ''' refresh screen position and position distance on changes on distance position Y numeric updown
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartupPositionY_NumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StartupPositionY_NumericUpDown.ValueChanged
        If Settings_loaded Then ' do the actual refresh only after settings are loaded (so, after form load)
            ' Refresh form screen position and position distance
            Refresh_form_position()
        End If
    End Sub

    ''' <summary>
    ''' refresh screen position and position distance on keyup
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartupPositionX_NumericUpDown_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles StartupPositionX_NumericUpDown.KeyUp
        ' Refresh form screen position and position distance
        Refresh_form_position()
    End Sub

    ''' <summary>
    ''' refresh screen position and position distance on keyup
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartupPositionY_NumericUpDown_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles StartupPositionY_NumericUpDown.KeyUp
        ' Refresh form screen position and position distance
        Refresh_form_position()
    End Sub

#End Region

#Region "WINDOW SIZE"

    ''' <summary>
    ''' Refresh screen to actualize window size
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Startup_SizeBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles Startup_SizeBar.Scroll
        ' Refresh form screen size
        Refresh_form_SizePosition()
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize window size (large)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Startup_SizeBar_large_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Startup_SizeBar_large.Click
        ' Setting Value in code does not raise Scroll, so the refresh is called here. Maximum is
        ' 9.
        Startup_SizeBar.Value = Startup_SizeBar.Maximum
        ' Refresh form screen size
        Refresh_form_SizePosition()
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize window size (small)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Startup_SizeBar_small_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Startup_SizeBar_small.Click
        ' Minimum is 0. Scroll does not fire, so the refresh is called here.
        Startup_SizeBar.Value = Startup_SizeBar.Minimum
        ' Refresh form screen size
        Refresh_form_SizePosition()
    End Sub

#End Region

#Region "FONT SIZE"

    ''' <summary>
    ''' Refresh screen to actualize font size
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Font_SizeBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles Font_SizeBar.Scroll
        ' Refresh form font size
        Refresh_form_font()
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize font size (large)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Font_SizeBar_large_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Font_SizeBar_large.Click
        ' Setting Value in code does not raise Scroll, so the refresh is called here.
        Font_SizeBar.Value = Font_SizeBar.Maximum
        ' Refresh form font size
        Refresh_form_font()
    End Sub

    ''' <summary>
    ''' Refresh screen to actualize font size (small)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Font_SizeBar_small_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Font_SizeBar_small.Click
        ' Setting Value in code does not raise Scroll, so the refresh is called here.
        Font_SizeBar.Value = Font_SizeBar.Minimum
        ' Refresh form font size
        Refresh_form_font()
    End Sub

#End Region

#Region "BLACK THEME"

    ''' <summary>
    ''' Refresh screen to actualize window theme
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BlackTheme_CheckBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BlackTheme_CheckBox.Click
        ' Refresh form window theme
        Refresh_form_theme()
    End Sub

#End Region

#End Region

#Region "BUTTON CANCEL AND MOUSE HOVER EFFECTS"

    ''' <summary>
    ''' close the form (and so cancel it)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        ' Settings_saved is still False here, so FormClosing reverts every previewed change.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each icon shows its selected image while the pointer is over it and its normal image after
    ''' the pointer leaves.
    ''' </summary>
    Private Sub Startup_SizeBar_large_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Startup_SizeBar_large.MouseEnter
        Startup_SizeBar_large.Image = My.Resources.window_large_selected_32x32
    End Sub
    Private Sub Startup_SizeBar_large_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Startup_SizeBar_large.MouseLeave
        Startup_SizeBar_large.Image = My.Resources.window_large_32x32
    End Sub

    Private Sub Startup_SizeBar_small_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Startup_SizeBar_small.MouseEnter
        Startup_SizeBar_small.Image = My.Resources.window_small_selected_32x32
    End Sub
    Private Sub Startup_SizeBar_small_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Startup_SizeBar_small.MouseLeave
        Startup_SizeBar_small.Image = My.Resources.window_small_32x32
    End Sub

    Private Sub Font_SizeBar_large_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Font_SizeBar_large.MouseEnter
        Font_SizeBar_large.Image = My.Resources.font_large_selected_32x32
    End Sub
    Private Sub Font_SizeBar_large_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Font_SizeBar_large.MouseLeave
        Font_SizeBar_large.Image = My.Resources.font_large_32x32
    End Sub

    Private Sub Font_SizeBar_small_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Font_SizeBar_small.MouseEnter
        Font_SizeBar_small.Image = My.Resources.font_small_selected_32x32
    End Sub
    Private Sub Font_SizeBar_small_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Font_SizeBar_small.MouseLeave
        Font_SizeBar_small.Image = My.Resources.font_small_32x32
    End Sub

#End Region

End Class
