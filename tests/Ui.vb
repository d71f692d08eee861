Imports System.Reflection
Imports System.Threading
Imports aClipboard_Manager
Imports aClipboard_Manager.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one STA thread, where the program's forms live: My.Forms keeps its default
''' instances per thread, and Customization captures MainForm once. MainForm is started there once,
''' as the program starts it, with the Introduction already seen.
''' </summary>
Module Ui
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each job In Work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Work.Add(Sub()
                     MySettings.Default.Reset()
                     MySettings.Default.FirstTimeStartup = False
                     Main.Show()
                     Application.DoEvents()
                 End Sub)
        Return t
    End Function

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Runs on a new STA thread, where My.Forms makes new forms, as in a new copy of the program.</summary>
    ''' <remarks>The forms' thread waits meanwhile, since the X11 driver takes one thread at a time.</remarks>
    Public Sub OnNewThread(ByVal body As ThreadStart)
        Run(Sub()
                Dim t As New Thread(body)
                t.SetApartmentState(ApartmentState.STA)
                t.Start()
                t.Join()
            End Sub)
    End Sub

    Public ReadOnly Property Main As MainForm
        Get
            Return MyProject.Forms.MainForm
        End Get
    End Property

    ''' <summary>Calls a form's private member, as its event or timer would.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Dim method = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        If args.Length = 0 And method.GetParameters().Length = 2 Then args = {target, EventArgs.Empty}
        Try
            Return method.Invoke(target, args)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Public Function GetPrivate(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>Puts text, with its RTF when one is given, on the clipboard, as another program would, and lets MainForm poll it.</summary>
    Public Sub CopyFromOutside(ByVal text As String, Optional ByVal rtf As String = Nothing)
        If rtf Is Nothing Then
            Clipboard.SetText(text)
        Else
            Dim data As New DataObject(DataFormats.Rtf, rtf)
            data.SetData(DataFormats.UnicodeText, text)
            Clipboard.SetDataObject(data, True)
        End If
        Main.ClipboardRefresh_timer.Enabled = True
        CallPrivate(Main, "ClipboardRefresh_timer_Tick")
    End Sub

    ''' <summary>The list as the Clear button leaves it, then the given texts copied in order.</summary>
    Public Sub StartWith(ParamArray texts As String())
        If Not Main.Visible Then CallPrivate(Main, "System_tray_icon_Click")
        CallPrivate(Main, "Clear_button_Click")
        For Each copied In texts
            CopyFromOutside(copied)
        Next
    End Sub

    ''' <summary>Lets the window manager answer, for at most five seconds.</summary>
    Public Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(5)
        Do Until done() Or Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>With the main window shown, shows another window and lets the window manager activate it, as when the user works in another program.</summary>
    Public Function ActivateAnother() As Form
        If Not Main.Visible Then CallPrivate(Main, "System_tray_icon_Click")
        Dim another As New Form With {.Text = "Another program"}
        another.Show()
        another.Activate()
        PumpUntil(Function() Form.ActiveForm Is another)
        Return another
    End Function

    ''' <summary>Whether the window manager made the main window the active one again.</summary>
    Public Function MainIsActiveAgain() As Boolean
        PumpUntil(Function() Form.ActiveForm Is Main)
        Return Form.ActiveForm Is Main
    End Function

    ''' <summary>Answers the next message box with the button of that text, as a user would.</summary>
    Public Sub AnswerMessageBox(ByVal answer As String)
        Dim clicker As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler clicker.Tick, Sub()
                                     For Each box In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToArray()
                                         For Each button In box.Controls.OfType(Of Button)().Where(Function(b) b.Text = answer And box IsNot Main)
                                             clicker.Dispose()
                                             button.PerformClick()
                                         Next
                                     Next
                                 End Sub
        clicker.Start()
    End Sub

    ''' <summary>Opens Settings from the main window, with every setting at its default.</summary>
    Public Function OpenSettings() As SettingsForm
        MySettings.Default.Reset()
        Customization.Get_data_from_storage()
        Customization.Refresh_form()
        CallPrivate(Main, "Settings_button_Click")
        Return MyProject.Forms.SettingsForm
    End Function

    ''' <summary>The colour of a picture, each placeholder being one plain colour.</summary>
    Public Function Colour(ByVal picture As Image) As Color
        Return CType(picture, Bitmap).GetPixel(0, 0)
    End Function

    Public Function Rows() As String()
        Return Main.ClipboardList.Items.Cast(Of String)().ToArray()
    End Function
End Module
