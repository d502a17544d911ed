Namespace My.Resources

    ''' <summary>
    ''' The reel pictures of Resources.resx, read from the assembly's WindowsApplication12.Resources.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication12.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Wily1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wily1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Joshua2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Joshua2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TaeHoon3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TaeHoon3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Charles4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Charles4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Winton5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Winton5"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dy6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Dy6"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Ep7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ep7"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Goh8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Goh8"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
