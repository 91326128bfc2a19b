Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TordeNo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1336671792_cog_icon_2_48x48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1336671792_cog_icon_2_48x48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1372723582_home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1372723582_home"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property baseline_settings_silver4_18dp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("baseline_settings_silver4_18dp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chat3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chat3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property computer2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("computer2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_orange_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_orange_24"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property download() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit48_clean() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit48_clean"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property files() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("files"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_check_circle_white_24dp_2x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_check_circle_white_24dp_2x"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_computer_0061b3_24dp_1x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_computer_0061b3_24dp_1x"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_refresh_white_24dp_2x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_refresh_white_24dp_2x"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_settings_white_24dp_1x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_settings_white_24dp_1x"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_settings_white_24dp_1x1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_settings_white_24dp_1x1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_settings_white_24dp_2x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_settings_white_24dp_2x"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_folder24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_folder24"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notes() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("notes"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play40"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play_orange40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play_orange40"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play_red40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play_red40"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property record40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("record40"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh_green24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh_green24"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop_square32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_square32"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
