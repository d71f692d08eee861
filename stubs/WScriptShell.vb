' Stand-in for the Windows Script Host's WScript.Shell COM class, which this run-time does not have.
' CreateObject("WScript.Shell") finds it by its ProgId. It holds only what SettingsForm.Add_shortcut
' calls: CreateShortcut, whose Save writes a plain-text shortcut file, and ExpandEnvironmentStrings.
<System.Runtime.InteropServices.ProgId("WScript.Shell")> _
Public Class WScriptShell

    Public Function CreateShortcut(ByVal path As String) As WScriptShortcut
        Return New WScriptShortcut(path)
    End Function

    ''' <summary>
    ''' Replaces each %NAME% token with that environment variable.
    ''' </summary>
    Public Function ExpandEnvironmentStrings(ByVal text As String) As String
        Return Environment.ExpandEnvironmentVariables(text)
    End Function
End Class

Public Class WScriptShortcut
    Private ReadOnly ShortcutPath As String
    Public Property TargetPath As String
    Public Property WorkingDirectory As String
    Public Property Description As String

    Public Sub New(ByVal path As String)
        ShortcutPath = path
    End Sub

    ''' <summary>
    ''' Writes the shortcut file, creating its folder as Windows' Startup folder always exists.
    ''' </summary>
    Public Sub Save()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ShortcutPath))
        IO.File.WriteAllLines(ShortcutPath, {"TargetPath=" & TargetPath, "WorkingDirectory=" & WorkingDirectory, "Description=" & Description})
    End Sub
End Class
