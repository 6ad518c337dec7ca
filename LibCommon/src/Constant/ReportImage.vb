' Holds file extension patterns for images, Word files and PDF files, and uses them in two ways:
' joined into file dialog filter strings, and compared with a path's extension. The patterns are
' stored as "*.ext" so they can go straight into a filter. The checks reduce them to ".ext" with
' Path.GetExtension before comparing, ignoring case.
Namespace Constant
Public Class ReportImage


    ''' <summary>
    ''' イメージファイル拡張子
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly ImageExtensions() As String = {"*.bmp", "*.gif", "*.jpg", "*.jpeg", "*.png", "*.ico", "*.emf", "*.wmf"}
    Public Shared ReadOnly WordExtensions() As String = {"*.doc", "*.docx"}
    Public Shared ReadOnly PdfExtensions() As String = {"*.pdf"}

    ''' <summary>
    ''' コモンダイアログのフィルタ用文字列を取得します。
    ''' </summary>
    ''' <returns>フィルタ用文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function GetImageFilterString() As String

        Dim sb As New System.Text.StringBuilder
        sb.Append("イメージファイル(")
        ' The result is the label, then "(", the patterns joined with ";", then ")|" and the same
        ' joined patterns again, which forms one label|pattern filter entry.
        sb.Append(String.Join(";", ImageExtensions))
        sb.Append(")|")
        sb.Append(String.Join(";", ImageExtensions))

        Return sb.ToString
    End Function


    ''' <summary>
    ''' コモンダイアログのフィルタ用文字列を取得します。
    ''' </summary>
    ''' <returns>フィルタ用文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function GetImageFilterStringAll() As String

        Dim sb As New System.Text.StringBuilder
        ' Each further group follows a "|", so the result holds three label|pattern entries in
        ' order: images, Word, then PDF.
        sb.Append(GetImageFilterString)

        sb.Append("|")
        sb.Append("Wordファイル(")
        sb.Append(String.Join(";", WordExtensions))
        sb.Append(")|")
        sb.Append(String.Join(";", WordExtensions))

        sb.Append("|")
        sb.Append("Pdfファイル(")
        sb.Append(String.Join(";", PdfExtensions))
        sb.Append(")|")
        sb.Append(String.Join(";", PdfExtensions))

        Return sb.ToString
    End Function

    ''' <summary>
    ''' 指定されたOleファイル拡張子かどうかを返します
    ''' </summary>
    ''' <param name="path">パス名</param>
    ''' <returns>TrueOleファイル拡張子</returns>
    ''' <remarks></remarks>
    Public Shared Function IsOleFile(ByVal path As String) As Boolean

        ' GetExtension keeps the leading dot, so "a.DOCX" gives ".DOCX", which matches "*.docx"
        ' reduced to ".docx" because the comparison ignores case.
        Dim ext As String = System.IO.Path.GetExtension(path)
        Dim r As Boolean

        Dim Ext_WK As String
        ' The loop does not stop at a match; r can only change from False to True.
        For Each Ext_WK In WordExtensions
            If String.Compare(System.IO.Path.GetExtension(Ext_WK), ext, True) = 0 Then
                r = True
            End If
        Next

        ' PDF patterns are checked only when no Word pattern has matched.
        If Not r Then
            'Pdf
            For Each Ext_WK In PdfExtensions
                If String.Compare(System.IO.Path.GetExtension(Ext_WK), ext, True) = 0 Then
                    r = True
                End If
            Next
        End If

        Return r
    End Function


    ''' <summary>
    ''' 指定されたピクチャーBOX拡張子かどうかを返します
    ''' </summary>
    ''' <param name="path">パス名</param>
    ''' <returns>Trueピクチャーファイル拡張子</returns>
    ''' <remarks></remarks>
    Public Shared Function IsPictureFile(ByVal path As String) As Boolean

        ' A path with no extension gives an empty string, which matches no pattern, so the result
        ' is False.
        Dim ext As String = System.IO.Path.GetExtension(path)
        Dim r As Boolean

        Dim Ext_WK As String
        For Each Ext_WK In ImageExtensions
            If String.Compare(System.IO.Path.GetExtension(Ext_WK), ext, True) = 0 Then
                r = True
            End If
        Next

        Return r
    End Function


End Class
End Namespace
