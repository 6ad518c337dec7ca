''' <summary>
''' Startup dialog that closes with DialogResult OK from either the login or the jump button; the
''' caller reads IsJump afterwards to tell which was pressed. On load it puts the application title
''' and version in the caption. It also disables the jump button when
''' Setting.User.Instance.RelationTok.TokCd.SelectField is -1, so that path is offered only when the
''' field holds another value. Two further buttons open web pages without closing the dialog.
''' </summary>
Public Class FrmLogin
    Inherits LibControl.CsForm


#Region " フォーム変数"
    ''' <summary>
    ''' Starts False and is set only in cmdJump_Click. Nothing resets it, so it stays True for the
    ''' rest of this instance's life.
    ''' </summary>
    Private _isJump As Boolean
#End Region

#Region " プロパティ"
    ''' <summary>
    ''' Meaningful after ShowDialog returns OK: False means the login button closed the dialog.
    ''' </summary>
    Public ReadOnly Property IsJump() As Boolean
        Get
            Return _isJump
        End Get
    End Property
#End Region

#Region " フォームイベント用メソッド"

    ''' <summary>
    ''' フォーム起動時イベント
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'フォームの初期化
        Initialize()

    End Sub

    ''' <summary>
    ''' フォーム表示後イベント
    ''' </summary>
    Private Sub Form_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown


    End Sub

#End Region

#Region " 内部処理用メソッド"

    ''' <summary>
    ''' フォーム初期化処理
    ''' </summary>
    Private Sub Initialize()

        'フォームタイトル設定
        Me.Text = My.Application.Info.Title & " Ver." & My.Application.Info.Version.ToString()

        '小さいアイコンを設定
        Me.Icon = My.Resources.AppSmall

        'ジャンプボタンの無効化
        If Setting.User.Instance.RelationTok.TokCd.SelectField = -1 Then
            ' The image is swapped as well as disabling, so the button also looks inactive.
            Me.cmdJump.BackgroundImage = LocalConstant.Button.DisableBackGroundImage
            Me.cmdJump.Enabled = False
        End If

    End Sub

#End Region

#Region " イベント処理"

    ''' <summary>
    ''' ログインボタン　イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click

        'ダイアログの戻り値を設定
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' 前回設定で実行ボタン　イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub cmdJump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJump.Click

        'ジャンプフラグを立てる
        _isJump = True

        'ダイアログの戻り値を設定
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub cmdShop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShop.Click
        ' DialogResult is left unchanged, so the dialog stays open while the page opens.
        LibCommon.Tool.Browser.Open("http://www.postcard-shop.example/shop/html/")
    End Sub

    Private Sub cmdNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewUser.Click
        LibCommon.Tool.Browser.Open("http://www.postcard-shop.example/shop/html/entry")
    End Sub
#End Region

End Class
