Imports LibCommon
Imports LibCommon.Report
Imports DataDynamics.ActiveReports.Document
Imports LibCommon.HagakiDesign
Imports AcchakuHagakiMaker.Report

''' <summary>
''' Tests that run the hagaki reports and the print flow: one card report on its chosen row, the
''' sides of the TsujoTate layout, a test print driven through the print dialog and preview by a
''' timer, and the XML round trip of the printer settings.
''' </summary>
Public Class ReportTests

    Private Shared Function PageTexts(ByVal page As Page) As String
        ' Joins every text item's text with |, so a test can look for a string anywhere on the
        ' page.
        Return String.Join("|", page.Items.OfType(Of DataDynamics.ActiveReports.TextItem).Select(Function(t) t.Text))
    End Function

    Private Shared Function Setting() As ReportSetting
        Return New ReportSetting With {.JishaKbn = Constant.JishaKbn.Text, .UsrNm1 = "差出人商店", .KitteWakuKbn = Constant.KitteWakuKbn.Waku}
    End Function

    <Fact>
    Public Sub CardReportPrintsTheRowOfItsKeyNo()
        Dim ds As DsReport = DsReport.CreateDumyData(2)
        ds.Tok(1).TokNm1 = "見本工業"
        ' HedKeyNo picks the second dummy row, whose Tok name was just changed, so finding 見本工業
        ' shows that the report printed that row.
        Dim rpt As New LibReport.RptAtenaA6Tate With {.ReportData = ds, .HedKeyNo = ds.Hed(1).KeyNo, .ReportSetting = Setting()}
        rpt.Run()
        Assert.Equal(1, rpt.Document.Pages.Count)
        Dim texts As String = PageTexts(rpt.Document.Pages(0))
        Assert.Contains("見本工業", texts)
        Assert.Contains("差出人商店", texts)
        Assert.Contains("1000001", texts)
    End Sub

    Private Shared Function Layout(ByVal direction As Constant.DirectionType) As LayoutItem
        Dim list As New LayoutList
        list.Load(False)
        ' Single throws unless exactly one loaded layout has the direction.
        Return list.Cast(Of LayoutItem).Single(Function(l) l.DirectionKbn = direction)
    End Function

    <Fact>
    Public Sub HagakiDisplayShowsTheRegularCardsSidesUpright()
        Dim tsujo As LayoutItem = Layout(Constant.DirectionType.TsujoTate)
        Dim rhm As New ReportHagakiManager With {.PrintData = DsReport.CreateDumyData(1), .ReportSetting = Setting()}
        For Each rptNm As String In {tsujo.RptNmAtena, tsujo.RptNmNaiyo}
            Dim page As Page = rhm.CreateReport(rptNm, tsujo, 0).Document.Pages(0)
            ' A page taller than it is wide is drawn portrait.
            Assert.True(page.Height > page.Width, rptNm)
        Next
    End Sub

    ''' <summary>
    ''' Print as the settings step's test print runs it: the dialog gets A4 縦 （2面） and the kind
    ''' named, and its preview button is pressed. Returns Print's answer and the preview's page label.
    ''' </summary>
    Private Shared Function TestPrintPreview(ByVal kind As String, ByRef pages As String) As Boolean
        Dim rhm As New ReportHagakiManager With {.ReportSetting = Setting(), .TestPrint = True, .PrintData = DsReport.CreateDumyData(4), .CurrentPrintDataIndex = 1}
        ' The tick handler captures label and clicked; clicked keeps the dialog from being filled
        ' in again on later ticks while it is still open.
        Dim label As String = Nothing, clicked As Boolean = False
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If TypeOf f Is LibReport.FrmPreview Then
                                           ' The preview's page label is the toolstrip's second
                                           ' item, read before the preview is closed so that Print
                                           ' can return.
                                           label = f.Controls.OfType(Of ToolStrip).Single.Items(1).Text
                                           f.Close()
                                       ElseIf TypeOf f Is FrmPrintDialog AndAlso Not clicked Then
                                           clicked = True
                                           CType(f.Controls.Find("cboReportPaper", True)(0), ComboBox).SelectedValue = ReportPaperType.A4Tate2.Cd
                                           CType(f.Controls.Find(kind, True)(0), RadioButton).Checked = True
                                           ' Clicked after this tick, so that the timer also ticks in the preview.
                                           f.BeginInvoke(New Action(AddressOf CType(f.Controls.Find("cmdPreview", True)(0), Button).PerformClick))
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' Print does not return while its dialog and preview are open; the timer, ticking
            ' every 50 ms, is what fills them in and closes them.
            TestPrintPreview = rhm.Print(Layout(Constant.DirectionType.AcchakuTate), True)
        End Using
        ' A ByRef parameter can't be used inside a VB lambda, so the handler fills the local
        ' label, copied out only after Print returns.
        pages = label
    End Function

    <Fact>
    Public Sub TestPrintOnTwoCardPaperShowsOneSheetAndOneSideIsSavedSimplex()
        Dim pages As String = Nothing
        Assert.True(TestPrintPreview("rdoPrnKind_Both", pages))
        ' Four rows would fill two sheets; the test print shows the first sheet's two sides.
        Assert.Equal("1 / 2", pages)
        ' rdoPrnKind_Atena prints one side, so the preview has one page.
        Assert.True(TestPrintPreview("rdoPrnKind_Atena", pages))
        Assert.Equal("1 / 1", pages)
        ' The print dialog saved its settings under the Hagaki name, and after the
        ' rdoPrnKind_Atena run they are expected to be simplex.
        Using fs As New IO.FileStream(String.Format(FrmPrintDialog.XMLPATH, "Hagaki"), IO.FileMode.Open)
            Assert.Equal(Printing.Duplex.Simplex, CType(CsPrinterSettings.CreateSerializer().Deserialize(fs), CsPrinterSettings).Duplex)
        End Using
    End Sub

    <Fact>
    Public Sub PrinterSettingsSaveAndLoadAsThePrintDialogDoes()
        Dim settings As New AcchakuHagakiMaker.Report.CsPrinterSettings With {.PrinterName = "HagakiPrinter", .ReportPaperCd = ReportPaperType.A4Tate2.Cd, .OffsetMargin = New Point(2, -3), .PrintStartIndex = 1, .PrintEndIndex = 4, .PrintKind = AcchakuHagakiMaker.Report.CsPrinterSettings.PrintKindType.Naiyo}
        Dim ser As Xml.Serialization.XmlSerializer = AcchakuHagakiMaker.Report.CsPrinterSettings.CreateSerializer()
        Dim xml As New IO.StringWriter
        ' Counted before serializing, to compare with the loaded copy below.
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
