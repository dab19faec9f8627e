'------------------------------------------------------------------------------
' The program's images (My Project\Resources.resx), in the form that the resource designer
' generates. The images themselves are blank placeholders.
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("projDistanceCalculator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property exit_red() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit_red"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_olive() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_olive"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home_darkblue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home_darkblue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_blue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minimize_gray() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("minimize_gray"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
