<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RptNaiyoDefA6Tate
    Inherits LibReport.HagakiReportBase

    'Form は、Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'デザイナーで必要です。
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptNaiyoDefA6Tate))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.OleObject = New DataDynamics.ActiveReports.OleObject
        Me.Picture = New DataDynamics.ActiveReports.Picture
        Me.shpHikae = New DataDynamics.ActiveReports.Shape
        Me.txtHikae = New DataDynamics.ActiveReports.TextBox
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHikae, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Height = 0!
        Me.Detail.Name = "Detail"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.OleObject, Me.Picture, Me.shpHikae, Me.txtHikae})
        Me.ReportHeader.Height = 5.433071!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'OleObject
        '
        Me.OleObject.Class = Nothing
        Me.OleObject.DataValue = Nothing
        Me.OleObject.Height = 5.433071!
        Me.OleObject.Left = 0!
        Me.OleObject.Name = "OleObject"
        Me.OleObject.PictureAlignment = DataDynamics.ActiveReports.PictureAlignment.Center
        Me.OleObject.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.OleObject.Top = 0!
        Me.OleObject.Visible = False
        Me.OleObject.Width = 3.73622!
        '
        'Picture
        '
        Me.Picture.Height = 5.433071!
        Me.Picture.ImageData = Nothing
        Me.Picture.Left = 0!
        Me.Picture.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Picture.Name = "Picture"
        Me.Picture.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.Picture.Top = 0!
        Me.Picture.Visible = False
        Me.Picture.Width = 3.73622!
        '
        'shpHikae
        '
        Me.shpHikae.Height = 0.472441!
        Me.shpHikae.Left = 1.102362!
        Me.shpHikae.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.shpHikae.LineWeight = 3.0!
        Me.shpHikae.Name = "shpHikae"
        Me.shpHikae.RoundingRadius = 15.0!
        Me.shpHikae.Style = DataDynamics.ActiveReports.ShapeType.RoundRect
        Me.shpHikae.Top = 0.03937008!
        Me.shpHikae.Width = 1.535433!
        '
        'txtHikae
        '
        Me.txtHikae.Height = 0.3937007!
        Me.txtHikae.Left = 1.102362!
        Me.txtHikae.Name = "txtHikae"
        Me.txtHikae.Style = "color: Gray; font-family: ＭＳ ゴシック; font-size: 26pt; font-weight: bold; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 1"
        Me.txtHikae.Text = "控　え"
        Me.txtHikae.Top = 0.07874016!
        Me.txtHikae.Width = 1.535433!
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'RptNaiyoDefA6Tate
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; co" & _
                    "lor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHikae, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents OleObject As DataDynamics.ActiveReports.OleObject
    Friend WithEvents Picture As DataDynamics.ActiveReports.Picture
    Friend WithEvents shpHikae As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtHikae As DataDynamics.ActiveReports.TextBox
End Class
