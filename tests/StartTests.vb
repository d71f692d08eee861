Imports aClipboard_Manager.My

Public Class StartTests
    ''' <summary>Starts a new MainForm on a thread of its own, as a new copy of the program.</summary>
    Private Shared Function StartAndRead(ByVal clipboardText As String) As Object()
        Dim seen As Object() = Nothing
        OnNewThread(Sub()
                                ' The clipboard is set before the form exists, so the form's first
                                ' load reads it; an empty argument clears it.
                                If clipboardText = "" Then Clipboard.Clear() Else Clipboard.SetText(clipboardText)
                                Dim form = MyProject.Forms.MainForm
                                form.Show()
                                Application.DoEvents()
                                ' Rows are joined with "|" so one string holds the whole list.
                                seen = {String.Join("|", form.ClipboardList.Items.Cast(Of String)()), form.TextEdit.Text, form.ClipboardList.Enabled, form.TextEdit.Enabled}
                                form.Dispose()
                            End Sub)
        Return seen
    End Function

    <Fact>
    Public Sub Start_lists_the_clipboard_text_or_the_placeholder()
        ' With clipboard text, the single row and the editor show it and both are enabled. With
        ' none, both show the placeholder and are disabled.
        Assert.Equal(New Object() {"copied before start", "copied before start", True, True}, StartAndRead("copied before start"))
        Assert.Equal(New Object() {"<No clipboard found>", "<No clipboard found>", False, False}, StartAndRead(""))
    End Sub

    <Fact>
    Public Sub Start_copes_with_programs_that_end_while_it_looks_for_another_copy()
        ' A shell loop starts and ends processes all the while, as on a busy machine.
        Using busy = Process.Start("/bin/sh", "-c ""while :; do /bin/true; done""")
            Try
                ' Twenty starts run while the shell loop keeps starting and ending processes; each
                ' must still list the clipboard text.
                For i = 1 To 20
                    Assert.Equal("copied before start", StartAndRead("copied before start")(0))
                Next
            Finally
                ' Killed in Finally so the loop stops even when an assertion fails.
                busy.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Closing_the_main_window_hides_its_tray_icon()
        ' Starts True, so the assertion fails if the thread never reads the icon.
        Dim iconShown As Boolean = True
        OnNewThread(Sub()
                        Dim form = MyProject.Forms.MainForm
                        form.Show()
                        Application.DoEvents()
                        form.Close()
                        ' Read on the form's own thread right after Close; closing is expected to
                        ' hide the tray icon.
                        iconShown = form.System_tray_icon.Visible
                    End Sub)
        Assert.False(iconShown)
    End Sub
End Class
