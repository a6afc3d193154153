Namespace My.Resources
    ''' <summary>
    ''' The images of My Project/Resources.resx that the form's designer reads.
    ''' </summary>
    Friend Module Resources
        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("OptimizeW10Gaming.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property go12() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("go12"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property donateforgu150i() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("donateforgu150i"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
