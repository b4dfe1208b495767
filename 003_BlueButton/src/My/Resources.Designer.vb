Namespace My.Resources

    ''' <summary>
    ''' Reads the pictures of My/Resources.resx, embedded as BlueButton.Resources.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BlueButton.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BlueBut1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueBut1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueBut2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueBut2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueBut3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueBut3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
