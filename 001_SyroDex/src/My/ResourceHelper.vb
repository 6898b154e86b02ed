''' <summary>The images behind ResourceHelper, read from My/Resources.resx (blank placeholders).</summary>
Partial Friend Module ResourceHelper

    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If resourceMan Is Nothing Then
                resourceMan = New Global.System.Resources.ResourceManager("SyroDex.Resources", GetType(ResourceHelper).Assembly)
            End If
            Return resourceMan
        End Get
    End Property

    Friend ReadOnly Property CPU() As Global.System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("CPU", resourceCulture), Global.System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property Computer() As Global.System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("Computer", resourceCulture), Global.System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property Mouse() As Global.System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("Mouse", resourceCulture), Global.System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property info_ico() As Global.System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("info_ico", resourceCulture), Global.System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("refresh", resourceCulture), Global.System.Drawing.Bitmap)
        End Get
    End Property
End Module

Namespace My.Resources

    ''' <summary>The editor's button images, read from My/ImgResources.resx (blank placeholders).</summary>
    Friend Class ImgResources
        Private Shared ReadOnly Manager As New Global.System.Resources.ResourceManager("SyroDex.ImgResources", GetType(ImgResources).Assembly)

        Friend Shared ReadOnly Property AddB() As Global.System.Drawing.Bitmap
            Get
                Return CType(Manager.GetObject("AddB"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BadB() As Global.System.Drawing.Bitmap
            Get
                Return CType(Manager.GetObject("BadB"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Class

End Namespace
