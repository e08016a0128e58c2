Namespace My.Resources

    ''' <summary>
    ''' The program's images, read by name from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("UltraMarks.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BackgroundN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BackgroundN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit_UndoHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit_UndoHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit_RedoHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit_RedoHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Web() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Web"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CutHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CutHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CopyHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CopyHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PasteHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PasteHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DropImages() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DropImages"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
