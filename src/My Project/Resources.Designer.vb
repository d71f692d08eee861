Namespace My.Resources

    ''' <summary>
    '''   A strongly-typed resource module, for looking up the images in Resources.resx.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("aClipboard_Manager.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property text_editor_icon() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("text_editor_icon"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_0"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_5"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_6"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture1_None() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture1_None"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Intro_Picture2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Intro_Picture2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MonitorPanel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MonitorPanel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bin_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bin_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bin_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bin_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_large_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_large_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_large_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_large_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_small_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_small_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font_small_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font_small_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor10"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor5"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor6"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor7"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor8"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_editor9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_editor9"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_large_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_large_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_large_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_large_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_small_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_small_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_small_selected_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_small_selected_32x32"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
