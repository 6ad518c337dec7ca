''' <summary>
''' FrmMenu is an MDI parent window with a row of navigation buttons. Each button opens one child
''' form that fills the client area, and every other child is closed. Load runs Initialize, which
''' builds the ordered button list and wires the buttons' clicks; Shown then opens the first child,
''' which is the layout screen or, when isJump is true, the data-list screen. ShowNaviForm and
''' EnabledNaviButton read _cmdNavi, so they depend on Initialize having run first. Picture links
''' open web pages, and a button opens the import/export dialog modally.
''' </summary>
Public Class FrmMenu

#Region "変数"

    ''' <summary>
    ''' Selects the first screen opened at Shown: False opens the layout button's form, True the
    ''' data-list button's form.
    ''' </summary>
    Private _isJump As Boolean
    ''' <summary>
    ''' Navigation buttons in step order. EnabledNaviButton treats a lower index as an earlier step.
    ''' </summary>
    Private _cmdNavi As List(Of Button)
    Private _isManual As Boolean

#End Region

#Region "初期処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Private Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal isJump As Boolean, ByVal isManual As Boolean)
        ' Runs the private constructor first so the designer controls exist before the flags are
        ' stored.
        Me.New()

        _isJump = isJump
        _isManual = isManual

    End Sub

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '画面初期化
        Initialize()

    End Sub

    ''' <summary>
    ''' フォーム初期表示時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FrmMenu_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        '初期子画面の表示
        Cursor.Current = Cursors.WaitCursor
        ' ResumeLayout sits in Finally, so layout resumes even if ShowNaviForm throws.
        Me.SuspendLayout()

        Try
            If _isJump = False Then
                ' True makes EnabledNaviButton enable buttons only up to the target. For layout
                ' (index 0) only that button is enabled; for data list (index 4) indexes 0–4 are
                ' enabled and the display button stays off.
                ShowNaviForm(cmdNaviLayout, True)                '設定フォームを表示
            Else
                ShowNaviForm(cmdNaviDataList, True)
            End If

        Finally
            Me.ResumeLayout()
        End Try

    End Sub

#End Region

#Region "ロゴ"

    ''' <summary>
    ''' 注文HPリンク
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub picHP_Chumon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHP_Chumon.Click

        ' Cursor.Current shows a wait cursor only until the application next processes messages.
        Cursor.Current = Cursors.WaitCursor
        LibCommon.Tool.Browser.Open("http://postcard-shop.example/shop/html/")

    End Sub

    ''' <summary>
    ''' ハガキ請求書HPリンク
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub picHP_HagakiSeikyusho_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHP_HagakiSeikyusho.Click

        Cursor.Current = Cursors.WaitCursor
        LibCommon.Tool.Browser.Open("http://postcard-shop.example/")

    End Sub

    ''' <summary>
    ''' あっぱくはがきHPリンク
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub picHP_AcchakuHagaki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHP_AcchakuHagaki.Click

        Cursor.Current = Cursors.WaitCursor
        LibCommon.Tool.Browser.Open("http://sealed-mail.example/")

    End Sub

#End Region

#Region "ナビゲーションバー：レイアウト"

    ''' <summary>
    ''' ナビゲーションバーイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub cmdNavi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'ナビゲーションボタン制御
        ShowNaviForm(CType(sender, Button), False)

    End Sub

#End Region

#Region "インポート・エクスポート処理"

    ''' <summary>
    ''' インポート
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub cmdImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdImportExport.Click

        ' ShowDialog blocks until the dialog closes, and Using then disposes it.
        Using frmImport As New FrmSettingImportExport

            frmImport.ShowDialog()

        End Using

    End Sub

#End Region

#Region "子画面制御"

    ''' <summary>
    ''' 子画面表示
    ''' </summary>
    ''' <param name="cmdNavi"></param>
    ''' <param name="isNavigation"></param>
    Public Sub ShowNaviForm(ByVal cmdNavi As Button, ByVal isNavigation As Boolean)

        Dim nextForm As Form
        Dim beforeForm As Form

        'ボタン有効無効制御
        EnabledNaviButton(cmdNavi, isNavigation)
        Me.Update()

        'フォーム表示制御
        If cmdNavi.Equals(cmdNaviLayout) Then
            ' These are the VB default form instances. One that was closed is recreated on its
            ' next reference.
            nextForm = FrmNaviLayout
        ElseIf cmdNavi.Equals(cmdNaviSetting) Then
            nextForm = FrmNaviSetting
        ElseIf cmdNavi.Equals(cmdNaviSelectData) Then
            nextForm = FrmNaviSelectData
        ElseIf cmdNavi.Equals(cmdNaviRelation) Then
            nextForm = FrmNaviRelation
        ElseIf cmdNavi.Equals(cmdNaviDataList) Then
            Select Case True
                ' With no report data loaded, the data-list button opens the data-creation form
                ' instead of the list.
                Case Setting.User.Instance.ReportData Is Nothing
                    nextForm = FrmNaviCreateData
                Case Else
                    nextForm = FrmNaviDataList
            End Select
        ElseIf cmdNavi.Equals(cmdNaviDisp) Then
            nextForm = FrmNaviHagakiDisp
        Else
            ' A button outside the six still had its enabled states and images updated above
            ' before this return.
            Exit Sub
        End If

        'フォーム表示
        nextForm.MdiParent = Me
        nextForm.FormBorderStyle = FormBorderStyle.None
        nextForm.StartPosition = FormStartPosition.Manual
        nextForm.Location = New Point(0, 0)
        nextForm.Dock = DockStyle.Fill
        nextForm.Show()

        'フォーム非表示
        For Each beforeForm In Me.MdiChildren
            If beforeForm.Equals(nextForm) = False Then
                beforeForm.Close()
            End If
        Next

    End Sub

    ''' <summary>
    ''' ナビゲーションボタン制御（初期化）
    ''' </summary>
    ''' <param name="cmdNavi"></param>
    ''' <param name="isNavigation"></param>
    Public Sub EnabledNaviButton(ByVal cmdNavi As Button, Optional ByVal isNavigation As Boolean = True)

        Dim isAfter As Boolean
        Dim i As Integer

        ' Example: target cmdNaviSelectData (index 2) enables indexes 0–2 and disables 3–5. With
        ' isNavigation False, as on a user click, enabled states are left unchanged.
        If isNavigation Then

            isAfter = True

            For i = 0 To _cmdNavi.Count - 1
                _cmdNavi(i).Enabled = isAfter
                If isAfter AndAlso cmdNavi.Equals(_cmdNavi(i)) Then
                    isAfter = False
                End If
            Next

        End If

        '配布物版とインストール版でメニューを変更する 2010/10/29
        'システム区分が1:インストール版ではないなら
        If Setting.User.Instance.ReadSystemKbn <> LocalConstant.ReadSystemType.Other Then
            '項目の割付ボタンを押せないようにする
            cmdNaviRelation.Enabled = False
        End If

        'ボタン背景画制御
        For i = 0 To _cmdNavi.Count - 1
            If _cmdNavi(i).Enabled Then
                If cmdNavi.Equals(_cmdNavi(i)) Then
                    _cmdNavi(i).BackgroundImage = LocalConstant.Button.ActiveBackGroundImage
                Else
                    _cmdNavi(i).BackgroundImage = LocalConstant.Button.NotActiveBackGroundImage
                End If
            Else
                _cmdNavi(i).BackgroundImage = LocalConstant.Button.DisableBackGroundImage
            End If
        Next

    End Sub

    ''' <summary>
    ''' ナビゲーションボタン制御
    ''' </summary>
    ''' <param name="isEnabled"></param>
    Public Sub EnabledAllButton(ByVal isEnabled As Boolean)

        ' Changes only Enabled, not the background images, and may re-enable the relation button
        ' despite the system-kind rule.
        For Each cmdNavi As Button In _cmdNavi
            cmdNavi.Enabled = isEnabled
        Next

    End Sub

#End Region

#Region "画面制御"

    ''' <summary>
    ''' 画面初期化
    ''' </summary>
    Private Sub Initialize()

        'タイトル設定
        Me.Text = My.Application.Info.Title & " Ver." & My.Application.Info.Version.ToString
        Me.Icon = My.Resources.AppSmall

        'プリント可能枚数初期表示
        lblPrintPoint.Text = String.Empty

        '背景色設定
        Dim client As MdiClient = GetMdiClient(Me)
        client.BackColor = Color.Cornsilk
        ' Forces a repaint so the new colour appears at once.
        client.Invalidate()

        'ボタン配列生成
        _cmdNavi = New List(Of Button)

        ' The order of the Add calls defines the step order used by EnabledNaviButton.
        _cmdNavi.Add(Me.cmdNaviLayout)
        _cmdNavi.Add(Me.cmdNaviSetting)
        _cmdNavi.Add(Me.cmdNaviSelectData)
        _cmdNavi.Add(Me.cmdNaviRelation)
        _cmdNavi.Add(Me.cmdNaviDataList)
        _cmdNavi.Add(Me.cmdNaviDisp)

        ' Every button starts disabled with the inactive image until Shown calls ShowNaviForm.
        ' AddHandler gives all six buttons one shared click handler, which passes the sender on.
        For i As Integer = 0 To _cmdNavi.Count - 1
            _cmdNavi(i).Enabled = False
            _cmdNavi(i).BackgroundImage = LocalConstant.Button.NotActiveBackGroundImage
            AddHandler _cmdNavi(i).Click, AddressOf cmdNavi_Click
        Next

    End Sub

    ''' <summary>
    ''' 指定されたフォームが持つMDIクライアントを返す
    ''' </summary>
    ''' <param name="frm">MDIクライアントを返すフォーム</param>
    ''' <returns>frmが持つMDIクライアント</returns>
    Public Shared Function GetMdiClient(ByVal frm As Form) As MdiClient

        Dim ctl As Control
        'MdiClientの出現する順番が不定なため、すべてのコントロールの検査が必要
        For Each ctl In frm.Controls
            If TypeOf ctl Is MdiClient Then
                'MDIクライアントが見つかった
                Return DirectCast(ctl, MdiClient)
            End If
        Next
        'MDIクライアントが見つからなかった
        Return Nothing

    End Function

#End Region

End Class
