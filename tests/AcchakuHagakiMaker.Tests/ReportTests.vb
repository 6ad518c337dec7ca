Imports LibCommon
Imports LibCommon.Report
Imports DataDynamics.ActiveReports.Document

Public Class ReportTests

    Private Shared Function PageTexts(ByVal page As Page) As String
        Return String.Join("|", page.Items.OfType(Of DataDynamics.ActiveReports.TextItem).Select(Function(t) t.Text))
    End Function

    <Fact>
    Public Sub CardReportPrintsTheRowOfItsKeyNo()
        Dim ds As DsReport = DsReport.CreateDumyData(2)
        ds.Tok(1).TokNm1 = "見本工業"
        Dim setting As New ReportSetting With {.JishaKbn = Constant.JishaKbn.Text, .UsrNm1 = "差出人商店", .KitteWakuKbn = Constant.KitteWakuKbn.Waku}
        Dim rpt As New LibReport.RptAtenaA6Tate With {.ReportData = ds, .HedKeyNo = ds.Hed(1).KeyNo, .ReportSetting = setting}
        rpt.Run()
        Assert.Equal(1, rpt.Document.Pages.Count)
        Dim texts As String = PageTexts(rpt.Document.Pages(0))
        Assert.Contains("見本工業", texts)
        Assert.Contains("差出人商店", texts)
        Assert.Contains("1000001", texts)
    End Sub

    <Fact>
    Public Sub PrinterSettingsSaveAndLoadAsThePrintDialogDoes()
        Dim settings As New AcchakuHagakiMaker.Report.CsPrinterSettings With {.PrinterName = "HagakiPrinter", .ReportPaperCd = ReportPaperType.A4Tate2.Cd, .OffsetMargin = New Point(2, -3), .PrintStartIndex = 1, .PrintEndIndex = 4, .PrintKind = AcchakuHagakiMaker.Report.CsPrinterSettings.PrintKindType.Naiyo}
        Dim ser As Xml.Serialization.XmlSerializer = AcchakuHagakiMaker.Report.CsPrinterSettings.CreateSerializer()
        Dim xml As New IO.StringWriter
        Dim paperSizes As Integer = settings.PaperSizes.Count, resolutions As Integer = settings.PrinterResolutions.Count
        ser.Serialize(xml, settings)
        Dim copy = CType(ser.Deserialize(New IO.StringReader(xml.ToString)), AcchakuHagakiMaker.Report.CsPrinterSettings)
        Assert.Equal("HagakiPrinter", copy.PrinterName)
        Assert.Equal(ReportPaperType.A4Tate2.Cd, copy.ReportPaperCd)
        Assert.Equal(New Point(2, -3), copy.OffsetMargin)
        Assert.Equal(4, copy.PrintEndIndex)
        Assert.Equal(AcchakuHagakiMaker.Report.CsPrinterSettings.PrintKindType.Naiyo, copy.PrintKind)
        ' Loaded, the printer's paper sizes and resolutions are there once, as before the save.
        Assert.Equal(paperSizes, copy.PaperSizes.Count)
        Assert.Equal(resolutions, copy.PrinterResolutions.Count)
    End Sub

End Class
