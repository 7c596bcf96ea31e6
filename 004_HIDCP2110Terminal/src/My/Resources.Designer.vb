Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the images of My\Resources.resx (blank placeholders).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("HID_CP2110_Terminal.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property arrow_down_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_down_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property view() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("view"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue_window() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue_window"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_window() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_window"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_exchange() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_exchange"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property export1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("export1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property replace() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("replace"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property door2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("door2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
