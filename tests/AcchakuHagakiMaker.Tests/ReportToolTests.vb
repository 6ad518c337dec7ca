Imports LibReport
Imports LibCommon.Report

Public Class ReportToolTests

    <Fact>
    Public Sub ConvPostAddrNoFollowsThePostalRules()
        ' Each expected value is the postcode without its hyphen followed by the address numbers,
        ' so 一丁目三番二号 after 1000001 gives 1-3-2.
        Assert.Equal("10000011-3-2", ReportTool.PostBarcode.ConvPostAddrNo("100-0001", "東京都千代田区千代田一丁目三番二号"))
        Assert.Equal("530000125-4-9", ReportTool.PostBarcode.ConvPostAddrNo("530-0001", "大阪府大阪市北区梅田二十五番地４－９"))
        Assert.Equal("06000013-5F", ReportTool.PostBarcode.ConvPostAddrNo("060-0001", "北海道札幌市中央区北三丁目・見本ビル５ｆ"))
        ' Only the length is checked here, for a postcode given without a hyphen and a long room
        ' number.
        Assert.True(ReportTool.PostBarcode.ConvPostAddrNo("1000001", "1丁目2番3号 見本マンション1234-5678号室").Length > 20)
    End Sub

    <Fact>
    Public Sub StringConnectCrLfSkipsEmptyParts()
        Assert.Equal("A" & vbCrLf & "B", ReportTool.StringConnectCrLf("A", "B"))
        ' An empty or Nothing part is dropped along with its line break.
        Assert.Equal("B", ReportTool.StringConnectCrLf("", "B"))
        Assert.Equal("A", ReportTool.StringConnectCrLf("A", Nothing))
    End Sub

    <Fact>
    Public Sub ExclusionListListsEveryRowOverPages()
        Dim ds As DsReport = DsReport.CreateDumyData(30)
        ' Hed(29) is the thirtieth and last row, so its error text must reach a page after the
        ' first.
        ds.Hed(29).ErrorContent = "得意先名１が桁数オーバーです。"
        Dim rpt As New RptJogaiList(ds, New LibCommon.ReportSetting)
        rpt.Run()
        Assert.True(rpt.Document.Pages.Count > 1)
        Dim texts = rpt.Document.Pages.SelectMany(Function(p) p.Items).OfType(Of DataDynamics.ActiveReports.TextItem).Select(Function(t) t.Text).ToList
        Assert.Contains("TEST001", texts)
        Assert.Contains("TEST030", texts)
        Assert.Contains("得意先名１が桁数オーバーです。", texts)
    End Sub

End Class
