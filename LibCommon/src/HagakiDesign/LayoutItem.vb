' Describes one postcard layout as read from XML by LayoutList. A layout holds a design code and
' name, an orientation constant, a display file name, a paper comment and kind, and the names of
' the address and content report controls. No public constructor is declared, so other code cannot
' create a LayoutItem with New.
Namespace HagakiDesign
<Serializable()> _
Public Class LayoutItem

    Private Sub New()
    End Sub

    '設定コード
    Private _DesignCd As Integer
    Public Property DesignCd() As Integer
        Get
            Return _DesignCd
        End Get
        Set(ByVal value As Integer)
            _DesignCd = value
        End Set
    End Property

    '設定名称
    Private _DesignNm As String = String.Empty
    Public Property DesignNm() As String
        Get
            Return _DesignNm
        End Get
        Set(ByVal value As String)
            _DesignNm = value
        End Set
    End Property


    '圧着ハガキ縦⇒1 圧着ハガキ横⇒2 通常ハガキ⇒3 通常ハガキ（横）⇒4
    Private _DirectionKbn As LibCommon.Constant.DirectionType
    ''' <summary>
    ''' Serialized through ConstantItem's XML methods, so the file stores only the orientation code.
    ''' For example, a stored 2 reads back as a DirectionType with code 2 and that item's name; it
    ''' equals the predefined constant but is not added to DirectionType.Items.
    ''' </summary>
    Public Property DirectionKbn() As LibCommon.Constant.DirectionType
        Get
            Return _DirectionKbn
        End Get
        Set(ByVal value As LibCommon.Constant.DirectionType)
            _DirectionKbn = value
        End Set
    End Property


    ''' <summary>
    ''' The string fields start as empty strings rather than Nothing, so an element missing from the
    ''' XML still leaves an empty string.
    ''' </summary>
    Private _DspFileNm As String = String.Empty
    Public Property DspFileNm() As String
        Get
            Return _DspFileNm
        End Get
        Set(ByVal value As String)
            _DspFileNm = value
        End Set
    End Property

    '用紙名
    Private _Comment1 As String = String.Empty
    Public Property Comment1() As String
        Get
            Return _Comment1
        End Get
        Set(ByVal value As String)
            _Comment1 = value
        End Set
    End Property


    '宛て名リポートコントロール名称
    Private _RptNmAtena As String = String.Empty
    Public Property RptNmAtena() As String
        Get
            Return _RptNmAtena
        End Get
        Set(ByVal value As String)
            _RptNmAtena = value
        End Set
    End Property

    '内容リポートコントロール名称
    Private _RptNmNaiyo As String = String.Empty
    Public Property RptNmNaiyo() As String
        Get
            Return _RptNmNaiyo
        End Get
        Set(ByVal value As String)
            _RptNmNaiyo = value
        End Set
    End Property


    '用紙区分
    Private _PaperKbn As String = String.Empty
    Public Property PaperKbn() As String
        Get
            Return _PaperKbn
        End Get
        Set(ByVal value As String)
            _PaperKbn = value
        End Set
    End Property

End Class
End Namespace
