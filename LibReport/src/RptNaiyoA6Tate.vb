' When the report starts, it loads the ImageZentaiPath file into either the OLE control or the
' picture control, then sets txtHikae and shpHikae visible together according to IsHikaePrint.
Imports System.IO
Imports LibCommon
Imports LibCommon.Constant

Public Class RptNaiyoA6Tate

	Private Sub Report_ReportStart(sender As System.Object, e As System.EventArgs) Handles MyBase.ReportStart
        ' 全体
        If System.IO.File.Exists(ReportSetting.ImageZentaiPath) Then
            ' Whichever control takes the file is shown and the other is hidden; if the file is
            ' missing, neither control's visibility is changed here.
            If ReportImage.IsOleFile(ReportSetting.ImageZentaiPath) Then
				OleObject.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageZentaiZoomKbn)
				OleObject.CreateFrom(ReportSetting.ImageZentaiPath)
				Me.OleObject.Visible = True
				Me.Picture.Visible = False
			Else
				Me.Picture.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageZentaiZoomKbn)
				Me.Picture.Image = System.Drawing.Image.FromFile(ReportSetting.ImageZentaiPath)
				Me.OleObject.Visible = False
				Me.Picture.Visible = True
			End If
		End If

        ' 控え
        If IsHikaePrint Then
            Me.txtHikae.Visible = True
            Me.shpHikae.Visible = True
        Else
            Me.txtHikae.Visible = False
            Me.shpHikae.Visible = False
        End If

    End Sub
End Class
