Imports System.Text.RegularExpressions
Imports LibCommon.Constant
Imports DataDynamics.ActiveReports

''' <summary>
''' 帳票の共通処理
''' </summary>
Public Class ReportTool

    ''' <summary>空でない文字列を改行でつなぎます</summary>
    Public Shared Function StringConnectCrLf(ByVal ParamArray values() As String) As String
        Return String.Join(vbCrLf, values.Where(Function(s) Not String.IsNullOrEmpty(s)).ToArray)
    End Function

    ''' <summary>画像の拡大縮小区分を表示方法に変換します</summary>
    Public Shared Function ConvertZoom(ByVal zoom As ImageZoomType) As SizeModes
        If zoom = ImageZoomType.Kotei Then Return SizeModes.Zoom
        If zoom = ImageZoomType.Waku Then Return SizeModes.Stretch
        Return SizeModes.Clip
    End Function

    ''' <summary>文字の横位置区分を配置に変換します</summary>
    Public Shared Function ConvertTextAlign(ByVal align As HorizontalTextAlignType) As TextAlignment
        If align = HorizontalTextAlignType.Center Then Return TextAlignment.Center
        If align = HorizontalTextAlignType.Right Then Return TextAlignment.Right
        Return TextAlignment.Left
    End Function

    ''' <summary>
    ''' 郵便カスタマバーコード
    ''' </summary>
    Public Class PostBarcode

        Private Const KANJI_DIGITS As String = "〇一二三四五六七八九"
        ' Words that separate the address numbers, longest first.
        Private Shared ReadOnly SEPARATORS As String = "丁目|番地|地割|丁|番|号|線|の|ノ"

        ''' <summary>
        ''' バーコードのデータ（ハイフンなしの郵便番号７桁＋住所表示番号）を返します
        ''' </summary>
        ''' <remarks>
        ''' The address numbers follow Japan Post's rules: full-width letters and digits become
        ''' half-width and letters upper case; "&amp;", "/", "・" and "." are dropped; kanji numerals
        ''' before 丁目, 番地, 番, 号 and the like become digits; those words and every other
        ''' character that is not a digit or a letter become one hyphen; leading and trailing
        ''' hyphens go.
        ''' </remarks>
        Public Shared Function ConvPostAddrNo(ByVal postCd As String, ByVal address As String) As String
            Dim post As String = Regex.Replace(StrConv(If(postCd, String.Empty), VbStrConv.Narrow), "[^0-9]", "")
            Dim addr As String = StrConv(If(address, String.Empty), VbStrConv.Narrow).ToUpperInvariant
            ' Narrowing turns full-width katakana half-width; the separator ノ is matched in both.
            addr = addr.Replace("ﾉ", "ノ")
            addr = Regex.Replace(addr, "[&/・･.]", "")
            addr = Regex.Replace(addr, "[〇一二三四五六七八九十百千]+(?=" & SEPARATORS & "|$|-)", Function(m) KanjiToNumber(m.Value).ToString)
            addr = Regex.Replace(addr, SEPARATORS, "-")
            addr = Regex.Replace(addr, "[^0-9A-Z]+", "-").Trim("-"c)
            Return post & addr
        End Function

        ''' <summary>漢数字（十・百・千の位取り、または一字ずつの並び）を数に変換します</summary>
        Private Shared Function KanjiToNumber(ByVal kanji As String) As Integer
            If kanji.IndexOfAny("十百千".ToCharArray) < 0 Then
                Dim digits As String = String.Concat(kanji.Select(Function(c) KANJI_DIGITS.IndexOf(c).ToString))
                Return Integer.Parse(digits)
            End If
            Dim total As Integer = 0
            Dim current As Integer = 0
            For Each c As Char In kanji
                Dim d As Integer = KANJI_DIGITS.IndexOf(c)
                If d >= 0 Then
                    current = d
                Else
                    Dim unit As Integer = If(c = "十"c, 10, If(c = "百"c, 100, 1000))
                    total += If(current = 0, 1, current) * unit
                    current = 0
                End If
            Next
            Return total + current
        End Function

    End Class

End Class
