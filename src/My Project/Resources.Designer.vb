Namespace My.Resources

    ''' <summary>
    ''' The program's own pictures, from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("PriTaTor.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property image_preview() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image_preview"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Brown_Pale_Checker_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Brown_Pale_Checker_2"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
