Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx, read by the forms' designers.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("isScript.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Edit_UndoHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit_UndoHS"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit_RedoHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit_RedoHS"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CutHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CutHS"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CopyHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CopyHS"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PasteHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PasteHS"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ToolPrefs1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ToolPrefs1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tooldefault() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tooldefault"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ToolScript() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ToolScript"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Web() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Web"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usersguide16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("usersguide16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property History16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("History16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property software_update() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("software_update"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property download_site() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download_site"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OptionsHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OptionsHS"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
