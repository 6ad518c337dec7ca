' A wizard step lets the user choose the source accounting system, the file format, a separator
' character and the customer information file, then writes those choices into the shared
' Setting.User.Instance and moves the parent FrmMenu to the next step. On load, Initialize stores
' enum values in the radio buttons' Tag properties and wires the file-type handlers, and
' SetDefaultValue then checks the radios whose Tag matches the saved settings, so Initialize must
' run first. On Next, IsInputErr validates the inputs, the checked radios' Tags are copied back
' into the settings, the user data is loaded and the settings are saved. A system choice of Other
' leads to the relation step; every other choice goes straight to the data list.
Option Explicit On
Imports LibCommon

''' <summary>
''' データ選択フォーム
''' </summary>
''' <remarks></remarks>
Public Class FrmNaviSelectData
#Region "Field"
    ''' <summary>ファイル種別選択</summary>
    Private _SelectedFileTypeRadio As System.Windows.Forms.RadioButton
#End Region

#Region "Method"
    ''' <summary>
    ''' FormのLoadイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first so that Tags exist for SetDefaultValue to match, and so that the
        ' CheckedChanged handlers are already attached when a restored "Other" file type is
        ' checked, which enables the separator panel.
        Me.Initialize()

        'デフォルト値設定
        Me.SetDefaultValue()
    End Sub

    ''' <summary>
    ''' 「開く」ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdOpenFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTokFile.Click
        ' The button's Tag holds its target TextBox (bound in Initialize), so this handler needs
        ' no knowledge of which text box it fills.
        Dim cmd As Button = CType(sender, Button)

        '紐付でテキストボックスを設定。
        Dim textbox As TextBox = CType(cmd.Tag, TextBox)

        '「開く」ダイアログで指定されたフルパスを格納
        Dim filePath As String

        'テキストファイルフィルタ文字列取得
        Dim filterText As String = Constant.TextFile.GetTextFilterString()

        'ダイアログを表示する
        Using dialog As New OpenFileDialog()
            dialog.Filter = filterText

            ' On cancel the text box keeps its previous value.
            If dialog.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            filePath = dialog.FileName
        End Using

        textbox.Text = filePath

    End Sub

    ''' <summary>
    ''' 次へボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles cmdNext.Click
        Dim parent As FrmMenu = DirectCast(Me.ParentForm, FrmMenu)
        ' The navigation button is re-enabled before validation, so it is enabled even when
        ' validation then fails.
        parent.EnabledNaviButton(parent.cmdNaviSelectData, True)

        ' IsInputErr has already shown the message and moved focus when it returns True.
        If Me.IsInputErr(sender) = True Then
            Exit Sub
        End If

        With Setting.User.Instance
            'システム種別を変更された場合は)項目選択を消去
            Dim sysKbn As LocalConstant.ReadSystemType = Setting.User.Instance.ReadSystemKbn
            Dim ctrl As Control
            Dim rdo As RadioButton
            ' Copies the Tag of the checked radio into the settings; if no radio is checked, the
            ' previous value stays.
            For Each ctrl In Me.grpSysTyp.Controls
                If TypeOf ctrl Is RadioButton Then
                    rdo = DirectCast(ctrl, RadioButton)
                    If rdo.Checked = True Then
                        Setting.User.Instance.ReadSystemKbn = DirectCast(rdo.Tag, LocalConstant.ReadSystemType)
                    End If
                End If
            Next

            ' Compares against the value captured before the loop; switching, for example, from
            ' Yayoi to Bugyo clears the field selections and the title flag, so selections made
            ' for the old system are not carried over.
            If sysKbn <> Setting.User.Instance.ReadSystemKbn Then
                Setting.User.Instance.RelationTok.ClearSelectField()
                Setting.User.Instance.IsFirstTitleTok = False
            End If

            'ファイル種別
            Dim fileCtrl As Control
            Dim frdo As RadioButton
            For Each fileCtrl In Me.grpFileTyp.Controls
                If TypeOf fileCtrl Is RadioButton Then
                    frdo = DirectCast(fileCtrl, RadioButton)
                    If frdo.Checked = True Then
                        Setting.User.Instance.ReadFilekbn = DirectCast(frdo.Tag, LocalConstant.ReadFileType)
                    End If
                End If
            Next

            '区切り文字
            If String.IsNullOrEmpty(Me.txtSeparator.Text) = False Then
                ' Only the first character is kept; empty text leaves the stored separator
                ' unchanged.
                Setting.User.Instance.TextSeparator = Me.txtSeparator.Text(0)
            End If

            '得意先情報ファイルパス
            If Me.txtTokFile.Enabled = True Then
                ' The path is taken only while the text box is enabled.
                .TokFilePathDM = Me.txtTokFile.Text
            End If

            ' Loading uses the settings assigned above; on failure the method stops before saving
            ' and navigating, but the assignments already made remain in the in-memory instance.
            Try
                'ファイルの読込
                Setting.User.Instance.LoadUserData()
            Catch ex As CsException.UserException
                MsgBox.ShowExclamation(MsgText.Default.ErrReadData + vbNewLine + ex.Message)
                Exit Sub
            End Try

            'その他以外の場合は、選択項目を初期設定する
            If Me.rdoSysTyp_Other.Checked = False Then
                ' Runs after loading, so the default field selections are applied to the freshly
                ' read data.
                .RelationTok.SetDefaultSelectFields(.ReadSystemKbn)
            End If

            'ワークをクリア
            .ReportData = Nothing

            '設定保存
            Setting.User.Save()

        End With

        'ナビゲーション変更
        If Setting.User.Instance.ReadSystemKbn = LocalConstant.ReadSystemType.Other Then
            parent.ShowNaviForm(parent.cmdNaviRelation, True)
        Else
            parent.ShowNaviForm(parent.cmdNaviDataList, True)
        End If

    End Sub

    ''' <summary>
    ''' ファイル種別のEnterイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grpFileTyp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpFileTyp.Enter
        ' Records the currently checked file-type radio when focus enters the group; it stops at
        ' the first checked radio and leaves the field unchanged if none is checked.
        Dim ctrl As Control
        Dim rdo As RadioButton
        For Each ctrl In Me.grpFileTyp.Controls
            If TypeOf ctrl Is RadioButton Then
                rdo = DirectCast(ctrl, RadioButton)
                If rdo.Checked = True Then
                    Me._SelectedFileTypeRadio = rdo
                    Return
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fires for both the radio being unchecked and the one being checked; the result depends only
    ''' on the "Other" radio, so the order of the two events does not matter.
    ''' </summary>
    Private Sub rdoFileTyp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        'ファイル種別が「その他」の場合のみ区切文字を入力可能にする
        Me.pnlSeparator.Enabled = Me.rdoFileTyp_Other.Checked
    End Sub

    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
        'タグを紐付
        Me.rdoSysTyp_Yayoi.Tag = LocalConstant.ReadSystemType.Yayoi
        Me.rdoSysTyp_Bugyo.Tag = LocalConstant.ReadSystemType.Bugyo
        Me.rdoSysTyp_Pca.Tag = LocalConstant.ReadSystemType.Pca
        Me.rdoSysTyp_Other.Tag = LocalConstant.ReadSystemType.Other

        ' Tags hold boxed enum values; the DirectCast reads in cmdNext_Click and SetDefaultValue
        ' need exactly these enum types.
        Me.rdoFileTyp_CommaTxt.Tag = LocalConstant.ReadFileType.CommaText
        Me.rdoFileTyp_TabText.Tag = LocalConstant.ReadFileType.TabText
        Me.rdoFileTyp_Other.Tag = LocalConstant.ReadFileType.Other
        Dim ctrl As Control
        ' Attached at run time to each radio in the group instead of through a Handles clause.
        For Each ctrl In Me.grpFileTyp.Controls
            If TypeOf ctrl Is RadioButton Then
                AddHandler DirectCast(ctrl, RadioButton).CheckedChanged, AddressOf rdoFileTyp_CheckedChanged
            End If
        Next

        ' Starts disabled; when SetDefaultValue checks the "Other" radio, the handler enables the
        ' panel again.
        Me.pnlSeparator.Enabled = False

        Me.cmdTokFile.Tag = Me.txtTokFile
    End Sub

    ''' <summary>
    ''' デフォルト値をセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDefaultValue()
        ' A missing system kind defaults to Other, and a missing file kind defaults to comma text.
        With Setting.User.Instance
            '読込対象システム
            If Setting.User.Instance.ReadSystemKbn Is Nothing Then
                Me.rdoSysTyp_Other.Checked = True
            Else
                Dim ctrl As Control
                Dim rdo As RadioButton
                For Each ctrl In Me.grpSysTyp.Controls
                    If TypeOf ctrl Is RadioButton Then
                        rdo = DirectCast(ctrl, RadioButton)
                        ' The first radio whose Tag matches is checked; if none matches, no radio
                        ' in the group is checked.
                        If DirectCast(rdo.Tag, LocalConstant.ReadSystemType) = Setting.User.Instance.ReadSystemKbn Then
                            rdo.Checked = True
                            Exit For
                        End If
                    End If
                Next
            End If

            '読込ファイル種別
            If Setting.User.Instance.ReadFilekbn Is Nothing Then
                Me.rdoFileTyp_CommaTxt.Checked = True
            Else
                Dim ctrl As Control
                Dim rdo As RadioButton
                For Each ctrl In Me.grpFileTyp.Controls
                    If TypeOf ctrl Is RadioButton Then
                        rdo = DirectCast(ctrl, RadioButton)
                        If DirectCast(rdo.Tag, LocalConstant.ReadFileType) = Setting.User.Instance.ReadFilekbn Then
                            rdo.Checked = True
                            Exit For
                        End If
                    End If
                Next
            End If

            Me.txtSeparator.Text = Setting.User.Instance.TextSeparator
            ' Restores the saved customer file path, which cmdNext_Click writes only while the
            ' text box is enabled.
            Me.txtTokFile.Text = .TokFilePathDM
        End With
    End Sub

    ''' <summary>
    ''' 入力エラーチェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsInputErr(ByVal sender As Object) As Boolean
        ' Only the Next button is validated; any other sender always passes.
        If sender.Equals(Me.cmdNext) = True Then
            '区切り文字桁数

            If Me.txtSeparator.Enabled = True Then
                ' Enabled reflects the parent panel, so this check applies only when the file type
                ' is "Other"; the separator must then be exactly one character.
                If Me.txtSeparator.Text.Length <> 1 Then
                    MsgBox.ShowExclamation(MsgText.Default.ErrInput, "区切文字1字")
                    Me.txtSeparator.Focus()
                    Return True
                End If
            End If

            '読込ファイル
            With Me.txtTokFile
                If .Enabled = True Then
                    ' Checks run in order: empty, invalid path characters, extension, existence.
                    ' Invalid characters are caught before the path reaches IsTextFile or
                    ' File.Exists. Focus goes to the browse button when a file must be chosen and
                    ' to the text box when the typed text must be corrected.
                    If String.IsNullOrEmpty(.Text) Then
                        MsgBox.ShowExclamation(MsgText.Default.ErrSelect, "得意先情報")
                        Me.cmdTokFile.Focus()
                        Return True
                    ElseIf .Text.IndexOfAny(IO.Path.GetInvalidPathChars()) <> -1 Then
                        '無効な文字がパス中にある場合
                        MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "得意先情報")
                        .Focus()
                        Return True
                    ElseIf Constant.TextFile.IsTextFile(.Text) = False Then
                        'テキストファイル拡張子(csv, txt以外)
                        MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "得意先情報")
                        .Focus()
                        Return True
                    ElseIf IO.File.Exists(.Text) = False Then
                        MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "得意先情報")
                        Me.cmdTokFile.Focus()
                        Return True
                    End If
                End If
            End With
        End If
        ' No check failed, or the sender was not the Next button.
        Return False
    End Function
#End Region

End Class
