<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RptNaiyoA6Yoko
    Inherits LibReport.HagakiReportBase

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
    'デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。

	Private WithEvents Detail As DataDynamics.ActiveReports.Detail

	'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
	'デザイナを使用して変更できます。  
	'コード エディタを使用して変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptNaiyoA6Yoko))
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
		Me.OleObject = New DataDynamics.ActiveReports.OleObject
		Me.Picture = New DataDynamics.ActiveReports.Picture
		Me.txtHikae = New DataDynamics.ActiveReports.TextBox
		Me.shpHikae = New DataDynamics.ActiveReports.Shape
		Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
		CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtHikae, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.ReportHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Picture, Me.OleObject, Me.txtHikae, Me.shpHikae})
		Me.ReportHeader.Height = 7.874016!
		Me.ReportHeader.Name = "ReportHeader"
		'
		'OleObject
		'
		Me.OleObject.Class = Nothing
		Me.OleObject.DataValue = Nothing
		Me.OleObject.Height = 7.874016!
		Me.OleObject.Left = 0.0!
		Me.OleObject.Name = "OleObject"
		Me.OleObject.PictureAlignment = DataDynamics.ActiveReports.PictureAlignment.TopLeft
		Me.OleObject.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
		Me.OleObject.Top = 0.0!
		Me.OleObject.Visible = False
		Me.OleObject.Width = 5.433071!
		'
		'Picture
		'
		Me.Picture.Height = 7.874016!
        Me.Picture.Image = Nothing
        Me.Picture.ImageData = Nothing
		Me.Picture.Left = 0.0!
		Me.Picture.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Picture.LineWeight = 0.0!
		Me.Picture.Name = "Picture"
		Me.Picture.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
		Me.Picture.Top = 0.0!
		Me.Picture.Visible = False
		Me.Picture.Width = 5.433071!
		'
		'txtHikae
		'
		Me.txtHikae.Height = 0.3937007!
		Me.txtHikae.Left = 1.929134!
		Me.txtHikae.Name = "txtHikae"
		Me.txtHikae.Style = "font-family: ＭＳ ゴシック; ddo-char-set: 1; font-weight: bold; font-size: 26pt; text-a" & _
			"lign: center; color: Gray; vertical-align: middle"
		Me.txtHikae.Text = "控　え"
		Me.txtHikae.Top = 0.03937006!
		Me.txtHikae.Width = 1.535433!
		'
		'shpHikae
		'
		Me.shpHikae.Height = 0.472441!
		Me.shpHikae.Left = 1.929134!
		Me.shpHikae.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.shpHikae.LineWeight = 3.0!
		Me.shpHikae.Name = "shpHikae"
		Me.shpHikae.RoundingRadius = 15.0!
		Me.shpHikae.Style = DataDynamics.ActiveReports.ShapeType.RoundRect
		Me.shpHikae.Top = 0.0!
		Me.shpHikae.Width = 1.535433!
		'
		'ReportFooter
		'
		Me.ReportFooter.Height = 0.0!
		Me.ReportFooter.Name = "ReportFooter"
		'
		'RptNaiyoA6Yoko
		'
		Me.MasterReport = False
		Me.PageSettings.DefaultPaperSize = False
		Me.PageSettings.Margins.Bottom = 0.1968504!
		Me.PageSettings.Margins.Left = 0.1968504!
		Me.PageSettings.Margins.Right = 0.1968504!
		Me.PageSettings.Margins.Top = 0.1968504!
		Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
		Me.PageSettings.PaperHeight = 8.267716!
		Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A5
		Me.PageSettings.PaperWidth = 5.826772!
		Me.PrintWidth = 5.433071!
		Me.Sections.Add(Me.ReportHeader)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.ReportFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; " & _
			"color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
		CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtHikae, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents Picture As DataDynamics.ActiveReports.Picture
	Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents OleObject As DataDynamics.ActiveReports.OleObject
    Friend WithEvents txtHikae As DataDynamics.ActiveReports.TextBox
    Friend WithEvents shpHikae As DataDynamics.ActiveReports.Shape
End Class
