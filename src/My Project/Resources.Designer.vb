Namespace My.Resources

    'Reads the bitmaps of My Project\Resources.resx.
    Friend Module Resources

        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("TCPIP_simple.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property COHRlogo_black() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("COHRlogo_black"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
