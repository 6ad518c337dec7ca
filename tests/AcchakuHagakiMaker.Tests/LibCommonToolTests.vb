Imports System.IO
Imports LibCommon

''' <summary>
''' Tests for the shared LibCommon tools: INI loading, encryption round trips, Shift_JIS byte
''' counts, and CSV reading into a DataTable, each fed from text written to a fresh temporary file.
''' </summary>
Public Class LibCommonToolTests

    ''' <summary>
    ''' Each call writes the text as Shift_JIS under a new GUID name, so no two tests read the same
    ''' file.
    ''' </summary>
    Private Shared Function TempFile(ByVal text As String, ByVal ext As String) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ext)
        File.WriteAllText(path, text, Constant.Enc.ShiftJis)
        Return path
    End Function

    <Fact>
    Public Sub IniFileKeepsBracketsAndReadsEmptyValues()
        Dim dic = Tool.IniFile.LoadIni(TempFile("[UseCustom]" & vbCrLf & "1" & vbCrLf & "[CustomLibraryName]" & vbCrLf, ".ini"), Constant.Enc.ShiftJis)
        Assert.Equal("1", dic("[UseCustom]"))
        Assert.Equal("", dic("[CustomLibraryName]"))
    End Sub

    <Fact>
    Public Sub CryptographyRoundTripsAndNeedsTheKey()
        Dim enc As String = Tool.Cryptography.Encrypt("パスワード123", "key1")
        Assert.NotEqual("パスワード123", enc)
        Assert.Equal("パスワード123", Tool.Cryptography.Decrypt(enc, "key1"))
        Assert.ThrowsAny(Of Exception)(Function() Tool.Cryptography.Decrypt(enc, "key2"))
    End Sub

    <Fact>
    Public Sub GetBytesCountsShiftJis()
        ' Shift_JIS uses one byte for ASCII and half-width katakana and two for kanji: 5 for
        ' ab123, 3×2 = 6 for 得意先, and 1+1+2 = 4 for ｱｲ様.
        Assert.Equal(5, Tool.Character.GetBytes("ab123"))
        Assert.Equal(6, Tool.Character.GetBytes("得意先"))
        Assert.Equal(4, Tool.Character.GetBytes("ｱｲ様"))
    End Sub

    <Fact>
    Public Sub CsvFileReadsUnevenRowsQuotesAndShiftJis()
        Dim path As String = TempFile("001,""株式会社,見本"",東京" & vbCrLf & "002,""言う""""だけ""" & vbCrLf & vbCrLf & "003" & vbCrLf, ".csv")
        ' The test expects the blank line to give no row and three columns taken from the widest
        ' row, with the lone field 003 leaving the later columns DBNull.
        Dim tbl As DataTable = Tool.CsvFile.ReadToDataTable(path, Constant.Enc.ShiftJis, ","c, False, "TOK")
        Assert.Equal("TOK", tbl.TableName)
        Assert.Equal(3, tbl.Columns.Count)
        Assert.Equal(3, tbl.Rows.Count)
        Assert.Equal("株式会社,見本", tbl.Rows(0)(1))
        Assert.Equal("言う""だけ", tbl.Rows(1)(1))
        Assert.True(IsDBNull(tbl.Rows(2)(1)))
    End Sub

End Class
