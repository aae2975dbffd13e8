Namespace My.Resources

    ''' <summary>
    ''' The program's images and icon, from Resources.resx (blank placeholders).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("Solution.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property border() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("border"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bg_btm() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bg_btm"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property form03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("form03"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property png_0520() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("png_0520"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property png_0586() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("png_0586"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property png_0048() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("png_0048"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property png_0010() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("png_0010"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property png_0814() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("png_0814"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property png_0216() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("png_0216"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property png_0570() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("png_0570"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w2p_icon() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("w2p_icon"), System.Drawing.Icon)
            End Get
        End Property

    End Module

End Namespace
