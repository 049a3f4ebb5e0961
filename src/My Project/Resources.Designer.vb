Namespace My.Resources

    ' Zugriff auf die Bilder der Symbolleiste (My Project/Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Bicycle.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _31_End_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_31_End_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _34_Print_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_34_Print_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _35_Help_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_35_Help_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _38_Info_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_38_Info_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
