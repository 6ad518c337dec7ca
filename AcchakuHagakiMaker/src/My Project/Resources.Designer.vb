Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    '''   A strongly typed resource module for the program's icon and images (Resources.resx).
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AcchakuHagakiMaker.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property AppSmall() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("AppSmall"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property allow2_small_left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("allow2_small_left"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property allow2_small_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("allow2_small_right"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property allow_small_left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("allow_small_left"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property allow_small_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("allow_small_right"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property background() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("background"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blocktitle() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blocktitle"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bnr_chumon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bnr_chumon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bnr_newuser() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bnr_newuser"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bnr_shop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bnr_shop"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_close"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_file() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_file"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_green"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_orange() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_orange"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_preview() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_preview"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_print"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_red"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_white"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clear() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clear"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpenTate_Left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpenTate_Left"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpenTate_Right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpenTate_Right"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpenYoko_Bottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpenYoko_Bottom"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOpenYoko_Top() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgOpenYoko_Top"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property key() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("key"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_AcchakuHagaki() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_AcchakuHagaki"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_HagakiSeikyusho() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_HagakiSeikyusho"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search_minus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search_minus"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search_plus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search_plus"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tab_act() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tab_act"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tab_def() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tab_def"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tonext() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tonext"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property view() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("view"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
