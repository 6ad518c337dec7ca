Imports System.IO
Imports System.Xml.Serialization
Imports LibCommon
Imports LibCommon.Report
Imports AcchakuHagakiMaker.Setting
Imports AcchakuHagakiMaker.LocalConstant

''' <summary>
''' Tests of reading a customer file into the shared User settings, and of building, filtering and
''' copying the DsReport data set from it. They also cover the mapping step's check and saving User
''' to its XML file. Every test works on the single User.Instance, so LoadFile resets its read
''' settings and column links before each load.
''' </summary>
Public Class ReportDataTests

    ''' <summary>
    ''' Returns the singleton itself, so a test's later changes to the links act on the same object
    ''' that CreateReportData reads.
    ''' </summary>
    Private Shared Function LoadFile(ByVal system As ReadSystemType, ByVal text As String) As User
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".csv")
        File.WriteAllText(path, text, Constant.Enc.ShiftJis)
        Dim user As User = User.Instance
        user.ReadSystemKbn = system
        user.ReadFilekbn = ReadFileType.CommaText
        user.TokFilePathDM = path
        user.RelationTok.ClearSelectField()
        user.RelationTok.SetDefaultSelectFields(system)
        user.LoadUserData()
        Return user
    End Function

    <Fact>
    Public Sub CreateReportDataAppliesTheRowRules()
        ' After the title come a good row, a row with no code, and a row whose name is 21 あ
        ' characters. Each still becomes a Hed row, and only the good one gets a Tok child.
        Dim user As User = LoadFile(ReadSystemType.Bugyo, "コード,名前,,,,,,,,," & vbCrLf & "T1,見本商事,,,,,,,,," & vbCrLf & ",コードなし" & vbCrLf & "T3," & New String("あ"c, 21) & vbCrLf)
        ' An unmapped honorific defaults to 様.
        user.RelationTok.TokKeisho.SelectField = -1
        user.CreateReportData()
        Dim ds As DsReport = user.ReportData
        ' Bugyo's title row is skipped; KeyNo counts the data rows from 1.
        Assert.Equal(3, ds.Hed.Count)
        Assert.Equal(1, ds.Hed(0).KeyNo)
        Assert.Equal("", ds.Hed(0).ErrorContent)
        Assert.Equal("様", ds.Hed(0).GetTokRows()(0).TokKeisho)
        Assert.Contains("得意先コード", ds.Hed(1).ErrorContent)
        Assert.Empty(ds.Hed(1).GetTokRows())
        Assert.Contains("得意先名１", ds.Hed(2).ErrorContent)
    End Sub

    <Fact>
    Public Sub LoadUserDataReportsEmptyAndUnsplitFiles()
        Assert.Throws(Of CsException.UserException)(Sub() LoadFile(ReadSystemType.Yayoi, ""))
        ' A tab-separated file read as comma-separated has one column.
        Assert.Throws(Of CsException.UserException)(Sub() LoadFile(ReadSystemType.Yayoi, "T1" & vbTab & "見本" & vbCrLf))
    End Sub

    <Fact>
    Public Sub MappingPastTheLastColumnIsRefused()
        Dim user As User = LoadFile(ReadSystemType.Yayoi, "T1,見本" & vbCrLf)
        ' With two columns the indexes are 0 and 1, so 5 points past the end.
        user.RelationTok.TokNm2.SelectField = 5
        Assert.Throws(Of CsException.UserException)(Sub() user.CreateReportData())
    End Sub

    <Fact>
    Public Sub MappingStepAsksAgainForALinkPastTheLastColumnOfANewFile()
        Dim user As User = LoadFile(ReadSystemType.Yayoi, "T1,見本" & vbCrLf)
        ' Linked while a wider file was read.
        user.RelationTok.TokNm1.SelectField = 5
        Using frm As New FrmNaviRelation
            frm.Show()
            Assert.Equal("得意先名１の関連付けを行って下さい。", NextCheckMessageOf(frm))
        End Using
    End Sub

    <Fact>
    Public Sub CopyPrintDataAndCopyDataKeepKeysAndChildren()
        Dim ds As DsReport = DsReport.CreateDumyData(3)
        ds.Hed(1).IsPrint = False
        ' False keeps just the rows not marked for printing, here the second, with its KeyNo and
        ' Tok row unchanged.
        Dim excluded As DsReport = ds.Copy.CopyPrintData(False)
        Assert.Equal(1, excluded.Hed.Count)
        Assert.Equal(2, excluded.Hed(0).KeyNo)
        Assert.Equal("TEST002", excluded.Hed(0).GetTokRows()(0).TokCd)
        Dim printed As DsReport = ds.CopyPrintData(True)
        Assert.Equal(New Integer() {1, 3}, printed.Hed.Select(Function(r) r.KeyNo).ToArray)
        ' CopyData takes a position, not a KeyNo: index 1 of the printed set {1, 3} is KeyNo 3,
        ' copied with its one Tok row.
        Dim one As DsReport = printed.CopyData(1)
        Assert.Equal(3, one.Hed.FindByKeyNo(3).KeyNo)
        Assert.Single(one.Tok)
    End Sub

    <Fact>
    Public Sub TokPresetsAndClear()
        Dim tok As New Relation.Tok
        ' The Pca preset maps the code to column 0 and the postcode to column 2. It leaves TokNm2
        ' unlinked at -1, the value ClearSelectField then gives every field.
        tok.SetDefaultSelectFields(ReadSystemType.Pca)
        Assert.Equal(0, tok.TokCd.SelectField)
        Assert.Equal(2, tok.TokYubin.SelectField)
        Assert.Equal(-1, tok.TokNm2.SelectField)
        tok.ClearSelectField()
        Assert.All(tok.ToArray, Sub(i) Assert.Equal(-1, i.SelectField))
    End Sub

    <Fact>
    Public Sub UserSettingsRoundTripThroughUserXml()
        User.Instance.RelationTok.TokAddr1.SelectField = 4
        User.Instance.ReportSetting = New ReportSetting With {.UsrNm1 = "差出人", .KitteWakuKbn = Constant.KitteWakuKbn.Kouno}
        ' Save writes the singleton to User.XMLPATH, which is read back here with a plain
        ' serializer of the same type.
        User.Save()
        Dim ser As New XmlSerializer(GetType(User))
        Using fs As New FileStream(User.XMLPATH, FileMode.Open)
            Dim copy As User = CType(ser.Deserialize(fs), User)
            Assert.Equal(4, copy.RelationTok.TokAddr1.SelectField)
            Assert.Equal("差出人", copy.ReportSetting.UsrNm1)
            Assert.True(copy.ReportSetting.KitteWakuKbn = Constant.KitteWakuKbn.Kouno)
        End Using
        ' A code written as an empty element reads as 0, and the rest of the file is still read.
        Dim xml As String = Text.RegularExpressions.Regex.Replace(File.ReadAllText(User.XMLPATH), "<KitteWakuKbn>\d+</KitteWakuKbn>", "<KitteWakuKbn />")
        Dim emptyCode As User = CType(ser.Deserialize(New StringReader(xml)), User)
        Assert.Equal(0, emptyCode.ReportSetting.KitteWakuKbn.Cd)
        Assert.Equal(4, emptyCode.RelationTok.TokAddr1.SelectField)
    End Sub

End Class
