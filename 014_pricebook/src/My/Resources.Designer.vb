Namespace My.Resources

    ''' <summary>The part's images (blank placeholders in My/Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("pricebook.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property EXITicon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EXITicon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property butbarB3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("butbarB3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property butbutg5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("butbutg5"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property butexit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("butexit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property buthelp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("buthelp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property butmax1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("butmax1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property butmin1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("butmin1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property butqg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("butqg"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
