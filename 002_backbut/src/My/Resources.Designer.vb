Namespace My.Resources

    ''' <summary>
    ''' Reads the pictures of My/Resources.resx, embedded as back_but.Resources.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("back_but.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Button_background() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button_background"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Button_background2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button_background2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
