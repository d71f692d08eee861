''' <summary>
''' Keeps a history of clipboard text in a visible list and a parallel hidden list, polls the
''' clipboard on a timer, and lets the user pick, edit, delete or clear items. ClipboardList shows
''' plain text, while HiddenList holds, at the same index, either that plain text or the RTF
''' captured with it, and both selections are kept in step so an item can be put back with both
''' formats. Clipboard_get fills the three ClipboardText fields, and the timer then calls through
''' RefreshClipboard, which points at Add_First_Clipboard while the list is empty and at
''' Add_Other_Clipboard afterwards. Polling stops while the form, list or editor has focus, and the
''' wait cursor doubles as a busy flag that the tick handler checks.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' Parameterless delegate type, so the timer can call whichever add routine fits the current
    ''' list state.
    ''' </summary>
    Private Delegate Sub Pointer()
    ''' <summary>
    ''' Set only after the duplicate-process check passes; Shown and MainForm_LostFocus do nothing
    ''' until it is true.
    ''' </summary>
    Private Single_Instance As Boolean = False
    ''' <summary>
    ''' True while the form sits hidden in the tray; Resize, the tray click and Shown read it to
    ''' choose between hiding and restoring.
    ''' </summary>
    Private MainForm_Minimized As Boolean = True
    ''' <summary>
    ''' Shown in the editor and as the single list entry when there is no history; it is never added
    ''' to HiddenList.
    ''' </summary>
    Private BlankText As String = "<No clipboard found>"
    ''' <summary>
    ''' Never placed on the form. Item i holds the RTF or plain text behind ClipboardList item i, so
    ''' both lists must keep the same count and selected index.
    ''' </summary>
    Private HiddenList As New ListBox
    Private RefreshClipboard As Pointer
    ''' <summary>
    ''' Scratch index reused by the scans, the delete handler and IsProcessRunning; its value is not
    ''' kept between calls.
    ''' </summary>
    Private index_A As Integer
    Private index_B As Integer
    ''' <summary>
    ''' Last clipboard read. ClipboardTextRTF is only rewritten when RTF is present, so it is
    ''' meaningful only while ClipboardTextTypePlain is False.
    ''' </summary>
    Private ClipboardTextPlain As String
    Private ClipboardTextRTF As String
    Private ClipboardTextTypePlain As Boolean
    ''' <summary>
    ''' Passed to Clipboard.SetDataObject: a failed write is retried twice, 5000 ms apart.
    ''' </summary>
    Private ClipboardSet_retryTimes As Integer = 2
    Private ClipboardSet_delay As Integer = 5000
    ''' <summary>
    ''' The tray tooltip is prefix + count + suffix, so three items give "&lt;assembly name&gt; - 3
    ''' item(s)"; "No" takes the count's place when the list is empty.
    ''' </summary>
    Private notification_tooltip_prefix As String = My.Application.Info.AssemblyName & " - "
    Private notification_tooltip_count_none As String = "No"
    Private notification_tooltip_suffix As String = " item(s)"

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The name is the executable's file name without extension, which is the form
        ' Process.GetProcessesByName matches.
        If IsProcessRunning(IO.Path.GetFileNameWithoutExtension(AppDomain.CurrentDomain.FriendlyName)) Then
            WindowState = FormWindowState.Minimized
            ' The icon is hidden before End so no tray icon is left behind by the exiting copy.
            System_tray_icon.Visible = False
            MessageBox.Show("aClipboard Manager is already running." & _
                            Environment.NewLine & _
                            "Please check your system tray." & _
                            Environment.NewLine & _
                            "Or, if you think that it is a bug, please report it to Bravira Mibelio.", _
                            "Already Running - aClipboard Manager", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End
        End If

        Single_Instance = True

        GetDPI()

        'Main form
        Dim DoTipSettings_button As New ToolTip
        DoTipSettings_button.SetToolTip(Settings_button, "Settings")
        DoTipSettings_button.ShowAlways = True

        Dim DoTipSupport_button As New ToolTip
        DoTipSupport_button.SetToolTip(Support_button, "Support")
        DoTipSupport_button.ShowAlways = True

        Dim DoTipClipboardList As New ToolTip
        DoTipClipboardList.SetToolTip(ClipboardList, "Select the text item for copying." & Environment.NewLine & _
                                      "To delete the selected text item, press Delete key.")
        ' The list tooltip waits 3 s and stays 15 s because its text runs to two lines.
        DoTipClipboardList.InitialDelay = 3000
        DoTipClipboardList.AutoPopDelay = 15000

        Dim DoTipTextEdit As New ToolTip
        DoTipTextEdit.InitialDelay = 3000
        DoTipTextEdit.SetToolTip(TextEdit, "Edited text is sent to clipboard instantly")
        DoTipTextEdit.AutoPopDelay = 3000

        Dim DoTipCopy_button As New ToolTip
        DoTipCopy_button.SetToolTip(Copy_button, "Add edited text to the list")
        DoTipCopy_button.ShowAlways = True

        Dim DoTipClear_button As New ToolTip
        DoTipClear_button.SetToolTip(Clear_button, "Clear the list")
        DoTipClear_button.ShowAlways = True


        'Other functions
        Clipboard_get()
        ' Text on the clipboard at start becomes item 0 at once. Otherwise the placeholder is
        ' shown and the delegate stays on Add_First_Clipboard, so the first text seen later
        ' becomes item 0.
        If ClipboardTextPlain <> "" Then
            Add_First_Clipboard()
        Else
            TextEdit.Text = BlankText
            ClipboardList.Items.Add(BlankText)
            RefreshClipboard = AddressOf Add_First_Clipboard

            System_tray_icon.Text = notification_tooltip_prefix & notification_tooltip_count_none & notification_tooltip_suffix
        End If
        ' Polling starts only after the list and delegate are in a consistent state.
        ClipboardRefresh_timer.Enabled = True
    End Sub

    Private Sub MainForm_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        If Single_Instance Then
            ' With StartupHide the form goes straight to the tray; otherwise it is shown and
            ' filled.
            If My.Settings.StartupHide Then
                WindowState = FormWindowState.Minimized
                Me.Hide()
                MainForm_Minimized = True
            Else
                Me.Focus()
                Collect_border_data()
                Get_data_from_storage()
                Refresh_form()
                MainForm_Minimized = False
            End If
            If My.Settings.FirstTimeStartup Then
                ' The flag is saved before the intro opens, so the intro appears on first run
                ' only.
                My.Settings.FirstTimeStartup = False
                My.Settings.Save()

                ' TopMost is set briefly to bring the intro in front, then cleared so it does not
                ' stay above other windows.
                IntroForm.TopMost = True
                IntroForm.Visible = True
                IntroForm.Focus()
                IntroForm.TopMost = False
            End If
        End If
    End Sub

    Private Sub MainForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        System_tray_icon.Visible = False
    End Sub

    ''' <summary>
    ''' While visible, any state other than Normal (minimized or maximized) sends the form to the
    ''' tray; resizes while hidden are ignored.
    ''' </summary>
    Private Sub MainForm_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        If MainForm_Minimized = False Then
            Refresh_form_element()
            If WindowState <> FormWindowState.Normal Then MainForm_hide()
        End If
    End Sub

    ''' <summary>
    ''' The child forms are closed along with the hide, so none stays open while the main form is in
    ''' the tray.
    ''' </summary>
    Private Sub MainForm_hide()
        Me.Hide()
        SettingsForm.Close()
        SupportForm.Close()
        IntroForm.Close()
        MainForm_Minimized = True
    End Sub

    Private Sub System_tray_icon_Click(sender As Object, e As System.EventArgs) Handles System_tray_icon.Click
        ' A tray click toggles: hide when shown, restore and reload when hidden.
        If MainForm_Minimized = False Then
            WindowState = FormWindowState.Minimized
            MainForm_hide()
        Else
            Me.Show()
            WindowState = FormWindowState.Normal
            Me.Focus()
            Collect_border_data()
            Get_data_from_storage()
            Refresh_form()

            MainForm_Minimized = False
        End If
    End Sub

    Private Sub TextEdit_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit.GotFocus
        ' Polling stops while editing, so a clipboard change cannot overwrite text being typed.
        ClipboardRefresh_timer.Enabled = False
    End Sub

    ''' <summary>
    ''' Commits an edit when focus leaves the editor for anything but the list. Example: list
    ''' ["a","b","c"] with "c" selected, edited to "a": the scan finds "a" at 0 ≠ 2 and removes it
    ''' from both lists; since 0 &lt; 2 the selection moves to 1, the old "c", which is then
    ''' overwritten, giving ["b","a"].
    ''' </summary>
    Private Sub TextEdit_LostFocus(sender As System.Object, e As System.EventArgs) Handles TextEdit.LostFocus
        Copy_button.Visible = False

        If ClipboardList.Focused = False Then
            SetBusy()
            If TextEdit.Text <> "" Then
                'Clipboard management section
                Clipboard.SetDataObject((New DataObject(TextEdit.Text)), True, ClipboardSet_retryTimes, ClipboardSet_delay)
                index_B = ClipboardList.SelectedIndex
                index_A = 0
                For Each TheString As String In ClipboardList.Items
                    ' Only the first equal entry other than the selected one is removed; leaving
                    ' the loop right away also avoids enumerating a collection that was just
                    ' changed.
                    If TheString = TextEdit.Text And index_A <> index_B Then
                        ClipboardList.Items.RemoveAt(index_A)
                        HiddenList.Items.RemoveAt(index_A)
                        If index_A < index_B Then
                            HiddenList.SelectedIndex = index_B - 1
                            ClipboardList.SelectedIndex = index_B - 1
                        Else
                            HiddenList.SelectedIndex = index_B
                            ClipboardList.SelectedIndex = index_B
                        End If

                        System_tray_icon.Text = notification_tooltip_prefix & HiddenList.Items.Count.ToString & notification_tooltip_suffix
                        Exit For
                    Else
                        index_A += 1
                    End If
                Next

                ' The hidden entry becomes plain text, so any RTF captured for it is dropped.
                HiddenList.Items(HiddenList.SelectedIndex) = TextEdit.Text

                'GUI List refresh
                ClipboardList.Items(ClipboardList.SelectedIndex) = ""
                ClipboardList.Items(ClipboardList.SelectedIndex) = TextEdit.Text
            Else
                ' An emptied editor is reverted to the selected item instead of storing an empty
                ' entry.
                TextEdit.Text = ClipboardList.SelectedItem.ToString()
            End If
            SetFree()

            ' Focusing the list fires its GotFocus, which turns polling off, so the timer is
            ' turned back on afterwards.
            ClipboardList.Focus()
            ClipboardRefresh_timer.Enabled = True
        End If
    End Sub

    Private Sub TextEdit_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextEdit.TextChanged
        ' Only typing shows the Copy button; text set by code while the editor lacks focus does
        ' not.
        If TextEdit.Focused Then Copy_button.Visible = True
    End Sub

    Private Sub MainForm_GotFocus(sender As Object, e As System.EventArgs) Handles MyBase.GotFocus
        ClipboardRefresh_timer.Enabled = False
    End Sub

    Private Sub MainForm_LostFocus(sender As Object, e As System.EventArgs) Handles MyBase.LostFocus
        ' Polling resumes only when neither the list nor the editor holds focus and start-up has
        ' passed the single-instance check.
        If ((ClipboardList.Focused = False) And (TextEdit.Focused = False)) And Single_Instance Then
            ClipboardRefresh_timer.Enabled = True
        End If
    End Sub

    Private Sub ClipboardList_GotFocus(sender As System.Object, e As System.EventArgs) Handles ClipboardList.GotFocus
        ClipboardRefresh_timer.Enabled = False
    End Sub

    Private Sub ClipboardList_LostFocus(sender As Object, e As System.EventArgs) Handles ClipboardList.LostFocus
        If TextEdit.Focused = False Then ClipboardRefresh_timer.Enabled = True
    End Sub

    Private Sub SetBusy()
        ' The wait cursor also marks the form busy; the timer tick skips its work while it is
        ' shown.
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Private Sub SetFree()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads plain text, which is empty when the clipboard holds none, and records whether RTF is
    ''' also present.
    ''' </summary>
    Private Sub Clipboard_get()
        SetBusy()
        ClipboardTextPlain = Clipboard.GetText()
        If Clipboard.ContainsText(TextDataFormat.Rtf) Then
            ClipboardTextRTF = Clipboard.GetText(TextDataFormat.Rtf)
            ClipboardTextTypePlain = False
        Else
            ClipboardTextTypePlain = True
        End If
        SetFree()
    End Sub

    ''' <summary>
    ''' Puts the selected item back with the hidden entry under the RTF format and the list text as
    ''' a string. HiddenList must already share ClipboardList's selection, which
    ''' Refresh_individual_clipboard_item sets first.
    ''' </summary>
    Private Sub Clipboard_set()
        TextEdit.Text = ClipboardList.SelectedItem.ToString()
        Dim CompleteData As New DataObject
        CompleteData.SetData(DataFormats.Rtf, HiddenList.SelectedItem.ToString())
        CompleteData.SetData(ClipboardList.SelectedItem.ToString())
        Clipboard.SetDataObject(CompleteData, True, ClipboardSet_retryTimes, ClipboardSet_delay)
    End Sub

    Private Sub ClipboardList_MouseUp(sender As Object, e As System.EventArgs) Handles ClipboardList.MouseUp
        Refresh_individual_clipboard_item()
    End Sub

    ''' <summary>
    ''' HiddenList is not cleared here: this routine is reached only at load or after
    ''' All_clear_visualize, when it is already empty, and only the placeholder has to go.
    ''' </summary>
    Private Sub Add_First_Clipboard()
        SetBusy()
        ClipboardList.Items.Clear()
        If ClipboardTextTypePlain Then
            HiddenList.Items.Add(ClipboardTextPlain)
        Else
            HiddenList.Items.Add(ClipboardTextRTF)
        End If
        HiddenList.SelectedIndex = 0
        TextEdit.Text = ClipboardTextPlain
        ClipboardList.Items.Add(ClipboardTextPlain)
        ClipboardList.SelectedIndex = 0

        TextEdit.Enabled = True
        ClipboardList.Enabled = True
        Clear_button.Visible = True

        ' From now on each new capture goes through the duplicate-aware path.
        RefreshClipboard = AddressOf Add_Other_Clipboard

        System_tray_icon.Text = notification_tooltip_prefix & "1" & notification_tooltip_suffix
        SetFree()
    End Sub

    Private Sub Add_Other_Clipboard()
        SetBusy()
        ' Clipboard text equal to the editor is the selected item or the form's own write; only
        ' its RTF is refreshed, and no entry is added.
        If TextEdit.Text = ClipboardTextPlain Then
            'if a text item exists in RTF format, but edited item in "TextEdit" is selected / copied, RTF should be replaced
            If ClipboardTextTypePlain = False Then HiddenList.Items(HiddenList.SelectedIndex) = ClipboardTextRTF
        Else
            Clipboard_add_without_duplicate()
        End If
        SetFree()
    End Sub

    Private Sub ClipboardRefresh_timer_Tick(sender As Object, e As System.EventArgs) Handles ClipboardRefresh_timer.Tick
        ' A tick is skipped while another routine holds the wait cursor.
        If ClipboardRefresh_timer.Enabled And Me.Cursor = Cursors.Default Then
            Clipboard_get()
            ' Empty clipboard text leaves the list unchanged.
            If ClipboardTextPlain <> "" Then RefreshClipboard()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Linear scan for the clipboard text. On a match, the existing entry is reselected and its RTF
    ''' refreshed, and nothing is added; otherwise the text is appended. Example: list ["a","b"],
    ''' clipboard "b" selects index 1; clipboard "c" becomes index 2, and the tooltip reads "3
    ''' item(s)".
    ''' </summary>
    Private Sub Clipboard_add_without_duplicate()
        SetBusy()
        index_A = 0
        For Each TheString As String In ClipboardList.Items
            If TheString = ClipboardTextPlain Then
                If ClipboardTextTypePlain = False Then HiddenList.Items(index_A) = ClipboardTextRTF
                HiddenList.SelectedIndex = index_A
                TextEdit.Text = ClipboardTextPlain
                ClipboardList.SelectedIndex = index_A
                SetFree()
                Exit Sub
            Else
                index_A += 1
            End If
        Next

        If ClipboardTextTypePlain Then
            HiddenList.Items.Add(ClipboardTextPlain)
        Else
            HiddenList.Items.Add(ClipboardTextRTF)
        End If
        HiddenList.SelectedIndex = HiddenList.Items.Count - 1
        TextEdit.Text = ClipboardTextPlain
        ClipboardList.Items.Add(ClipboardTextPlain)
        ClipboardList.SelectedIndex = ClipboardList.Items.Count - 1

        System_tray_icon.Text = notification_tooltip_prefix & HiddenList.Items.Count.ToString & notification_tooltip_suffix
        SetFree()
    End Sub

    Private Sub Refresh_individual_clipboard_item()
        SetBusy()
        ' Syncs the hidden selection before Clipboard_set reads it.
        HiddenList.SelectedIndex = ClipboardList.SelectedIndex
        Clipboard_set()
        Copy_button.Visible = False
        SetFree()
    End Sub

    ''' <summary>
    ''' Delete removes the selected item from both lists, keeping the same index, or moving up one
    ''' when the last item goes; for example, with 3 items, deleting index 2 selects index 1. Up and
    ''' Down move one step and copy the new item to the clipboard.
    ''' </summary>
    Private Sub ClipboardList_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ClipboardList.KeyUp
        If e.KeyCode = Keys.Delete Then
            SetBusy()
            ' Not the last item, so the next entry slides into the same index.
            If ClipboardList.SelectedIndex < ClipboardList.Items.Count - 1 Then
                index_A = ClipboardList.SelectedIndex
                ClipboardList.Items.RemoveAt(ClipboardList.SelectedIndex)
                HiddenList.Items.RemoveAt(HiddenList.SelectedIndex)
                ClipboardList.SelectedIndex = index_A
                Refresh_individual_clipboard_item()

                System_tray_icon.Text = notification_tooltip_prefix & HiddenList.Items.Count.ToString & notification_tooltip_suffix
            ElseIf ClipboardList.Items.Count > 1 Then
                index_A = ClipboardList.SelectedIndex - 1
                ClipboardList.Items.RemoveAt(ClipboardList.SelectedIndex)
                HiddenList.Items.RemoveAt(HiddenList.SelectedIndex)
                ClipboardList.SelectedIndex = index_A
                Refresh_individual_clipboard_item()

                System_tray_icon.Text = notification_tooltip_prefix & HiddenList.Items.Count.ToString & notification_tooltip_suffix
            Else
                ' Deleting the only item clears everything.
                All_clear_visualize()
            End If
            SetFree()
        ElseIf e.KeyCode = Keys.Up And 0 < ClipboardList.SelectedIndex Then
            ClipboardList.SelectedIndex -= 1
            Refresh_individual_clipboard_item()
        ElseIf e.KeyCode = Keys.Down And ClipboardList.SelectedIndex < ClipboardList.Items.Count - 1 Then
            ClipboardList.SelectedIndex += 1
            Refresh_individual_clipboard_item()
        End If
    End Sub

    Private Sub ClipboardList_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ClipboardList.KeyDown
        ' Marking KeyDown handled keeps the list's own key handling from also moving the
        ' selection, so KeyUp moves it exactly once.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Writes the edited text to the clipboard and then files it as if it had just been captured.
    ''' </summary>
    Private Sub Copy_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copy_button.Click
        SetBusy()
        Copy_button.Visible = False
        If TextEdit.Text <> "" Then
            Clipboard.SetDataObject((New DataObject(TextEdit.Text)), True, ClipboardSet_retryTimes, ClipboardSet_delay)
            ' The edited text takes the place of the clipboard text, as plain text, so that the
            ' duplicate check and the add use it and no earlier RTF.
            ClipboardTextPlain = TextEdit.Text
            ClipboardTextTypePlain = True
            Clipboard_add_without_duplicate()
        Else
            ' An empty edit is reverted rather than added.
            TextEdit.Text = ClipboardList.SelectedItem.ToString()
        End If
        SetFree()
    End Sub

    ''' <summary>
    ''' Disables the controls, empties both lists, shows the placeholder, empties the clipboard with
    ''' a blank DataObject and points the delegate back at Add_First_Clipboard.
    ''' </summary>
    Private Sub All_clear_visualize()
        SetBusy()
        ClipboardList.Enabled = False
        TextEdit.Enabled = False
        Copy_button.Visible = False
        Clear_button.Visible = False
        TextEdit.Text = BlankText
        ClipboardList.Items.Clear()
        HiddenList.Items.Clear()
        ClipboardList.Items.Add(BlankText)
        Clipboard.SetDataObject((New DataObject), True, ClipboardSet_retryTimes, ClipboardSet_delay)

        RefreshClipboard = AddressOf Add_First_Clipboard

        System_tray_icon.Text = notification_tooltip_prefix & notification_tooltip_count_none & notification_tooltip_suffix
        SetFree()
    End Sub

    Private Sub Clear_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_button.Click
        All_clear_visualize()
    End Sub

    Private Sub Settings_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Settings_button.Click
        ' Shows the form, or restores it if it was minimized, and brings it forward.
        SettingsForm.Show()
        SettingsForm.WindowState = FormWindowState.Normal
        SettingsForm.Focus()
    End Sub

    Private Sub Support_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Support_button.Click
        SupportForm.Show()
        SupportForm.WindowState = FormWindowState.Normal
        SupportForm.Focus()
    End Sub

    ''' <summary>
    ''' Counts processes with the given name, this one included, and returns True on reaching a
    ''' second. The count starts from index_A, which is still 0 when Load calls this first.
    ''' </summary>
    Private Function IsProcessRunning(ByVal name As String) As Boolean
        For Each clsProcess As Process In Process.GetProcessesByName(name)
            If clsProcess.ProcessName.Equals(name) = True Then
                index_A += 1
                If index_A > 1 Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    Private Sub Settings_button_MouseEnter(sender As Object, e As System.EventArgs) Handles Settings_button.MouseEnter
        ' Each button swaps to its "selected" image on hover and back on leave.
        Settings_button.Image = My.Resources.settings_selected_32x32
    End Sub

    Private Sub Settings_button_MouseLeave(sender As Object, e As System.EventArgs) Handles Settings_button.MouseLeave
        Settings_button.Image = My.Resources.settings_32x32
    End Sub

    Private Sub Support_button_MouseEnter(sender As Object, e As System.EventArgs) Handles Support_button.MouseEnter
        Support_button.Image = My.Resources.info_selected_32x32
    End Sub

    Private Sub Support_button_MouseLeave(sender As Object, e As System.EventArgs) Handles Support_button.MouseLeave
        Support_button.Image = My.Resources.info_32x32
    End Sub

    Private Sub Copy_button_MouseEnter(sender As Object, e As System.EventArgs) Handles Copy_button.MouseEnter
        Copy_button.Image = My.Resources.copy_selected_32x32
    End Sub

    Private Sub Copy_button_MouseLeave(sender As Object, e As System.EventArgs) Handles Copy_button.MouseLeave
        Copy_button.Image = My.Resources.copy_32x32
    End Sub

    Private Sub Clear_button_MouseEnter(sender As Object, e As System.EventArgs) Handles Clear_button.MouseEnter
        Clear_button.Image = My.Resources.bin_selected_32x32
    End Sub

    Private Sub Clear_button_MouseLeave(sender As Object, e As System.EventArgs) Handles Clear_button.MouseLeave
        Clear_button.Image = My.Resources.bin_32x32
    End Sub
End Class
