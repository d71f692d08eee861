Imports aClipboard_Manager.My

Public Class StartTests
    ''' <summary>Starts a new MainForm on a thread of its own, as a new copy of the program.</summary>
    Private Shared Function StartAndRead(ByVal clipboardText As String) As Object()
        Dim seen As Object() = Nothing
        OnNewThread(Sub()
                                If clipboardText = "" Then Clipboard.Clear() Else Clipboard.SetText(clipboardText)
                                Dim form = MyProject.Forms.MainForm
                                form.Show()
                                Application.DoEvents()
                                seen = {String.Join("|", form.ClipboardList.Items.Cast(Of String)()), form.TextEdit.Text, form.ClipboardList.Enabled, form.TextEdit.Enabled}
                                form.Dispose()
                            End Sub)
        Return seen
    End Function

    <Fact>
    Public Sub Start_lists_the_clipboard_text_or_the_placeholder()
        Assert.Equal(New Object() {"copied before start", "copied before start", True, True}, StartAndRead("copied before start"))
        Assert.Equal(New Object() {"<No clipboard found>", "<No clipboard found>", False, False}, StartAndRead(""))
    End Sub
End Class
