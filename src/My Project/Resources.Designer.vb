Namespace My.Resources

    ''' <summary>Projenin kaynakları (Resources.resx). Tasarımcı dosyalarının yüklediği görüntüler boş kalır.</summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("MivaNia.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property chartsshowlegend_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chartsshowlegend_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contact_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contact_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contact_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contact_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property formatcells_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("formatcells_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property highlightactiveelements_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("highlightactiveelements_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property highlightactiveelements_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("highlightactiveelements_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property morelayoutoptions_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("morelayoutoptions_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property morelayoutoptions_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("morelayoutoptions_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_32x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
