Namespace My.Resources

    ''' <summary>
    ''' The images of the buttons and menus, read from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("DralaVel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property application_get() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_get"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property control_play_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("control_play_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property control_stop_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("control_stop_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
