Imports LibCommon
Imports LibCommon.Report

''' <summary>
''' 除外リスト（印刷しないデータの一覧）
''' </summary>
Public Class RptJogaiList

    Private ReadOnly _reportData As DsReport
    Private ReadOnly _reportSetting As ReportSetting
    ''' <summary>
    ''' Index of the next Hed row to hand to the report.
    ''' </summary>
    Private _rowIndex As Integer

    Public Sub New(ByVal reportData As DsReport, ByVal reportSetting As ReportSetting)
        InitializeComponent()
        _reportData = reportData
        _reportSetting = reportSetting
    End Sub

    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Reset here so each run of the report starts again from the first row.
        _rowIndex = 0
        ' The count in the title equals the number of records FetchData will deliver, one per Hed
        ' row.
        Me.lblTitle.Text = "除外リスト　（" & _reportData.Hed.Count.ToString & "件）"
    End Sub

    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' The fields must exist before FetchData sets their values by name.
        Me.Fields.Add("KeyNo")
        Me.Fields.Add("TokCd")
        Me.Fields.Add("TokNm")
        Me.Fields.Add("ErrorContent")
    End Sub

    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' One record per Hed row, in order.
        eArgs.EOF = (_rowIndex >= _reportData.Hed.Count)
        ' With no Hed rows, the first fetch already ends the data, so no detail is printed and
        ' nothing below is touched.
        If eArgs.EOF Then Return
        Dim rwHed As DsReport.HedRow = _reportData.Hed(_rowIndex)
        Dim rwToks As DsReport.TokRow() = rwHed.GetTokRows()
        Fields("KeyNo").Value = rwHed.KeyNo
        Fields("TokCd").Value = rwHed.TokCd
        If rwToks.Length > 0 Then
            ' Only the first Tok row's names are used. Empty parts are dropped, so "A" and "" give
            ' just "A", not "A" and a line break.
            Fields("TokNm").Value = ReportTool.StringConnectCrLf(rwToks(0).TokNm1, rwToks(0).TokNm2)
        Else
            Fields("TokNm").Value = String.Empty
        End If
        ' Each comma starts a new line, so "x,y" prints as two lines.
        Fields("ErrorContent").Value = rwHed.ErrorContent.Replace(",", vbCrLf)
        ' Advanced only after the fields are filled, so the next fetch reads the following row.
        _rowIndex += 1
    End Sub

End Class
