Namespace My.Resources

    ''' <summary>
    ''' The menu icons in Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Drawing_Tool.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property edit_blue() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_blue"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit_page_blue() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_page_blue"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property web_page_blue() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("web_page_blue"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property email_blue() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("email_blue"), Bitmap)
            End Get
        End Property
    End Module
End Namespace
