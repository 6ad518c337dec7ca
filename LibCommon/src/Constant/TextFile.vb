' Holds text and CSV extension patterns, used both to build a file dialog filter and to test,
' ignoring case, whether a path ends in one of those extensions.
Namespace Constant
Public Class TextFile


    ''' <summary>
    ''' テキストファイル拡張子
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly TextExtensions() As String = {"*.txt", "*.csv"}

    ''' <summary>
    ''' コモンダイアログのフィルタ用文字列を取得します。
    ''' </summary>
    ''' <returns>フィルタ用文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function GetTextFilterString() As String

        Dim sb As New System.Text.StringBuilder
        sb.Append("テキストファイル(")
        ' Produces one filter entry of the form label(*.txt;*.csv)|*.txt;*.csv.
        sb.Append(String.Join(";", TextExtensions))
        sb.Append(")|")
        sb.Append(String.Join(";", TextExtensions))

        Return sb.ToString
    End Function


    ''' <summary>
    ''' 指定されたテキストファイル拡張子かどうかを返します
    ''' </summary>
    ''' <param name="path">パス名</param>
    ''' <returns>true テキストファイル拡張子</returns>
    ''' <remarks></remarks>
    Public Shared Function IsTextFile(ByVal path As String) As Boolean

        Dim ext As String = System.IO.Path.GetExtension(path)
        Dim r As Boolean

        Dim Ext_WK As String
        For Each Ext_WK In TextExtensions
            ' The pattern "*.csv" reduces to ".csv", so "data.CSV" matches, while "data.csv.bak"
            ' gives ".bak" and does not.
            If String.Compare(System.IO.Path.GetExtension(Ext_WK), ext, True) = 0 Then
                r = True
            End If
        Next

        Return r
    End Function

End Class
End Namespace
