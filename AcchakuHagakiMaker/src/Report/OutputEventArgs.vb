Namespace Report
    ''' <summary>
    ''' プレビュー、印刷時のイベント引数
    ''' </summary>
    Public Class OutputEventArgs : Inherits EventArgs

        ''' <summary>
        ''' 出力区分の定義
        ''' </summary>
        Public Enum OutputType
            ''' <summary>印刷する</summary>
            Print = 0
            ''' <summary>プレビューを表示する</summary>
            Preview = 1
            ''' <summary>帳票を出力する</summary>
            File = 2
        End Enum

        ''' <summary>出力区分</summary>
        Public Property OutputKbn() As OutputType
        ''' <summary>設定したプリンタ設定</summary>
        Public Property PrinterSettings() As New CsPrinterSettings
        ''' <summary>呼び出し元のダイアログ</summary>
        Public Property PrintDialog() As New FrmPrintDialog

    End Class
End Namespace
