Namespace My.Resources

    ''' <summary>
    '''   A strongly-typed resource module, for looking up the images in Resources.resx.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("aClipboard_Manager.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property text_editor_icon() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("text_editor_icon", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_None() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_None", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MonitorPanel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MonitorPanel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bin_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bin_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bin_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bin_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_large_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_large_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_large_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_large_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_small_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_small_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_small_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_small_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_large_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_large_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_large_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_large_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_small_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_small_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_small_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_small_selected_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
