' Fills an A6 portrait postcard address face from the report data set, on top of HagakiReportBase.
' ReportStart sets the postcard label and the copy mark once. DataInitialize registers the bound
' field names, which FetchData later fills by the same names. FetchData takes the header row
' selected by HedKeyNo and its first customer row, and builds the name, attention line, honorific,
' barcode string, sender block and stamp frame from those rows and ReportSetting.
Imports LibCommon
Imports LibCommon.Report

Public Class RptAtenaA6Tate : Inherits HagakiReportBase

    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            ' Returns only the type name of the matching image report, as a string.
            Return GetType(RptAtenaImageA6Tate).Name
        End Get
    End Property

    ''' <summary>
    ''' レポート開始時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Me.lblPostCard.Text = ReportSetting.PostStr

        '控え表示フラグをチェックし、必要なら表示する
        If Me.IsHikaePrint Then
            Me.txtHikae.Visible = True
            Me.shpHikae.Visible = True
        Else
            Me.txtHikae.Visible = False
            Me.shpHikae.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' データ初期化時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize
        ' Each name added here must match a Fields("...") key assigned in FetchData, or that
        ' assignment has no field to write to.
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

    ''' <summary>
    ''' データフェッチ時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' All work happens only while EOF is False.
            If eArgs.EOF = False Then
                '見出し行を取得
                Dim rwHed As DsReport.HedRow = ReportData.Hed.FindByKeyNo(Me.HedKeyNo)
                '得意先行を取得
                Dim rwTok As DsReport.TokRow = rwHed.GetTokRows(0)

                '得意先名
                Dim TokNm As String
                TokNm = ReportTool.StringConnectCrLf(rwTok.TokNm1, rwTok.TokNm2)

                '部署名
                Dim TokBusho1 As String = String.Empty
                Dim TokBusho2 As String = String.Empty
                ' Each department line is included only when its own setting allows it, then both
                ' are joined as two lines.
                If ReportSetting.IsPrintBusho1 = True Then
                    TokBusho1 = rwTok.TokBushoNm1
                End If
                If ReportSetting.IsPrintBusho2 = True Then
                    TokBusho2 = rwTok.TokBushoNm2
                End If
                Dim Busho As String
                Busho = ReportTool.StringConnectCrLf(TokBusho1, TokBusho2)

                '担当者役職
                Dim tokTanto As String = String.Empty
                If ReportSetting.IsPrintTantoYaku = True Then
                    tokTanto = rwTok.TokYakuNm
                End If

                'ご担当者名を設定（役職が空の時はご担当者名のみ）
                If ReportSetting.IsPrintTanto = True Then
                    ' With a title and a person, the result is title, space, name, so title "T"
                    ' and name "N" give "T N"; with no title the name stands alone.
                    If String.IsNullOrEmpty(tokTanto) Then
                        tokTanto = rwTok.TokTanNm
                    Else
                        If String.IsNullOrEmpty(rwTok.TokTanNm) = False Then
                            tokTanto = tokTanto + " " + rwTok.TokTanNm
                        End If
                    End If
                End If
                '部署名と担当者を結合
                Dim tokAtena As String = String.Empty
                ' The attention text is departments and person on separate lines, or whichever of
                ' the two is present, or empty.
                If String.IsNullOrEmpty(Busho) Then
                    tokAtena = tokTanto
                Else
                    If String.IsNullOrEmpty(tokTanto) Then
                        tokAtena = Busho
                    Else
                        tokAtena = ReportTool.StringConnectCrLf(Busho, tokTanto)
                    End If
                End If

                Dim myKeisho As String
                ' A printed, non-empty person name always takes 様; otherwise the customer's own
                ' honorific is used, falling back to 様 when it is empty. `And` evaluates both
                ' sides.
                If ReportSetting.IsPrintTanto = True And String.IsNullOrEmpty(rwTok.TokTanNm) = False Then
                    myKeisho = "様"
                Else
                    If String.IsNullOrEmpty(rwTok.TokKeisho) Then
                        myKeisho = "様"
                    Else
                        myKeisho = rwTok.TokKeisho
                    End If
                End If

                '請求先名を表示の場合、敬称を追記
                If String.IsNullOrEmpty(tokAtena) Then
                    TokNm = TokNm + " " + myKeisho
                Else
                    tokAtena = tokAtena + " " + myKeisho
                End If

                Fields("TokYubin").Value = rwTok.TokYubin
                Fields("TokAddr").Value = ReportTool.StringConnectCrLf(rwTok.TokAddr1, rwTok.TokAddr2)
                Fields("TokNm").Value = TokNm
                Fields("TokAtena").Value = tokAtena
                '2008.12.24 郵便番号小文字→漢数字変換をやめ、半角数字にする
                '2009.04.23 FROM
                Dim postCdGuide As String = ReportTool.PostBarcode.ConvPostAddrNo(rwTok.TokYubin, rwTok.TokAddr1.Trim + rwTok.TokAddr2.Trim)
                If postCdGuide.Length > 20 Then
                    Fields("BarCd").Value = ""
                Else
                    Fields("BarCd").Value = postCdGuide
                End If
                '2009.04.23 TO

                '自社情報区分が非自社の場合、自社情報は非表示
                If ReportSetting.JishaKbn <> Constant.JishaKbn.Text Then
                    Fields("AtenaAnnaiStr").Value = String.Empty
                    Fields("UsrNm").Value = String.Empty
                    Fields("UsrYubin").Value = String.Empty
                    Fields("UsrAddr").Value = String.Empty
                    Fields("UsrTel").Value = String.Empty
                    Fields("UsrFax").Value = String.Empty
                Else
                    Fields("AtenaAnnaiStr").Value = ReportSetting.AtenaAnnaiStr
                    Me.lblComment.Alignment = ReportTool.ConvertTextAlign(ReportSetting.AtenaAnnaiStrAlignKbn)

                    Fields("UsrNm").Value = ReportTool.StringConnectCrLf(ReportSetting.UsrNm1, ReportSetting.UsrNm2)
                    Fields("UsrYubin").Value = ReportSetting.UsrYubin
                    Fields("UsrAddr").Value = ReportTool.StringConnectCrLf(ReportSetting.UsrAddr1, ReportSetting.UsrAddr2)

                    ' The TEL and FAX prefixes are added only when a number exists, so an empty
                    ' number leaves no bare prefix.
                    If String.IsNullOrEmpty(ReportSetting.UsrTel) Then
                        Fields("UsrTel").Value = String.Empty
                    Else
                        Fields("UsrTel").Value = "TEL " + ReportSetting.UsrTel
                    End If

                    If String.IsNullOrEmpty(ReportSetting.UsrFax) Then
                        Fields("UsrFax").Value = String.Empty
                    Else
                        Fields("UsrFax").Value = "FAX " + ReportSetting.UsrFax
                    End If
                End If

                '切手枠区分にしたがって枠の印字を設定
                Select Case ReportSetting.KitteWakuKbn
                    Case Constant.KitteWakuKbn.None
                        Me.shpKitte.Visible = False
                        Me.txtKitte1.Visible = False
                        Me.txtKitte2.Visible = False
                    Case Constant.KitteWakuKbn.Waku
                        Me.txtKitte1.Visible = False
                        Me.txtKitte2.Visible = False
                    Case Constant.KitteWakuKbn.Betuno
                        Me.txtKitte1.Text = Constant.KitteWakuKbn.Betuno.Name
                    Case Constant.KitteWakuKbn.Kouno
                        Me.txtKitte1.Text = Constant.KitteWakuKbn.Kouno.Name
                End Select

                ' These lines are compared by code. The number of lines shown follows the post
                ' type: Tujo gives 1, Kokoku3 gives 2 and Kokoku7 gives 3. Any other post type
                ' leaves them unchanged.
                If ReportSetting.KitteWakuKbn.Cd = Constant.KitteWakuKbn.Betuno.Cd _
                    OrElse ReportSetting.KitteWakuKbn.Cd = Constant.KitteWakuKbn.Kouno.Cd Then

                    Select Case ReportSetting.PostType
                        Case Constant.PostType.Tujo
                            Me.linKitte1.Visible = True
                            Me.linKitte2.Visible = False
                            Me.linKitte3.Visible = False
                        Case Constant.PostType.Kokoku3
                            Me.linKitte1.Visible = True
                            Me.linKitte2.Visible = True
                            Me.linKitte3.Visible = False
                        Case Constant.PostType.Kokoku7
                            Me.linKitte1.Visible = True
                            Me.linKitte2.Visible = True
                            Me.linKitte3.Visible = True
                    End Select
                Else
                    Me.linKitte1.Visible = False
                    Me.linKitte2.Visible = False
                    Me.linKitte3.Visible = False
                End If
            End If
        Catch ex As Exception
            ' Marks the end of data before rethrowing, so no further records are requested after a
            ' failure.
            eArgs.EOF = True
            Throw
        End Try
    End Sub

End Class
