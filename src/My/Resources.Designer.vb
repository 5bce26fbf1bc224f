Namespace My.Resources

    ''' <summary>
    ''' The project's bitmaps, read from Resources.resx.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("Lannetro.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property images() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("images"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hopstarter_Sleek_Xp_Basic_Add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hopstarter_Sleek_Xp_Basic_Add"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Custom_Icon_Design_Pretty_Office_5_Refresh__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Custom_Icon_Design_Pretty_Office_5_Refresh__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
