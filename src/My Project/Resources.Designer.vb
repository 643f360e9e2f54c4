Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Typed access to the pictures and icons in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Foto_Editor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property aktualisieren() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aktualisieren"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_redo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_redo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_refresh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_undo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_undo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_go() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_go"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property but_sidebar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("but_sidebar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property but_sidebar1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("but_sidebar1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart_bar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart_bar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dhobanner_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dhobanner_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ebenden_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ebenden_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property farbpalette() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("farbpalette"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_image"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property helligkeit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("helligkeit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico_alpha_Symbols_48x48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ico_alpha_Symbols_48x48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property images() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("images"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kontrast() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kontrast"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kopieren() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kopieren"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loading() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loading"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lupe_back() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lupe_back"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neue_datei() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("neue_datei"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_go() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_go"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property paste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("paste"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pfeil_rauf() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pfeil_rauf"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pfeil_runter() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pfeil_runter"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rotate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rotate"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sidebartop_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sidebartop_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom_in() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom_in"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom_out() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom_out"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_bucket_fill_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_bucket_fill_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_color_picker_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_color_picker_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_paintbrush_22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_paintbrush_22"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_pencil_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_pencil_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property transparent_pic() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("transparent_pic"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pinsel_normal() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("pinsel_normal"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property pinsel_opacity() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("pinsel_opacity"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property pinsel_chaos() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("pinsel_chaos"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property textur_fog() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("textur_fog"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property textur_cross() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("textur_cross"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
