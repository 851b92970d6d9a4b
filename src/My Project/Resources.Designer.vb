Namespace My.Resources
    ''' <summary>
    ''' The images of the Othography menu, read from the embedded NotePad4.Resources
    ''' (My Project/Resources.resx).
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("NotePad4.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property inuk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("inuk"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nitsiq() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nitsiq"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ulu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ulu"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hat() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hat"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
