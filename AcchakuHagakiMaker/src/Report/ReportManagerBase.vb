' Applies a CsPrinterSettings to an ActiveReports report: SetReportSetting sets the target printer
' and then calls SetReportPaper, which copies paper size and orientation and shifts the margins by
' the printer's offset. Derived managers call SetReportPaper alone when the report's pages are
' copied into another document that carries the printer.
Namespace Report
    Public MustInherit Class ReportManagerBase

#Region "共通用の設定を行う"
        Protected Sub SetReportSetting(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal printerSetting As CsPrinterSettings)
            rpt.Document.Printer.PrinterName = printerSetting.PrinterName
            rpt.Document.Printer.PrinterSettings = printerSetting
            Me.SetReportPaper(rpt, printerSetting)
        End Sub

        Protected Sub SetReportPaper(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, _
                                    ByVal printerSetting As CsPrinterSettings)
            rpt.PageSettings.PaperName = printerSetting.DefaultPageSettings.PaperSize.PaperName
            rpt.PageSettings.PaperKind = printerSetting.DefaultPageSettings.PaperSize.Kind
            ' PaperSize sizes are in hundredths of an inch, so 827 becomes 8.27 inches.
            rpt.PageSettings.PaperWidth = CSng(printerSetting.DefaultPageSettings.PaperSize.Width / 100)
            rpt.PageSettings.PaperHeight = CSng(printerSetting.DefaultPageSettings.PaperSize.Height / 100)
            If printerSetting.DefaultPageSettings.Landscape Then
                rpt.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
            Else
                rpt.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
            End If

            ' OffsetMargin is divided by 10 before CmToInch, so it is read in millimetres: X 5
            ' gives 0.5 cm, about 0.197 inches.
            Dim offsetLeftInch As Single = DataDynamics.ActiveReports.ActiveReport.CmToInch(CSng(printerSetting.OffsetMargin.X / 10))
            Dim offsetTopInch As Single = DataDynamics.ActiveReports.ActiveReport.CmToInch(CSng(printerSetting.OffsetMargin.Y / 10))
            ' Top and left grow and bottom and right shrink by the same amount, shifting content
            ' without changing the printable size, and any value below zero is clamped to 0.
            ' Because the shift adds to the current margins, each call on the same report shifts
            ' it again.
            Dim top As Single = rpt.PageSettings.Margins.Top + offsetTopInch
            Dim bottom As Single = rpt.PageSettings.Margins.Bottom - offsetTopInch
            Dim left As Single = rpt.PageSettings.Margins.Left + offsetLeftInch
            Dim right As Single = rpt.PageSettings.Margins.Right - offsetLeftInch
            rpt.PageSettings.Margins.Top = CSng(IIf(top < 0, 0, top))
            rpt.PageSettings.Margins.Bottom = CSng(IIf(bottom < 0, 0, bottom))
            rpt.PageSettings.Margins.Left = CSng(IIf(left < 0, 0, left))
            rpt.PageSettings.Margins.Right = CSng(IIf(right < 0, 0, right))
        End Sub
#End Region

    End Class
End Namespace
