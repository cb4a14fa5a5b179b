Namespace My.Resources

    ''' <summary>
    ''' The program's own images (My/Resources/Resources.resx), by name.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Brivitia.Dominios.Win.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property TelepromLogo1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TelepromLogo1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_24"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_b_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_b_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_24"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property diskette_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("diskette_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_error() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_error"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_new() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_new"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_refresh"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property export_database_save_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("export_database_save_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_edit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_edit"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_gear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_gear"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail_next_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail_next_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok_24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_24"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property redo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("redo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property view() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("view"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
