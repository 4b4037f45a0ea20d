Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx, read through one ResourceManager.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Sleep_Timer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Gnome_Media_Playback_Start() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gnome_Media_Playback_Start"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Gnome_Media_Playback_Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gnome_Media_Playback_Stop"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Gnome_System_Shutdown_Small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gnome_System_Shutdown_Small"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stroke_h() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stroke_h"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property braralix_logo_50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("braralix_logo_50"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
