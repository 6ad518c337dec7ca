<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RptAtenaImageA6Yoko
    Inherits LibReport.HagakiReportBase


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        MyBase.Dispose(disposing)
    End Sub

#Region "ARUserDesignerSection"
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
#End Region

#Region "ActiveReports Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptAtenaImageA6Yoko))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.OleObjectJisha = New DataDynamics.ActiveReports.OleObject
        Me.PictureJisha = New DataDynamics.ActiveReports.Picture
        Me.Shape3 = New DataDynamics.ActiveReports.Shape
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.OleObjectUra = New DataDynamics.ActiveReports.OleObject
        Me.PictureUra = New DataDynamics.ActiveReports.Picture
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        CType(Me.PictureJisha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureUra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Height = 0.0!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.OleObjectJisha, Me.PictureJisha, Me.Shape3, Me.Line1, Me.OleObjectUra, Me.PictureUra})
        Me.ReportHeader1.Height = 7.874016!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'OleObjectJisha
        '
        Me.OleObjectJisha.Class = Nothing
        Me.OleObjectJisha.DataValue = Nothing
        Me.OleObjectJisha.Height = 1.496063!
        Me.OleObjectJisha.Left = 0.0!
        Me.OleObjectJisha.Name = "OleObjectJisha"
        Me.OleObjectJisha.PictureAlignment = DataDynamics.ActiveReports.PictureAlignment.Center
        Me.OleObjectJisha.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.OleObjectJisha.Top = 6.377953!
        Me.OleObjectJisha.Visible = False
        Me.OleObjectJisha.Width = 5.433071!
        '
        'PictureJisha
        '
        Me.PictureJisha.Height = 1.496063!
        Me.PictureJisha.Image = Nothing
        Me.PictureJisha.ImageData = Nothing
        Me.PictureJisha.Left = 0.0!
        Me.PictureJisha.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureJisha.LineWeight = 0.0!
        Me.PictureJisha.Name = "PictureJisha"
        Me.PictureJisha.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.PictureJisha.Top = 6.377953!
        Me.PictureJisha.Visible = False
        Me.PictureJisha.Width = 5.433071!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.9842521!
        Me.Shape3.Left = 4.645669!
        Me.Shape3.LineColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = 9.999999!
        Me.Shape3.Top = 4.212599!
        Me.Shape3.Visible = False
        Me.Shape3.Width = 0.7874014!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineStyle = DataDynamics.ActiveReports.LineStyle.DashDotDot
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 4.015751!
        Me.Line1.Visible = False
        Me.Line1.Width = 5.433071!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 5.433071!
        Me.Line1.Y1 = 4.015751!
        Me.Line1.Y2 = 4.015751!
        '
        'OleObjectUra
        '
        Me.OleObjectUra.Class = Nothing
        Me.OleObjectUra.DataValue = Nothing
        Me.OleObjectUra.Height = 3.818898!
        Me.OleObjectUra.Left = 0.0!
        Me.OleObjectUra.Name = "OleObjectUra"
        Me.OleObjectUra.PictureAlignment = DataDynamics.ActiveReports.PictureAlignment.Center
        Me.OleObjectUra.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.OleObjectUra.Top = 0.0!
        Me.OleObjectUra.Visible = False
        Me.OleObjectUra.Width = 5.433071!
        '
        'PictureUra
        '
        Me.PictureUra.Height = 3.818898!
        Me.PictureUra.Image = Nothing
        Me.PictureUra.ImageData = Nothing
        Me.PictureUra.Left = 0.0!
        Me.PictureUra.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureUra.LineWeight = 0.0!
        Me.PictureUra.Name = "PictureUra"
        Me.PictureUra.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.PictureUra.Top = 0.0!
        Me.PictureUra.Visible = False
        Me.PictureUra.Width = 5.433071!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'RptAtenaImageA6Yoko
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
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; " & _
                    "color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.PictureJisha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureUra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
#End Region

#Region "ARUserDesignerSection"
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
#End Region
    Friend WithEvents OleObjectJisha As DataDynamics.ActiveReports.OleObject
    Friend WithEvents PictureJisha As DataDynamics.ActiveReports.Picture
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents OleObjectUra As DataDynamics.ActiveReports.OleObject
    Friend WithEvents PictureUra As DataDynamics.ActiveReports.Picture
End Class
