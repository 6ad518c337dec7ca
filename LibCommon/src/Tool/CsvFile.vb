Imports System.Text

Namespace Tool
    ''' <summary>
    ''' 区切りテキストファイル
    ''' </summary>
    Public Class CsvFile

        ''' <summary>
        ''' Reads separated text into a table of strings. A field in double quotes may hold the
        ''' separator, line breaks and doubled quotes. Rows may have different field counts: the
        ''' table has as many columns as the longest row, named 列1, 列2 ... or, with a header,
        ''' after the first row.
        ''' </summary>
        Public Shared Function ReadToDataTable(ByVal path As String, ByVal enc As Encoding, ByVal separator As Char, ByVal hasHeader As Boolean, ByVal tableName As String) As DataTable
            ' Parse has already dropped blank lines, so the header, if any, is the first line that
            ' holds data.
            Dim rows As List(Of List(Of String)) = Parse(IO.File.ReadAllText(path, enc), separator)
            Dim table As New DataTable(tableName)
            ' The width is counted over every row before the header is taken out, so header cells
            ' past the longest data row still get columns.
            Dim colCount As Integer = 0
            For Each fields As List(Of String) In rows
                colCount = Math.Max(colCount, fields.Count)
            Next

            Dim header As List(Of String) = Nothing
            If hasHeader AndAlso rows.Count > 0 Then
                header = rows(0)
                rows.RemoveAt(0)
            End If
            For i As Integer = 0 To colCount - 1
                Dim name As String = "列" & (i + 1).ToString
                ' A header cell names its column only if it is nonempty and not yet used;
                ' otherwise the column keeps 列N, so a header A, empty, A gives A, 列2, 列3.
                If header IsNot Nothing AndAlso i < header.Count AndAlso header(i).Length > 0 AndAlso Not table.Columns.Contains(header(i)) Then
                    name = header(i)
                End If
                table.Columns.Add(name, GetType(String))
            Next
            For Each fields As List(Of String) In rows
                ' A row with fewer fields than columns leaves the rest at DBNull.
                table.Rows.Add(fields.ToArray)
            Next
            Return table
        End Function

        Private Shared Function Parse(ByVal text As String, ByVal separator As Char) As List(Of List(Of String))
            Dim rows As New List(Of List(Of String))
            Dim fields As New List(Of String)
            Dim field As New StringBuilder
            Dim inQuotes As Boolean = False
            Dim i As Integer = 0
            Do While i < text.Length
                Dim c As Char = text(i)
                If inQuotes Then
                    ' Inside quotes a doubled quote adds one quote and skips the second; a lone
                    ' quote ends quoting, but the field runs on to the next separator or break, so
                    ' "ab"c reads abc.
                    If c = """"c Then
                        If i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                            field.Append(c)
                            i += 1
                        Else
                            inQuotes = False
                        End If
                    Else
                        field.Append(c)
                    End If
                ElseIf c = """"c AndAlso field.Length = 0 Then
                    inQuotes = True
                ElseIf c = separator Then
                    fields.Add(field.ToString)
                    field.Clear()
                ElseIf c = ControlChars.Cr OrElse c = ControlChars.Lf Then
                    ' CR LF ends one row, as does a lone CR or LF; a break inside quotes never
                    ' reaches here and stays in the field.
                    If c = ControlChars.Cr AndAlso i + 1 < text.Length AndAlso text(i + 1) = ControlChars.Lf Then i += 1
                    fields.Add(field.ToString)
                    field.Clear()
                    rows.Add(fields)
                    fields = New List(Of String)
                Else
                    field.Append(c)
                End If
                i += 1
            Loop
            ' Text after the last break still forms a row, while a trailing break adds none.
            If field.Length > 0 OrElse fields.Count > 0 Then
                fields.Add(field.ToString)
                rows.Add(fields)
            End If
            ' Blank lines hold no data.
            rows.RemoveAll(Function(r) r.Count = 1 AndAlso r(0).Length = 0)
            Return rows
        End Function

    End Class
End Namespace
