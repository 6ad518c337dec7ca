' Converts between Gregorian dates and Japanese era notation. ToWareki formats a date through a
' ja-JP culture whose calendar is switched to JapaneseCalendar, and ToDate parses loosely written
' Western or era dates into a Nullable(Of DateTime), returning Nothing when the text cannot be
' parsed. Both paths of ToDate normalize input the same way: 年 and 月 become slashes, 日 is dropped,
' dots become slashes and spaces become zeros, then undelimited digits are split by length and
' each part is zero-padded before one exact parse. The era path first reads the long era names and
' their letter abbreviations from DateTimeFormatInfo by reflection and rewrites any era prefix to
' its long name.
Imports System.Globalization
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace Tool
    ''' <summary>
    ''' 暦
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Calendar

#Region " メソッド "

        ''' <summary>
        ''' 和暦を返します
        ''' </summary>
        ''' <param name="value"></param>
        ''' <param name="sFormat"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function ToWareki(ByVal value As DateTime, Optional ByVal sFormat As String = "ggyy年MM月dd日") As String
            '日本の暦を表す Culture クラスの作成
            Dim cultureInfo As CultureInfo =
                    New CultureInfo("ja-JP", True)
            ' Without this the ja-JP culture keeps the Gregorian calendar, so "gg" gives the
            ' Gregorian era and "yy" the Western year; with it, 2009-01-01 in the default format
            ' comes out as the era name followed by 21年01月01日. A new culture is built on each
            ' call, so the change touches nothing shared.
            cultureInfo.DateTimeFormat.Calendar =
                      New JapaneseCalendar()

            '和暦を表す日付の文字列を作成
            Return value.ToString(sFormat, cultureInfo)
        End Function

        ''' <summary>
        ''' 和暦の文字列を西暦の日付に変換します
        ''' </summary>
        ''' <param name="sTarget">対象</param>
        ''' <param name="isWareki">和暦の場合、TRUE</param>
        ''' <returns>Nullable(Of DateTime)</returns>
        ''' <remarks></remarks>
        Public Shared Function ToDate(ByVal sTarget As String, Optional ByVal isWareki As Boolean = False) As Nullable(Of DateTime)
            ' Stays Nothing unless a parse succeeds; both early Returns and the final Return hand
            ' back this value.
            Dim result As Nullable(Of DateTime)
            Dim ret_date_time As DateTime
            Dim sTarget_tmp As String
            Dim sSplits() As String
            Dim I As Integer

            ' sTarget must not be Nothing on either path, because Regex.Replace and Regex.IsMatch
            ' throw ArgumentNullException on a null input; an empty string ends in a failed parse
            ' and returns Nothing.
            If isWareki = False Then
                '-------------------------------------------------------------------------
                '西暦
                '変換後は、 yyyy/MM/dd で取得できる事とします。
                '-------------------------------------------------------------------------
                sTarget_tmp = sTarget

                '日付区分が含まれる場合は/に置換
                sTarget_tmp = Regex.Replace(sTarget_tmp, "年|月", "/")
                sTarget_tmp = sTarget_tmp.Replace("日", "")
                sTarget_tmp = sTarget_tmp.Replace(".", "/")
                ' Spaces become zeros so a space-padded part keeps its width: "2009/ 1/ 1" turns
                ' into "2009/01/01", and "2009 1 1" turns into the eight digits 20090101.
                sTarget_tmp = sTarget_tmp.Replace(" ", "0")

                ' Only text with no slash left is split by length: 8 digits are read as yyyyMMdd
                ' (20090101 to 2009/01/01) and 6 digits as yyyyMd (200911 to 2009/1/1); any other
                ' length keeps no slash and so cannot match the exact format.
                If sTarget_tmp.IndexOf("/") = -1 Then
                    If sTarget_tmp.Length = 8 Then
                        '日付区分を含まない場合、yyyy/MM/ddへ変換 西暦8桁（yyyyMMdd）
                        sTarget_tmp = sTarget_tmp.Substring(0, 4) & "/" & sTarget_tmp.Substring(4, 2) & "/" & sTarget_tmp.Substring(6, 2)

                    ElseIf sTarget_tmp.Length = 6 Then
                        '日付区分を含まない場合、yyyy/MM/ddへ変換 西暦6桁（yyyyMd）
                        sTarget_tmp = sTarget_tmp.Substring(0, 4) & "/" & sTarget_tmp.Substring(4, 1) & "/" & sTarget_tmp.Substring(5, 1)

                    End If
                End If

                '日付区分で分割する
                sSplits = sTarget_tmp.Split("/"c)
                ' Only a three-part date is rebuilt; text with more or fewer slashes goes to the
                ' parse unchanged.
                If sSplits.Length = 3 Then

                    '２桁年度は4桁変換する
                    If sSplits(0).Length = 2 Then
                        ' A two-digit year takes the first two digits of the current year, e.g. 09
                        ' becomes 2009 in any year from 2000 to 2099; there is no window, so 99
                        ' becomes 2099 as well.
                        sSplits(0) = Now.Year.ToString.Substring(0, 2) & sSplits(0)
                    End If

                    ' Month and day are left-padded because the exact format demands MM and dd:
                    ' "2009/1/1" becomes "2009/01/01".
                    If sSplits(1).Length < 2 Then
                        sSplits(1) = sSplits(1).PadLeft(2, "0"c)
                    End If
                    If sSplits(2).Length < 2 Then
                        sSplits(2) = sSplits(2).PadLeft(2, "0"c)
                    End If
                    '日付区分を追加(yyyy/MM/dd)
                    sTarget_tmp = sSplits(0) & "/" & sSplits(1) & "/" & sSplits(2)
                End If

                ' InvariantInfo makes the "/" in the format match a literal slash, so the parse
                ' does not depend on the machine's date separator.
                Dim ic As DateTimeFormatInfo = DateTimeFormatInfo.InvariantInfo
                '西暦の文字列をNullable(Of DateTime)型に変換
                If DateTime.TryParseExact(sTarget_tmp, "yyyy/MM/dd", ic, DateTimeStyles.None, ret_date_time) Then
                    result = ret_date_time
                Else
                    ' result has not been assigned at this point, so this returns Nothing; an
                    ' impossible date such as 2009/02/30 also ends here.
                    Return result
                End If

            Else
                '-------------------------------------------------------------------------
                '和暦
                '変換後は、gg[年号]yy/MM/dd で取得できる事とします。
                '-------------------------------------------------------------------------
                sTarget_tmp = sTarget

                '日本の暦を表す Culture クラスの作成
                Dim cultureInfo As CultureInfo =
                    New CultureInfo("ja-JP", True)
                '西暦と和暦の定数データをCalendarクラスから直接持ってくる
                Dim cal As System.Globalization.JapaneseCalendar =
                    New System.Globalization.JapaneseCalendar()
                ' The Japanese calendar is set on this culture's own DateTimeFormatInfo, so gg and
                ' yy in the later parse are read as era name and year within the era.
                Dim dtfi As DateTimeFormatInfo =
                    cultureInfo.DateTimeFormat
                dtfi.Calendar = cal

                ' The era tables come through reflection on non-public instance properties;
                ' GetProperty returns Nothing when no such member exists, so the GetValue calls
                ' below depend on the runtime providing both.
                Dim dtfiType As Type = dtfi.GetType()
                Dim PropEraNames = dtfiType.GetProperty("EraNames", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim PropAbbrEraNames = dtfiType.GetProperty("AbbreviatedEnglishEraNames", BindingFlags.NonPublic Or BindingFlags.Instance)
                'DateTimeFormatInfo内の内部プロパティ（EraNames="明治|大正|昭和|平成",AbbreviatedEnglishEraNames="M|T|S|H"）を取得する。
                'EraNames=t[] 和暦格納用配列
                'AbbreviatedEnglishEraNames=r[] 和暦変換用配列
                Dim r() As String = CType(PropAbbrEraNames.GetValue(dtfi, Nothing), String())
                Dim t() As String = CType(PropEraNames.GetValue(dtfi, Nothing), String())

                '日付文字列に和暦を含む場合、和暦を西暦に置換する
                If Regex.IsMatch(sTarget_tmp, "[" & String.Join("|", t) & "]") Then
                    '和暦表記（t:元号長形式）
                    '例：大正 -> 大正

                ElseIf Regex.IsMatch(sTarget_tmp, "[" & String.Join("|", r).ToUpper & "]") Then
                    '和暦（r:元号長短形式で統一）
                    '例：M -> 明治, S -> 昭和 SからIsMatchの引数にセットすると速度が低下する

                    For I = 0 To r.Length - 1
                        ' Only the first abbreviation found in array order is used, and Replace
                        ' changes every occurrence of it, e.g. "H.01.01.01" becomes t(I) &
                        ' ".01.01.01" where r(I) is "H".
                        If sTarget_tmp.Contains(r(I).ToUpper) Then
                            sTarget_tmp = sTarget_tmp.Replace(r(I).ToUpper, t(I))
                            Exit For
                        End If
                    Next

                ElseIf Regex.IsMatch(sTarget_tmp, "[" & String.Join("|", r).ToLower & "]") Then
                    '和暦（r:元号長短形式で統一）
                    '例：h -> 平成
                    For I = 0 To r.Length - 1
                        ' Lower-case letters are rewritten the same way, e.g. "h01/2/2" becomes
                        ' t(I) & "01/2/2".
                        If sTarget_tmp.Contains(r(I).ToLower) Then
                            sTarget_tmp = sTarget_tmp.Replace(r(I).ToLower, t(I))
                            Exit For
                        End If
                    Next

                Else
                    '和暦無し
                    '例：1994/01/01
                    '和暦表記を足す（今回だけの為の処理）
                    sTarget_tmp = t(t.Length - 1) & sTarget_tmp

                    '※ここ複数年号で対応するとなると大変

                End If

                '元号直後の . や空白を取り除く
                For I = 0 To t.Length - 1
                    ' By now text with no era at all has been given the last entry of t as a
                    ' prefix. This step must run before dots and spaces are converted below:
                    ' otherwise "平成.01.01.01" would gain a fourth slash and "平成 010101" an extra
                    ' zero. Each {1} applies only to the character before it, so the pattern is
                    ' the era name followed by one dot or whitespace character.
                    If Regex.IsMatch(sTarget_tmp, t(I) & "{1}(\.|\s){1}") Then
                        sTarget_tmp = Regex.Replace(sTarget_tmp, t(I) & "{1}(\.|\s){1}", t(I))
                        ' Only the first era name that matches is cleaned; Regex.Replace removes
                        ' the dot or space after every occurrence of that name.
                        Exit For
                    End If
                Next

                '日付区分に年月への変換、文字列を加算する
                '西暦に戻す
                'yyyy年 MM月 dd日 -> yyyy/MM/dd
                sTarget_tmp = Regex.Replace(sTarget_tmp, "年|月", "/")
                sTarget_tmp = sTarget_tmp.Replace("日", "")
                sTarget_tmp = sTarget_tmp.Replace(".", "/")
                ' Same normalization as the Western path, applied after the era prefix is settled,
                ' e.g. "平成01年 3月 3日" becomes "平成01/03/03".
                sTarget_tmp = sTarget_tmp.Replace(" ", "0")

                ' The length splits assume a two-character era at the front: 8 characters
                ' "平成010101" become "平成01/01/01", 6 characters "平成0122" become "平成01/2/2", and 5
                ' characters with a one-digit year, era & "188", become era & "1/8/8".
                If sTarget_tmp.IndexOf("/") = -1 Then
                    If sTarget_tmp.Length = 8 Then
                        '日付区分を含まない場合、gg[年号]yy/MM/dd へ変換 和暦8桁（ggyyMMdd）
                        sTarget_tmp = sTarget_tmp.Substring(0, 4) & "/" & sTarget_tmp.Substring(4, 2) & "/" & sTarget_tmp.Substring(6, 2)

                    ElseIf sTarget_tmp.Length = 6 Then
                        '日付区分を含まない場合、gg[年号]yy/MM/dd へ変換 和暦6桁（ggyyMd）
                        sTarget_tmp = sTarget_tmp.Substring(0, 4) & "/" & sTarget_tmp.Substring(4, 1) & "/" & sTarget_tmp.Substring(5, 1)

                    ElseIf sTarget_tmp.Length = 5 Then
                        '日付区分を含まない場合、gg[年号]yy/MM/dd へ変換 和暦5桁（ggyMMd）
                        sTarget_tmp = sTarget_tmp.Substring(0, 3) & "/" & sTarget_tmp.Substring(3, 1) & "/" & sTarget_tmp.Substring(4, 1)

                    End If
                End If

                ' A normalized era date with a two-character era is at most 10 characters (era,
                ' yy/MM/dd); longer text skips parsing and reaches the final Return as Nothing.
                If sTarget_tmp.Length <= 10 Then
                    '日付区分で分割する
                    sSplits = sTarget_tmp.Split("/"c)
                    If sSplits.Length = 3 Then

                        If sSplits(0).Length = 3 Then
                            '年が1桁の場合０パディング：H9/2/3 -> H09/02/03
                            sSplits(0) = sSplits(0).Substring(0, 2) & sSplits(0).Substring(2).PadLeft(2, "0"c)
                        End If

                        ' Month and day are padded as in the Western path so MM and dd match.
                        If sSplits(1).Length < 2 Then
                            sSplits(1) = sSplits(1).PadLeft(2, "0"c)
                        End If
                        If sSplits(2).Length < 2 Then
                            sSplits(2) = sSplits(2).PadLeft(2, "0"c)
                        End If
                        '日付区分を追加(ggyy/MM/dd)
                        sTarget_tmp = sSplits(0) & "/" & sSplits(1) & "/" & sSplits(2)
                    End If

                    '和暦文字列をNullable(Of DateTime)型に変換
                    If DateTime.TryParseExact(sTarget_tmp, "ggyy/MM/dd", dtfi, DateTimeStyles.None, ret_date_time) Then
                        ' gg is matched against the era names of dtfi's Japanese calendar and yy
                        ' is the year within that era; the parsed DateTime is the Gregorian date
                        ' for that pair.
                        result = ret_date_time
                    Else
                        ' Text that does not fit ggyy/MM/dd, such as an unknown era or a
                        ' nonexistent date, returns Nothing here.
                        Return result
                    End If
                End If
            End If

            ' Reached after a successful parse, or with Nothing when the era text was longer than
            ' 10 characters.
            Return result
        End Function

#End Region

#Region "テスト"
        ''' <summary>
        ''' テスト
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub ToDateTest()
            ' Prints each ToDate result; WriteLine receives the boxed Nullable, so a Nothing
            ' result prints as an empty line, and a success prints in the current culture's date
            ' format.
            Console.WriteLine("西暦")
            '-------------------------------------------------------------------------
            Dim value As String = "2009年01月01日" : Console.WriteLine(ToDate(value))

            value = "2009/01/01" : Console.WriteLine(ToDate(value))

            value = "2009.01.01" : Console.WriteLine(ToDate(value))

            ' Eight digits without separators take the yyyyMMdd split.
            value = "20090101" : Console.WriteLine(ToDate(value))

            Console.WriteLine("-------")
            '-------------------------------------------------------------------------
            value = "2009年1月1日" : Console.WriteLine(ToDate(value))

            value = "2009/1/1" : Console.WriteLine(ToDate(value))

            value = "2009.1.1" : Console.WriteLine(ToDate(value))

            ' Six digits are read as yyyyMd, giving 2009/1/1 and then 2009/01/01.
            value = "200911" : Console.WriteLine(ToDate(value))

            Console.WriteLine("-------")
            '-------------------------------------------------------------------------
            value = "2009年 1月 1日" : Console.WriteLine(ToDate(value))

            value = "2009/ 1/ 1" : Console.WriteLine(ToDate(value))

            value = "2009. 1. 1" : Console.WriteLine(ToDate(value))

            ' Each space becomes a zero, giving 20090101, which takes the eight-digit split.
            value = "2009 1 1" : Console.WriteLine(ToDate(value))

            Console.WriteLine("-------")
            '-------------------------------------------------------------------------
            value = "09年01月01日" : Console.WriteLine(ToDate(value))

            value = "09/01/01" : Console.WriteLine(ToDate(value))

            value = "09.01.01" : Console.WriteLine(ToDate(value))

            value = "090101" : Console.WriteLine(ToDate(value))

            Console.WriteLine("-------")
            '-------------------------------------------------------------------------
            value = "09年1月1日" : Console.WriteLine(ToDate(value))

            value = "09/1/1" : Console.WriteLine(ToDate(value))

            value = "09.1.1" : Console.WriteLine(ToDate(value))

            value = "0911" : Console.WriteLine(ToDate(value))

            Console.WriteLine("-------")
            '-------------------------------------------------------------------------
            value = "09年 1月 1日" : Console.WriteLine(ToDate(value))

            value = "09/ 1/ 1" : Console.WriteLine(ToDate(value))

            value = "09. 1. 1" : Console.WriteLine(ToDate(value))

            value = "09 1 1" : Console.WriteLine(ToDate(value))

            ' Era inputs start here; each group writes one date with the long name, the upper-case
            ' letter and the lower-case letter.
            Console.WriteLine("和暦")
            '-------------------------------------------------------------------------
            '------------
            value = "平成01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "平成01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "平成01.01.01" : Console.WriteLine(ToDate(value, True))

            ' Eight characters with no slash take the split that keeps 平成01 together as era and
            ' year.
            value = "平成010101" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "H01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "H01.01.01" : Console.WriteLine(ToDate(value, True))

            value = "H010101" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "h01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "h01.01.01" : Console.WriteLine(ToDate(value, True))

            value = "h010101" : Console.WriteLine(ToDate(value, True))

            ' A dot right after the era is removed by the era cleanup before the remaining dots
            ' turn into slashes.
            Console.WriteLine("--")
            '.付の場合
            '------------
            value = "平成.01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "平成.01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "平成.01.01.01" : Console.WriteLine(ToDate(value, True))

            ' After cleanup this is 平成010101 and takes the eight-character split.
            value = "平成.010101" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H.01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "H.01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "H.01.01.01" : Console.WriteLine(ToDate(value, True))

            value = "H.010101" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h.01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "h.01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "h.01.01.01" : Console.WriteLine(ToDate(value, True))

            value = "h.010101" : Console.WriteLine(ToDate(value, True))

            ' A space right after the era is removed by the same cleanup, before the remaining
            ' spaces would turn into zeros.
            Console.WriteLine("--")
            '空白付の場合
            '------------
            value = "平成 01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "平成 01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "平成 01.01.01" : Console.WriteLine(ToDate(value, True))

            value = "平成 010101" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H 01年01月01日" : Console.WriteLine(ToDate(value, True))

            value = "H 01/01/01" : Console.WriteLine(ToDate(value, True))

            value = "H 01.01.01" : Console.WriteLine(ToDate(value, True))

            value = "H 010101" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h 01年01月01日" : Console.WriteLine(ToDate(value, True))

            ' Letter replaced, space dropped, then month and day padded, ending as 01/01/01 after
            ' the era.
            value = "h 01/1/1" : Console.WriteLine(ToDate(value, True))

            value = "h 01.01.01" : Console.WriteLine(ToDate(value, True))

            value = "h 010101" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("-------")
            '-------------------------------------------------------------------------

            '------------
            value = "平成01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "平成01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "平成01.2.2" : Console.WriteLine(ToDate(value, True))

            ' 平成0122 has six characters and takes the ggyyMd split, 平成01/2/2.
            value = "平成0122" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "H01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "H01.2.2" : Console.WriteLine(ToDate(value, True))

            value = "H0122" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "h01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "h01.2.2" : Console.WriteLine(ToDate(value, True))

            value = "h0122" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("--")
            '------------

            '------------
            value = "平成.01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "平成.01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "平成.01.2.2" : Console.WriteLine(ToDate(value, True))

            ' Dot cleanup first, then the same six-character split.
            value = "平成.0122" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H.01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "H.01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "H.01.2.2" : Console.WriteLine(ToDate(value, True))

            value = "H.0122" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h.01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "h.01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "h.01.2.2" : Console.WriteLine(ToDate(value, True))

            value = "h.0122" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("--")
            '------------

            '------------
            value = "平成 01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "平成 01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "平成 01.2.2" : Console.WriteLine(ToDate(value, True))

            ' Space cleanup leaves 平成0122, handled as above.
            value = "平成 0122" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H 01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "H 01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "H 01.2.2" : Console.WriteLine(ToDate(value, True))

            value = "H 0122" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h 01年2月2日" : Console.WriteLine(ToDate(value, True))

            value = "h 01/2/2" : Console.WriteLine(ToDate(value, True))

            value = "h 01.2.2" : Console.WriteLine(ToDate(value, True))

            value = "h 0122" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("-------")
            '-------------------------------------------------------------------------

            '------------
            value = "平成01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "平成01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "平成01. 3. 3" : Console.WriteLine(ToDate(value, True))

            ' 平成01 3 3 becomes 平成010303 and takes the eight-character split.
            value = "平成01 3 3" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "H01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "H01. 3. 3" : Console.WriteLine(ToDate(value, True))

            value = "H01 3 3" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "h01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "h01. 3. 3" : Console.WriteLine(ToDate(value, True))

            value = "h01 3 3" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("--")
            '------------

            '------------
            value = "平成.01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "平成.01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "平成.01. 3. 3" : Console.WriteLine(ToDate(value, True))

            value = "平成.01 3 3" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H.01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "H.01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "H.01. 3. 3" : Console.WriteLine(ToDate(value, True))

            value = "H.01 3 3" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h.01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "h.01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "h.01. 3. 3" : Console.WriteLine(ToDate(value, True))

            value = "h.01 3 3" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("--")
            '------------

            '------------
            value = "平成 01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "平成 01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "平成 01. 3. 3" : Console.WriteLine(ToDate(value, True))

            ' The era space is dropped first, so only the inner spaces become zeros.
            value = "平成 01 3 3" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "H 01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "H 01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "H 01. 3. 3" : Console.WriteLine(ToDate(value, True))

            value = "H 01 3 3" : Console.WriteLine(ToDate(value, True))

            '------------
            value = "h 01年 3月 3日" : Console.WriteLine(ToDate(value, True))

            value = "h 01/ 3/ 3" : Console.WriteLine(ToDate(value, True))

            value = "h 01. 3. 3" : Console.WriteLine(ToDate(value, True))

            value = "h 01 3 3" : Console.WriteLine(ToDate(value, True))

            ' From here no era is written, so the last entry of t is prefixed before normalizing.
            Console.WriteLine("-------")
            '------------

            value = "01年04月04日" : Console.WriteLine(ToDate(value, True))

            value = "01/04/04" : Console.WriteLine(ToDate(value, True))

            value = "01.04.04" : Console.WriteLine(ToDate(value, True))

            ' Prefixed, 010404 gives eight characters and is split like 平成010101.
            value = "010404" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("-------")
            '------------
            value = "01年5月5日" : Console.WriteLine(ToDate(value, True))

            value = "01/5/5" : Console.WriteLine(ToDate(value, True))

            value = "01.5.5" : Console.WriteLine(ToDate(value, True))

            ' Prefixed, 0155 gives six characters, split into year 01, month 5 and day 5 and then
            ' padded.
            value = "0155" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("-------")
            '------------

            value = "01年 6月 6日" : Console.WriteLine(ToDate(value, True))

            value = "01/ 6/ 6" : Console.WriteLine(ToDate(value, True))

            value = "01. 6. 6" : Console.WriteLine(ToDate(value, True))

            ' These spaces are not right after the prefixed era, so they become zeros, giving era
            ' & "010606".
            value = "01 6 6" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("-------")
            '------------
            value = "1年07月07日" : Console.WriteLine(ToDate(value, True))

            value = "1/07/07" : Console.WriteLine(ToDate(value, True))

            value = "1.07.07" : Console.WriteLine(ToDate(value, True))

            value = "10707" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("-------")
            '------------

            value = "1年8月8日" : Console.WriteLine(ToDate(value, True))

            value = "1/8/8" : Console.WriteLine(ToDate(value, True))

            value = "1.8.8" : Console.WriteLine(ToDate(value, True))

            ' Prefixed, 188 gives five characters and takes the ggyMd split, then year padding.
            value = "188" : Console.WriteLine(ToDate(value, True))

            Console.WriteLine("-------")
            '------------
            value = " 1年 9月 9日" : Console.WriteLine(ToDate(value, True))

            ' Same path as the line above: era & "1/ 9/ 9" becomes era & "01/09/09".
            value = " 1/ 9/ 9" : Console.WriteLine(ToDate(value, True))

            value = " 1. 9. 9" : Console.WriteLine(ToDate(value, True))

            value = " 1 9 9" : Console.WriteLine(ToDate(value, True))

        End Sub
#End Region

    End Class
End Namespace
