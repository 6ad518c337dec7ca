' Lets the user link each postcard field to a column of the loaded customer table ("TOK"), and
' previews one data record beside each link. On load, Initialize creates a Tok page processor only
' when its tab is visible and wires the grid, paging buttons and checkbox to it. SetDefaultValue
' then builds the grid rows from the relation items, and SetData fills in column names and sample
' values. Until cmdNext is pressed, each row's link lives only in the grid's SelectFieldIndex
' cell. After every page passes HasInputError, EntryRelation copies the links back, user settings
' are saved and the menu moves on to the data list page.
Imports LibCommon
Imports LibControl
Imports LibReport

Public Class FrmNaviRelation

#Region "#    定義    #"
    'DataGridView列の定義
    Private Enum GridCol
        ''' <summary>
        ''' The values are used directly as grid column indexes, so their order must match the
        ''' grid's column order; Key through SelectFieldName are also summed as widths to place the
        ''' selection dialog.
        ''' </summary>
        Key = 0         'キー項目
        Require         '必須項目
        HagakiField    'ハガキフィールド
        SelectFieldName    '割り当てDBフィールド名
        ''' <summary>
        ''' Holds the chosen table column index as a boxed Integer, or Nothing when unlinked;
        ''' SetData, HasInputError and EntryRelation all read the link from this cell.
        ''' </summary>
        SelectFieldIndex     '割り当てDBフィールドインデックス
        Data            'サンプルデータ
    End Enum
#End Region

#Region "#    変数定義    #"
    ''' <summary>
    ''' Filled only by Initialize, so pages whose processor was never added are skipped by every
    ''' later loop (clear, display, validation, save).
    ''' </summary>
    Private _procs As List(Of PageProcBase) = New List(Of PageProcBase)
#End Region

#Region "##########    イベント定義    ##########"

    '================================================================================
    'イベント          ：ロード時
    '機能              ：フォームロード時に行う処理を定義
    '返り値            ：なし
    '機能説明          ：
    '備考              ：
    '================================================================================
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'データグリッドの初期化
        Call Initialize()
        '初期値
        Call SetDefaultValue()
        'データのセット
        Call SetData()
    End Sub

    '================================================================================
    'イベント          ：クリック時
    '機能              ：「次へ」押下時の処理を定義
    '返り値            ：なし
    '機能説明          ：
    '備考              ：
    '================================================================================
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' The form is expected to be hosted inside FrmMenu; CType throws InvalidCastException for
        ' any other parent.
        Dim menuForm As FrmMenu = CType(Me.ParentForm, FrmMenu)
        '前へが押せるようにする
        menuForm.EnabledNaviButton(menuForm.cmdNaviRelation, True)

        '入力エラーチェック
        If (IsInputErr(sender)) Then
            ' IsInputErr has already shown the message and focused the missing cell, so returning
            ' keeps the user on this page.
            Return
        End If

        ' Settings are written only after every page passed validation, so a failed check saves
        ' nothing.
        With Setting.User.Instance
            '最初の一件をタイトルにするかどうか
            .IsFirstTitleTok = Me.chkTok_FirstTitle.Checked
            ' Each processor writes its grid links into its relation array, turning unlinked rows
            ' into -1.
            For Each proc As PageProcBase In _procs
                '新ができた時にはココに処理を追加する
                proc.EntryRelation()
            Next
            '画面再表示用のデータをクリア
            .ReportData = Nothing
            'ユーザー設定のセーブ
            Setting.User.Save()
        End With

        ' Moves to the data list page only after the settings have been saved.
        menuForm.ShowNaviForm(menuForm.cmdNaviDataList, True)
    End Sub

#End Region

#Region "##########    メソッド定義    ##########"

    '================================================================================
    '機能          ：初期化
    '引数          ：なし
    '返り値        ：なし
    '機能説明      ：
    '備考          ：
    '================================================================================
    Private Sub Initialize()
        ' When the customer tab is hidden, no processor is made, so its grid gets no handlers and
        ' is never validated or saved.
        If (Me.tpTok.Visible) Then
            '得意先
            Dim tokProc As Tok = New Tok(Me)
            AddHandler Me.grdTok.CellContentClick, AddressOf tokProc.grd_CellContentClick
            AddHandler Me.grdTok.KeyDown, AddressOf tokProc.grd_KeyDown
            AddHandler Me.grdTok.CellMouseDown, AddressOf tokProc.grd_CellMouseDown
            ' Both paging buttons share one handler, which tells Prev from Next by comparing the
            ' sender.
            AddHandler Me.cmdTok_PrevData.Click, AddressOf tokProc.cmdMoveData_Click
            AddHandler Me.cmdTok_NextData.Click, AddressOf tokProc.cmdMoveData_Click
            AddHandler Me.chkTok_FirstTitle.CheckedChanged, AddressOf tokProc.chkFirstTitle_CheckedChanged
            '初期化
            tokProc.Initialize()
            ' Registered only after Initialize has set up its context menu and formatting handler.
            _procs.Add(tokProc)
        End If
    End Sub

    '================================================================================
    '機能          ：既定値
    '引数          ：なし
    '返り値        ：なし
    '機能説明      ：
    '備考          ：
    '================================================================================
    Private Sub SetDefaultValue()
        ' Initialize must already have run, because CheckedChanged is wired to Tok, and a changed
        ' value here resets its page index to 0.
        Dim userSetting As Setting.User = Setting.User.Instance
        Me.lblTokFile.Text = "得意先ファイル: " & userSetting.TokFilePathDM         'ファイル読み込み元
        Me.chkTok_FirstTitle.Checked = userSetting.IsFirstTitleTok                   '最初の一件をタイトルにするか？
        ' Clearing the local reference leaves the shared Setting.User instance untouched.
        userSetting = Nothing

        'データの表示初期化
        Me.TabControl1.SelectedTab = Me.tpTok
        ' Clear adds the grid rows, so it must run once, before any SetData call that expects
        ' rows.
        For Each proc As PageProcBase In _procs
            proc.Clear()
        Next
    End Sub

    '================================================================================
    '機能          ：データのセット
    '引数          ：なし
    '返り値        ：なし
    '機能説明      ：
    '備考          ：
    '================================================================================
    Private Sub SetData()
        ' Each page fills its link names and the sample record for its current page index.
        For Each proc As PageProcBase In _procs
            proc.SetData()
        Next
    End Sub

    '================================================================================
    '機能          ：入力エラーのチェック
    '引数          ：なし
    '返り値        ：入力エラーがある場合は true, 無ければ fasle
    '機能説明      ：
    '備考          ：
    '================================================================================
    Private Function IsInputErr(ByVal sender As Object) As Boolean
        ' Only the Next button triggers validation; any other sender is reported as error-free.
        If sender.Equals(Me.cmdNext) Then
            '入力エラーのチェック
            For Each proc As PageProcBase In _procs
                ' Stops at the first page with a missing required link; that page has already
                ' switched tabs and shown its message.
                If (proc.HasInputError()) Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

#End Region

#Region "##########    内部クラス(列割付処理)定義    ##########"

    '主に新を作る時に既存のコードをコピペして作る用
    Private Class PageProcBase

        Protected _tbl As DataTable                              '割付対象テーブル
        ''' <summary>
        ''' Zero-based index among data records only; SetData adds 1 to it when the first table row
        ''' is a title.
        ''' </summary>
        Protected _iRowIdx As Integer                            '現在表示されているデータ行番号
        ''' <summary>
        ''' Element i corresponds to grid row i, because Clear adds exactly Length rows and
        ''' EntryRelation writes back by row index.
        ''' </summary>
        Protected _Relation() As Relation.RelationItem          '項目を格納した配列
        Protected _owner As FrmNaviRelation                     '呼び出し元

        '以下受渡用
        Protected _grd As DataGridView                          '現在表示されているデータグリッド
        ''' <summary>
        ''' These control references are set by the subclass constructor, so the base code works
        ''' unchanged for any page.
        ''' </summary>
        Protected _chkFirstTitle As CheckBox                    '現在表示されている最初の１行をタイトルにするチェックボックス
        Protected _lblPage As Label                             '現在のページ数表示用ラベル
        Protected _cmdPrevData As Button                        '前ページボタン
        Protected _cmdNextData As Button                        '次ページボタン
        Protected _tpPage As Resco.Controls.CommonControls.TabPage '現在のタブページ

        ''' <summary>
        ''' Stores only the owner; a subclass must set the table, grid, controls and relation array
        ''' before Initialize, Clear or SetData run. CType throws if the owner is not
        ''' FrmNaviRelation.
        ''' </summary>
        Public Sub New(ByVal owner As Form)
            Me._owner = CType(owner, FrmNaviRelation)
        End Sub

        Public Sub Initialize()
            Dim ctxRelationItemClear As New ContextMenuStrip
            ctxRelationItemClear.Items.Add("割付をクリア", My.Resources.clear, AddressOf Me.grdContextMenuItemClear_Clicked)
            ' The clear menu is attached only to the field-name column, so right-clicking other
            ' columns shows no menu.
            Me._grd.Columns(FrmNaviRelation.GridCol.SelectFieldName).ContextMenuStrip = ctxRelationItemClear
            AddHandler Me._grd.CellFormatting, AddressOf Me.grd_CellFormatting
        End Sub

        ''' <summary>
        ''' An empty text cell shows its column's NullValue ("&lt;選択&gt;" in the field column).
        ''' Mono drops NullValue, which leaves an unmapped field no link text to click.
        ''' </summary>
        Private Sub grd_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            ' Reads the column's own NullValue, so each text column shows its own placeholder,
            ' such as the field column's selection prompt.
            Dim nullValue As Object = Me._grd.Columns(e.ColumnIndex).DefaultCellStyle.NullValue
            ' Only String placeholders are substituted, so the Key image column, whose NullValue
            ' Clear sets to Nothing, is left alone.
            If e.Value Is Nothing AndAlso TypeOf nullValue Is String Then
                e.Value = nullValue
                e.FormattingApplied = True
            End If
        End Sub

        Public Sub Clear()
            ' Without this, rows that are not key fields would show the image column's default
            ' placeholder image instead of an empty cell.
            DirectCast(Me._grd.Columns(FrmNaviRelation.GridCol.Key), DataGridViewImageColumn).DefaultCellStyle.NullValue = Nothing
            '行数設定
            Me._grd.Rows.Add(Me._Relation.Length)
            '列設定
            For intRow As Integer = 0 To Me._Relation.Length - 1
                If Not Me._Relation(intRow).Visible Then
                    ' Hidden rows are kept rather than skipped so row indexes stay aligned with
                    ' _Relation; HasInputError ignores rows that are not visible.
                    Me._grd.Rows(intRow).Visible = False
                End If
                Me._grd(FrmNaviRelation.GridCol.HagakiField, intRow).Value = Me._Relation(intRow).DispName
                If (Me._Relation(intRow).isKey) Then
                    Me._grd(FrmNaviRelation.GridCol.Key, intRow).Value = My.Resources.key
                End If
                If (Me._Relation(intRow).IsRequire) Then
                    ' Any non-Nothing value here marks the row as required for HasInputError.
                    Me._grd(FrmNaviRelation.GridCol.Require, intRow).Value = "※"
                End If
                ' A saved link of -1 means unlinked and leaves the cell Nothing; other saved
                ' indexes are checked against the table's column count later in SetData.
                If (Me._Relation(intRow).SelectField <> -1) Then
                    Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, intRow).Value = Me._Relation(intRow).SelectField
                End If
            Next

        End Sub

#Region "##########   イベント   ##########"

        'クリック時
        Public Sub grd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
            ' Only the link column opens the dialog; header clicks arrive with row index -1 and
            ' are ignored.
            If e.ColumnIndex <> FrmNaviRelation.GridCol.SelectFieldName Then Return
            If e.RowIndex <= -1 Then Return
            Dim colIndex As Integer

            'Openダイアログを表示し得意先ファイルのフィールドを選択させる
            Dim hagakiFieldName As String = Me._grd(FrmNaviRelation.GridCol.HagakiField, e.RowIndex).Value.ToString
            Using frmDialog As FrmRelationDialog = New FrmRelationDialog(hagakiFieldName, Me._tbl, Me._chkFirstTitle.Checked)
                '得意割付データグリッドの一番左上のX，Y座標を求める
                Dim x As Integer
                ' Y is the screen top of the first tab page; X is the grid's screen left plus the
                ' widths of columns Key through SelectFieldName. With widths 20, 20, 100 and 120,
                ' the dialog opens 260 pixels right of the grid edge.
                Dim y As Integer = Me._owner.TabControl1.TabPages(0).PointToScreen(New Point(0, 0)).Y
                x = Me._grd.PointToScreen(New Point(0, 0)).X
                'フィールド名の列の右に表示する(フィールド名の列までの幅をx座標に足す)
                For y1 As Integer = FrmNaviRelation.GridCol.Key To FrmNaviRelation.GridCol.SelectFieldName
                    x += Me._grd.Columns(y1).Width
                Next
                '表示する
                frmDialog.StartPosition = FormStartPosition.Manual
                frmDialog.Location = New Point(x, y)
                ' Cancel leaves the link unchanged. On OK, the dialog's title choice is copied to
                ' the checkbox, which resets the page index if the value changes.
                If frmDialog.ShowDialog() <> DialogResult.OK Then
                    Return
                End If
                'インデックスを取得
                colIndex = frmDialog.SelectFieldIndex
                '最初の１行をタイトルにする場合
                Me._chkFirstTitle.Checked = frmDialog.SelectFirstTitle
            End Using

            '列インデックス
            Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, e.RowIndex).Value = colIndex

            '全ての行のデータをセットする
            Call SetData()
        End Sub

        'キーダウン時
        Public Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            Dim cell As DataGridViewCell
            cell = Me._grd.CurrentCell
            If cell Is Nothing Then Return

            'Ctrl+Delete
            If (e.Modifiers = Keys.Control And e.KeyCode = Keys.Delete) _
                AndAlso cell.ColumnIndex = FrmNaviRelation.GridCol.SelectFieldName Then
                ' Ctrl+Delete on the field-name column unlinks that row, the keyboard twin of the
                ' context menu item.
                Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, cell.RowIndex).Value = Nothing
                'データのセット処理
                Me.SetData()
            End If
        End Sub

        Public Sub grdContextMenuItemClear_Clicked(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim cell As DataGridViewCell
            ' Depends on grd_CellMouseDown having selected the right-clicked cell before the menu
            ' opened, so the clicked row is the one unlinked.
            cell = Me._grd.SelectedCells(0)
            Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, cell.RowIndex).Value = Nothing
            'データのセット処理
            Me.SetData()
        End Sub

        'マウスダウン時（コンテキストメニュー用）
        Public Sub grd_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
            Dim cell As DataGridViewCell
            ' If the user presses the right mouse button. . .
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' If the mouse was clicked over a cell. . .
                If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
                    ' Get the cell, select it, and 
                    ' make it the current cell.
                    cell = Me._grd(e.ColumnIndex, e.RowIndex)
                    ' Right-clicking moves the current cell first, so the context menu's clear
                    ' item acts on the row under the mouse.
                    Me._grd.CurrentCell = cell
                    cell.Selected = True
                    ' Mono does not open a column's context menu itself.
                    Dim menu As ContextMenuStrip = cell.GetInheritedContextMenuStrip(e.RowIndex)
                    ' Mono is detected by the presence of the Mono.Runtime type; on .NET the grid
                    ' opens the column's menu itself, so showing it here is limited to Mono to
                    ' avoid a second menu.
                    If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso menu IsNot Nothing Then menu.Show(Cursor.Position)
                End If
            End If
        End Sub

        '「前へｘ」「次へｘ」ボタン押下時
        Public Sub cmdMoveData_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            If sender.Equals(Me._cmdPrevData) Then
                Me._iRowIdx -= 1
                ' Prev stops at the first record.
                If Me._iRowIdx < 0 Then Me._iRowIdx = 0
            ElseIf sender.Equals(Me._cmdNextData) Then
                Me._iRowIdx += 1
                Dim MaxLen As Integer = Me._tbl.Rows.Count
                If Me._chkFirstTitle.Checked Then
                    MaxLen -= 1
                End If
                ' Clamps Next to the last data record. For example, 10 table rows with the title
                ' option give MaxLen 9, so the index stops at 8.
                If Me._iRowIdx > MaxLen - 1 Then Me._iRowIdx = MaxLen - 1
                ' If there are no data records, MaxLen - 1 is -1; this raises the index back to 0.
                If Me._iRowIdx < 0 Then Me._iRowIdx = 0
            End If
            'データの再セット
            Me.SetData()
        End Sub

        'チェックボックス状態変更時
        Public Sub chkFirstTitle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            'ページを初期化する
            Me._iRowIdx = 0
            ' The title option shifts both the record offset and the record count, so paging
            ' restarts at the first record.
            Me.SetData()
        End Sub

#End Region

        Public Sub SetData()
            Dim iTblIdx As Integer
            Dim MaxLen As Integer = Me._tbl.Rows.Count
            Dim iRowIdx As Integer = Me._iRowIdx
            '最初の１件をタイトルにする場合
            If Me._chkFirstTitle.Checked Then
                MaxLen -= 1
                ' With a title row, display index 0 reads table row 1, skipping the title.
                iRowIdx = Me._iRowIdx + 1
            End If
            '全ての行で行う
            Dim intSelectField As Object
            For y As Integer = 0 To Me._grd.Rows.Count - 1

                intSelectField = Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, y).Value
                '割付項目が未割付なら
                If IsNothing(intSelectField) Then
                    '割付フィールド名とデータを空欄にする
                    Me._grd(FrmNaviRelation.GridCol.SelectFieldName, y).Value = Nothing
                    Me._grd(FrmNaviRelation.GridCol.Data, y).Value = Nothing
                    '正常な設定なら
                Else
                    ' The stored index is converted back to Integer before it is range-checked
                    ' against the table.
                    iTblIdx = CInt(intSelectField)
                    '割付フィールドインデックスが得意先ファイルの列数以上ならエラー，
                    'あるいは-1とは
                    If iTblIdx > _tbl.Columns.Count - 1 OrElse iTblIdx = -1 Then
                        ' The link is cleared to Nothing, as unassigned, so that a required field
                        ' is asked for again. This happens when a smaller file is read after the
                        ' links were made.
                        Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, y).Value = Nothing
                        ' Out-of-range and -1 links are treated exactly like unlinked ones, so
                        ' HasInputError will ask for them again.
                        Me._grd(FrmNaviRelation.GridCol.SelectFieldName, y).Value = Nothing
                        Me._grd(FrmNaviRelation.GridCol.Data, y).Value = Nothing
                    Else
                        '割付フィールドが存在すれば
                        '1行目をタイトルに出来るならそのタイトルを，でなければフィールド名を入れる
                        If Me._chkFirstTitle.Checked Then
                            ' With the title option, the link shows the first row's text for that
                            ' column; otherwise it shows the DataTable column name.
                            Me._grd(FrmNaviRelation.GridCol.SelectFieldName, y).Value = _tbl.Rows(0)(iTblIdx).ToString
                        Else
                            Me._grd(FrmNaviRelation.GridCol.SelectFieldName, y).Value = Me._tbl.Columns(iTblIdx).ColumnName
                        End If
                        'データは一番左に表示するの利用者にわかりやすいから．
                        'それとタイトルにした場合は表示の開始位置をタイトルの次の行を一番上にする．
                        If iRowIdx <= Me._tbl.Rows.Count - 1 Then
                            ' Guarded for files with no data record. For example, one table row
                            ' with the title option gives iRowIdx 1, beyond the last row, so the
                            ' Data cell is not written.
                            Me._grd(FrmNaviRelation.GridCol.Data, y).Value = Me._tbl.Rows(iRowIdx)(iTblIdx).ToString
                        End If
                    End If
                End If
            Next
            ' Both numbers are right-aligned in five characters. For example, _iRowIdx 2 and
            ' MaxLen 12 give "    3/   12".
            Me._lblPage.Text = String.Format("{0,5}/{1,5}", Me._iRowIdx + 1, MaxLen)
        End Sub

        Public Function HasInputError() As Boolean
            With Me._grd
                For y As Integer = 0 To .Rows.Count - 1
                    ' A row fails only if it is visible, marked "※" by Clear and has no link
                    ' index.
                    If .Rows(y).Visible _
                        AndAlso .Item(FrmNaviRelation.GridCol.Require, y).Value IsNot Nothing _
                        AndAlso .Item(FrmNaviRelation.GridCol.SelectFieldIndex, y).Value Is Nothing Then
                        LibCommon.MsgBox.ShowExclamation(.Item(FrmNaviRelation.GridCol.HagakiField, y).Value.ToString & "の関連付けを行って下さい。")
                        ' Brings the failing page's tab forward and puts the cursor on the missing
                        ' link cell, so the user can click it directly.
                        Me._owner.TabControl1.SelectedTab = Me._tpPage
                        .CurrentCell = .Item(FrmNaviRelation.GridCol.SelectFieldName, y)
                        .Focus()
                        Return True
                    End If
                Next
            End With
            Return False
        End Function

        Public Sub EntryRelation()
            Dim idx As Integer
            For intRowIdx As Integer = 0 To Me._grd.Rows.Count - 1
                ' Unlinked rows are stored as -1, the same marker Clear reads to leave a row empty
                ' on the next load.
                If Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, intRowIdx).Value Is Nothing Then
                    idx = -1
                Else
                    idx = CType(Me._grd(FrmNaviRelation.GridCol.SelectFieldIndex, intRowIdx).Value, Integer)
                End If
                ' Relies on the grid rows matching _Relation one to one, as Clear built them.
                Me._Relation(intRowIdx).SelectField = idx
            Next
        End Sub
    End Class

    '得意先
    Private Class Tok
        Inherits PageProcBase
        Public Sub New(ByVal owner As Form)
            MyBase.New(owner)
            ' Binds the base to the "TOK" table of the user data and to the customer tab's
            ' controls; _owner is usable here because MyBase.New has already stored it.
            MyBase._tbl = Setting.User.Instance.UserData.Tables("TOK")
            MyBase._grd = Me._owner.grdTok
            MyBase._chkFirstTitle = Me._owner.chkTok_FirstTitle
            MyBase._lblPage = Me._owner.lblTok_Page
            MyBase._cmdPrevData = Me._owner.cmdTok_PrevData
            MyBase._cmdNextData = Me._owner.cmdTok_NextData
            MyBase._tpPage = Me._owner.tpTok
            ' Relation items are taken as an array when the processor is built, and EntryRelation
            ' writes the links into that array.
            MyBase._Relation = Setting.User.Instance.RelationTok.ToArray
        End Sub
    End Class

#End Region

End Class
