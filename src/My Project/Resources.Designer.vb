Namespace My.Resources

    ' The project's resources (My Project/Resources.resx): placeholder images and the two default
    ' presets.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("OBVOLIN.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property eagle() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eagle", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bird() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bird", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chicken() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chicken", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ch_msg_01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ch_msg_01", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ch_msg_05() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ch_msg_05", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_o() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_o", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_p() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_p", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_g() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_g", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_01b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_01b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_01c() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_01c", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_02b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_02b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_02c() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_02c", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_03b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_03b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_03c() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_03c", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("off", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _on() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_on", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back_g() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_g", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back_b() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_b", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>25 comma-separated values in recall_Click's order: the first default preset.</summary>
        Friend ReadOnly Property _default() As String
            Get
                Return ResourceManager.GetString("_default", resourceCulture)
            End Get
        End Property

        ''' <summary>25 comma-separated values in recall_Click's order: the second default preset.</summary>
        Friend ReadOnly Property default_2() As String
            Get
                Return ResourceManager.GetString("default_2", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
