' Fills a vertical A6 postcard address report from the report data, with an optional sender block
' and stamp-area marks. ReportStart sets the postcard label and the copy marker. DataInitialize
' registers the unbound fields. FetchData reads the header row keyed by HedKeyNo and takes its
' first Tok row. From it, FetchData builds the name, department, contact and honorific text, a
' postal barcode value and the sender lines, and writes them into those fields. ReportSetting
' drives every optional part, and ImageReportName links to the matching image report type.
Imports LibCommon.Report.DsReport
Imports LibCommon.Constant
Imports DataDynamics.ActiveReports.Document

Public Class RptAtenaDefA6Tate

    Inherits HagakiReportBase

    ''' <summary>
    ''' The copy marker's text box and shape are always shown or hidden together, following
    ''' IsHikaePrint.
    ''' </summary>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        lblPostCard.Text = ReportSetting.PostStr

        '控え印字
        If Me.IsHikaePrint = True Then
            Me.txtHikae.Visible = True
            Me.shpHikae.Visible = True
        Else
            Me.txtHikae.Visible = False
            Me.shpHikae.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' FetchData looks fields up by these exact names, so a name added or renamed there must also
    ''' be registered here.
    ''' </summary>
    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataInitialize
        Me.Fields.Add("TokYubin")
        Me.Fields.Add("TokNm")
        Me.Fields.Add("TokAddr")
        Me.Fields.Add("TokAtena")
        Me.Fields.Add("BarCd")
        Me.Fields.Add("AtenaAnnaiStr")
        Me.Fields.Add("UsrNm")
        Me.Fields.Add("UsrYubin")
        Me.Fields.Add("UsrAddr")
        Me.Fields.Add("UsrTel")
        Me.Fields.Add("UsrFax")
    End Sub

    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' データ終端に達しているか
            If eArgs.EOF = False Then

                ' Only the first Tok row of the header is used. An empty row set raises an error,
                ' which the Catch turns into EOF before rethrowing.
                Dim stcHedRow As HedRow = ReportData.Hed.FindByKeyNo(Me.HedKeyNo)
                Dim stcTokRow As TokRow = stcHedRow.GetTokRows()(0)


                '請求先名
                Dim strTokNm As String
                strTokNm = ReportTool.StringConnectCrLf(stcTokRow.TokNm1, stcTokRow.TokNm2)

                '請求先部署名
                Dim strBusho1 As String = String.Empty
                Dim strBusho2 As String = String.Empty

                If ReportSetting.IsPrintBusho1 Then
                    strBusho1 = stcTokRow.TokBushoNm1
                End If
                If ReportSetting.IsPrintBusho2 Then
                    strBusho2 = stcTokRow.TokBushoNm2
                End If

                Dim strTokBushoNm As String
                strTokBushoNm = ReportTool.StringConnectCrLf(strBusho1, strBusho2)

                '請求先役職名 + 請求先担当者名
                Dim strTokTanto As String = String.Empty

                ' The position title comes first and the contact name is joined after it with a
                ' space, so title A and name B give "A B". If only one of them is printed or
                ' present, that one is used alone.
                If ReportSetting.IsPrintTantoYaku Then
                    strTokTanto = stcTokRow.TokYakuNm
                End If
                If ReportSetting.IsPrintTanto Then
                    If String.IsNullOrEmpty(strTokTanto) Then
                        strTokTanto = stcTokRow.TokTanNm
                    Else
                        If String.IsNullOrEmpty(stcTokRow.TokTanNm) = False Then
                            strTokTanto = strTokTanto & " " & stcTokRow.TokTanNm
                        End If
                    End If
                End If

                '連結
                '請求先宛名
                Dim strTokAtena As String = String.Empty

                ' The department and contact go on separate lines when both exist, and either one
                ' alone is used as is. If both are empty, the addressee line stays empty.
                If String.IsNullOrEmpty(strTokBushoNm) Then
                    strTokAtena = strTokTanto
                Else
                    If String.IsNullOrEmpty(strTokTanto) Then
                        strTokAtena = strTokBushoNm
                    Else
                        strTokAtena = ReportTool.StringConnectCrLf(strTokBushoNm, strTokTanto)
                    End If
                End If

                '請求先敬称
                Dim strTokKesho As String
                ' A printed, non-empty contact name forces "様" and overrides TokKeisho. Otherwise
                ' TokKeisho is used, falling back to "様" when it is empty.
                If ReportSetting.IsPrintTanto And String.IsNullOrEmpty(stcTokRow.TokTanNm) = False Then
                    strTokKesho = "様"
                Else
                    If String.IsNullOrEmpty(stcTokRow.TokKeisho) Then
                        strTokKesho = "様"
                    Else
                        strTokKesho = stcTokRow.TokKeisho
                    End If

                End If

                ' The honorific is appended only once, after the addressee line when there is one.
                ' Otherwise it goes after the company name.
                If String.IsNullOrEmpty(strTokAtena) Then
                    strTokNm = strTokNm & " " & strTokKesho
                Else
                    strTokAtena = strTokAtena & " " & strTokKesho
                End If

                Me.Fields("TokYubin").Value = stcTokRow.TokYubin
                Me.Fields("TokAddr").Value = ReportTool.StringConnectCrLf(stcTokRow.TokAddr1, stcTokRow.TokAddr2)
                Me.Fields("TokNm").Value = strTokNm
                Me.Fields("TokAtena").Value = strTokAtena

                ' The barcode source is the postal code plus both address lines, each trimmed and
                ' concatenated without a separator.
                Dim strBarCode As String

                ' バーコードに設定する値を設定
                strBarCode = ReportTool.PostBarcode.ConvPostAddrNo(stcTokRow.TokYubin, (stcTokRow.TokAddr1.Trim() & stcTokRow.TokAddr2.Trim()))

                '長さチェック(20桁以上は空値を設定)
                If strBarCode.Length > 20 Then
                    ' A converted value longer than 20 characters is cleared, so no barcode is
                    ' printed for it.
                    Me.Fields("BarCd").Value = ""
                Else
                    Me.Fields("BarCd").Value = strBarCode
                End If

                '（自社職員）のとき、印字
                If ReportSetting.JishaKbn <> JishaKbn.Text Then
                    ' The sender block is filled only when JishaKbn is Text. For any other value,
                    ' every sender field is blanked.
                    Me.Fields("AtenaAnnaiStr").Value = String.Empty
                    Me.Fields("UsrNm").Value = String.Empty
                    Me.Fields("UsrYubin").Value = String.Empty
                    Me.Fields("UsrAddr").Value = String.Empty
                    Me.Fields("UsrTel").Value = String.Empty
                    Me.Fields("UsrFax").Value = String.Empty
                Else
                    Me.Fields("AtenaAnnaiStr").Value = ReportSetting.AtenaAnnaiStr
                    ' The comment label's alignment is set only in this branch, from
                    ' AtenaAnnaiStrAlignKbn.
                    lblComment.Alignment = ReportTool.ConvertTextAlign(Me.ReportSetting.AtenaAnnaiStrAlignKbn)

                    'フリースペース内に社部署名追加
                    Me.Fields("UsrNm").Value = ReportTool.StringConnectCrLf(ReportSetting.UsrNm1, ReportSetting.UsrNm2)
                    Me.Fields("UsrYubin").Value = ReportSetting.UsrYubin
                    Me.Fields("UsrAddr").Value = ReportTool.StringConnectCrLf(ReportSetting.UsrAddr1, ReportSetting.UsrAddr2)
                    ' The "TEL " and "FAX " prefixes are added only when a number exists, so no
                    ' bare label is printed.
                    If String.IsNullOrEmpty(ReportSetting.UsrTel) Then
                        Me.Fields("UsrTel").Value = String.Empty
                    Else
                        Me.Fields("UsrTel").Value = "TEL " & ReportSetting.UsrTel
                    End If

                    If String.IsNullOrEmpty(ReportSetting.UsrFax) Then
                        Me.Fields("UsrFax").Value = String.Empty
                    Else
                        Me.Fields("UsrFax").Value = "FAX " & ReportSetting.UsrFax
                    End If
                End If

                ' None hides the stamp box and both texts, and Waku keeps the box but hides the
                ' texts. Betuno and Kouno show the kind's Name in txtKitte1.
                Select Case ReportSetting.KitteWakuKbn
                    Case KitteWakuKbn.None
                        Me.shpKitte.Visible = False
                        Me.txtKitte1.Visible = False
                        Me.txtKitte2.Visible = False

                    Case KitteWakuKbn.Waku
                        Me.txtKitte1.Visible = False
                        Me.txtKitte2.Visible = False

                    Case KitteWakuKbn.Betuno
                        txtKitte1.Text = KitteWakuKbn.Betuno.Name

                    Case KitteWakuKbn.Kouno
                        txtKitte1.Text = KitteWakuKbn.Kouno.Name
                End Select

                '料金別納 or 工入
                If ReportSetting.KitteWakuKbn.Cd = KitteWakuKbn.Betuno.Cd _
                    OrElse ReportSetting.KitteWakuKbn.Cd = KitteWakuKbn.Kouno.Cd Then

                    ' For Betuno or Kouno, the number of visible lines follows PostType: one for
                    ' Tujo, two for Kokoku3 and three for Kokoku7. Any other post type leaves the
                    ' lines as they were.
                    Select Case ReportSetting.PostType
                        Case PostType.Tujo
                            linKitte1.Visible = True
                            linKitte2.Visible = False
                            linKitte3.Visible = False

                        Case PostType.Kokoku3
                            linKitte1.Visible = True
                            linKitte2.Visible = True
                            linKitte3.Visible = False

                        Case PostType.Kokoku7
                            linKitte1.Visible = True
                            linKitte2.Visible = True
                            linKitte3.Visible = True
                    End Select
                Else
                    ' All stamp lines are hidden for every other stamp-box kind.
                    linKitte1.Visible = False
                    linKitte2.Visible = False
                    linKitte3.Visible = False
                End If

            End If

        Catch ex As Exception
            ' エラー発生時処理終了を設定
            eArgs.EOF = True
            ' EOF is set first so data fetching stops. The original exception is then rethrown
            ' unchanged to the caller.
            Throw
        End Try

    End Sub
#Region "イメージレポート関連"
    ''' <summary>
    ''' The image report is identified by the type name of RptAtenaImageDefA6Tate, not by a fixed
    ''' string.
    ''' </summary>
    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            Return GetType(RptAtenaImageDefA6Tate).Name
        End Get
    End Property

#End Region

End Class
