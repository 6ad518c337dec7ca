' Serves as the program entry point. A named mutex refuses a second instance, and a handler is
' installed for unhandled UI-thread exceptions. The ini file, the login user list and the user
' settings are then loaded in that order. Next the login dialog runs, and the menu form becomes
' the main message loop, receiving the login's IsJump flag and the "-manu" switch. The mutex is
' released after that loop ends.
Option Explicit On
Imports System.Data.OleDb
Imports LibCommon
''' <summary>
''' メインモジュール
''' </summary>
''' <remarks></remarks>
Public Class Main
#Region " メインメソッド Main "
    <STAThread()> _
    Public Shared Overloads Sub Main(ByVal args() As String)
        '多重起動をチェック
        Dim createdNew As Boolean
        ' The mutex is named after ProductName and requested as initially owned; createdNew comes
        ' back False when another process already holds that name.
        Dim objMutex As New System.Threading.Mutex(True, Application.ProductName, createdNew)
        If Not createdNew Then
            MsgBox.ShowErr("多重起動はできません。")
            Exit Sub
        End If

        '未処理例外発生時のイベントハンドラの登録
        AddHandler Application.ThreadException, AddressOf Application_ThreadException

        'VisualStylesを有効にする
        Application.EnableVisualStyles()

        'iniファイルを読込む
        Setting.Ini.Load()

        'ログインユーザー一覧を読込む
        Setting.UserLogin.Load()

        'ユーザー設定を読込む
        Setting.User.Load()

        'ログインを表示
        Dim bIsJump As Boolean
        ' Anything other than OK from login ends the program before the menu appears; IsJump is
        ' read before the form is disposed.
        Using frm As New FrmLogin
            If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            bIsJump = frm.IsJump
        End Using

        'メニューを表示
        Dim bIsManu As Boolean = (0 < args.Length AndAlso args(0) = "-manu")
        ' Only the first argument is checked, and it must equal "-manu" exactly, case included.
        Application.Run(New FrmMenu(bIsJump, bIsManu))

        'ミューテックスを解放
        objMutex.ReleaseMutex()
    End Sub

    ''' <summary>
    ''' 未処理例外発生時に発生するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub Application_ThreadException(ByVal sender As Object, _
                ByVal e As System.Threading.ThreadExceptionEventArgs)
        '例外オブジェクト
        Dim ex As System.Exception = e.Exception

        'どのような例外が発生したか表示する
        MsgBox.ShowErr( _
            "予期しないエラーが発生しました。開発元にお知らせください。" & vbCrLf & _
            vbCrLf & _
            "【エラー内容】" & vbCrLf & _
            ex.GetType().Name & vbCrLf & _
            ex.Message & vbCrLf & _
            "【スタックトレース】" & vbCrLf & _
            ex.StackTrace _
        )

    End Sub

#End Region

End Class
