' Lays out one landscape A6 postcard address side from the report dataset and settings, or its
' copy when IsHikaePrint is set. ReportStart picks which copy or postcard objects show, and
' DataInitialize registers the eleven field names that FetchData later fills. FetchData looks up
' the header row by HedKeyNo and builds the recipient text from only its first customer row. It
' also builds the barcode and sender block and sets which stamp-frame objects show, all from
' ReportSetting.
Imports LibCommon
Imports LibCommon.Constant
Imports LibCommon.Report

Public Class RptAtenaA6Yoko : Inherits HagakiReportBase

	''' <summary>
	''' Takes the name through GetType, so the returned string follows any rename of
	''' RptAtenaImageA6Yoko.
	''' </summary>
	Public Overrides ReadOnly Property ImageReportName() As String
		Get
			Return GetType(RptAtenaImageA6Yoko).Name
		End Get
	End Property

    ''' <summary>
    ''' ReportStartイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
		' The text is set in both modes, but the label is hidden only in copy mode; in address
		' mode its visibility is left as designed.
		lblPostCard.Text = ReportSetting.PostStr

		If IsHikaePrint Then
			'控え印刷の場合
			'控えオブジェクトを表示とする
			txtHikae.Visible = True
			shpHikae.Visible = True
			'ﾎﾟｽﾄｶｰﾄﾞｵﾌﾞｼﾞｪｸﾄは非表示とする
			lblPostCard.Visible = False
		Else
			'宛名印刷の場合
			'控えオブジェクトは非表示とする
			txtHikae.Visible = False
			shpHikae.Visible = False
		End If
	End Sub

    ''' <summary>
    ''' DataInitializeイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
		' FetchData writes to exactly these names, so any field it sets must be registered here
		' first.
		Fields.Add("TokYubin")
		Fields.Add("TokNm")
		Fields.Add("TokAddr")
		Fields.Add("TokAtena")
		Fields.Add("BarCd")
		Fields.Add("AtenaAnnaiStr")
		Fields.Add("UsrNm")
		Fields.Add("UsrYubin")
		Fields.Add("UsrAddr")
		Fields.Add("UsrTel")
		Fields.Add("UsrFax")
	End Sub

    ''' <summary>
    ''' FetchDataイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="eArgs">イベント発生引数</param>
    ''' <remarks></remarks>
    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim dsHedRow As DsReport.HedRow
        Dim dsTokRow As DsReport.TokRow

		Dim strBarCode As String

		Dim strTokBusho As String
		Dim strTokBusho1 As String
		Dim strTokBusho2 As String
		Dim strTokYaku As String
		Dim strTokNmKeisho As String
		Dim strTokAtena As String

        Try
            'EOFの場合
            If eArgs.EOF Then
                ' When the engine already signals end of data, no row is read and no fields are
                ' set.
                Exit Try
            End If

            'ヘッダー行を取得
            dsHedRow = ReportData.Hed.FindByKeyNo(Me.HedKeyNo)

			'得意先行(1行目のみ印字)
			dsTokRow = dsHedRow.GetTokRows(0)

			' Only the first customer row under the header is printed; any further rows are
			' ignored.
			strTokNmKeisho = ReportTool.StringConnectCrLf(dsTokRow.TokNm1, dsTokRow.TokNm2)

			'部署
			strTokBusho1 = String.Empty
			strTokBusho2 = String.Empty
			If ReportSetting.IsPrintBusho1 Then
				strTokBusho1 = dsTokRow.TokBushoNm1
			End If
			If ReportSetting.IsPrintBusho2 Then
				strTokBusho2 = dsTokRow.TokBushoNm2
			End If
			strTokBusho = ReportTool.StringConnectCrLf(strTokBusho1, strTokBusho2)

			'役職名＋ご担当者
			strTokYaku = String.Empty
			' Title and contact name share one line, joined by a space only when both exist. For
			' example, title "Manager" and contact "Sato" give "Manager Sato", while an empty
			' title gives just "Sato".
			If ReportSetting.IsPrintTantoYaku Then
				strTokYaku = dsTokRow.TokYakuNm
			End If
			If ReportSetting.IsPrintTanto Then
				If String.IsNullOrEmpty(strTokYaku) Then
					strTokYaku = dsTokRow.TokTanNm
				Else
					If Not String.IsNullOrEmpty(dsTokRow.TokTanNm) Then
						strTokYaku = strTokYaku & " " & dsTokRow.TokTanNm
					End If
				End If
			End If

			'部署＋役職名＋ご担当者
			strTokAtena = String.Empty
			' Department lines and the title line are stacked with a line break only when both are
			' non-empty, so no blank line appears.
			If String.IsNullOrEmpty(strTokBusho) Then
				strTokAtena = strTokYaku
			ElseIf String.IsNullOrEmpty(strTokYaku) Then
				strTokAtena = strTokBusho
			Else
				strTokAtena = ReportTool.StringConnectCrLf(strTokBusho, strTokYaku)
			End If
			'敬称
			Dim strKeishou As String
			' A printed contact name always gets "様", overriding the stored honorific. Otherwise
			' the stored honorific is used, with "様" when it is empty.
			If ReportSetting.IsPrintTanto And Not String.IsNullOrEmpty(dsTokRow.TokTanNm) Then
				strKeishou = "様"
			ElseIf String.IsNullOrEmpty(dsTokRow.TokKeisho) Then
				strKeishou = "様"
			Else
				strKeishou = dsTokRow.TokKeisho
			End If
			' The honorific goes after the last addressee line when there is one, and otherwise
			' after the customer name.
			If String.IsNullOrEmpty(strTokAtena) Then
				strTokNmKeisho = strTokNmKeisho & " " & strKeishou
			Else
				strTokAtena = strTokAtena & " " & strKeishou
			End If

			Fields("TokYubin").Value = dsTokRow.TokYubin
			Fields("TokAddr").Value = ReportTool.StringConnectCrLf(dsTokRow.TokAddr1, dsTokRow.TokAddr2)
			Fields("TokNm").Value = strTokNmKeisho
			Fields("TokAtena").Value = strTokAtena

			'郵便番号をバーコード用文字列に変換
			strBarCode = ReportTool.PostBarcode.ConvPostAddrNo(dsTokRow.TokYubin, dsTokRow.TokAddr1.Trim & dsTokRow.TokAddr2.Trim)
			' A converted string longer than 20 characters is not printed, leaving the barcode
			' field blank.
			If strBarCode.Length > 20 Then
				Fields("BarCd").Value = ""
			Else
				Fields("BarCd").Value = strBarCode
			End If

			'自社情報
			'区分 = 文字列の場合のみ
			If ReportSetting.JishaKbn <> Constant.JishaKbn.Text Then
				Fields("AtenaAnnaiStr").Value = String.Empty
				Fields("UsrNm").Value = String.Empty
				Fields("UsrYubin").Value = String.Empty
				Fields("UsrAddr").Value = String.Empty
				Fields("UsrTel").Value = String.Empty
				Fields("UsrFax").Value = String.Empty
			Else
				Fields("AtenaAnnaiStr").Value = ReportSetting.AtenaAnnaiStr
				lblComment.Alignment = ReportTool.ConvertTextAlign(ReportSetting.AtenaAnnaiStrAlignKbn)
				Fields("UsrNm").Value = ReportTool.StringConnectCrLf(ReportSetting.UsrNm1, ReportSetting.UsrNm2)
				Fields("UsrYubin").Value = ReportSetting.UsrYubin
				Fields("UsrAddr").Value = ReportTool.StringConnectCrLf(ReportSetting.UsrAddr1, ReportSetting.UsrAddr2)
				' The prefix is added only to a non-empty number, so an empty setting never prints
				' a bare "TEL" or "FAX".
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

			'切手枠使用区分
			Select Case ReportSetting.KitteWakuKbn
				' None hides the frame and both labels, while Waku keeps the frame but hides the
				' labels. Betuno and Kouno fill txtKitte1 with the setting's Name and leave
				' txtKitte2 as designed.
				Case Constant.KitteWakuKbn.None
					'使用しない
					shpKitte.Visible = False
					txtKitte1.Visible = False
					txtKitte2.Visible = False
				Case Constant.KitteWakuKbn.Waku
					'枠のみ
					txtKitte1.Visible = False
					txtKitte2.Visible = False
				Case Constant.KitteWakuKbn.Betuno
					'枠印字(別納)
					txtKitte1.Text = Constant.KitteWakuKbn.Betuno.Name
				Case Constant.KitteWakuKbn.Kouno
					'枠印字(後納)
					txtKitte1.Text = Constant.KitteWakuKbn.Kouno.Name
			End Select
			'枠の使用区分
			If ReportSetting.KitteWakuKbn.Cd = KitteWakuKbn.Betuno.Cd OrElse _
		 ReportSetting.KitteWakuKbn.Cd = KitteWakuKbn.Kouno.Cd Then
				' The count of divider lines follows the post type: Tujo shows one, Kokoku3 two
				' and Kokoku7 three. This applies only to the two printed-frame settings.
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
				'枠を使用しない場合
				linKitte1.Visible = False
				linKitte2.Visible = False
				linKitte3.Visible = False
			End If


		Catch ex As Exception
			' Marking end of data before rethrowing stops the engine from asking for more records
			' after a failure.
			eArgs.EOF = True
			Throw
		End Try

	End Sub


End Class
