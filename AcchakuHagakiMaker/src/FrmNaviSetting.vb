' Carries one wizard step for the postcard report settings, hosted inside a FrmMenu parent. On
' load, saved values from Setting.User.Instance.ReportSetting are copied into the controls, and
' controls are enabled or disabled for the current layout. Next validates the image paths, writes
' the controls back into the shared ReportSetting, saves the user settings and asks the menu to
' show the data-selection step. Test print writes the settings without saving and prints dummy
' data, and the custom button runs an external library through reflection. Initialize must run
' before SetDefaultValue, because the combo data sources and the button-to-textbox Tag links must
' exist before values are selected.
Imports LibCommon

Public Class FrmNaviSetting
    Inherits LibControl.CsForm


    ''' <summary>
    ''' The call order matters: combos are bound first, then filled, and SetControlCondition is then
    ''' passed the Layout object so that only its layout branch runs; the stamp-frame and
    ''' own-company branches already ran from change events raised while values were filled.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'フォームの初期化
        Me.Initialize()

        'デフォルト値設定
        Me.SetDefaultValue()

        'コントロールの編集可否設定
        Me.SetControlCondition(Setting.User.Instance.Layout)

    End Sub

    ''' <summary>
    ''' 「次へ」ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click


        ' Relies on this form being shown inside a FrmMenu, which owns the navigation buttons.
        Dim oMenu As FrmMenu = CType(Me.ParentForm, FrmMenu)

        'ボタンの状態を設定
        oMenu.EnabledNaviButton(oMenu.cmdNaviSetting, True)

        '入力チェック
        If Me.IsInputErr(sender) Then
            ' IsInputErr has already shown the message, switched tabs and focused the field, so
            ' the handler only stops here; nothing is written or saved.
            Exit Sub
        End If

        '設定に反映
        Me.UpdateSetting()

        'ユーザ設定を保存
        Setting.User.Save()

        '次の画面を開く
        oMenu.ShowNaviForm(oMenu.cmdNaviSelectData, True)

    End Sub

    ''' <summary>
    ''' カスタマイズボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmdCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustom.Click

        'DLL配置パス
        Dim path As String = System.IO.Path.Combine(Application.StartupPath, Setting.Ini.Instance.CustomLibraryName)

        Dim dll As System.Reflection.Assembly
        ' Only a missing file is reported to the user; any other load failure propagates from this
        ' handler.
        Try
            'DLLの読込み
            dll = System.Reflection.Assembly.LoadFrom(path)

        Catch ex As System.IO.FileNotFoundException

            LibCommon.MsgBox.ShowErr(path + "を配置してください。")
            Exit Sub

        End Try

        'クラス型の取得
        Dim t As Type = Nothing
        ' The entry type is looked up by convention as the assembly's simple name plus ".Main";
        ' for an assembly named Foo, the type is Foo.Main.
        t = dll.GetType(dll.GetName.Name + ".Main")

        'クラスのインスタンスの生成
        Dim param() As Object = Nothing
        ' CreateInstance with no arguments runs the type's parameterless constructor.
        Dim o As Object = t.InvokeMember(Nothing, Reflection.BindingFlags.CreateInstance, Nothing, Nothing, param)

        'メソッドの実行
        Dim args() As Object = Nothing
        Dim res As String
        ' CustomStart is invoked on that instance with no arguments, and its return value is
        ' converted with CStr.
        res = CStr(t.InvokeMember("CustomStart", Reflection.BindingFlags.InvokeMethod, Nothing, o, args))

    End Sub

    ''' <summary>
    ''' テスト印刷ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmdTestPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestPrint.Click

        '入力チェック
        If Me.IsInputErr(sender) Then
            ' IsInputErr validates only when the sender is cmdNext, so for this button it returns
            ' False and printing goes ahead without path checks.
            Exit Sub
        End If

        '設定に反映
        Me.UpdateSetting()

        ' Stays 0 if the layout direction matches none of the four cases below.
        Dim dataCount As Integer

        '印刷処理
        Dim rhm As New Report.ReportHagakiManager()

        '外部カスタマイズの場合は設定
        If Setting.Ini.Instance.UseCustom Then
            rhm.CustomLibraryNm = Setting.Ini.Instance.CustomLibraryName
        End If

        rhm.ReportSetting = Setting.User.Instance.ReportSetting
        rhm.HikaePrint = False
        ' Marks the run as a test print with no copy sheet.
        rhm.TestPrint = True

        'テストでは手入力した住所を使う(固定)
        rhm.Customer = Setting.User.Instance.Customer

        'ダミーデータ作成
        Select Case Setting.User.Instance.Layout.DirectionKbn
            ' Pressure-seal layouts get 2 dummy records and normal postcards get 4, e.g. TsujoYoko
            ' gives CreateDumyData(4).
            Case LibCommon.Constant.DirectionType.AcchakuTate, LibCommon.Constant.DirectionType.AcchakuYoko
                dataCount = 2

            Case LibCommon.Constant.DirectionType.TsujoTate, LibCommon.Constant.DirectionType.TsujoYoko
                dataCount = 4

        End Select

        rhm.PrintData = LibCommon.Report.DsReport.CreateDumyData(dataCount)
        rhm.CurrentPrintDataIndex = 1
        rhm.Print(Setting.User.Instance.Layout, True)

    End Sub

    ''' <summary>
    ''' One handler serves all three browse buttons; each button's Tag holds the TextBox it fills,
    ''' linked in Initialize.
    ''' </summary>
    Private Sub cmdImagePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdImageZentai.Click, cmdImageJisha.Click, cmdImageSecret.Click

        Dim imageButton As Button = CType(sender, Button)
        Dim fileName As String
        Dim txtImagePath As TextBox = CType(imageButton.Tag, TextBox)

        Using ofd As New OpenFileDialog()

            ' Only the own-company image is limited to picture files; the other two use the filter
            ' that also offers all files.
            If sender.Equals(cmdImageJisha) Then
                '自社欄は画像のみ
                ofd.Filter = LibCommon.Constant.ReportImage.GetImageFilterString()
            Else
                '宛名裏面とかは画像以外も許容する可能性があるので「すべて[*.*]|*.*」を頭にもっておく必要が
                ofd.Filter = LibCommon.Constant.ReportImage.GetImageFilterStringAll()
            End If
            ' Cancelling leaves the text box unchanged.
            If ofd.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            fileName = ofd.FileName
        End Using

        ' The chosen path is written after the dialog has been disposed, using the name captured
        ' inside the Using block.
        txtImagePath.Text = fileName

    End Sub

    ''' <summary>
    ''' 「自社」ラジオボタン選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub rdoJisha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoJishaText.CheckedChanged, rdoJishaImage.CheckedChanged

        'チェックされていない場合は処理終了
        If Not CType(sender, RadioButton).Checked Then
            ' Switching between the two radios raises CheckedChanged on both; ignoring the one
            ' being unchecked keeps the update from running twice.
            Exit Sub
        End If

        Call SetControlCondition(sender)

    End Sub

    ''' <summary>
    ''' 「切手枠」変更処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cboKitteWaku_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKitteWaku.SelectedValueChanged

        ' Also raised while Initialize binds the list and while SetDefaultValue selects a value,
        ' so the post-type state follows the stamp frame from load onward.
        Call SetControlCondition(sender)

    End Sub

    ''' <summary>
    ''' フォーム初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()

        'フォーム項目の初期化
        cmdCustom.Visible = Setting.Ini.Instance.UseCustom

        ' Only the panel for the current orientation stays visible, so only one set of
        ' opening-direction radios is shown.
        Select Case Setting.User.Instance.Layout.DirectionKbn
            Case Constant.DirectionType.AcchakuTate, Constant.DirectionType.TsujoTate
                '縦向き
                pnlHgYoko.Visible = False

            Case Constant.DirectionType.AcchakuYoko, Constant.DirectionType.TsujoYoko
                '横向き
                pnlHgTate.Visible = False

        End Select

        With cboKitteWaku
            ' DropDownList allows only listed entries; ValueMember "Cd" lets SetDefaultValue
            ' select by code through SelectedValue.
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = Constant.KitteWakuKbn.Items.Copy()
            ' Starts with no selection so that SetDefaultValue decides the initial value.
            .SelectedIndex = -1
        End With

        With cboPostType
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = Constant.PostType.Items.Copy()
            .SelectedIndex = -1
        End With

        With cboAtenaAnnaiStrAlignKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = Constant.HorizontalTextAlignType.Items.Copy()
            .SelectedIndex = -1
        End With

        ' Links each browse button to its path box for cmdImagePath_Click.
        cmdImageJisha.Tag = txtImageJishaPath
        With cboImageJishaZoomKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = Constant.ImageZoomType.Items.Copy()
            .SelectedIndex = -1
        End With
        cmdImageSecret.Tag = txtImageSecretPath
        With cboImageSecretZoomKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = Constant.ImageZoomType.Items.Copy()
            .SelectedIndex = -1
        End With
        cmdImageZentai.Tag = txtImageZentaiPath
        With cboImageZentaiZoomKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = Constant.ImageZoomType.Items.Copy()
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' デフォルト値設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDefaultValue()

        ' No saved settings means first use, so fixed defaults are shown; otherwise every field is
        ' loaded from the saved settings.
        If Setting.User.Instance.ReportSetting Is Nothing Then

            'デフォルト値設定
            txtUsrNm1.Text = String.Empty
            txtUsrNm2.Text = String.Empty
            txtUsrYubin.Text = String.Empty
            txtUsrAddr1.Text = String.Empty
            txtUsrAddr2.Text = String.Empty
            txtUsrTel.Text = String.Empty
            txtUsrFax.Text = String.Empty
            rdoOpenTate_Right.Checked = True
            rdoOpenYoko_Top.Checked = True

            ' Selecting by code works because ValueMember is "Cd"; the change event disables the
            ' post-type combo for this choice.
            cboKitteWaku.SelectedValue = Constant.KitteWakuKbn.None.Cd
            ' Assigned after the stamp frame, so the reset to Tujo done by the change handler
            ' cannot overwrite it.
            cboPostType.SelectedValue = Constant.PostType.Tujo.Cd
            txtPostStr.Text = "Post Card"
            chkPrintBusho1.Checked = False
            chkPrintBusho2.Checked = False
            chkPrintTanto.Checked = False
            chkPrintTantoYaku.Checked = False

            ' Raises CheckedChanged, which enables the text panel and disables the image panel.
            rdoJishaText.Checked = True
            rdoJishaText.Checked = True
            txtAtenaAnnaiStr.Text = "お知らせ"
            ' Selects by item rather than by code, so the value must compare equal to an entry of
            ' the bound list.
            cboAtenaAnnaiStrAlignKbn.SelectedItem = Constant.HorizontalTextAlignType.Left

            txtImageJishaPath.Text = String.Empty
            cboImageJishaZoomKbn.SelectedItem = Constant.ImageZoomType.Kotei

            txtImageSecretPath.Text = String.Empty
            cboImageSecretZoomKbn.SelectedItem = Constant.ImageZoomType.Kotei

            txtImageZentaiPath.Text = String.Empty
            cboImageZentaiZoomKbn.SelectedItem = Constant.ImageZoomType.Kotei


        Else

            With Setting.User.Instance.ReportSetting
                txtUsrNm1.Text = .UsrNm1
                txtUsrNm2.Text = .UsrNm2
                txtUsrYubin.Text = .UsrYubin
                txtUsrAddr1.Text = .UsrAddr1
                txtUsrAddr2.Text = .UsrAddr2
                txtUsrTel.Text = .UsrTel
                txtUsrFax.Text = .UsrFax

                ' If the saved value is neither Right nor Left, this code checks no radio and the
                ' designer state remains.
                Select Case .OpenKbnTate
                    Case Constant.OpenKbn.Right
                        rdoOpenTate_Right.Checked = True
                    Case Constant.OpenKbn.Left
                        rdoOpenTate_Left.Checked = True
                End Select

                Select Case .OpenKbnYoko
                    Case Constant.OpenKbn.Top
                        rdoOpenYoko_Top.Checked = True

                    Case Constant.OpenKbn.Bottom
                        rdoOpenYoko_Bottom.Checked = True
                End Select

                ' Stamp frame first, then the saved post type, so the saved post type wins over
                ' the handler's reset to Tujo.
                cboKitteWaku.SelectedValue = .KitteWakuKbn.Cd
                cboPostType.SelectedValue = .PostType.Cd
                txtPostStr.Text = .PostStr
                chkPrintBusho1.Checked = .IsPrintBusho1
                chkPrintBusho2.Checked = .IsPrintBusho2
                chkPrintTanto.Checked = .IsPrintTanto
                chkPrintTantoYaku.Checked = .IsPrintTantoYaku

                Select Case .JishaKbn
                    Case Constant.JishaKbn.Text
                        rdoJishaText.Checked = True
                    Case Constant.JishaKbn.Image
                        rdoJishaImage.Checked = True
                End Select
                txtAtenaAnnaiStr.Text = .AtenaAnnaiStr
                cboAtenaAnnaiStrAlignKbn.SelectedItem = .AtenaAnnaiStrAlignKbn

                txtImageJishaPath.Text = .ImageJishaPath
                cboImageJishaZoomKbn.SelectedItem = .ImageJishaZoomKbn

                txtImageSecretPath.Text = .ImageSecretPath
                cboImageSecretZoomKbn.SelectedItem = .ImageSecretZoomKbn

                txtImageZentaiPath.Text = .ImageZentaiPath
                cboImageZentaiZoomKbn.SelectedItem = .ImageZentaiZoomKbn

            End With

        End If

        '画面メモリ等の初期値
        TabControl1.SelectedTab = tpBasic

    End Sub

    ''' <summary>
    ''' コントロールの制御設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlCondition(ByVal sender As Object)

        '自社欄
        If sender.Equals(rdoJishaText) OrElse sender.Equals(rdoJishaImage) Then

            ' Exactly one of the two panels is enabled, following the checked radio.
            pnlJishaText.Enabled = rdoJishaText.Checked
            pnlJishaImage.Enabled = rdoJishaImage.Checked

        End If

        'レイアウト
        If sender.Equals(Setting.User.Instance.Layout) Then
            Dim direction As Constant.DirectionType = Setting.User.Instance.Layout.DirectionKbn
            ' Each orientation touches only its own opening radios, because the other panel was
            ' hidden in Initialize. For a vertical pressure-seal card, only opening to the right
            ' can be chosen.
            If direction = Constant.DirectionType.AcchakuTate Then
                '圧着はがき縦

                rdoOpenTate_Right.Enabled = True
                rdoOpenTate_Left.Enabled = False
                ' The back-of-address image applies only to pressure-seal layouts; disabling it
                ' for normal cards also makes IsInputErr skip that check.
                cmdImageSecret.Enabled = True
                txtImageSecretPath.Enabled = True
                cboImageSecretZoomKbn.Enabled = True

            ElseIf direction = Constant.DirectionType.AcchakuYoko Then

                rdoOpenYoko_Top.Enabled = True
                rdoOpenYoko_Bottom.Enabled = True
                cmdImageSecret.Enabled = True
                txtImageSecretPath.Enabled = True
                cboImageSecretZoomKbn.Enabled = True

            ElseIf direction = Constant.DirectionType.TsujoTate Then

                rdoOpenTate_Right.Enabled = False
                rdoOpenTate_Left.Enabled = False
                cmdImageSecret.Enabled = False
                txtImageSecretPath.Enabled = False
                cboImageSecretZoomKbn.Enabled = False

            ElseIf direction = Constant.DirectionType.TsujoYoko Then

                rdoOpenYoko_Top.Enabled = False
                rdoOpenYoko_Bottom.Enabled = False
                cmdImageSecret.Enabled = False
                txtImageSecretPath.Enabled = False
                cboImageSecretZoomKbn.Enabled = False
            End If
        End If


        '切手枠変更
        If sender.Equals(cboKitteWaku) Then
            '切手枠が「別納」、「後納」の選択肢が選択されている場合は郵便種別の指定が可能
            '上記以外の場合は郵便種別をデフォルトに
            Select Case CType(cboKitteWaku.SelectedItem, Constant.KitteWakuKbn)

                ' Only Betuno and Kouno allow a post type; for any other frame the combo is locked
                ' to Tujo, which UpdateSetting then saves.
                Case Constant.KitteWakuKbn.Betuno, Constant.KitteWakuKbn.Kouno
                    cboPostType.Enabled = True
                Case Else
                    cboPostType.Enabled = False
                    cboPostType.SelectedValue = Constant.PostType.Tujo.Cd

            End Select

        End If


    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsInputErr(ByVal sender As Object) As Boolean

        '「次へ」ボタン押下処理の時だけ
        If sender.Equals(cmdNext) Then

            '自社欄
            If txtImageJishaPath.Enabled Then

                ' Checks run in this order: empty, invalid path characters, extension, then
                ' existence, so each later check can assume the earlier ones passed.
                If String.IsNullOrEmpty(txtImageJishaPath.Text) Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrSelect, "自社欄画像")
                    TabControl1.SelectedTab = tpPrint2
                    txtImageJishaPath.Focus()
                    Return True
                End If

                If txtImageJishaPath.Text.IndexOfAny(System.IO.Path.GetInvalidPathChars) <> -1 Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "自社欄画像")
                    TabControl1.SelectedTab = tpPrint2
                    txtImageJishaPath.Focus()
                    Return True
                End If

                If Not Constant.ReportImage.IsPictureFile(txtImageJishaPath.Text) Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "自社欄画像")
                    TabControl1.SelectedTab = tpPrint2
                    txtImageJishaPath.Focus()
                    Return True
                End If

                If Not System.IO.File.Exists(txtImageJishaPath.Text) Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "自社欄画像")
                    TabControl1.SelectedTab = tpPrint2
                    ' For a file that does not exist, focus goes to the browse button so a file
                    ' can be picked.
                    cmdImageJisha.Focus()
                    Return True
                End If

            End If

            '宛名裏面画像
            If txtImageSecretPath.Enabled AndAlso Not String.IsNullOrEmpty(txtImageSecretPath.Text) Then

                If txtImageSecretPath.Text.IndexOfAny(System.IO.Path.GetInvalidPathChars) <> -1 Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "宛名裏面画像")
                    TabControl1.SelectedTab = tpPrint2
                    txtImageSecretPath.Focus()
                    Return True
                End If

                ' Passes if the extension is either an OLE type or a picture type; it fails only
                ' when it is neither.
                If Not Constant.ReportImage.IsOleFile(txtImageSecretPath.Text) AndAlso Not Constant.ReportImage.IsPictureFile(txtImageSecretPath.Text) Then
                    'OLE可 もしくは 図形ファイル(JPEG形式)
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "宛名裏面画像")
                    TabControl1.SelectedTab = tpPrint2
                    txtImageSecretPath.Focus()
                    Return True
                End If

                If Not System.IO.File.Exists(txtImageSecretPath.Text) Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "宛名裏面画像")
                    TabControl1.SelectedTab = tpPrint2
                    cmdImageSecret.Focus()
                    Return True
                End If

            End If

            '内容面全体
            If txtImageZentaiPath.Enabled AndAlso Not String.IsNullOrEmpty(txtImageZentaiPath.Text) Then

                If txtImageZentaiPath.Text.IndexOfAny(System.IO.Path.GetInvalidPathChars) <> -1 Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "内容面全体画像")
                    TabControl1.SelectedTab = tpPrint2
                    txtImageZentaiPath.Focus()
                    Return True
                End If

                If Not Constant.ReportImage.IsOleFile(txtImageZentaiPath.Text) AndAlso Not Constant.ReportImage.IsPictureFile(txtImageZentaiPath.Text) Then
                    'OLE可 もしくは 図形ファイル(JPEG形式)
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "内容面全体画像")
                    TabControl1.SelectedTab = tpPrint2
                    txtImageZentaiPath.Focus()
                    Return True
                End If

                If Not System.IO.File.Exists(txtImageZentaiPath.Text) Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "内容面全体画像")
                    TabControl1.SelectedTab = tpPrint2
                    cmdImageZentai.Focus()
                    Return True
                End If

            End If


        End If

    End Function

    ''' <summary>
    ''' 設定を更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateSetting()
        ' The settings object is created on first use, so SetDefaultValue finds it on later loads.
        If Setting.User.Instance.ReportSetting Is Nothing Then
            Setting.User.Instance.ReportSetting = New LibCommon.ReportSetting
        End If

        With Setting.User.Instance.ReportSetting
            .UsrNm1 = txtUsrNm1.Text
            .UsrNm2 = txtUsrNm2.Text
            .UsrYubin = txtUsrYubin.Text
            .UsrAddr1 = txtUsrAddr1.Text
            .UsrAddr2 = txtUsrAddr2.Text
            .UsrTel = txtUsrTel.Text
            .UsrFax = txtUsrFax.Text

            ' If neither radio is checked, the previously stored opening direction is kept.
            If rdoOpenTate_Right.Checked Then
                .OpenKbnTate = Constant.OpenKbn.Right
            ElseIf rdoOpenTate_Left.Checked Then
                .OpenKbnTate = Constant.OpenKbn.Left
            End If

            If rdoOpenYoko_Top.Checked Then
                .OpenKbnYoko = Constant.OpenKbn.Top
            ElseIf rdoOpenYoko_Bottom.Checked Then
                .OpenKbnYoko = Constant.OpenKbn.Bottom
            End If

            ' The selected list items are stored directly, so the stored values are the entries
            ' bound in Initialize.
            .KitteWakuKbn = CType(cboKitteWaku.SelectedItem, Constant.KitteWakuKbn)
            .PostType = CType(cboPostType.SelectedItem, Constant.PostType)
            .PostStr = txtPostStr.Text
            .IsPrintBusho1 = chkPrintBusho1.Checked
            .IsPrintBusho2 = chkPrintBusho2.Checked
            .IsPrintTanto = chkPrintTanto.Checked
            .IsPrintTantoYaku = chkPrintTantoYaku.Checked

            ' As with the opening direction, the stored value is kept if neither radio is checked.
            If rdoJishaText.Checked Then
                .JishaKbn = Constant.JishaKbn.Text
            ElseIf rdoJishaImage.Checked Then
                .JishaKbn = Constant.JishaKbn.Image
            End If
            .AtenaAnnaiStr = txtAtenaAnnaiStr.Text
            .AtenaAnnaiStrAlignKbn = CType(cboAtenaAnnaiStrAlignKbn.SelectedItem, Constant.HorizontalTextAlignType)

            .ImageJishaPath = txtImageJishaPath.Text
            .ImageJishaZoomKbn = CType(cboImageJishaZoomKbn.SelectedItem, Constant.ImageZoomType)
            .ImageSecretPath = txtImageSecretPath.Text
            .ImageSecretZoomKbn = CType(cboImageSecretZoomKbn.SelectedItem, Constant.ImageZoomType)
            .ImageZentaiPath = txtImageZentaiPath.Text
            .ImageZentaiZoomKbn = CType(cboImageZentaiZoomKbn.SelectedItem, Constant.ImageZoomType)
        End With

    End Sub


End Class
