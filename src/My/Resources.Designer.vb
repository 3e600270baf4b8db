Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the program's resources (Resources.resx): the toolbar and panel
    ''' images, all one blank placeholder, and the message-box title.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("HOAI50.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MsgProgrammDialog() As String
            Get
                Return ResourceManager.GetString("MsgProgrammDialog", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _00004_print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_00004_print", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _00018_newfile() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_00018_newfile", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _00023_fileopen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_00023_fileopen", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _00398_more() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_00398_more", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _00399_less() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_00399_less", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _00487_info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_00487_info", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _00855_properties() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_00855_properties", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _02612_filesave() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_02612_filesave", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _02934_update() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_02934_update", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _03478_infoblase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_03478_infoblase", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _03837_extend() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_03837_extend", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _07015_wordexport() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_07015_wordexport", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _07016_excelexport() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_07016_excelexport", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _07685_book() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_07685_book", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _09426_minus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_09426_minus", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _09427_plus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_09427_plus", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("checkok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
