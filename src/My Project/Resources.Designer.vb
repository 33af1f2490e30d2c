Namespace My.Resources

    ' Imágenes de los botones y del banner de la ventana principal.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Hackceso_Directo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property agregar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("agregar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property baner() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("baner"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ejecutar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ejecutar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
