' Shows a print preview of postcards one print record at a time, with page navigation, zoom, a
' choice of which panes to show, and printing. On load, Initialize copies the print data and lays
' out the two viewers. SetReportPreview then builds the address-side report for the record at
' _iCurRowIdx, and SetPage writes the position into the page box. The navigation buttons and the
' page box only change _iCurRowIdx and then rebuild the preview and the page box, so _iCurRowIdx
' and _dsPrn are the state every handler shares. Zoom changes go through SetZoom, which keeps both
' viewers at the same scale.
Imports Microsoft.VisualBasic

Public Class FrmNaviHagakiDisp

    ''' <summary>
    ''' Zero-based index of the shown record in _dsPrn.Hed. The page box shows it plus one.
    ''' </summary>
    Private _iCurRowIdx As Integer = 0

    ''' <summary>
    ''' Working copy of the print data, filled once in Initialize. Hed.Count is the number of pages
    ''' the navigation steps through, and each preview is built from CopyData of the current row.
    ''' </summary>
    Private _dsPrn As LibCommon.Report.DsReport

    ''' <summary>
    ''' Image report overlaid on the address page. It is created on the first preview whose report
    ''' names one, then reused for every later record.
    ''' </summary>
    Private _rptAtenaImage As DataDynamics.ActiveReports.ActiveReport

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '画面項目の初期化
        Initialize()
        '構成情報設定
        SetReportPreview()
        'ページ表示
        SetPage()
    End Sub


    ''' <summary>
    ''' 印刷ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click _
                                                                                        , cmdPrintHikae.Click

        ' Printing uses the same settings as SetReportPreview, including the custom library when
        ' the ini setting enables it.
        Dim rpt As New Report.ReportHagakiManager
        If Setting.Ini.Instance.UseCustom Then
            rpt.CustomLibraryNm = Setting.Ini.Instance.CustomLibraryName()
        End If
        rpt.ReportSetting = Setting.User.Instance.ReportSetting
        ' The same handler serves both print buttons; only the sender decides whether the hikae
        ' print is made.
        rpt.HikaePrint = sender.Equals(cmdPrintHikae)
        rpt.TestPrint = False
        rpt.Customer = Setting.User.Instance.Customer
        rpt.PrintData = _dsPrn
        ' Unlike the preview, the print manager receives the full data set plus the shown index
        ' rather than a copy for one row.
        rpt.CurrentPrintDataIndex = _iCurRowIdx


        rpt.Print(Setting.User.Instance.Layout(), False)

    End Sub

    ''' <summary>
    ''' ページ遷移ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click _
                                                                                        , btnPrev.Click _
                                                                                        , cmdNext.Click _
                                                                                        , cmdLast.Click

        ' Each button only moves _iCurRowIdx, kept within 0 to Hed.Count - 1. For example, with 3
        ' records at index 2, Next gives 3, which is pulled back to 2.
        If sender.Equals(btnFirst) Then
            _iCurRowIdx = 0
        ElseIf sender.Equals(btnPrev) Then
            _iCurRowIdx = _iCurRowIdx - 1
            If _iCurRowIdx < 0 Then
                _iCurRowIdx = 0
            End If
        ElseIf sender.Equals(cmdNext) Then
            _iCurRowIdx = _iCurRowIdx + 1
            If _iCurRowIdx > (_dsPrn.Hed.Count - 1) Then
                _iCurRowIdx = _dsPrn.Hed.Count - 1
            End If
        ElseIf sender.Equals(cmdLast) Then
            _iCurRowIdx = _dsPrn.Hed.Count - 1
        End If

        ' The page box is refreshed before the preview is rebuilt, and focus then returns to the
        ' address viewer.
        SetPage()

        SetReportPreview()

        viwAtena.Focus()
    End Sub

    ''' <summary>
    ''' ページ番号テキストボックス　キーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtPage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPage.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim txt As ToolStripTextBox = sender
            Dim str As String = txt.Text

            ' Text such as "    3/   10" written by SetPage is cut at the slash, so only the page
            ' number is parsed. Text without a slash is parsed whole.
            Dim sindex As Integer = str.IndexOf("/")
            If sindex > -1 Then
                str = Trim(str.Substring(0, sindex))
            End If

            Dim iIdx As Integer = 0
            If Integer.TryParse(str, iIdx) Then
                ' The 1-based number is clamped to 1 to Hed.Count and turned into the zero-based
                ' index. For example, 15 with 10 records shows index 9.
                If iIdx < 1 Then
                    iIdx = 1
                ElseIf iIdx > _dsPrn.Hed.Count Then
                    iIdx = _dsPrn.Hed.Count
                End If
                _iCurRowIdx = iIdx - 1
                SetReportPreview()
                SetPage()
            Else
                ' Input that does not parse is discarded by rewriting the page box from the
                ' unchanged index.
                SetPage()
            End If
            viwAtena.Focus()
        End If
    End Sub

    ''' <summary>
    ''' ズームボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZoomOut.Click, cmdZoomIn.Click
        Dim iOffset As Integer = 20

        Dim cmd As ToolStripButton = sender

        ' The viewer zoom is a factor (0.75 for 75%), so it is scaled to a percent before the step
        ' of 20 is applied. For example, 75% zoomed in becomes 95%, which SetZoom clamps and
        ' applies.
        Dim zoom As Integer = CType(viwAtena.ReportViewer.Zoom * 100, Integer)

        If cmd.Equals(cmdZoomIn) Then
            zoom = zoom + iOffset
        ElseIf cmd.Equals(cmdZoomOut) Then
            zoom = zoom - iOffset
        End If

        ' The clamped value that SetZoom returns is written back, so the box shows the zoom
        ' actually used.
        cboZoom.Text = SetZoom(zoom) & "%"

        viwAtena.Focus()
    End Sub

    ''' <summary>
    ''' ズームコンボボックス　キーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboZoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboZoom.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim cbo As ToolStripComboBox = sender

            ' The percent sign is optional. A value such as "150.5" parses as Single and is
            ' rounded when passed to SetZoom's Integer parameter.
            Dim strzoom As String = cbo.Text.Replace("%", String.Empty)
            Dim dvzoom As Single
            If Single.TryParse(strzoom, dvzoom) Then
                cbo.Text = SetZoom(dvzoom) & "%"
            Else
                ' On bad input the box is reset to the address viewer's current zoom.
                cbo.Text = viwAtena.ReportViewer.Zoom * 100 & "%"
            End If

            viwAtena.Focus()
        End If
    End Sub

    ''' <summary>
    ''' ズームコンボボックス　選択値変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboZoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZoom.SelectedIndexChanged

        Dim zoom As Integer
        ' The items are all "NN%" strings from Initialize, so removing the sign leaves a whole
        ' number that converts to Integer.
        zoom = cboZoom.SelectedItem.ToString.Replace("%", String.Empty)

        SetZoom(zoom)

        viwAtena.Focus()
    End Sub

    ''' <summary>
    ''' 表示順序ドロップダウンボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuView_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuView.ButtonClick
        ' Cycles the view mode: it finds the item marked by its check image and clicks the next
        ' one, wrapping from the last back to the first. Nothing happens if no item carries an
        ' image.
        For i As Integer = 0 To mnuView.DropDownItems.Count - 1
            Dim item As ToolStripItem = mnuView.DropDownItems(i)
            If Not item.Image Is Nothing Then
                'チェックが入っている時
                If i + 1 > mnuView.DropDownItems.Count - 1 Then
                    mnuView.DropDownItems(0).PerformClick()
                Else
                    mnuView.DropDownItems(i + 1).PerformClick()
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' 表示モードサブメニュークリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub menuView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewAll.Click _
                                                                                        , mnuViewAtena.Click _
                                                                                        , mnuViewNaiyo.Click

        ' The check image is the only marker of the current mode, and mnuView_ButtonClick reads
        ' it, so it is cleared on every item before being set on the clicked one.
        For Each item As ToolStripItem In mnuView.DropDownItems
            item.Image = Nothing
        Next

        Dim mnu As ToolStripMenuItem = sender
        ' The "all" item shows both panels; the other two items each collapse one panel.
        If mnu.Equals(mnuViewAll) Then
            SplitContainer1.Panel1Collapsed = False
            SplitContainer1.Panel2Collapsed = False
        ElseIf mnu.Equals(mnuViewAtena) Then
            SplitContainer1.Panel1Collapsed = False
            SplitContainer1.Panel2Collapsed = True
        ElseIf mnu.Equals(mnuViewNaiyo) Then
            SplitContainer1.Panel1Collapsed = True
            SplitContainer1.Panel2Collapsed = False
        End If

        mnu.Image = My.Resources.check

        viwAtena.Focus()
    End Sub


    ''' <summary>
    ''' 画面項目の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
        '印刷データのコピー。もし見開だったら一行にする
        _dsPrn = Setting.User.Instance.ReportData.CopyPrintData(True)

        'ズーム初期化
        With cboZoom
            .BeginUpdate()
            .Items.AddRange(New String() {"200%", "100%", "75%", "50%", "25%"})
            ' Setting SelectedItem raises SelectedIndexChanged, which applies 75% to both viewers
            ' through SetZoom.
            .SelectedItem = "75%"
            .EndUpdate()
        End With

        ' Mono lays the page box out at its text box's preferred width, which is 0 there: the box
        ' keeps the designer's width of 100.
        txtPage.TextBox.MinimumSize = New Size(100, 0)

        ' AcchakuTate and TsujoYoko stack the viewers top and bottom, while AcchakuYoko and
        ' TsujoTate place them side by side. Each of these splits the container in half, and any
        ' other direction keeps the designer layout.
        Select Case Setting.User.Instance.Layout.DirectionKbn
            Case LibCommon.Constant.DirectionType.AcchakuTate, _
                LibCommon.Constant.DirectionType.TsujoYoko
                SplitContainer1.Orientation = Orientation.Horizontal
                SplitContainer1.SplitterDistance = SplitContainer1.Height() / 2
            Case LibCommon.Constant.DirectionType.AcchakuYoko, _
                LibCommon.Constant.DirectionType.TsujoTate
                SplitContainer1.Orientation = Orientation.Vertical
                SplitContainer1.SplitterDistance = SplitContainer1.Width() / 2
        End Select

    End Sub

    ''' <summary>
    ''' 印刷イメージの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetReportPreview()

        'イメージのクリア
        viwAtena.Document.Dispose()
        ' The old document is disposed and released, and the collector runs twice around the
        ' finalizer wait, so the previous report's resources are freed before a new one is built
        ' on each page change.
        viwAtena.Document = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()

        Dim rptManager As New Report.ReportHagakiManager()
        If Setting.Ini.Instance.UseCustom Then
            rptManager.CustomLibraryNm = Setting.Ini.Instance.CustomLibraryName()
        End If
        '印刷情報の生成
        rptManager.PrintData = _dsPrn.CopyData(_iCurRowIdx)
        rptManager.ReportSetting = Setting.User.Instance.ReportSetting
        ' The preview is always built with HikaePrint off, whereas printing sets it from the
        ' button pressed.
        rptManager.HikaePrint = False
        'イメージの生成

        Dim rpt As LibReport.HagakiReportBase = rptManager.CreateReport(Setting.User.Instance.Layout.RptNmAtena, Setting.User.Instance.Layout, 0)

        ' When the address report names an image report, that report's first page is overlaid onto
        ' page 0 of the address report. Because the image report is cached in _rptAtenaImage, it
        ' is generated only once per form.
        If Not String.IsNullOrEmpty(rpt.ImageReportName) Then
            If _rptAtenaImage Is Nothing Then
                _rptAtenaImage = rptManager.CreateReport(rpt.ImageReportName, Setting.User.Instance.Layout, 0)
            End If
            rpt.Document.Pages(0).Overlay(_rptAtenaImage.Document.Pages(0))
        End If
        viwAtena.Document = rpt.Document

        ' The content viewer is filled only while it has no pages, so it is built once and kept
        ' across record changes.
        If viwNaiyo.Document.Pages.Count = 0 Then
            viwNaiyo.Document = rptManager.CreateReport(Setting.User.Instance.Layout.RptNmNaiyo, Setting.User.Instance.Layout, 0).Document
        End If

    End Sub

    ''' <summary>
    ''' 位置情報の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetPage()

        ' Both numbers are right-aligned to width 5; for example, index 2 of 10 shows "    3/
        ' 10". txtPage_KeyDown relies on the slash to split this text.
        txtPage.Text = String.Format("{0,5}/{1,5}", _iCurRowIdx + 1, _dsPrn.Hed.Count)
    End Sub

    ''' <summary>
    ''' ズームの設定
    ''' </summary>
    ''' <param name="iZoom">ズーム値（10% ～ 800%）</param>
    ''' <remarks></remarks>
    Private Function SetZoom(ByVal iZoom As Integer) As Integer
        ' Clamps the zoom to 10 to 800 percent and sets the same factor on both viewers. For
        ' example, 900 becomes 800, a factor of 8.0. The clamped percent is returned for display.
        If iZoom < 10 Then
            iZoom = 10
        ElseIf iZoom > 800 Then
            iZoom = 800
        End If
        Dim zoom As Single
        ' In VB, / is floating-point division, so 75 gives 0.75 rather than 0.
        zoom = iZoom / 100
        viwAtena.ReportViewer.Zoom = zoom
        viwNaiyo.ReportViewer.Zoom = zoom

        Return iZoom
    End Function

End Class
