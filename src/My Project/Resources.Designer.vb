Namespace My.Resources

    ''' <summary>
    ''' The program's own images, from Resources.resx. The arrow that closes each screen is kept as
    ''' the bytes of its file and made into a Bitmap when it is asked for.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ClassicVehicleLogGUI.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property arrow() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(New System.IO.MemoryStream(CType(ResourceManager.GetObject("arrow"), Byte())))
            End Get
        End Property
    End Module
End Namespace
