Imports aClipboard_Manager
Imports aClipboard_Manager.My

''' <summary>
''' Each test runs on the shared form thread through Run and starts from StartWith's cleared list.
''' It then calls MainForm's private handlers directly and checks the list, the editor, the
''' clipboard and the tray text.
''' </summary>
Public Class MainFormTests
    Private Shared Function Hidden() As ListBox
        ' Reads the private HiddenList beside ClipboardList, which is expected to hold one entry
        ' per visible row: the RTF where one was copied, else the plain text.
        Return CType(GetPrivate(Main, "HiddenList"), ListBox)
    End Function

    <Fact>
    Public Sub Polling_collects_new_text_at_the_end_and_selects_a_listed_one()
        Run(Sub()
                ' Texts are appended in copy order, so "second" lands at index 1, is selected and
                ' fills TextEdit.
                StartWith("first", "second")
                Assert.Equal({"first", "second"}, Rows())
                Assert.Equal(1, Main.ClipboardList.SelectedIndex)
                Assert.Equal("second", Main.TextEdit.Text)
                ' The tray text ends with the row count, here 2.
                Assert.EndsWith(" - 2 item(s)", Main.System_tray_icon.Text)

                ' A text already listed adds no row; instead its existing row, index 0, is
                ' selected and shown.
                CopyFromOutside("first")
                Assert.Equal({"first", "second"}, Rows())
                Assert.Equal(0, Main.ClipboardList.SelectedIndex)
                Assert.Equal("first", Main.TextEdit.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Polling_keeps_the_rtf_and_skips_an_empty_clipboard()
        Run(Sub()
                StartWith("plain")
                ' With RTF given, the visible row shows the plain text and HiddenList keeps the
                ' RTF at the same index.
                CopyFromOutside("styled", "{\rtf1 styled}")
                Assert.Equal({"plain", "styled"}, Rows())
                Assert.Equal({"plain", "{\rtf1 styled}"}, Hidden().Items.Cast(Of String)())

                Clipboard.Clear()
                ' The tick is called directly because CopyFromOutside is not used; an empty
                ' clipboard must leave the rows unchanged.
                CallPrivate(Main, "ClipboardRefresh_timer_Tick")
                Assert.Equal({"plain", "styled"}, Rows())
            End Sub)
    End Sub

    <Fact>
    Public Sub Clicking_a_row_or_arrow_keys_copy_that_row_back()
        Run(Sub()
                StartWith("one", "two", "three")
                Main.ClipboardList.SelectedIndex = 0
                ' MouseUp copies the selected row back to the clipboard and into TextEdit.
                CallPrivate(Main, "ClipboardList_MouseUp")
                Assert.Equal("one", Clipboard.GetText())
                Assert.Equal("one", Main.TextEdit.Text)

                ' The handler is called without the ListBox's own key handling. Up at row 0 keeps
                ' index 0, Down from 0 selects and copies row 1, and Down at the last row (2 of 3)
                ' stays put.
                CallPrivate(Main, "ClipboardList_KeyUp", Main.ClipboardList, New KeyEventArgs(Keys.Up))
                Assert.Equal(0, Main.ClipboardList.SelectedIndex)
                CallPrivate(Main, "ClipboardList_KeyUp", Main.ClipboardList, New KeyEventArgs(Keys.Down))
                Assert.Equal("two", Clipboard.GetText())
                Assert.Equal("two", Main.TextEdit.Text)
                Main.ClipboardList.SelectedIndex = 2
                CallPrivate(Main, "ClipboardList_KeyUp", Main.ClipboardList, New KeyEventArgs(Keys.Down))
                Assert.Equal(2, Main.ClipboardList.SelectedIndex)
            End Sub)
    End Sub

    ''' <summary>Types into TextEdit after a click on the row, as a user would.</summary>
    Private Shared Sub TypeOver(ByVal row As Integer, ByVal text As String)
        Main.ClipboardList.SelectedIndex = row
        ' Selecting through MouseUp loads the row into TextEdit before it is overwritten.
        CallPrivate(Main, "ClipboardList_MouseUp")
        ' Focus is given and the queue pumped before the text changes, so the later
        ' TextEdit_LostFocus call follows an edit made with the editor focused.
        Main.TextEdit.Focus()
        Application.DoEvents()
        Main.TextEdit.Text = text
    End Sub

    <Fact>
    Public Sub Editing_replaces_the_row_and_removes_its_duplicate()
        Run(Sub()
                StartWith("A", "B", "C")
                ' Row 1, "B", is edited to "A", equal to row 0.
                TypeOver(1, "A")
                Assert.True(Main.Copy_button.Visible)
                ' Losing focus commits the edit: the older duplicate is dropped, leaving {A, C}.
                ' The surviving A sits at index 0 and on the clipboard, and Copy_button is hidden
                ' again.
                CallPrivate(Main, "TextEdit_LostFocus")
                Assert.Equal({"A", "C"}, Rows())
                Assert.Equal(0, Main.ClipboardList.SelectedIndex)
                Assert.Equal("A", Clipboard.GetText())
                Assert.False(Main.Copy_button.Visible)

                ' An edit to an empty string is not committed; the editor shows the row's text, A,
                ' again.
                TypeOver(0, "")
                CallPrivate(Main, "TextEdit_LostFocus")
                Assert.Equal("A", Main.TextEdit.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Editing_to_a_text_listed_below_keeps_the_edited_row_selected()
        Run(Sub()
                StartWith("A", "B", "C")
                ' Row 0, "A", becomes "C", which also sits at index 2 below it.
                TypeOver(0, "C")
                CallPrivate(Main, "TextEdit_LostFocus")
                ' Here the lower duplicate goes and the edited row keeps index 0, so both lists
                ' read {C, B}.
                Assert.Equal({"C", "B"}, Rows())
                Assert.Equal({"C", "B"}, Hidden().Items.Cast(Of String)())
                Assert.Equal(0, Main.ClipboardList.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub Copy_button_adds_the_edited_text_once()
        Run(Sub()
                StartWith("x")
                ' Recopying "x" with RTF adds no row but replaces row 0's hidden entry with the
                ' RTF, as the HiddenList check shows.
                CopyFromOutside("x", "{\rtf1 x}")
                Main.TextEdit.Text = "x edited"
                ' Copy_button appends the edited text with its plain text as the hidden entry,
                ' selects it and puts it on the clipboard.
                CallPrivate(Main, "Copy_button_Click")
                Assert.Equal({"x", "x edited"}, Rows())
                Assert.Equal({"{\rtf1 x}", "x edited"}, Hidden().Items.Cast(Of String)())
                Assert.Equal(1, Main.ClipboardList.SelectedIndex)
                Assert.Equal("x edited", Clipboard.GetText())

                Main.TextEdit.Text = "x"
                ' A text already listed adds nothing; its existing row, index 0, is selected.
                CallPrivate(Main, "Copy_button_Click")
                Assert.Equal({"x", "x edited"}, Rows())
                Assert.Equal(0, Main.ClipboardList.SelectedIndex)

                Main.TextEdit.Text = ""
                ' An empty text is not copied; the editor falls back to the selected row's text.
                CallPrivate(Main, "Copy_button_Click")
                Assert.Equal("x", Main.TextEdit.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Delete_key_removes_the_row_and_selects_its_neighbour()
        Run(Sub()
                Dim delete As New KeyEventArgs(Keys.Delete)
                StartWith("a", "b", "c")
                Main.ClipboardList.SelectedIndex = 1
                ' Deleting the middle of three rows leaves {a, c}; c, now at index 1, is selected
                ' and copied.
                CallPrivate(Main, "ClipboardList_KeyUp", Main.ClipboardList, delete)
                Assert.Equal({"a", "c"}, Rows())
                Assert.Equal(1, Main.ClipboardList.SelectedIndex)
                Assert.Equal("c", Clipboard.GetText())

                ' Deleting the last row selects the one above, index 0, and the tray count drops
                ' to 1.
                CallPrivate(Main, "ClipboardList_KeyUp", Main.ClipboardList, delete)
                Assert.Equal({"a"}, Rows())
                Assert.Equal(0, Main.ClipboardList.SelectedIndex)
                Assert.EndsWith(" - 1 item(s)", Main.System_tray_icon.Text)

                ' Deleting the only row leaves the placeholder, and the tray text reports no items
                ' instead of a count.
                CallPrivate(Main, "ClipboardList_KeyUp", Main.ClipboardList, delete)
                Assert.Equal({"<No clipboard found>"}, Rows())
                Assert.EndsWith(" - No item(s)", Main.System_tray_icon.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Clear_button_leaves_the_placeholder_until_the_next_copy()
        Run(Sub()
                StartWith("kept", "also kept")
                ' Clear leaves one placeholder row and empties HiddenList. It also disables the
                ' list and editor and empties the clipboard.
                CallPrivate(Main, "Clear_button_Click")
                Assert.Equal({"<No clipboard found>"}, Rows())
                Assert.Empty(Hidden().Items)
                Assert.False(Main.ClipboardList.Enabled)
                Assert.False(Main.TextEdit.Enabled)
                Assert.Equal("", Clipboard.GetText())

                ' The next copy replaces the placeholder rather than following it, and the list is
                ' enabled again.
                CopyFromOutside("fresh")
                Assert.Equal({"fresh"}, Rows())
                Assert.True(Main.ClipboardList.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Tray_icon_hides_and_shows_and_resizing_lays_out_again()
        Run(Sub()
                ' Each tray click toggles visibility; showing restores Normal state at the width
                ' Customization.MinSizeX.
                CallPrivate(Main, "System_tray_icon_Click")
                Assert.False(Main.Visible)
                CallPrivate(Main, "System_tray_icon_Click")
                Assert.True(Main.Visible)
                Assert.Equal(FormWindowState.Normal, Main.WindowState)
                Assert.Equal(Customization.MinSizeX, Main.ClientSize.Width)

                ' The layout updates once messages are pumped. At 300 wide the title is the
                ' assembly name and the list fills the width. At 200 the short title is used and
                ' TextEdit is 32 scaled pixels narrower, e.g. 200 − 32 × 1.5 = 152 at FormScale
                ' 1.5.
                Main.ClientSize = New Size(300, 400)
                Application.DoEvents()
                Assert.Equal(MyProject.Application.Info.AssemblyName, Main.Text)
                Assert.Equal(300, Main.ClipboardList.Width)
                Main.ClientSize = New Size(200, 400)
                Application.DoEvents()
                Assert.Equal("aC.M", Main.Text)
                Assert.Equal(200 - 32 * Customization.FormScale, Main.TextEdit.Width)

                Main.WindowState = FormWindowState.Minimized
                ' Minimizing is expected to hide the window, which takes message pumping; a tray
                ' click then shows it.
                PumpUntil(Function() Not Main.Visible)
                Assert.False(Main.Visible)
                CallPrivate(Main, "System_tray_icon_Click")
                Assert.True(Main.Visible)
            End Sub)
    End Sub
End Class
