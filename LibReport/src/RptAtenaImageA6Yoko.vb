''' <summary>
''' Does the same start-of-report image handling as the Tate variant: all controls are hidden first,
''' then PictureJisha loads only for JishaKbn Image with an existing file, and PictureUra loads
''' whenever its file exists, each fitted by ReportTool.ConvertZoom.
''' </summary>
Public Class RptAtenaImageA6Yoko

    Private Sub Report_ReportStart(sender As System.Object, e As System.EventArgs) Handles Me.ReportStart

        '画像伝票
        Me.OleObjectJisha.Visible = False
        Me.OleObjectUra.Visible = False
        Me.PictureJisha.Visible = False
        Me.PictureUra.Visible = False

        '印刷認印
        If ReportSetting.JishaKbn = LibCommon.Constant.JishaKbn.Image Then
            If IO.File.Exists(ReportSetting.ImageJishaPath) Then
                Me.PictureJisha.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageJishaZoomKbn)
                Me.PictureJisha.Image = Image.FromFile(ReportSetting.ImageJishaPath)
                Me.PictureJisha.Visible = True
            End If
        End If

        '画像設定
        If IO.File.Exists(ReportSetting.ImageSecretPath) Then
            Me.PictureUra.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageSecretZoomKbn)
            Me.PictureUra.Image = Image.FromFile(ReportSetting.ImageSecretPath)
            ' The loaded bitmap itself is turned 180 degrees before it is shown, so the back image
            ' prints upside down compared with its file.
            Me.PictureUra.Image.RotateFlip(Drawing.RotateFlipType.Rotate180FlipNone)
            Me.PictureUra.Visible = True
        End If

    End Sub


End Class
