Imports aClipboard_Manager.My

Public Class MainFormTests
    Private Shared Function Hidden() As ListBox
        Return CType(GetPrivate(Main, "HiddenList"), ListBox)
    End Function

    <Fact>
    Public Sub Polling_collects_new_text_at_the_end_and_selects_a_listed_one()
        Run(Sub()
                StartWith("first", "second")
                Assert.Equal({"first", "second"}, Rows())
                Assert.Equal(1, Main.ClipboardList.SelectedIndex)
                Assert.Equal("second", Main.TextEdit.Text)
                Assert.EndsWith(" - 2 item(s)", Main.System_tray_icon.Text)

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
                Dim data As New DataObject
                data.SetData(DataFormats.Rtf, "{\rtf1 styled}")
                data.SetData(DataFormats.UnicodeText, "styled")
                Clipboard.SetDataObject(data, True)
                CallPrivate(Main, "ClipboardRefresh_timer_Tick")
                Assert.Equal({"plain", "styled"}, Rows())
                Assert.Equal({"plain", "{\rtf1 styled}"}, Hidden().Items.Cast(Of String)())

                Clipboard.Clear()
                CallPrivate(Main, "ClipboardRefresh_timer_Tick")
                Assert.Equal({"plain", "styled"}, Rows())
            End Sub)
    End Sub

    <Fact>
    Public Sub Clicking_a_row_or_arrow_keys_copy_that_row_back()
        Run(Sub()
                StartWith("one", "two", "three")
                Main.ClipboardList.SelectedIndex = 0
                CallPrivate(Main, "ClipboardList_MouseUp")
                Assert.Equal("one", Clipboard.GetText())
                Assert.Equal("one", Main.TextEdit.Text)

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

    <Fact>
    Public Sub Editing_replaces_the_row_and_removes_its_duplicate()
        Run(Sub()
                StartWith("A", "B", "C")
                Main.ClipboardList.SelectedIndex = 1
                CallPrivate(Main, "ClipboardList_MouseUp")
                Main.TextEdit.Focus()
                Application.DoEvents()
                Main.TextEdit.Text = "A"
                Assert.True(Main.Copy_button.Visible)
                CallPrivate(Main, "TextEdit_LostFocus")
                Assert.Equal({"A", "C"}, Rows())
                Assert.Equal(0, Main.ClipboardList.SelectedIndex)
                Assert.Equal("A", Clipboard.GetText())
                Assert.False(Main.Copy_button.Visible)

                Main.TextEdit.Focus()
                Application.DoEvents()
                Main.TextEdit.Text = ""
                CallPrivate(Main, "TextEdit_LostFocus")
                Assert.Equal("A", Main.TextEdit.Text)
            End Sub)
    End Sub
End Class
