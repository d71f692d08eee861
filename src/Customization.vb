''' <summary>
''' Sizes, positions, colors and fonts the main window from the user's settings, scaling its pixel
''' constants by the screen DPI. GetDPI sets FormScale and the scaled minimum client size,
''' Collect_border_data then measures the window frame once, and Get_data_from_storage copies saved
''' settings into SettingsForm controls. The Refresh_ routines read those SettingsForm controls
''' rather than My.Settings, so the controls are the state they share. Refresh_form runs size,
''' position and layout first, then theme, then font. GetDPI must run before Collect_border_data and
''' before any resize, because both use MinSizeX, MinSizeY and FormScale.
''' </summary>
Module Customization

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' DPI SCALING
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private dpi As Integer
    ''' <summary>
    ''' Ratio of the current horizontal DPI to 96, so it is 1.0 at 96 DPI and 1.5 at 144 DPI.
    ''' </summary>
    Public FormScale As Double

    ''' <summary>
    ''' These are pixel sizes at 96 DPI, and the code that uses them multiplies them by FormScale.
    ''' </summary>
    Private MinSizeX_orginal As Integer = 160
    Private MinSizeY_orginal As Integer = 240
    Private CopyButtonGap_orginal As Integer = 32
    Private BottomButtonsGap_orginal As Integer = 92

    Public MinSizeX As Integer
    Public MinSizeY As Integer
    ''' <summary>
    ''' Client width below which the title switches to the short name. GetDPI sets it equal to
    ''' MinSizeY.
    ''' </summary>
    Private FormRenameWidth As Integer

    Public Sub GetDPI()

        Using DPICreation = MainForm.CreateGraphics
            ' DpiX is a Single, and assigning it to the Integer rounds away any fraction. The
            ' Using block disposes the temporary Graphics.
            dpi = DPICreation.DpiX
        End Using

        ' The / operator on two Integers yields a Double, so 120 DPI gives 1.25 rather than 1. At
        ' 144 DPI, FormScale is 1.5, MinSizeX is 240 and MinSizeY is 360.
        FormScale = dpi / 96
        MinSizeX = MinSizeX_orginal * FormScale
        MinSizeY = MinSizeY_orginal * FormScale
        FormRenameWidth = MinSizeY
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' FORM BORDER DETECTION
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public BorderWidth As Integer = 0
    Public BorderHeight As Integer = 0
    Private border_data_collected As Boolean = False

    Public Sub Collect_border_data()
        ' The frame is measured only on the first call. Later calls leave BorderWidth,
        ' BorderHeight and MinimumSize as they are.
        If border_data_collected = False Then
            ' Outer size minus client size gives the frame thickness. For example, a
            ' 316-pixel-wide window with a 300-pixel client area gives BorderWidth 16.
            BorderWidth = MainForm.Width - MainForm.ClientSize.Width
            BorderHeight = MainForm.Height - MainForm.ClientSize.Height
            ' MinSizeX and MinSizeY are client dimensions, so the frame is added because
            ' MinimumSize counts the outer window. GetDPI must have run first, or both sizes are
            ' still zero.
            MainForm.MinimumSize = New Size(MinSizeX + BorderWidth, MinSizeY + BorderHeight)
            border_data_collected = True
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' GET THIS INFORMATION'S FROM STORAGE
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Get_data_from_storage()

        ' Values go into SettingsForm controls because every Refresh_ routine reads those
        ' controls.
        SettingsForm.Startup_SizeBar.Value = My.Settings.Startup_size

        ' The chosen screen corner is stored as two flags and shown by disabling that corner's
        ' button, and Refresh_form_position later reads which button is disabled. Only one button
        ' is disabled here, and the others keep their current Enabled state.
        If My.Settings.Startup_pos_left = False And My.Settings.Startup_pos_top = False Then
            SettingsForm.Right_Bottom_button.Enabled = False
        ElseIf My.Settings.Startup_pos_left = True And My.Settings.Startup_pos_top = False Then
            SettingsForm.Left_Bottom_button.Enabled = False
        ElseIf My.Settings.Startup_pos_left = False And My.Settings.Startup_pos_top = True Then
            SettingsForm.Right_Top_button.Enabled = False
        Else
            SettingsForm.Left_Top_button.Enabled = False
        End If

        SettingsForm.StartupPositionX_NumericUpDown.Value = My.Settings.Startup_pos_edge_X
        SettingsForm.StartupPositionY_NumericUpDown.Value = My.Settings.Startup_pos_edge_Y

        SettingsForm.BlackTheme_CheckBox.Checked = My.Settings.BlackTheme
        SettingsForm.Font_SizeBar.Value = My.Settings.Font_size

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' REFRSH FORM COLOR
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Dim ColorObjects As Array = {MainForm, MainForm.TextEdit, MainForm.ClipboardList}

    Public Sub Refresh_form_theme()
        ' Colors are set through late binding on Object, so each entry of ColorObjects only needs
        ' BackColor and ForeColor properties.
        If SettingsForm.BlackTheme_CheckBox.Checked = True Then

            For Each Elements As Object In ColorObjects
                Elements.BackColor = Color.FromArgb(30, 30, 30)
                Elements.ForeColor = Color.FromArgb(220, 220, 220)
            Next

        Else

            For Each Elements As Object In ColorObjects
                ' Color.Empty clears the explicit color, so Windows Forms falls back to the
                ' default or parent color.
                Elements.BackColor = Color.Empty
                Elements.ForeColor = Color.Empty
            Next

        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' REFRSH FORM FONT SIZE
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Refresh_form_font()
        ' Each step pairs a TextEdit size with a larger ClipboardList size, so value 4 gives 10
        ' and 12 points. Value 9, and any value not listed, falls through to 12 and 17. A new Font
        ' is built each time, keeping the current name and style.
        If SettingsForm.Font_SizeBar.Value = 0 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 8, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 8, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 1 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 8, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 9, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 2 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 9, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 10, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 3 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 9, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 11, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 4 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 10, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 12, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 5 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 10, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 13, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 6 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 11, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 14, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 7 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 11, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 15, MainForm.ClipboardList.Font.Style)
        ElseIf SettingsForm.Font_SizeBar.Value = 8 Then
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 12, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 16, MainForm.ClipboardList.Font.Style)
        Else
            MainForm.TextEdit.Font = New Font(MainForm.TextEdit.Font.Name, 12, MainForm.TextEdit.Font.Style)
            MainForm.ClipboardList.Font = New Font(MainForm.ClipboardList.Font.Name, 17, MainForm.ClipboardList.Font.Style)
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' REFRSH FORM POSITION OF ALL ELEMENTS
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Refresh_form_position()
        ' The corner comes from whichever button is disabled, tested in this order. If none is
        ' disabled, the form goes to the top left. Right and bottom anchors subtract the form's
        ' current size, so the size must be set first.
        If SettingsForm.Right_Bottom_button.Enabled = False Then
            ' NumericUpDown.Value is Decimal, so the result is Decimal and is converted to Integer
            ' when it is assigned. For example, a 1920x1040 working area, a 250x380 form and
            ' offsets of 10 give Left 1660 and Top 650.
            MainForm.Left = Screen.PrimaryScreen.WorkingArea.Right - MainForm.Width - SettingsForm.StartupPositionX_NumericUpDown.Value
            MainForm.Top = Screen.PrimaryScreen.WorkingArea.Bottom - MainForm.Height - SettingsForm.StartupPositionY_NumericUpDown.Value
        ElseIf SettingsForm.Left_Bottom_button.Enabled = False Then
            ' Left and top anchors add the offset to the working-area edge. For example, an offset
            ' of 10 on a working area starting at 0 gives Left 10.
            MainForm.Left = Screen.PrimaryScreen.WorkingArea.Left + SettingsForm.StartupPositionX_NumericUpDown.Value
            MainForm.Top = Screen.PrimaryScreen.WorkingArea.Bottom - MainForm.Height - SettingsForm.StartupPositionY_NumericUpDown.Value
        ElseIf SettingsForm.Right_Top_button.Enabled = False Then
            MainForm.Left = Screen.PrimaryScreen.WorkingArea.Right - MainForm.Width - SettingsForm.StartupPositionX_NumericUpDown.Value
            MainForm.Top = Screen.PrimaryScreen.WorkingArea.Top + SettingsForm.StartupPositionY_NumericUpDown.Value
        Else
            MainForm.Left = Screen.PrimaryScreen.WorkingArea.Left + SettingsForm.StartupPositionX_NumericUpDown.Value
            MainForm.Top = Screen.PrimaryScreen.WorkingArea.Top + SettingsForm.StartupPositionY_NumericUpDown.Value
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' REFRSH FORM ALL ELEMENT: SIZE AND POSITION
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Refresh_form_element()
        ' The text box leaves a scaled gap to its right and the list leaves one below. At
        ' FormScale 1.5 with a 300x450 client area, TextEdit is 252 wide and ClipboardList is 300
        ' by 312, with each Double result rounded when it is assigned.
        MainForm.TextEdit.Width = MainForm.ClientSize.Width - (CopyButtonGap_orginal * FormScale)
        MainForm.ClipboardList.Width = MainForm.ClientSize.Width
        MainForm.ClipboardList.Height = MainForm.ClientSize.Height - (BottomButtonsGap_orginal * FormScale)
        ' With FormRenameWidth at 360 (FormScale 1.5), a 300-pixel client width shows
        ' MainFormShortName instead of the assembly name.
        If MainForm.ClientSize.Width >= FormRenameWidth Then
            MainForm.Text = My.Application.Info.AssemblyName
        Else
            MainForm.Text = MainFormShortName
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' REFRSH FORM SIZE AND OTHER ELEMENT
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Refresh_form_SizePosition()
        ' Each step adds 20 by 30 pixels at 96 DPI, then the result is scaled and widened by the
        ' frame. Value 2 at FormScale 1.5 with a 16-pixel frame gives Width 316. Value 0 matches
        ' the MinimumSize set by Collect_border_data, and value 9 or any unlisted value uses 340
        ' by 510.
        If SettingsForm.Startup_SizeBar.Value = 0 Then
            MainForm.Width = MinSizeX + BorderWidth
            MainForm.Height = MinSizeY + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 1 Then
            MainForm.Width = (180 * FormScale) + BorderWidth
            MainForm.Height = (270 * FormScale) + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 2 Then
            MainForm.Width = (200 * FormScale) + BorderWidth
            MainForm.Height = (300 * FormScale) + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 3 Then
            MainForm.Width = (220 * FormScale) + BorderWidth
            MainForm.Height = (330 * FormScale) + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 4 Then
            MainForm.Width = (240 * FormScale) + BorderWidth
            MainForm.Height = (360 * FormScale) + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 5 Then
            MainForm.Width = (260 * FormScale) + BorderWidth
            MainForm.Height = (390 * FormScale) + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 6 Then
            MainForm.Width = (280 * FormScale) + BorderWidth
            MainForm.Height = (420 * FormScale) + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 7 Then
            MainForm.Width = (300 * FormScale) + BorderWidth
            MainForm.Height = (450 * FormScale) + BorderHeight
        ElseIf SettingsForm.Startup_SizeBar.Value = 8 Then
            MainForm.Width = (320 * FormScale) + BorderWidth
            MainForm.Height = (480 * FormScale) + BorderHeight
        Else
            MainForm.Width = (340 * FormScale) + BorderWidth
            MainForm.Height = (510 * FormScale) + BorderHeight
        End If
        ' Position comes after size because the right and bottom anchors use the new Width and
        ' Height. Layout comes last because it reads the new ClientSize.
        Refresh_form_position()
        Refresh_form_element()
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' REFRSH FORM ALL'S
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Refresh_form()
        ' Size and layout run before theme and font, and neither of those last two steps reads the
        ' window size.
        Refresh_form_SizePosition()
        Refresh_form_theme()
        Refresh_form_font()
    End Sub

    ''' <summary>
    ''' Title that Refresh_form_element shows when the client area is narrower than FormRenameWidth.
    ''' </summary>
    Private MainFormShortName As String = "aC.M"
    Public Web_address As String = "https://developer-site.example"
    Public Web_tooltip As String = "Go to the developer's website"

End Module
