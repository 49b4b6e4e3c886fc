'Strongly typed access to the images of Resources.resx (blank placeholder art).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("QuanoFen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Alarm_Clock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Alarm_Clock"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Awaken_Label() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Awaken_Label"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Blocked_Channels() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blocked_Channels"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Configuration() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Configuration"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Email() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Email"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Featured_Artists() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Featured_Artists"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hide() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hide"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hide_Form() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hide_Form"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Initializing() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Initializing"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Login_Status() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Login_Status"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Main_Interface() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Main_Interface"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Memory() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Memory"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mute() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mute"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mute_Off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mute_Off"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NotifyMe() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NotifyMe"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NotifyMe_Popup() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NotifyMe_Popup"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Now_Playing() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Now_Playing"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Play() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Play"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Playlist() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Playlist"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Preset_Active() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Preset_Active"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Preset_Inactive() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Preset_Inactive"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Preset_Selected() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Preset_Selected"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Presets() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Presets"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Program_Schedule() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Program_Schedule"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Progress() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Progress"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Quick_Jump() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Quick_Jump"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tracker_Info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tracker_Info"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Whats_On() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Whats_On"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Exit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_Exit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_Stop"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
