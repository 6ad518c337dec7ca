' Prints or previews the RptJogaiList report for a data set on A4 landscape paper through
' FrmPrintDialog. PrintJogaiList stores its arguments in _args and opens the dialog, whose
' OutputClick event calls Output, which builds, runs and outputs the report and then closes the
' dialog.
Namespace Report
    Public Class ReportManager : Inherits ReportManagerBase

        ''' <summary>
        ''' Element 0 is the DsReport and element 1 the ReportSetting; Output casts them back by
        ''' position, so the order must match.
        ''' </summary>
        Private _args() As Object

        Public Sub PrintJogaiList(ByVal customer As WsCustomer.Customer, _
                                  ByVal dsNotPrn As LibCommon.Report.DsReport, _
                                  ByVal rptSetting As LibCommon.ReportSetting)
            Me._args = New Object() {dsNotPrn, rptSetting}
            Using dlg As New FrmPrintDialog
                dlg.AddPaper(LibCommon.Report.ReportPaperType.A4Yoko)
                dlg.ShowFileButton = False
                AddHandler dlg.OutputClick, AddressOf Output
                If dlg.ShowDialog(False, False, String.Empty) = DialogResult.Cancel Then
                    Return
                End If
            End Using
        End Sub

        Private Sub Output(ByVal e As OutputEventArgs)
            Dim dsNotPrn As LibCommon.Report.DsReport = CType(Me._args(0), LibCommon.Report.DsReport)
            Dim rptSetting As LibCommon.ReportSetting = CType(Me._args(1), LibCommon.ReportSetting)
            Dim rpt As DataDynamics.ActiveReports.ActiveReport = New LibReport.RptJogaiList(dsNotPrn, rptSetting)
            Me.SetReportSetting(rpt, e.PrinterSettings)
            rpt.Document.Name = My.Application.Info.Title
            rpt.Run()
            Select Case e.OutputKbn
                Case OutputEventArgs.OutputType.Print
                    rpt.Document.Print(False, True, False)
                Case OutputEventArgs.OutputType.Preview
                    Using frmPreview As New LibReport.FrmPreview(rpt)
                        frmPreview.ShowDialog()
                    End Using
                Case OutputEventArgs.OutputType.File
                    Throw New NotSupportedException("除外リストのファイル出力はサポートしていません。")
            End Select
            rpt.Document.Dispose()
            rpt.Dispose()
            ' Setting DialogResult on the modal dialog closes it; a File request throws before
            ' reaching here.
            e.PrintDialog.DialogResult = DialogResult.OK
        End Sub
    End Class
End Namespace
