' Lets the user review report header rows in a grid and tick which ones to print, working on a
' copy of the user's report data. Grid rows are filled from a view of that copy by SetData, and
' SaveIsPrint writes the ticks back by KeyNo. Every view change, the exclusion-list print and Next
' call SaveIsPrint first, so ticks carry across views. Only Next puts the copy back into the
' user's report data.
Imports LibCommon.Report
Imports AcchakuHagakiMaker.Setting
Imports LibControl


Partial Public Class FrmNaviDataList
    Inherits LibControl.CsForm

#Region "フィールド"
    Private _dsReportWork As DsReport       '作業用データセット
#End Region

#Region "フォームロード処理"
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Edits go to a copy, so leaving the form without Next leaves the user's report data
        ' unchanged.
        _dsReportWork = User.Instance.ReportData.Copy
        Initialize()
        SetDefaultValue()
    End Sub
#End Region

#Region "次ボタンクリック"
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim menu As FrmMenu = DirectCast(ParentForm, FrmMenu)

        '帳票用ナビボタンの〆処理
        menu.EnabledNaviButton(menu.cmdNaviDataList, True)

        ' Ticks are saved before the count below, so the latest checkbox state decides whether
        ' anything is printable.
        SaveIsPrint()

        ' If no header row is marked for printing, the working copy is not committed and
        ' navigation stops.
        If _dsReportWork.Hed.Select("IsPrint=true").Length = 0 Then
            LibCommon.MsgBox.ShowExclamation(MsgText.Default.NoOutputData)
            Exit Sub
        End If

        User.Instance.ReportData = _dsReportWork

        menu.ShowNaviForm(menu.cmdNaviDisp, True)

    End Sub
#End Region

#Region "表示ボタンクリック"
    Private Sub rdoView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoViewAll.CheckedChanged, rdoViewErr.CheckedChanged

        Cursor.Current = Cursors.WaitCursor

        Dim rdo As RadioButton = DirectCast(sender, System.Windows.Forms.RadioButton)
        ' CheckedChanged fires for both the radio being cleared and the one being set; only the
        ' newly checked one rebuilds the grid.
        If rdo.Checked Then
            SaveIsPrint()
            If rdo.Equals(rdoViewAll) Then
                SetData(_dsReportWork.Hed.DefaultView)
            ElseIf rdo.Equals(rdoViewErr) Then
                Dim view As New DataView(_dsReportWork.Hed)
                ' Shows rows left unticked or with a read error, so excluded entries can be
                ' reviewed.
                view.RowFilter = "IsPrint=false OR ErrorContent<>'' "
                SetData(view)
            End If
        End If
    End Sub
#End Region

#Region "チェックオン・オフ"

    Private Sub lnkCheck_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCheckOn.LinkClicked, lnkCheckOff.LinkClicked
        Dim isOn As Boolean = False
        If sender.Equals(lnkCheckOn) Then
            isOn = True
        End If
        Dim i As Integer
        For i = 0 To grdList.Rows.Count - 1
            ' Read-only cells belong to error rows, so bulk ticking never marks them for printing.
            If Not grdList.Item(gcPrint.Name, i).ReadOnly Then
                grdList.Item(gcPrint.Name, i).Value = isOn
            End If
        Next

    End Sub
#End Region

#Region "除外リスト印刷ボタンクリック"

    Private Sub cmdPrintJogai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintJogai.Click
        SaveIsPrint()
        ' If this call returns no header rows, there is nothing to list and the user is warned.
        Dim dsJogai As DsReport = _dsReportWork.CopyPrintData(False)
        If dsJogai.Hed.Rows.Count = 0 Then
            LibCommon.MsgBox.ShowExclamation(MsgText.Default.NoOutputData)
            Exit Sub
        End If

        Dim report As New Report.ReportManager()
        report.PrintJogaiList(User.Instance.Customer, dsJogai, User.Instance.ReportSetting)
    End Sub
#End Region


#Region "初期処理関連"
    Private Sub Initialize()
    End Sub

    Private Sub SetDefaultValue()
        ' Setting this raises rdoView_CheckedChanged, which fills the grid. On first load the grid
        ' is empty, so SaveIsPrint there writes nothing.
        rdoViewAll.Checked = True
    End Sub

#End Region

#Region "一覧表示"
    Private Sub SetData(ByVal view As DataView)
        Dim dgv As DataGridView = grdList
        ' The grid is cleared first so row index i below matches view index i.
        dgv.Rows.Clear()

        Dim i As Integer
        For i = 0 To view.Count - 1
            Dim rowHed As DsReport.HedRow = CType(view(i).Row, DsReport.HedRow)
            Dim rowTokArray As DsReport.TokRow() = rowHed.GetTokRows()
            Dim rowBodyArray As DsReport.BodyRow() = rowHed.GetBodyRows()

            dgv.Rows.Add(1)

            'チェックボックス
            'ナビ作成時にチェック付けられて、読込エラーになった場合も印刷しない
            If rowHed.IsIsPrintNull Then
                ' A row with no saved flag starts ticked, unless an error or warning below unticks
                ' it.
                dgv.Item(gcPrint.Name, i).Value = True
            Else
                dgv.Item(gcPrint.Name, i).Value = rowHed.IsPrint
            End If

            'キー
            dgv.Item(gcKeyNo.Name, i).Value = rowHed.KeyNo

            '得意先名1
            If rowTokArray.Length > 0 Then
                dgv.Item(gcTokNm.Name, i).Value = rowTokArray(0).TokNm1 & Space(2) & rowTokArray(0).TokNm2
            End If

            'エラー内容
            If Not String.IsNullOrEmpty(rowHed.ErrorContent) Then
                dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                dgv.Rows(i).DefaultCellStyle.SelectionForeColor = Color.Red
                '読込エラーの場合印刷対象から外す
                dgv.Item(gcPrint.Name, i).Value = False
                dgv.Item(gcPrint.Name, i).ReadOnly = True

                ' Only the first comma-separated part is shown, e.g. "A,B" shows "A".
                dgv.Item(gcError.Name, i).Value = rowHed.ErrorContent.Split(","c)(0)
            ElseIf Not String.IsNullOrEmpty(rowHed.WarningContent) Then
                dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                dgv.Rows(i).DefaultCellStyle.SelectionForeColor = Color.Blue
                '宛先住所不足の場合印刷対象から外す
                dgv.Item(gcError.Name, i).Value = rowHed.WarningContent.Split(","c)(0)
                ' A warning only unticks rows the user has not decided on yet, so an earlier tick
                ' is kept.
                If rowHed.IsIsPrintNull Then
                    dgv.Item(gcPrint.Name, i).Value = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    '''  印刷フラグ保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveIsPrint()
        Dim dt As DsReport.HedDataTable = _dsReportWork.Hed
        Dim i As Integer
        With grdList
            For i = 0 To .RowCount - 1
                Dim KeyNo As Integer = CType(.Item(gcKeyNo.Name, i).Value, Integer)
                ' Rows are matched by KeyNo, not position, because the grid may show a filtered
                ' subset in its own order.
                Dim row As DsReport.HedRow = dt.FindByKeyNo(KeyNo)
                row.IsPrint = CType(.Item(gcPrint.Name, i).Value, Boolean)
            Next
        End With

    End Sub

#End Region


End Class
