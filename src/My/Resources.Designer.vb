Namespace My.Resources

    ''' <summary>
    ''' The program's images, read from My/Resources.resx (all of them blank placeholders for now).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("VBScreator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Logov2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logov2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DefaultBackground() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DefaultBackground"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Aurora_Borealis() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Aurora_Borealis"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Autumn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Autumn"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Blass() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blass"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bliss() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bliss"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Crystal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Crystal"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Montmorency() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Montmorency"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Night() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Night"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Roger_Lake() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Roger_Lake"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Space() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Space"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1200px_PierresJaumatres4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1200px_PierresJaumatres4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Spring() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Spring"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Summer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Summer"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tulip() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tulip"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Winter() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Winter"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Online() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Online"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Offline() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Offline"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
