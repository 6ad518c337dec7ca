Imports LibCommon.HagakiDesign
Imports AcchakuHagakiMaker.Setting

Public Class StartMenuLayoutTests

    ''' <summary>The login's rerun button once Main has loaded the saved user settings.</summary>
    Private Shared Function RerunEnabled() As Boolean
        ' Reloading picks up what the test last saved with User.Save, as Main would at start.
        User.Load()
        Using frm As New FrmLogin
            frm.Show()
            Return frm.Controls.Find("cmdJump", True)(0).Enabled
        End Using
    End Function

    ''' <summary>The menu as Main starts it, with its first step shown.</summary>
    Private Shared Function ShowMenu() As FrmMenu
        ' The menu is built after Ini.Load, and DoEvents lets it show its first step before the
        ' caller looks for it; the caller disposes the form.
        Ini.Load()
        Dim menu As New FrmMenu(False, False)
        menu.Show()
        Application.DoEvents()
        Return menu
    End Function

    ''' <summary>
    ''' Throws if no control of that name exists at any depth.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub StartLoadsTheShippedIniAndOffersRerunOnceAMappingIsSaved()
        Ini.Load()
        Assert.False(Ini.Instance.UseCustom)
        Assert.Equal("CustomSample.dll", Ini.Instance.CustomLibraryName)
        User.Instance.RelationTok.ClearSelectField()
        User.Save()
        Assert.False(RerunEnabled())
        ' A SelectField of 0 already counts as a saved mapping and turns the rerun button on.
        User.Instance.RelationTok.TokCd.SelectField = 0
        User.Save()
        Assert.True(RerunEnabled())
    End Sub

    <Fact>
    Public Sub MenuOpensTheLayoutStepThenTheSettingsStepInsideItself()
        Using menu As FrmMenu = ShowMenu()
            ' Single also proves the layout step is the only MDI child, and after Next it is
            ' replaced rather than joined by the settings step.
            Dim layout As FrmNaviLayout = Assert.IsType(Of FrmNaviLayout)(menu.MdiChildren.Single)
            Dim picked As String = Find(Of ListView)(layout, "lvLayout").SelectedItems(0).Text
            Find(Of Button)(layout, "cmdNext").PerformClick()
            Assert.IsType(Of FrmNaviSetting)(menu.MdiChildren.Single)
            Assert.Equal(picked, User.Instance.Layout.DesignNm)
        End Using
    End Sub

    <Fact>
    Public Sub ShippedLayoutsNameTheirReportsAndPreviewsAndOneMustBePicked()
        Ini.Load()
        Dim list As New LayoutList
        list.Load(Ini.Instance.UseCustom)
        Assert.Equal(3, list.Count)
        For Each item As LayoutItem In list
            ' Both report names of each layout must match a type in the LibReport namespace, and
            ' its preview file must lie in HAGAKI_DESIGN_DIR.
            Assert.NotNull(GetType(LibReport.HagakiReportBase).Assembly.GetType("LibReport." & item.RptNmAtena))
            Assert.NotNull(GetType(LibReport.HagakiReportBase).Assembly.GetType("LibReport." & item.RptNmNaiyo))
            Assert.True(IO.File.Exists(IO.Path.Combine(HAGAKI_DESIGN_DIR, item.DspFileNm)), item.DspFileNm)
        Next
        Using menu As FrmMenu = ShowMenu()
            Find(Of ListView)(menu, "lvLayout").SelectedItems.Clear()
            ' With no layout selected, Next shows this message, which MessageOf closes and
            ' returns.
            Assert.Equal("レイアウトを選択して下さい。", MessageOf(Sub() Find(Of Button)(menu, "cmdNext").PerformClick()))
        End Using
    End Sub

End Class
