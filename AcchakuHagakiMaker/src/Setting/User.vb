' Holds the user's settings as one shared object persisted to an XML file, and turns a delimited
' customer data file into report data. Save writes the shared instance and Load replaces it from
' disk; properties marked XmlIgnore (the customer, the loaded DataSet and the report data) live
' only in memory. LoadUserData reads the file at TokFilePathDM into UserData, and CreateReportData
' then maps each row through RelationTok's column indexes into DsReport's Tok and Hed tables,
' raising CreateReportDataEvent once per row for progress.
Imports AcchakuHagakiMaker.WsCustomer
Imports LibCommon
Imports LibCommon.HagakiDesign
Imports LibCommon.Report
Imports AcchakuHagakiMaker.Relation

Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO

Namespace Setting
    ''' <summary>User設定（設定ファイル出力対象）</summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class User
        ''' <summary>
        ''' Drops the last folder of Application.UserAppDataPath, which is the version folder, so
        ''' the XML file stays in the same place across product versions.
        ''' </summary>
        Public Shared ReadOnly XMLPATH As String = IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.UserAppDataPath), "User.xml")

#Region "プロパティ（インスタンス）"
        Public Shared ReadOnly Property Instance() As User
            Get
                ' Created lazily so that code reading settings before Load, or when no file
                ' exists, still gets a default object.
                If _Instance Is Nothing Then
                    _Instance = New User
                End If
                Return _Instance
            End Get
        End Property
        Private Shared _Instance As User
#End Region

#Region "設定ファイル出力（保存）"
        ''' <summary>設定ファイルを出力します</summary>
        ''' <remarks></remarks>
        Public Shared Sub Save()
            ' FileMode.Create truncates an existing file, so an earlier file is overwritten rather
            ' than appended to.
            Using fs As New FileStream(XMLPATH, FileMode.Create, FileAccess.Write)
                Dim ser As New XmlSerializer(GetType(User))
                ser.Serialize(fs, User.Instance)
                fs.Close()
            End Using
        End Sub
#End Region

#Region "設定ファイル読込"
        ''' <summary>設定ファイルを読み込みます</summary>
        ''' <remarks></remarks>
        Public Shared Sub Load()
            ' With no file, _Instance is left as it is, and Instance creates a default on first
            ' use.
            If Not File.Exists(XMLPATH) Then
                Return
            End If

            Using fs As New FileStream(XMLPATH, FileMode.Open, FileAccess.Read)
                Try
                    Dim ser As New XmlSerializer(GetType(User))
                    Dim obj As Object = ser.Deserialize(fs)
                    _Instance = CType(obj, User)
                Catch ex As System.InvalidOperationException
                    Return
                Finally
                    fs.Close()
                End Try
            End Using
        End Sub
#End Region

        ''' <summary>コンストラクタ</summary>
        ''' <remarks></remarks>
        Private Sub New()

        End Sub

#Region "プロパティ"
#Region "コマンドライン引数"
        ''' <summary>コマンドライン引数(得意先コード（WFB USER))</summary>
        ''' <remarks></remarks>
        <XmlIgnore()> _
        Public Property Customer() As Customer
#End Region

#Region "レイアウト"
        ''' <summary>レイアウト</summary>
        ''' <remarks></remarks>
        Public Property Layout() As LayoutItem
#End Region

#Region "用紙設定"
        ''' <summary>用紙設定</summary>
        ''' <remarks></remarks>
        Public Property ReportSetting() As ReportSetting
#End Region

#Region "データ元情報"
#Region "システム区分"
        ''' <summary>システム区分</summary>
        ''' <remarks></remarks>
        Public Property ReadSystemKbn As LocalConstant.ReadSystemType

        ''' <summary>ファイル区分</summary>
        ''' <remarks></remarks>
        Public Property ReadFilekbn As LocalConstant.ReadFileType

        ''' <summary>区切り文字</summary>
        ''' <remarks>01:コンマ、02:タブ、03:セミコロン、04:スペース</remarks>
        Public Property TextSeparator As Char

#End Region

#Region "得意先データパス"
        ''' <summary>得意先データパス</summary>
        ''' <remarks></remarks>
        Public Property TokFilePathDM As String
#End Region
#End Region

#Region "対象取込データ項目関連付け（送付者）"
        ''' <summary>対象取込データ項目（得意先）</summary>
        ''' <remarks></remarks>
        Public Property RelationTok As New Tok
#End Region

#Region "1行目は対象データから除く"
        ''' <summary>1行目は対象データから除くのチェックボックス状態（得意先）</summary>
        ''' <remarks></remarks>
        Public Property IsFirstTitleTok As Boolean
            Get
                Return _isFirstTitleTok
            End Get
            Set(ByVal value As Boolean)
                _isFirstTitleTok = value
            End Set
        End Property
        Private _isFirstTitleTok As Boolean
#End Region

#Region "読込XML"
        ''' <summary>読込XML</summary>
        ''' <remarks></remarks>
        <XmlIgnore()> _
        Public Property UserData() As DataSet
#End Region

#Region "データ"
        ''' <summary>データ</summary>
        ''' <remarks></remarks>
        <XmlIgnore()> _
        Public Property ReportData() As DsReport
#End Region

#End Region

#Region "データ読込"
        ''' <summary>
        ''' データ読込
        ''' </summary>
        ''' <remarks></remarks>
        Public Function LoadUserData() As Boolean
            Dim retErr As Boolean = False
            Dim readErr As Boolean = True
            ' An empty or missing path fails the File.Exists test and raises the missing-file
            ' message with the path appended.
            Dim param As String = Me._TokFilePathDM

            If readErr AndAlso Not File.Exists(param) Then
                Throw New CsException.UserException(MsgText.Default.ErrExistFile, "得意先情報" & vbCrLf & param)
            End If

            Dim ds As New DataSet
            Dim charCode As System.Text.Encoding = Constant.Enc.ShiftJis
            Dim separator As Char
            ' 区切りの設定（画面入力でない場合は変換する）
            If Me._ReadFilekbn = LocalConstant.ReadFileType.Other Then
                ' Other means the user typed the separator, which is stored in TextSeparator;
                ' every other file kind takes the first character of ReadFilekbn.AliasName. Both
                ' branches read the shared instance rather than Me.
                separator = User.Instance.TextSeparator
            Else
                separator = User.Instance.ReadFilekbn.AliasName(0)
            End If

            ' CSVファイル読込（列数バラバラ対応）ヘッダなし
            Try
                If readErr Then
                    ' The header row is handled later, when rows are turned into report data
                    ' through IsFirstTitleTok.
                    ds.Tables.Add(Tool.CsvFile.ReadToDataTable(param, charCode, separator, False, "TOK"))
                End If
            Catch ex As System.IO.IOException
                ' I/O failures are rewrapped so callers only handle UserException, which carries
                ' the original message.
                Throw New CsException.UserException(ex.Message)
            End Try

            ' 取り込んだデータをアプリに保持させる
            Me.UserData = ds

            ' データ不正チェック
            If readErr AndAlso Me.UserData.Tables("TOK").Rows.Count = 0 Then
                Throw New CsException.UserException(MsgText.Default.ErrReadNoData, "得意先情報" & vbCrLf & param)
            End If

            ' データ不正チェック
            If readErr AndAlso Me.UserData.Tables("TOK").Columns.Count = 1 Then
                ' A table with only one column is reported as a separator error rather than as
                ' data.
                Throw New CsException.UserException(MsgText.Default.ErrReadCepalator)
            End If


            Return retErr
        End Function
#End Region

#Region "データ作成"
        ''' <summary>
        ''' レポートデータ作成
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub CreateReportData()
            ' The source system decides whether the first row is a title row, overriding the
            ' stored checkbox value: one of the three listed systems sets the flag and the other
            ' two clear it, while any other kind keeps what IsFirstTitleTok already holds. Because
            ' the field is serialized, the next Save also writes this value.
            Select Case Me._ReadSystemKbn
                Case LocalConstant.ReadSystemType.Yayoi
                    Me._isFirstTitleTok = False
                Case LocalConstant.ReadSystemType.Bugyo
                    Me._isFirstTitleTok = True
                Case LocalConstant.ReadSystemType.Pca
                    Me._isFirstTitleTok = False
            End Select

            ' レポートデータ作成
            Me._ReportData = CreateReportDataFromTok()
        End Sub

        ''' <summary>
        ''' 内部データ生成(得意先情報)
        ''' </summary>
        ''' <returns>レポートデータ</returns>
        ''' <remarks></remarks>
        Private Function CreateReportDataFromTok() As DsReport
            ' UserData must already hold the table loaded by LoadUserData. Each processed source
            ' row yields one Hed row, plus one Tok row when it has a customer code.
            Dim rtn As New DsReport
            Dim table As DataTable = Me._UserData.Tables("Tok")
            Dim dtHed As DsReport.HedDataTable = rtn.Hed
            Dim dtTok As DsReport.TokDataTable = rtn.Tok
            ' keyNo counts only processed rows, so the Hed numbering starts at 1 even when the
            ' title row is skipped.
            Dim keyNo As Integer = 0
            Const INITIAL As Integer = 0

            ' Every mapping is checked against the column count before any row is read. With 3
            ' columns (indexes 0 to 2), a SelectField of 3 throws, while -1 marks an unmapped item
            ' and passes.
            For i As Integer = INITIAL To _RelationTok.ToArray.Length - 1
                With _RelationTok(i)
                    ' 選択した項目数を超えている
                    If .SelectField > -1 AndAlso .SelectField > (table.Columns.Count - 1) Then
                        Throw New CsException.UserException(MsgText.Default.ErrCreateRptDataRelation, "得意先情報")
                    End If
                End With
            Next


            For rowNo As Integer = INITIAL To table.Rows.Count - 1
                ' Only row 0 is ever skipped, and only when the title flag is set. Progress
                ' reports rowNo + 1 against the full row count, so with 5 rows and a title row the
                ' handler sees 2 through 5 of 5.
                If rowNo = 0 AndAlso Me._isFirstTitleTok Then Continue For

                ' 経過状況をセット
                RaiseEvent CreateReportDataEvent(rowNo + 1, table.Rows.Count)

                Dim row As DataRow = table.Rows(rowNo)
                ' Problems in a row are collected rather than thrown, so one bad row does not stop
                ' the rest, and they end up on that row's Hed entry.
                Dim errs As New List(Of String)
                Dim value As String

                keyNo = keyNo + 1
                Dim tokRow As DsReport.TokRow = dtTok.NewTokRow
                With tokRow
                    ' 得意先コード
                    value = row(_RelationTok.TokCd.SelectField).ToString
                    ' The customer code and first name are read without a -1 check and must be
                    ' non-empty; an empty value is recorded as an error and leaves the field null.
                    If String.IsNullOrEmpty(value) Then
                        errs.Add(String.Format(MsgText.Default.ErrCreateRptDataNotData, "得意先情報の得意先コード"))
                    Else
                        .TokCd = value
                        ' Lengths are checked in bytes as counted by Tool.Character.GetBytes, and
                        ' each message receives half the byte limit and the limit itself, here 7
                        ' and 14.
                        If Tool.Character.GetBytes(.TokCd) > 14 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の得意先コード", "7", "14"))
                        End If
                    End If


                    ' 得意先名１
                    value = row(_RelationTok.TokNm1.SelectField).ToString
                    If String.IsNullOrEmpty(value) Then
                        errs.Add(String.Format(MsgText.Default.ErrCreateRptDataNotData, "得意先情報の得意先名１"))
                    Else
                        .TokNm1 = value
                        If Tool.Character.GetBytes(.TokNm1) > 40 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の得意先名１", "20", "40"))
                        End If
                    End If

                    ' 得意先名２
                    If _RelationTok.TokNm2.SelectField > -1 Then
                        ' Optional items are copied only when mapped (SelectField above -1), and
                        ' an empty cell is stored as an empty string without an error.
                        .TokNm2 = row(_RelationTok.TokNm2.SelectField).ToString
                        If Tool.Character.GetBytes(.TokNm2) > 40 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の得意先名２", "20", "40"))
                        End If
                    End If

                    ' 部署名１
                    If _RelationTok.TokBushoNm1.SelectField > -1 Then
                        .TokBushoNm1 = row(_RelationTok.TokBushoNm1.SelectField).ToString
                        If Tool.Character.GetBytes(.TokBushoNm1) > 40 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の部署名１", "20", "40"))
                        End If
                    End If

                    ' 部署名２
                    If _RelationTok.TokBushoNm2.SelectField > -1 Then
                        .TokBushoNm2 = row(_RelationTok.TokBushoNm2.SelectField).ToString
                        If Tool.Character.GetBytes(.TokBushoNm2) > 40 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の部署名２", "20", "40"))
                        End If
                    End If

                    ' 役職名
                    If _RelationTok.TokYakuNm.SelectField > -1 Then
                        .TokYakuNm = row(_RelationTok.TokYakuNm.SelectField).ToString
                        If Tool.Character.GetBytes(.TokYakuNm) > 20 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の役職名", "10", "20"))
                        End If
                    End If

                    ' ご担当者名
                    If _RelationTok.TokTanNm.SelectField > -1 Then
                        .TokTanNm = row(_RelationTok.TokTanNm.SelectField).ToString
                        If Tool.Character.GetBytes(.TokTanNm) > 20 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報のご担当者名", "10", "20"))
                        End If
                    End If

                    ' 郵便番号
                    If _RelationTok.TokYubin.SelectField > -1 Then
                        .TokYubin = row(_RelationTok.TokYubin.SelectField).ToString
                        If Tool.Character.GetBytes(.TokYubin) > 8 Then
                            ' The postal code uses the ErrCreateRptDataOverLenHalf message, which
                            ' receives only the byte limit, 8.
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLenHalf, "得意先情報の郵便番号", "8"))
                        End If
                    End If


                    ' 住所１
                    If _RelationTok.TokAddr1.SelectField > -1 Then
                        .TokAddr1 = row(_RelationTok.TokAddr1.SelectField).ToString
                        If Tool.Character.GetBytes(.TokAddr1) > 40 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の住所１", "20", "40"))
                        End If
                    End If

                    ' 住所２
                    If _RelationTok.TokAddr2.SelectField > -1 Then
                        .TokAddr2 = row(_RelationTok.TokAddr2.SelectField).ToString
                        If Tool.Character.GetBytes(.TokAddr2) > 40 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の住所２", "20", "40"))
                        End If
                    End If

                    ' 振込先口座情報
                    If _RelationTok.FurikomiKozaInfo.SelectField > -1 Then
                        .FurikomiKozaInfo = row(_RelationTok.FurikomiKozaInfo.SelectField).ToString
                        If Tool.Character.GetBytes(.FurikomiKozaInfo) > 50 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の振込先口座情報", "25", "50"))
                        End If
                    End If

                    ' 得意先敬称
                    If _RelationTok.TokKeisho.SelectField > -1 Then
                        .TokKeisho = row(_RelationTok.TokKeisho.SelectField).ToString
                        If Tool.Character.GetBytes(.TokKeisho) > 4 Then
                            errs.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "得意先情報の得意先敬称", "2", "4"))
                        End If
                    Else
                        ' An unmapped honorific defaults to 様, but a mapped empty cell stays
                        ' empty.
                        .TokKeisho = "様"
                    End If

                End With
                ' TokCd is set only when the code is non-empty, so a row without a code gets no
                ' Tok row but still gets a Hed row below, which carries its error text.
                If Not tokRow.IsTokCdNull Then
                    dtTok.AddTokRow(tokRow)
                End If

                ' HED 内部テーブル
                Dim hedRow As DsReport.HedRow = dtHed.NewHedRow()
                hedRow.KeyNo = keyNo
                ' The code is read again from the source row, so a missing code is stored here as
                ' an empty string rather than null.
                hedRow.TokCd = row(_RelationTok.TokCd.SelectField).ToString
                dtHed.AddHedRow(hedRow)

                ' エラーの内容があった場合
                If errs.Count > 0 Then
                    ' Setting the text after AddHedRow still updates the added row, since it is
                    ' the same row object; two problems, for example, give one string joined by a
                    ' single comma.
                    hedRow.ErrorContent = String.Join(",", errs.ToArray)
                End If
            Next

            Return rtn
        End Function

        ''' <summary>
        ''' Raised once per processed row with the 1-based source row number and the total row
        ''' count, including any skipped title row.
        ''' </summary>
        Public Event CreateReportDataEvent As CreateReportDataEventEventHandler
        Public Delegate Sub CreateReportDataEventEventHandler(ByVal current As Integer, ByVal total As Integer)
#End Region

    End Class

End Namespace
