''' <summary>
''' 帳票の設定（帳票印刷設定マスタの設定)
''' </summary>
''' <remarks></remarks>
<System.Serializable()> _
Public Class ReportSetting
    ''' <summary>
    ''' All settings live in private fields behind plain properties; because the class is marked
    ''' Serializable, runtime serialization such as BinaryFormatter stores these fields, so renaming
    ''' or retyping one changes how saved instances map back.
    ''' </summary>
    Private _UsrNm1 As String
    Private _UsrNm2 As String
    Private _UsrYubin As String
    Private _UsrAddr1 As String
    Private _UsrAddr2 As String
    Private _UsrTel As String
    Private _UsrFax As String
    ''' <summary>
    ''' Open direction is held as two independent values, one for each orientation; nothing in this
    ''' class chooses between them.
    ''' </summary>
    Private _OpenKbnTate As Constant.OpenKbn
    Private _OpenKbnYoko As Constant.OpenKbn
    Private _KitteWakuKbn As Constant.KitteWakuKbn
    ''' <summary>
    ''' The only field with an explicit initializer: a new instance starts at PostType.Tujo, while
    ''' every other enum field starts at its zero value, every string at Nothing and every flag at
    ''' False.
    ''' </summary>
    Private _PostType As Constant.PostType = Constant.PostType.Tujo
    Private _PostStr As String
    ''' <summary>
    ''' These four print flags are False on a new instance and are read and written without any
    ''' checks.
    ''' </summary>
    Private _isPrintBusho1 As Boolean
    Private _isPrintBusho2 As Boolean
    Private _isPrintTanto As Boolean
    Private _isPrintTantoYaku As Boolean
    Private _JishaKbn As Constant.JishaKbn
    ''' <summary>
    ''' Held internally with LF-only line breaks; the AtenaAnnaiStr property converts in both
    ''' directions.
    ''' </summary>
    Private _AtenaAnnaiStr As String
    Private _AtenaAnnaiStrAlignKbn As Constant.HorizontalTextAlignType
    ''' <summary>
    ''' The three images (Jisha, Secret, Zentai) each pair a path string with a zoom kind; paths are
    ''' stored exactly as given, with no existence or format check.
    ''' </summary>
    Private _ImageJishaPath As String
    Private _ImageJishaZoomKbn As Constant.ImageZoomType
    Private _ImageSecretPath As String
    Private _ImageSecretZoomKbn As Constant.ImageZoomType
    Private _ImageZentaiPath As String
    Private _ImageZentaiZoomKbn As Constant.ImageZoomType

    ''' <summary>送信者1行目</summary>
    Public Property UsrNm1 As String
        Set(ByVal value As String)
            ' Like every setter except AtenaAnnaiStr, this stores the value as given, with no
            ' trimming, length check or Nothing handling.
            _UsrNm1 = value
        End Set
        Get
            Return _UsrNm1
        End Get
    End Property

    ''' <summary>送信者2行目</summary>
    Public Property UsrNm2 As String
        Set(ByVal value As String)
            _UsrNm2 = value
        End Set
        Get
            Return _UsrNm2
        End Get
    End Property

    ''' <summary>郵便番号</summary>
    Public Property UsrYubin As String
        Set(ByVal value As String)
            _UsrYubin = value
        End Set
        Get
            Return _UsrYubin
        End Get
    End Property

    ''' <summary>送信者住所1行目</summary>
    Public Property UsrAddr1 As String
        Set(ByVal value As String)
            _UsrAddr1 = value
        End Set
        Get
            Return _UsrAddr1
        End Get
    End Property

    ''' <summary>送信者住所2行目</summary>
    Public Property UsrAddr2 As String
        Set(ByVal value As String)
            _UsrAddr2 = value
        End Set
        Get
            Return _UsrAddr2
        End Get
    End Property

    ''' <summary>TEL</summary>
    Public Property UsrTel As String
        Set(ByVal value As String)
            _UsrTel = value
        End Set
        Get
            Return _UsrTel
        End Get
    End Property

    ''' <summary>FAX</summary>
    Public Property UsrFax As String
        Set(ByVal value As String)
            _UsrFax = value
        End Set
        Get
            Return _UsrFax
        End Get
    End Property

    ''' <summary>開封区分（縦）</summary>
    Public Property OpenKbnTate As Constant.OpenKbn
        Set(ByVal value As Constant.OpenKbn)
            _OpenKbnTate = value
        End Set
        Get
            Return _OpenKbnTate
        End Get
    End Property

    ''' <summary>開封区分（横）</summary>
    Public Property OpenKbnYoko As Constant.OpenKbn
        Set(ByVal value As Constant.OpenKbn)
            _OpenKbnYoko = value
        End Set
        Get
            Return _OpenKbnYoko
        End Get
    End Property

    ''' <summary>切手枠印刷区分</summary>
    Public Property KitteWakuKbn As Constant.KitteWakuKbn
        Set(ByVal value As Constant.KitteWakuKbn)
            _KitteWakuKbn = value
        End Set
        Get
            Return _KitteWakuKbn
        End Get
    End Property

    ''' <summary>郵便区分</summary>
    Public Property PostType As Constant.PostType
        Set(ByVal value As Constant.PostType)
            ' Overwrites the Tujo default; PostStr is a separate field and is not updated to
            ' match.
            _PostType = value
        End Set
        Get
            Return _PostType
        End Get
    End Property

    ''' <summary>郵便区分文字列</summary>
    Public Property PostStr As String
        Set(ByVal value As String)
            _PostStr = value
        End Set
        Get
            Return _PostStr
        End Get
    End Property

    ''' <summary>部署1を印刷するかどうか</summary>
    Public Property IsPrintBusho1 As Boolean
        Set(ByVal value As Boolean)
            _isPrintBusho1 = value
        End Set
        Get
            Return _isPrintBusho1
        End Get
    End Property

    ''' <summary>部署2を印刷するかどうか</summary>
    Public Property IsPrintBusho2 As Boolean
        Set(ByVal value As Boolean)
            _isPrintBusho2 = value
        End Set
        Get
            Return _isPrintBusho2
        End Get
    End Property

    ''' <summary>担当者を印刷するかどうか</summary>
    Public Property IsPrintTanto As Boolean
        Set(ByVal value As Boolean)
            _isPrintTanto = value
        End Set
        Get
            Return _isPrintTanto
        End Get
    End Property

    ''' <summary>担当者役職を印刷するかどうか</summary>
    Public Property IsPrintTantoYaku As Boolean
        Set(ByVal value As Boolean)
            _isPrintTantoYaku = value
        End Set
        Get
            Return _isPrintTantoYaku
        End Get
    End Property

    ''' <summary>社印印刷区分</summary>
    Public Property JishaKbn As Constant.JishaKbn
        Set(ByVal value As Constant.JishaKbn)
            _JishaKbn = value
        End Set
        Get
            Return _JishaKbn
        End Get
    End Property

    ''' <summary>宛名案内文内容</summary>
    Public Property AtenaAnnaiStr As String
        Set(ByVal value As String)
            ' Nothing is kept as Nothing, since calling Replace on it would throw
            ' NullReferenceException.
            If value Is Nothing Then
                _AtenaAnnaiStr = Nothing
            Else
                ' Windows line breaks are reduced to LF, e.g. "A" & vbCrLf & "B" is stored as "A"
                ' & vbLf & "B"; a lone CR stays as it is.
                _AtenaAnnaiStr = value.Replace(vbCrLf, vbLf)
            End If
        End Set
        Get
            ' Nothing and the empty string come back untouched; any other value has each LF
            ' expanded to CRLF, and since the setter left no CRLF pairs, no break is doubled: a
            ' stored "A" & vbLf & "B" returns as "A" & vbCrLf & "B", and text assigned with bare
            ' LFs also returns with CRLF.
            If String.IsNullOrEmpty(_AtenaAnnaiStr) Then
                Return _AtenaAnnaiStr
            Else
                'DBにはvbLfで保存されている
                Return _AtenaAnnaiStr.Replace(vbLf, vbCrLf)
            End If
        End Get
    End Property

    ''' <summary>宛名案内文の寄せ</summary>
    Public Property AtenaAnnaiStrAlignKbn As Constant.HorizontalTextAlignType
        Set(ByVal value As Constant.HorizontalTextAlignType)
            ' Stored as given; an integer cast to HorizontalTextAlignType that is not a defined
            ' member is accepted too.
            _AtenaAnnaiStrAlignKbn = value
        End Set
        Get
            Return _AtenaAnnaiStrAlignKbn
        End Get
    End Property

    ''' <summary>社印画像のパス</summary>
    Public Property ImageJishaPath As String
        Set(ByVal value As String)
            _ImageJishaPath = value
        End Set
        Get
            Return _ImageJishaPath
        End Get
    End Property

    ''' <summary>社印画像のズーム区分</summary>
    Public Property ImageJishaZoomKbn As Constant.ImageZoomType
        Set(ByVal value As Constant.ImageZoomType)
            ' Each zoom kind stays at the enum's zero value until it is set.
            _ImageJishaZoomKbn = value
        End Set
        Get
            Return _ImageJishaZoomKbn
        End Get
    End Property

    ''' <summary>私印画像のパス</summary>
    Public Property ImageSecretPath As String
        Set(ByVal value As String)
            _ImageSecretPath = value
        End Set
        Get
            Return _ImageSecretPath
        End Get
    End Property

    ''' <summary>私印画像のズーム区分</summary>
    Public Property ImageSecretZoomKbn As Constant.ImageZoomType
        Set(ByVal value As Constant.ImageZoomType)
            _ImageSecretZoomKbn = value
        End Set
        Get
            Return _ImageSecretZoomKbn
        End Get
    End Property

    ''' <summary>全体画像のパス</summary>
    Public Property ImageZentaiPath As String
        Set(ByVal value As String)
            _ImageZentaiPath = value
        End Set
        Get
            Return _ImageZentaiPath
        End Get
    End Property

    ''' <summary>全体画像のズーム区分</summary>
    Public Property ImageZentaiZoomKbn As Constant.ImageZoomType
        Set(ByVal value As Constant.ImageZoomType)
            ' Last of the image pairs; like the others it has no link to its path field and can be
            ' set while ImageZentaiPath is Nothing.
            _ImageZentaiZoomKbn = value
        End Set
        Get
            Return _ImageZentaiZoomKbn
        End Get
    End Property
End Class
