' Prepares the report at start: it loads the configured whole-page image file into either an OLE
' control or a picture box, then shows or hides txtHikae and shpHikae from the base class flag.
Imports LibCommon

Public Class RptNaiyoDefA6Tate
    Inherits HagakiReportBase

    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MyBase.ReportStart

        ' When the file is missing, neither image control is touched, so their designer visibility
        ' stays.
        If System.IO.File.Exists(ReportSetting.ImageZentaiPath) = True Then
            ' OLE files go to OleObject and other files to Picture; only the loaded control is
            ' left visible.
            If Constant.ReportImage.IsOleFile(ReportSetting.ImageZentaiPath) Then
                Me.OleObject.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageZentaiZoomKbn)
                Me.OleObject.CreateFrom(ReportSetting.ImageZentaiPath)
                Me.OleObject.Visible = True
                Me.Picture.Visible = False
            Else
                Me.Picture.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageZentaiZoomKbn)
                Me.Picture.Image = Image.FromFile(ReportSetting.ImageZentaiPath)
                Me.OleObject.Visible = False
                Me.Picture.Visible = True
            End If
        End If

        ' txtHikae and shpHikae always share one visibility, set by IsHikaePrint.
        If MyBase.IsHikaePrint = True Then
            Me.txtHikae.Visible = True
            Me.shpHikae.Visible = True
        Else
            Me.txtHikae.Visible = False
            Me.shpHikae.Visible = False
        End If
    End Sub

End Class
