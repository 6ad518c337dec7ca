Namespace Tool
    ''' <summary>
    ''' iniファイル
    ''' </summary>
    ''' <remarks>
    ''' A line "[Key]" names a key, and the line after it holds its value. The keys keep their
    ''' brackets; a key with no value line before the next key or the end reads as empty. Blank
    ''' lines and lines starting with ";" are skipped.
    ''' </remarks>
    Public Class IniFile

        Public Shared Function LoadIni(ByVal path As String, ByVal enc As System.Text.Encoding) As Dictionary(Of String, String)
            Dim dic As New Dictionary(Of String, String)
            Dim key As String = Nothing
            For Each rawLine As String In IO.File.ReadAllLines(path, enc)
                Dim line As String = rawLine.Trim
                If line.Length = 0 OrElse line.StartsWith(";") Then Continue For
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    key = line
                    dic(key) = String.Empty
                ElseIf key IsNot Nothing Then
                    dic(key) = line
                    key = Nothing
                End If
            Next
            Return dic
        End Function

    End Class
End Namespace
