Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("QuameTia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Shield16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shield16x16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Euro() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Euro"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property de() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("de"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gb"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Equipment() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Equipment"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Question() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Question"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Turnoff() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Turnoff"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sync() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sync"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Stopsign() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Stopsign"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property de_steuergeraete() As String
            Get
                Return ResourceManager.GetString("de_steuergeraete")
            End Get
        End Property
    End Module
End Namespace
