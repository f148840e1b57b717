Namespace My.Resources

    ' The program's resources: its icon and pictures (blank placeholder art).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("DetectorsPro.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DetectorsPro() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("DetectorsPro", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ic_settings_applications_black_18dp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_settings_applications_black_18dp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_warning_amber_18dp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_warning_amber_18dp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_refresh_black_18dp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_refresh_black_18dp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_usb_black_48dp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ic_usb_black_48dp", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IRPlus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IRPlus", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property XgardIQDisplay_256() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("XgardIQDisplay_256", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property XgardIQSensor_256_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("XgardIQSensor_256_2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property XgardIQ_Stainless_256() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("XgardIQ_Stainless_256", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
