Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx, read once from the embedded dorviRia.Resources.
    ''' </summary>
    Friend Module Resources
        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("dorviRia.Resources", GetType(Resources).Assembly)
        Friend ReadOnly Property forward As Bitmap = CType(ResourceManager.GetObject("forward"), Bitmap)
        Friend ReadOnly Property back As Bitmap = CType(ResourceManager.GetObject("back"), Bitmap)
        Friend ReadOnly Property avatar_default_svg As Bitmap = CType(ResourceManager.GetObject("avatar_default_svg"), Bitmap)
        Friend ReadOnly Property cs_backgrounds As Bitmap = CType(ResourceManager.GetObject("cs_backgrounds"), Bitmap)
        Friend ReadOnly Property desktop As Bitmap = CType(ResourceManager.GetObject("desktop"), Bitmap)
        Friend ReadOnly Property folder_download As Bitmap = CType(ResourceManager.GetObject("folder_download"), Bitmap)
        Friend ReadOnly Property folder_video As Bitmap = CType(ResourceManager.GetObject("folder_video"), Bitmap)
        Friend ReadOnly Property folder_music As Bitmap = CType(ResourceManager.GetObject("folder_music"), Bitmap)
        Friend ReadOnly Property folder_images As Bitmap = CType(ResourceManager.GetObject("folder_images"), Bitmap)
        Friend ReadOnly Property folder_documents As Bitmap = CType(ResourceManager.GetObject("folder_documents"), Bitmap)
        Friend ReadOnly Property folder_home As Bitmap = CType(ResourceManager.GetObject("folder_home"), Bitmap)
        Friend ReadOnly Property to_windows As Bitmap = CType(ResourceManager.GetObject("to_windows"), Bitmap)
        Friend ReadOnly Property to_ralvanex As Bitmap = CType(ResourceManager.GetObject("to_ralvanex"), Bitmap)
    End Module
End Namespace
