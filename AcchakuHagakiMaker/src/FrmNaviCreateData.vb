Imports LibCommon
Imports AcchakuHagakiMaker.Setting

''' <summary>
''' ナビゲーションの「データ一覧」（データ作成）
''' </summary>
''' <remarks>
''' Shown for the data list step while there is no report data: it reads the customer file when
''' it is not read yet (rerun from the login), creates the report data with its progress and goes
''' on to the data list.
''' </remarks>
Public Class FrmNaviCreateData

    Private Sub Form_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Posted, so that the menu has finished showing this step before the next one opens.
        Me.BeginInvoke(New MethodInvoker(AddressOf CreateData))
    End Sub

    Private Sub CreateData()
        Dim menuForm As FrmMenu = CType(Me.ParentForm, FrmMenu)

        Cursor.Current = Cursors.WaitCursor
        AddHandler User.Instance.CreateReportDataEvent, AddressOf CreateReportData_Progress
        Try
            'ファイルの読込（前回設定で実行の場合）
            If User.Instance.UserData Is Nothing Then
                User.Instance.LoadUserData()
            End If
            'データ作成
            User.Instance.CreateReportData()
        Catch ex As CsException.UserException
            MsgBox.ShowExclamation(MsgText.Default.ErrCreateRptData + vbNewLine + ex.Message)
            Exit Sub
        Finally
            RemoveHandler User.Instance.CreateReportDataEvent, AddressOf CreateReportData_Progress
            Cursor.Current = Cursors.Default
        End Try

        '遷移
        menuForm.ShowNaviForm(menuForm.cmdNaviDataList, True)
    End Sub

    Private Sub CreateReportData_Progress(ByVal current As Integer, ByVal total As Integer)
        prgCreate.Maximum = Math.Max(total, 1)
        prgCreate.Value = Math.Min(current, prgCreate.Maximum)
        lblProgress.Text = String.Format("{0} / {1}", current, total)
        lblProgress.Refresh()
        prgCreate.Refresh()
    End Sub

End Class
