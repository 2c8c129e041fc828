Namespace My.Resources

    ''' <summary>The images of the program's buttons and grid columns, read from Resources.resx.</summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ShoeShopPOSproject.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit11"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wapp3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wapp3"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
