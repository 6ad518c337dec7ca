''' <summary>
''' At report start, all four image controls are hidden, so only images that actually load are
''' shown. PictureJisha is filled only when JishaKbn is Image and its file exists, and PictureUra
''' whenever its file exists, each fitted by ReportTool.ConvertZoom.
''' </summary>
Public Class RptAtenaImageA6Tate

    Private Sub Report_ReportStart(sender As System.Object, e As System.EventArgs) Handles Me.ReportStart

        '画像伝票
        Me.OleObjectJisha.Visible = False
        Me.OleObjectUra.Visible = False
        Me.PictureJisha.Visible = False
        Me.PictureUra.Visible = False

        '印刷認印
        If ReportSetting.JishaKbn = LibCommon.Constant.JishaKbn.Image Then
            ' Checking the path first means a missing file leaves the picture hidden instead of
            ' failing in Image.FromFile.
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
            Me.PictureUra.Visible = True
        End If

    End Sub



End Class
