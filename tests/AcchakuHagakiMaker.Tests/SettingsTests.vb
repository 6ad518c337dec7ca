Imports System.Reflection
Imports LibCommon
Imports AcchakuHagakiMaker.Setting

' The tests share User.Instance and open forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module MessageBoxes

    ''' <summary>Runs action, closing the message box it shows and returning its text.</summary>
    Friend Function MessageOf(ByVal action As Action) As String
        Dim text As String = Nothing
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.GetType.Name = "MessageBoxForm" Then
                                           text = CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return text
    End Function

    ''' <summary>Runs the form's Next check, its IsInputErr given cmdNext, and returns the message it shows.</summary>
    Friend Function NextCheckMessageOf(ByVal frm As Form) As String
        Dim isErr As Boolean
        Dim text As String = MessageOf(Sub() isErr = CBool(frm.GetType.GetMethod("IsInputErr", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm.Controls.Find("cmdNext", True)(0)})))
        ' IsInputErr answers True exactly when it has shown a message.
        Assert.Equal(text IsNot Nothing, isErr)
        Return text
    End Function

End Module

Public Class SettingsTests

    <Fact>
    Public Sub SettingsNextChecksTheImagePaths()
        ' Startup's Ini.Load reads the ini beside the program's exe; here it is an empty one.
        GetType(Ini).GetField("_Instance", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Activator.CreateInstance(GetType(Ini), True))
        User.Instance.Layout = CType(Activator.CreateInstance(GetType(HagakiDesign.LayoutItem), True), HagakiDesign.LayoutItem)
        User.Instance.Layout.DirectionKbn = Constant.DirectionType.AcchakuTate
        User.Instance.ReportSetting = Nothing
        Dim png As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".png")
        Using bmp As New Bitmap(2, 2)
            bmp.Save(png, Imaging.ImageFormat.Png)
        End Using
        Using frm As New FrmNaviSetting
            frm.Show()
            Dim find As Func(Of String, Control) = Function(name) frm.Controls.Find(name, True)(0)
            ' The sender's image is checked only when it is chosen.
            Assert.Null(NextCheckMessageOf(frm))
            CType(find("rdoJishaImage"), RadioButton).Checked = True
            Assert.Equal("自社欄画像を選択して下さい。", NextCheckMessageOf(frm))
            find("txtImageJishaPath").Text = IO.Path.ChangeExtension(png, ".txt")
            Assert.Equal("ファイルの種類が異なります。", NextCheckMessageOf(frm))
            find("txtImageJishaPath").Text = png & ".png"
            Assert.Equal("自社欄画像ファイルが存在しません。", NextCheckMessageOf(frm))
            find("txtImageJishaPath").Text = png
            ' The back-of-address image may be a document as well as a picture.
            find("txtImageSecretPath").Text = IO.Path.ChangeExtension(png, ".pdf")
            Assert.Equal("宛名裏面画像ファイルが存在しません。", NextCheckMessageOf(frm))
            find("txtImageSecretPath").Text = ""
            Assert.Null(NextCheckMessageOf(frm))
        End Using
    End Sub

    <Fact>
    Public Sub TextBoxTakesNoMoreThanItsShiftJisBytes()
        Using txt As New LibControl.CsTextBox With {.MaxByteLength = 8}
            txt.Text = "123-45678"
            Assert.Equal("123-4567", txt.Text)
            txt.Text = "東京都千代田"
            Assert.Equal("東京都千", txt.Text)
        End Using
    End Sub

End Class
