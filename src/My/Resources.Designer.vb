Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class for the images in Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Batch_Image_Resizer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property btn2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play_button() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play_button"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("plus"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icons8_great_britain_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icons8_great_britain_20"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icons8_indonesia_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icons8_indonesia_20"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icons8_china_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icons8_china_20"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icons8_vietnam_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icons8_vietnam_20"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
