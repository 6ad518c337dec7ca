' Thin wrappers over MessageBox.Show that always use the application's title as the caption and
' choose the icon by method: error, exclamation, information or question. The overloads differ
' only in the buttons and in whether the message is formatted first. Overloads without a buttons
' argument show only OK, except ShowQuestion, which shows Yes and No. Each returns the
' DialogResult of the button the user pressed.
Imports System.Windows.Forms

Public Class MsgBox

    'タイトル名
    Private Shared _Title As String = My.Application.Info.Title

    ''' <summary>
    ''' Error表示メッセージ
    ''' </summary>
    ''' <param name="msg">メッセージ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function ShowErr(ByVal msg As String) As DialogResult
        Return MessageBox.Show(msg, _Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Function

    ''' <summary>
    ''' Exclamation表示メッセージ
    ''' </summary>
    ''' <param name="msg">メッセージ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function ShowExclamation(ByVal msg As String) As DialogResult
        Return MessageBox.Show(msg, _Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Function

    ''' <summary>
    ''' Exclamation表示メッセージ
    ''' </summary>
    ''' <param name="msg">メッセージ</param>
    ''' <param name="replace">置き換え文字</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function ShowExclamation(ByVal msg As String, ByVal replace As String) As DialogResult
        ' The message is a format string whose {0} receives replace, so "File {0} not found" with
        ' "a.txt" shows "File a.txt not found"; braces that are not valid placeholders make
        ' String.Format throw.
        Return MessageBox.Show(String.Format(msg, replace), _Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Function

    ''' <summary>
    ''' Exclamation表示メッセージ
    ''' </summary>
    ''' <param name="msg">メッセージ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function ShowExclamation(ByVal msg As String, ByVal btn As Windows.Forms.MessageBoxButtons) As DialogResult
        ' The caller chooses the buttons, for example OKCancel, and checks the returned
        ' DialogResult.
        Return MessageBox.Show(msg, _Title, btn, MessageBoxIcon.Exclamation)
    End Function

    ''' <summary>
    ''' Info表示メッセージ
    ''' </summary>
    ''' <param name="msg">メッセージ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function ShowInfomation(ByVal msg As String) As DialogResult
        ' Asterisk shows the information icon.
        Return MessageBox.Show(msg, _Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Function

    Public Overloads Shared Function ShowInfomation(ByVal msg As String, btn As Windows.Forms.MessageBoxButtons) As DialogResult
        Return MessageBox.Show(msg, _Title, btn, MessageBoxIcon.Asterisk)
    End Function

    ''' <summary>
    ''' Question表示メッセージ
    ''' </summary>
    ''' <param name="msg">メッセージ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function ShowQuestion(ByVal msg As String) As DialogResult
        ' Callers compare the returned value with DialogResult.Yes to tell a yes answer from a no.
        Return MessageBox.Show(msg, _Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function

End Class
