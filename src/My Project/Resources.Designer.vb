Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the pictures of My Project/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PribeTix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bg_pattern() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bg_pattern"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Logo"), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Link_FreeStyler() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Link_FreeStyler"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Link_QLightController() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Link_QLightController"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Link_DMXControl() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Link_DMXControl"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
