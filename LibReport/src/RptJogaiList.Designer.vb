<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RptJogaiList
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Private WithEvents lblKeyNo As DataDynamics.ActiveReports.Label
    Private WithEvents lblTokCd As DataDynamics.ActiveReports.Label
    Private WithEvents lblTokNm As DataDynamics.ActiveReports.Label
    Private WithEvents lblErrorContent As DataDynamics.ActiveReports.Label
    Private WithEvents linHeader As DataDynamics.ActiveReports.Line
    Private WithEvents txtKeyNo As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTokCd As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTokNm As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtErrorContent As DataDynamics.ActiveReports.TextBox
    Private WithEvents linDetail As DataDynamics.ActiveReports.Line

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.lblTitle = New DataDynamics.ActiveReports.Label
        Me.lblKeyNo = New DataDynamics.ActiveReports.Label
        Me.lblTokCd = New DataDynamics.ActiveReports.Label
        Me.lblTokNm = New DataDynamics.ActiveReports.Label
        Me.lblErrorContent = New DataDynamics.ActiveReports.Label
        Me.linHeader = New DataDynamics.ActiveReports.Line
        Me.txtKeyNo = New DataDynamics.ActiveReports.TextBox
        Me.txtTokCd = New DataDynamics.ActiveReports.TextBox
        Me.txtTokNm = New DataDynamics.ActiveReports.TextBox
        Me.txtErrorContent = New DataDynamics.ActiveReports.TextBox
        Me.linDetail = New DataDynamics.ActiveReports.Line
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTitle, Me.lblKeyNo, Me.lblTokCd, Me.lblTokNm, Me.lblErrorContent, Me.linHeader})
        Me.PageHeader.Height = 0.8!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTitle
        '
        Me.lblTitle.Height = 0.35!
        Me.lblTitle.Left = 0.0!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Style = "font-family: ＭＳ ゴシック; font-size: 16pt; font-weight: bold; ddo-char-set: 128"
        Me.lblTitle.Text = "除外リスト"
        Me.lblTitle.Top = 0.0!
        Me.lblTitle.Width = 10.5!
        '
        'lblKeyNo
        '
        Me.lblKeyNo.Height = 0.25!
        Me.lblKeyNo.Left = 0.0!
        Me.lblKeyNo.Name = "lblKeyNo"
        Me.lblKeyNo.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: right; ddo-char-set: 128"
        Me.lblKeyNo.Text = "No."
        Me.lblKeyNo.Top = 0.5!
        Me.lblKeyNo.Width = 0.6!
        '
        'lblTokCd
        '
        Me.lblTokCd.Height = 0.25!
        Me.lblTokCd.Left = 0.8!
        Me.lblTokCd.Name = "lblTokCd"
        Me.lblTokCd.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; ddo-char-set: 128"
        Me.lblTokCd.Text = "得意先コード"
        Me.lblTokCd.Top = 0.5!
        Me.lblTokCd.Width = 1.3!
        '
        'lblTokNm
        '
        Me.lblTokNm.Height = 0.25!
        Me.lblTokNm.Left = 2.2!
        Me.lblTokNm.Name = "lblTokNm"
        Me.lblTokNm.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; ddo-char-set: 128"
        Me.lblTokNm.Text = "得意先名"
        Me.lblTokNm.Top = 0.5!
        Me.lblTokNm.Width = 3.6!
        '
        'lblErrorContent
        '
        Me.lblErrorContent.Height = 0.25!
        Me.lblErrorContent.Left = 5.9!
        Me.lblErrorContent.Name = "lblErrorContent"
        Me.lblErrorContent.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; ddo-char-set: 128"
        Me.lblErrorContent.Text = "エラー内容"
        Me.lblErrorContent.Top = 0.5!
        Me.lblErrorContent.Width = 4.6!
        '
        'linHeader
        '
        Me.linHeader.Height = 0.0!
        Me.linHeader.Left = 0.0!
        Me.linHeader.LineWeight = 1.0!
        Me.linHeader.Name = "linHeader"
        Me.linHeader.Top = 0.78!
        Me.linHeader.Width = 10.5!
        Me.linHeader.X1 = 0.0!
        Me.linHeader.X2 = 10.5!
        Me.linHeader.Y1 = 0.78!
        Me.linHeader.Y2 = 0.78!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKeyNo, Me.txtTokCd, Me.txtTokNm, Me.txtErrorContent, Me.linDetail})
        Me.Detail.Height = 0.45!
        Me.Detail.Name = "Detail"
        '
        'txtKeyNo
        '
        Me.txtKeyNo.DataField = "KeyNo"
        Me.txtKeyNo.Height = 0.4!
        Me.txtKeyNo.Left = 0.0!
        Me.txtKeyNo.Name = "txtKeyNo"
        Me.txtKeyNo.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: right; ddo-char-set: 128"
        Me.txtKeyNo.Top = 0.02!
        Me.txtKeyNo.Width = 0.6!
        '
        'txtTokCd
        '
        Me.txtTokCd.DataField = "TokCd"
        Me.txtTokCd.Height = 0.4!
        Me.txtTokCd.Left = 0.8!
        Me.txtTokCd.Name = "txtTokCd"
        Me.txtTokCd.Style = "font-family: ＭＳ 明朝; font-size: 9pt; ddo-char-set: 128"
        Me.txtTokCd.Top = 0.02!
        Me.txtTokCd.Width = 1.3!
        '
        'txtTokNm
        '
        Me.txtTokNm.DataField = "TokNm"
        Me.txtTokNm.Height = 0.4!
        Me.txtTokNm.Left = 2.2!
        Me.txtTokNm.Name = "txtTokNm"
        Me.txtTokNm.Style = "font-family: ＭＳ 明朝; font-size: 9pt; ddo-char-set: 128"
        Me.txtTokNm.Top = 0.02!
        Me.txtTokNm.Width = 3.6!
        '
        'txtErrorContent
        '
        Me.txtErrorContent.DataField = "ErrorContent"
        Me.txtErrorContent.Height = 0.4!
        Me.txtErrorContent.Left = 5.9!
        Me.txtErrorContent.Name = "txtErrorContent"
        Me.txtErrorContent.Style = "color: Red; font-family: ＭＳ 明朝; font-size: 8pt; ddo-char-set: 128"
        Me.txtErrorContent.Top = 0.02!
        Me.txtErrorContent.Width = 4.6!
        '
        'linDetail
        '
        Me.linDetail.Height = 0.0!
        Me.linDetail.Left = 0.0!
        Me.linDetail.LineColor = System.Drawing.Color.Silver
        Me.linDetail.LineWeight = 1.0!
        Me.linDetail.Name = "linDetail"
        Me.linDetail.Top = 0.44!
        Me.linDetail.Width = 10.5!
        Me.linDetail.X1 = 0.0!
        Me.linDetail.X2 = 10.5!
        Me.linDetail.Y1 = 0.44!
        Me.linDetail.Y2 = 0.44!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'RptJogaiList
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color:" & _
                    " Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
