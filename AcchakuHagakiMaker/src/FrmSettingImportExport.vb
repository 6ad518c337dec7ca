' Lets the user export the user settings XML file to a chosen location, or import an XML file over
' it and then restart the application. On load, export is enabled only when the settings file
' exists. The initial radio selection and the focus both follow that state. The Next button copies
' the file in the chosen direction. Close cancels the dialog without copying.
Imports LibCommon

''' <summary>
''' 設定情報のインポートエクスポートフォーム
''' </summary>
''' <remarks></remarks>
Public Class FrmSettingImportExport

#Region " フォームイベント処理 "
    Private Sub FrmSettingImportExport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初期化
        Initialize()
        '画面をクリア
        Clear()
    End Sub
    ''' <summary>
    ''' Focus is set on Shown rather than Load because a control can only take focus once the form
    ''' is visible.
    ''' </summary>
    Private Sub FrmSettingImportExport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SetFocus()
    End Sub
#End Region
#Region " ボタンイベント処理「次へ」"
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Export copies the current settings file out; import copies a chosen file over the
        ' settings file.
        If rdoExport.Checked = True Then
            Dim xmlFilePath As String
            Using dlg As New SaveFileDialog
                'フィルタ設定
                dlg.Filter = "xmlファイル(*.xml)|*.xml"
                ' The suggested file name is the application title with a fixed suffix; the filter
                ' adds the .xml extension.
                dlg.FileName = My.Application.Info.Title & "設定情報"
                ' Cancelling the save dialog leaves this form open and copies nothing.
                If dlg.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
                xmlFilePath = dlg.FileName

            End Using
            'コピー実行
            System.IO.File.Copy(Setting.User.XMLPATH, xmlFilePath, True)
            ' The True argument lets the copy overwrite an existing target file.
            MsgBox.ShowInfomation(MsgText.Default.OkExport)
            ' Setting DialogResult closes this modal form with OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf rdoImport.Checked = True Then
            ' Import ends in a restart, so the user confirms first; answering No leaves the form
            ' open.
            If MsgBox.ShowQuestion(MsgText.Default.AppReStartForSetting) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Dim xmlFilePath As String
            Using dlg As New OpenFileDialog
                dlg.Filter = "xmlファイル(*.xml)|*.xml"
                ' Cancelling the open dialog aborts the import before the settings file is
                ' touched.
                If dlg.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
                xmlFilePath = dlg.FileName
            End Using
            System.IO.File.Copy(xmlFilePath, Setting.User.XMLPATH, True)
            ' By now the chosen file has replaced the settings file, and on restart Main rereads
            ' it through Setting.User.Load.
            MsgBox.ShowInfomation(MsgText.Default.OkImport)
            Application.Restart()
            ' Under Mono the restart ends only this dialog's message loop, and the menu's loop would
            ' keep the old process running without a window.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then Environment.Exit(0)
        End If
    End Sub
#End Region
#Region " ボタンイベント処理「閉じる」"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing with Cancel tells the caller that nothing was exported.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region
#Region " 処理名 Initialize "
    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
        ' Export only makes sense when there is a settings file to copy.
        rdoExport.Enabled = System.IO.File.Exists(Setting.User.XMLPATH)
    End Sub
#End Region
#Region " 処理名 Clear "
    ''' <summary>
    ''' クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Clear()
        ' Export is preferred, but import is checked whenever export is disabled, so one option is
        ' always selected.
        If rdoExport.Enabled Then
            rdoExport.Checked = True
        Else
            rdoImport.Checked = True
        End If
    End Sub
#End Region
#Region " 処理名 SetFocus "
    ''' <summary>
    ''' フォーカス設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFocus()
        ' Focus goes to the same option that Clear selected.
        If rdoExport.Enabled Then
            rdoExport.Focus()
        Else
            rdoImport.Focus()
        End If
    End Sub
#End Region
End Class
