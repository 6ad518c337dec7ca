Public Class FrmRelationDialog
    Inherits LibControl.CsForm

    Private _tbl As DataTable                           '表示テーブル
    Private _chkFirstTitle As Boolean                   '最初の1件をタイトルにする
    Private _iRowIdx As Integer                         '表示データ行
    Private _SelectFieldIndex As Integer

#Region "プロパティ"
    ReadOnly Property SelectFieldIndex() As Integer
        Get
            Return _SelectFieldIndex
        End Get
    End Property

    ReadOnly Property SelectFirstTitle() As Boolean
        Get
            Return _chkFirstTitle
        End Get
    End Property
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="sHagakiFieldNm">葉書フィールド名</param>
    ''' <param name="tbl">表示データテーブル</param>
    ''' <param name="chkFirstTitle">最初の1件をタイトルにするチェック状態</param>
    Public Sub New(ByVal sHagakiFieldNm As String, _
                   ByVal tbl As DataTable, _
                   ByVal chkFirstTitle As Boolean)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Text &= String.Format(" [{0}]", sHagakiFieldNm)

        _tbl = tbl
        _chkFirstTitle = chkFirstTitle
    End Sub
#End Region

#Region "フォームロード"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles MyBase.Load

        ' If this changes the state, CheckedChanged runs SetData before the call below.
        chkTitle.Checked = _chkFirstTitle            '最初の1件をタイトルにする

        ' データ設定
        SetData()

    End Sub
#End Region

#Region "データ移動処理"
    ''' <summary>
    ''' データ移動処理（前へ、次へ）
    ''' </summary>
    ''' <param name="sender">イベントの送信元</param>
    ''' <param name="e">イベント データを格納している EventArg</param>
    Private Sub cmdMoveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrevData.Click, cmdNextData.Click

        If sender.Equals(cmdPrevData) = True Then
            _iRowIdx -= 1
            If _iRowIdx < 0 Then _iRowIdx = 0

        ElseIf sender.Equals(cmdNextData) = True Then
            _iRowIdx += 1

            Dim iMaxRow As Integer = _tbl.Rows.Count
            If chkTitle.Checked = True Then
                iMaxRow -= 1
            End If
            ' Stays on the last page, whose count excludes the title row, and on the first page
            ' when there is no data row.
            If _iRowIdx > (iMaxRow - 1) Then _iRowIdx = (iMaxRow - 1)
            If _iRowIdx < 0 Then _iRowIdx = 0

        End If

        ' データ設定
        SetData()

    End Sub
#End Region

#Region "閉じるボタン押下"
    ''' <summary>
    ''' 閉じるボタン押下
    ''' </summary>
    ''' <param name="sender">イベントの送信元</param>
    ''' <param name="e">イベント データを格納している EventArg</param>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub
#End Region

#Region "データ選択"
    ''' <summary>
    ''' データ選択
    ''' </summary>
    ''' <param name="sender">イベントの送信元</param>
    ''' <param name="e">イベント データを格納している EventArg</param>
    Private Sub DataGridView1_CellContentClick(sender As Object, _
                                               e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        ' SetData adds one grid row per table column in column order, so this row index is also
        ' the table column index.
        _SelectFieldIndex = e.RowIndex                              '選択行
        ' The check state is only handed back on OK; Close leaves the value passed in.
        _chkFirstTitle = chkTitle.Checked                            '最初の1件をタイトルにするチェック状態
        Me.DialogResult = System.Windows.Forms.DialogResult.OK     'フォームOK

    End Sub
#End Region

#Region "最初の1件をタイトルにする　チェックイベント"
    ''' <summary>
    ''' 最初の1件をタイトルにする　チェックイベント
    ''' </summary>
    ''' <param name="sender">イベントの送信元</param>
    ''' <param name="e">イベント データを格納している EventArg</param>
    Private Sub chkTitle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTitle.CheckedChanged

        ' Toggling the title option shifts the data rows and page count, so paging restarts at the
        ' first record.
        _iRowIdx = 0
        SetData()

    End Sub
#End Region

#Region "データ設定"
    ''' <summary>
    ''' データ設定
    ''' </summary>
    Private Sub SetData()

        Dim iMaxRow As Integer = _tbl.Rows.Count            '最大行
        Dim iDispRow As Integer = _iRowIdx                  '表示データ行

        ' With the title option on, row 0 supplies the field names, so data starts at row 1 and
        ' the page count drops by one. Example: 5 table rows show pages 1 to 4, and page 1
        ' displays row 1.
        If chkTitle.Checked = True Then
            iMaxRow -= 1
            iDispRow += 1
        End If

        With DataGridView1

            .Rows.Clear()

            For ii As Integer = 0 To (_tbl.Columns.Count - 1)
                If chkTitle.Checked = True Then
                    ' If the table holds only the title row, no grid rows are added and the page
                    ' label reads 1/0.
                    If iDispRow <= (_tbl.Rows.Count - 1) Then
                        .Rows.Add(_tbl.Rows(0).Item(ii).ToString, _tbl.Rows(iDispRow).Item(ii).ToString)
                    End If
                Else
                    .Rows.Add(_tbl.Columns(ii).ColumnName, _tbl.Rows(iDispRow).Item(ii).ToString)
                End If
            Next ii

        End With

        ' ページ表示設定
        lblPage.Text = String.Format("{0,5}/{1,5}", _iRowIdx + 1, iMaxRow)

    End Sub
#End Region

End Class
