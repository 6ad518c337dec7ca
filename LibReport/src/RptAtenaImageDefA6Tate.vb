''' <summary>
''' Builds an A6 portrait report (4.13 by 5.83 inches, 0.2-inch margins) whose only content is a
''' picture in the report header, 3.23 inches from the top and sized 3.66 by 2.20 inches, with
''' zero-height detail and footer bands. InitializeComponent lays the picture out hidden, and the
''' ReportStart handler shows it with the configured image and size mode only when the settings
''' choose image mode and the file exists.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RptAtenaImageDefA6Tate
    Inherits HagakiReportBase

    'レポート デザイナーで必要です。
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'メモ: 以下のプロシージャはレポート デザイナーで必要です。
    'Report を 修正するには、レポート デザイナーを使います。コード エディタは使わないでください。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptAtenaImageDefA6Tate))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.PictureJisha = New DataDynamics.ActiveReports.Picture
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        CType(Me.PictureJisha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Height = 0.0!
        Me.Detail.Name = "Detail"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.PictureJisha})
        Me.ReportHeader.Height = 5.433071!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'PictureJisha
        '
        Me.PictureJisha.Height = 2.204724!
        Me.PictureJisha.ImageData = Nothing
        Me.PictureJisha.Left = 0.03937008!
        Me.PictureJisha.Name = "PictureJisha"
        Me.PictureJisha.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.PictureJisha.Top = 3.228347!
        Me.PictureJisha.Visible = False
        Me.PictureJisha.Width = 3.661417!
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'RptAtenaImageDefA6Tate
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1968504!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.1968504!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 5.826772!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A6
        Me.PageSettings.PaperWidth = 4.133858!
        Me.PrintWidth = 3.73622!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color:" & _
                    " Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.PictureJisha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    ''' <summary>
    ''' Set up hidden in InitializeComponent, then loaded and shown in Report_ReportStart.
    ''' </summary>
    Private WithEvents PictureJisha As DataDynamics.ActiveReports.Picture

    '起動時
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        '発行社表示
        PictureJisha.Visible = False
        ' Hidden unless settings ask for an image and the file exists, so a missing path prints
        ' nothing instead of failing in FromFile.
        If ReportSetting.JishaKbn = LibCommon.Constant.JishaKbn.Image AndAlso System.IO.File.Exists(ReportSetting.ImageJishaPath) Then
            ' The configured size mode replaces the designer's Zoom.
            PictureJisha.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageJishaZoomKbn)
            ' FromFile keeps the file open while the image lives.
            PictureJisha.Image = System.Drawing.Image.FromFile(ReportSetting.ImageJishaPath)
            PictureJisha.Visible = True
        End If

    End Sub
End Class
