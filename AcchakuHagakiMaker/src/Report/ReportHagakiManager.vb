' Builds hagaki reports from the rows of a DsReport and sends them to the printer or to a preview
' through FrmPrintDialog. Print stores the layout and opens the dialog, and the dialog's
' OutputClick event then calls Output, which reads the layout, print data, custom library name and
' test-print and Hikae flags from fields set beforehand. When the chosen paper's MergeCount is 1,
' each record becomes its own Atena and Naiyo pages; for any other MergeCount, several records are
' placed as cells of one sheet by widening each report's margins and overlaying its page onto a
' blank canvas page. Report classes are created by name through reflection, first from the
' assembly that holds RptBlank and then from the assembly named by CustomLibraryNm. PrintData,
' ReportSetting and the flags must be set before Print or CreateReport runs, because each report
' instance copies them when it is created.
Namespace Report
    Public Class ReportHagakiManager : Inherits ReportManagerBase

#Region "メンバー"
        ''' <summary>版別のレポートのあるアセンブリ名</summary>
        Private _sCustomLibraryNm As String
        ''' <summary>帳票に表示するデータ</summary>
        Private _dsPrintData As LibCommon.Report.DsReport
        ''' <summary>帳票の設定</summary>
        Private _rptSetting As LibCommon.ReportSetting
        ''' <summary>引き得割引を受けて帳票を印刷する場合はTrue</summary>
        Private _isHikaePrint As Boolean
        ''' <summary>テスト印刷(一頁しか印刷しない)場合はTrue</summary>
        Private _isTestPrint As Boolean
        Private _Customer As WsCustomer.Customer
        Private _iCurrentPrintDataIndex As Integer
        ''' <summary>
        ''' Layout captured by Print and read later by Output and by the three-argument
        ''' SetReportSetting, so both need Print to have run first; until then it is Nothing.
        ''' </summary>
        Private _layout As LibCommon.HagakiDesign.LayoutItem
#End Region

#Region "プロパティ"
        ''' <summary>版別のレポートのあるアセンブリ名</summary>
        ''' <value>アセンブリ名</value>
        ''' <returns>アセンブリ名</returns>
        Public Property CustomLibraryNm() As String
            Get
                Return _sCustomLibraryNm
            End Get
            Set(ByVal value As String)
                _sCustomLibraryNm = value
            End Set
        End Property
        ''' <summary>帳票に表示するデータ</summary>
        ''' <value>データ</value>
        ''' <returns>データ</returns>
        Public Property PrintData() As LibCommon.Report.DsReport
            Get
                Return _dsPrintData
            End Get
            Set(ByVal value As LibCommon.Report.DsReport)
                _dsPrintData = value
            End Set
        End Property
        ''' <summary>帳票の設定</summary>
        ''' <value>帳票の設定</value>
        ''' <returns>帳票の設定</returns>
        Public Property ReportSetting() As LibCommon.ReportSetting
            Get
                Return _rptSetting
            End Get
            Set(ByVal value As LibCommon.ReportSetting)
                _rptSetting = value
            End Set
        End Property
        ''' <summary>引き得割引を受けて帳票を印刷するか</summary>
        ''' <value>引き得割引を受けて帳票を印刷する場合はTrue</value>
        ''' <returns>引き得割引を受けて帳票を印刷する場合はTrue</returns>
        Public Property HikaePrint() As Boolean
            Get
                Return _isHikaePrint
            End Get
            Set(ByVal value As Boolean)
                _isHikaePrint = value
            End Set
        End Property
        ''' <summary>テスト印刷(一頁しか印刷しない)の場合はTrueを設定</summary>
        ''' <value>テスト印刷(一頁しか印刷しない)の場合はTrue</value>
        ''' <returns>テスト印刷(一頁しか印刷しない)の場合はTrue</returns>
        Public Property TestPrint() As Boolean
            Get
                Return _isTestPrint
            End Get
            Set(ByVal value As Boolean)
                _isTestPrint = value
            End Set
        End Property
        ''' <summary>宛先の情報</summary>
        ''' <value>宛先の情報</value>
        ''' <returns>宛先の情報</returns>
        Public Property Customer() As WsCustomer.Customer
            Get
                Return Me._Customer
            End Get
            Set(ByVal value As WsCustomer.Customer)
                Me._Customer = value
            End Set
        End Property
        ''' <summary>現在の印刷件数</summary>
        ''' <value>現在の印刷件数</value>
        ''' <returns>現在の印刷件数</returns>
        Public Property CurrentPrintDataIndex() As Integer
            Get
                Return _iCurrentPrintDataIndex
            End Get
            Set(ByVal value As Integer)
                _iCurrentPrintDataIndex = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Creates the report named rptNm for the Hed row at iPrintDataIndex through
        ''' CreateReportInstance, so it gets the same data, settings, Hikae flag, layout and paper
        ''' kind as the pages Output builds, but no printer paper or merge margins. rptNm must name
        ''' a type in one of the two searched assemblies, since a Nothing result reaches Run.
        ''' </summary>
        Public Function CreateReport(ByVal rptNm As String, _
                                     ByVal layout As LibCommon.HagakiDesign.LayoutItem, _
                                     ByVal iPrintDataIndex As Integer) As LibReport.HagakiReportBase
            ' 宛名面の作成
            Dim rptAtena As LibReport.HagakiReportBase = _
                CreateReportInstance(rptNm, _
                                     layout, _
                                     _dsPrintData, _
                                     iPrintDataIndex)
            ' The report is returned already run and undisposed; the caller owns it and its
            ' Document.
            rptAtena.Run()
            Return rptAtena
        End Function

        ''' <summary>
        ''' Each entry of PaperKbn is a paper code, e.g. "1,3" offers two paper types. An empty or
        ''' non-numeric entry makes CInt throw. Returns False when the dialog is cancelled, True after
        ''' an output.
        ''' </summary>
        Public Function Print(ByVal layout As LibCommon.HagakiDesign.LayoutItem, ByVal isPreview As Boolean) As Boolean
            ' Kept in a field because Output is not called directly but through the dialog's
            ' OutputClick event, which passes only OutputEventArgs.
            Me._layout = layout
            Dim paperList As New List(Of LibCommon.Report.ReportPaperType)
            For Each pageNumber As String In layout.PaperKbn.Split(CChar(","))
                paperList.Add(LibCommon.Report.ReportPaperType.Find(CInt(pageNumber)))
            Next
            Using dlg As New FrmPrintDialog
                ' Offered papers follow the order of codes in PaperKbn; each paper's MergeCount
                ' later decides between the one-per-sheet and the merged path in Output.
                dlg.AddPaper(paperList.ToArray)
                dlg.ShowFileButton = False
                dlg.ShowPreviewButton = isPreview
                ' The dialog gets the Hed row count, and Output treats the PrintStartIndex and
                ' PrintEndIndex it returns as zero-based Hed row indexes passed straight to
                ' Hed(i).
                dlg.PrintDataCount = _dsPrintData.Hed.Rows.Count
                dlg.CurrentPrintDataIndex = Me._iCurrentPrintDataIndex
                ' Output runs while the dialog is still open and closes it only by setting its
                ' DialogResult to OK after a finished output.
                AddHandler dlg.OutputClick, AddressOf Output
                ' Any result other than Cancel, including the OK set by Output, returns True.
                If dlg.ShowDialog(True, Me._isTestPrint, String.Empty) = DialogResult.Cancel Then
                    Return False
                End If
            End Using
            Return True
        End Function

        ''' <summary>
        ''' Handles the dialog's output request. Both paths build finished pages into a blank
        ''' RptBlank report that carries the chosen printer, then either print them as they are
        ''' built or show them all in a preview; the File kind throws NotSupportedException before
        ''' any report is made.
        ''' </summary>
        Private Sub Output(ByVal e As OutputEventArgs)
            If e.OutputKbn = OutputEventArgs.OutputType.File Then
                Throw New NotSupportedException("ハガキのファイル出力はサポートしていません。")
            End If
            ' Collect, wait for finalizers, then collect again so objects freed by finalizers are
            ' reclaimed too; this sequence repeats after each record or sheet and after each
            ' cleanup to keep memory low while many report documents are created and disposed.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            ' The paper code chosen in the dialog decides the path: MergeCount 1 gives one record
            ' per sheet side, and any other value puts several records on each sheet.
            If LibCommon.Report.ReportPaperType.Find(e.PrinterSettings.ReportPaperCd).MergeCount = 1 Then
                ' 一枚で印刷
                Dim rpt As LibReport.RptBlank = New LibReport.RptBlank()
                Me.SetReportSetting(rpt, e.PrinterSettings)
                rpt.Document.Name = My.Application.Info.Title
                rpt.Run()
                Try
                    ' Overlay pages cached for the whole call: each is built once, from the first
                    ' record that needs it, then reused for every later record and disposed in the
                    ' Finally below.
                    Dim imagePaper As DataDynamics.ActiveReports.Document.Page = Nothing
                    Dim imageNaiyo As DataDynamics.ActiveReports.Document.Page = Nothing
                    Try
                        rpt.Document.Pages.Clear()
                        ' The range is inclusive: with PrintStartIndex 2 and PrintEndIndex 4 the
                        ' loop handles rows 2, 3 and 4, and a test print handles only row 2.
                        Dim i As Integer = e.PrinterSettings.PrintStartIndex
                        Do While i <= e.PrinterSettings.PrintEndIndex
                            If Me._isTestPrint Then
                                If i > e.PrinterSettings.PrintStartIndex Then Exit Do
                            End If
                            ' PrintKind Naiyo skips this block and Atena skips the Naiyo block
                            ' below, so any other kind emits both, the Atena page first and then
                            ' the Naiyo page for each record.
                            If e.PrinterSettings.PrintKind <> CsPrinterSettings.PrintKindType.Naiyo Then
                                ' 宛名面の印刷をする
                                Dim rptAtena As LibReport.HagakiReportBase = _
                                    CreateReportInstance(Me._layout.RptNmAtena, _
                                                         Me._layout, _
                                                         Me._dsPrintData, _
                                                         i)
                                Try
                                    ' Only the paper and offset margins are applied here; the
                                    ' printer itself is set on rpt, which is the document that
                                    ' gets printed.
                                    Me.SetReportPaper(rptAtena, e.PrinterSettings)
                                    rptAtena.Run()
                                    ' A report with no ImageReportName needs no overlay, so its
                                    ' first page is copied as it is; Exit Try skips the overlay
                                    ' steps, and the Finally still disposes rptAtena.
                                    If String.IsNullOrEmpty(rptAtena.ImageReportName) Then
                                        rpt.Document.Pages.Add(CType(rptAtena.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page))
                                        Exit Try
                                    End If
                                    If imagePaper Is Nothing Then
                                        ' The image report is created with the same layout and
                                        ' record as rptAtena, but with the type name that rptAtena
                                        ' gives in ImageReportName.
                                        Dim rptImage As LibReport.HagakiReportBase = _
                                            CreateReportInstance(rptAtena.ImageReportName, _
                                                                 Me._layout, _
                                                                 Me._dsPrintData, _
                                                                 i)
                                        Try
                                            Me.SetReportPaper(rptImage, e.PrinterSettings)
                                            rptImage.Run()
                                            ' Only the first page is kept, taken through Clone
                                            ' before the Finally below disposes the image report's
                                            ' document.
                                            imagePaper = CType(rptImage.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page)
                                        Finally
                                            rptImage.Document.Pages.Dispose()
                                            rptImage.Document.Dispose()
                                            rptImage.Dispose()
                                            rptImage = Nothing
                                        End Try
                                    End If
                                    ' The Atena page is added first and the cached image is
                                    ' overlaid onto that newly added last page, so each record's
                                    ' sheet carries both.
                                    rpt.Document.Pages.Add(CType(rptAtena.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page))
                                    rpt.Document.Pages(rpt.Document.Pages.Count - 1).Overlay(imagePaper)
                                Finally
                                    rptAtena.Document.Pages.Dispose()
                                    rptAtena.Document.Dispose()
                                    rptAtena.Dispose()
                                    rptAtena = Nothing
                                End Try
                            End If
                            If e.PrinterSettings.PrintKind <> CsPrinterSettings.PrintKindType.Atena Then
                                ' 內容面の印刷をする
                                If imageNaiyo Is Nothing Then
                                    ' The Naiyo report runs only once, for the first record in the
                                    ' range, and its first page is reused for every later record
                                    ' in this call.
                                    Dim rptNaiyo As LibReport.HagakiReportBase = _
                                        CreateReportInstance(Me._layout.RptNmNaiyo, _
                                                             Me._layout, _
                                                             Me._dsPrintData, _
                                                             i)
                                    Try
                                        Me.SetReportPaper(rptNaiyo, e.PrinterSettings)
                                        rptNaiyo.Run()
                                        imageNaiyo = CType(rptNaiyo.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page)
                                    Finally
                                        rptNaiyo.Document.Pages.Dispose()
                                        rptNaiyo.Document.Dispose()
                                        rptNaiyo.Dispose()
                                        rptNaiyo = Nothing
                                    End Try
                                End If
                                ' Each record gets its own Clone of the cached page, since the
                                ' cached page itself is disposed in the Finally below.
                                rpt.Document.Pages.Add(CType(imageNaiyo.Clone, DataDynamics.ActiveReports.Document.Page))
                            End If
                            i += 1
                            ' 印刷指定ならプリンタに送る
                            If e.OutputKbn = OutputEventArgs.OutputType.Print Then
                                ' In Print mode the pages collected for one record are sent as
                                ' soon as that record is done and then cleared, so each record is
                                ' printed separately and the document never holds more than one
                                ' record's pages.
                                If Not rpt.Document.Print(False, True, False) Then
                                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPrint)
                                    ' On a failed print the method returns after the message
                                    ' without setting DialogResult, so the dialog stays open; the
                                    ' Finally blocks still dispose the cached pages and rpt.
                                    Return
                                End If
                                ' 後処理を行う
                                rpt.Document.Pages.Clear()
                            End If
                            GC.Collect()
                            GC.WaitForPendingFinalizers()
                            GC.Collect()
                        Loop
                    Finally
                        ' Runs also on an early Return or an exception, disposing the cached pages
                        ' that record pages were overlaid with or cloned from.
                        If Not IsNothing(imagePaper) Then
                            imagePaper.Dispose()
                            imagePaper = Nothing
                        End If
                        If Not IsNothing(imageNaiyo) Then
                            imageNaiyo.Dispose()
                            imageNaiyo = Nothing
                        End If
                        GC.Collect()
                        GC.WaitForPendingFinalizers()
                        GC.Collect()
                    End Try
                    ' Only Preview mode skips the per-record clearing above, so the preview shows
                    ' every record's pages collected in rpt.
                    If e.OutputKbn = OutputEventArgs.OutputType.Preview Then
                        Using frmPreview As New LibReport.FrmPreview(rpt)
                            frmPreview.ShowDialog()
                        End Using
                    End If
                Finally
                    rpt.Document.Pages.Clear()
                    rpt.Document.Pages.Dispose()
                    rpt.Document.Dispose()
                    rpt.Dispose()
                    rpt = Nothing
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    GC.Collect()
                End Try
            Else
                ' 複数枚で印刷
                Dim merge As LibCommon.Report.ReportPaperType = _
                    LibCommon.Report.ReportPaperType.Find(e.PrinterSettings.ReportPaperCd)
                ' Number of records placed on one physical sheet; it also sizes the per-slot
                ' caches below.
                Dim mergeCount As Integer = merge.MergeCount
                ' Collects finished sheets, each an Atena sheet, a Naiyo sheet, or both, and is
                ' the document that is printed or previewed.
                Dim rptHiroba As LibReport.RptBlank = New LibReport.RptBlank()
                Me.SetReportSetting(rptHiroba, e.PrinterSettings)
                rptHiroba.Document.Name = My.Application.Info.Title
                rptHiroba.Run()
                Try
                    ' Two further blank reports set up like rptHiroba, whose first pages act as
                    ' canvases for the Atena and Naiyo cells of the current sheet.
                    Dim rptPaper As LibReport.RptBlank = New LibReport.RptBlank()
                    Dim rptNaiyo As LibReport.RptBlank = New LibReport.RptBlank()
                    Me.SetReportSetting(rptPaper, e.PrinterSettings)
                    Me.SetReportSetting(rptNaiyo, e.PrinterSettings)
                    rptPaper.Run()
                    rptNaiyo.Run()
                    Dim tmpPaper As DataDynamics.ActiveReports.Document.Page = rptPaper.Document.Pages(0)
                    Dim tmpNaiyo As DataDynamics.ActiveReports.Document.Page = rptNaiyo.Document.Pages(0)
                    ' One cached overlay page per slot, because each slot's report is laid out
                    ' with its own cell margins.
                    Dim imagePaper(mergeCount - 1) As DataDynamics.ActiveReports.Document.Page
                    Dim imageNaiyo(mergeCount - 1) As DataDynamics.ActiveReports.Document.Page
                    Try
                        rptHiroba.Document.Pages.Clear()
                        ' Pages added to rptHiroba from here are cached on disk by ActiveReports
                        ' rather than held in memory, which matters when a preview keeps many
                        ' sheets.
                        rptHiroba.Document.CacheToDisk = True
                        Dim i As Integer = e.PrinterSettings.PrintStartIndex
                        Do While i <= e.PrinterSettings.PrintEndIndex
                            ' A test print stops after the first sheet.
                            If Me._isTestPrint Then
                                If i > e.PrinterSettings.PrintStartIndex Then Exit Do
                            End If
                            tmpPaper.Clear()
                            tmpNaiyo.Clear()
                            ' Slot j takes record i and i advances with each slot, so with
                            ' MergeCount 4, PrintStartIndex 0 and PrintEndIndex 5, sheet one holds
                            ' rows 0 to 3 and sheet two holds rows 4 and 5 in slots 0 and 1, with
                            ' slots 2 and 3 left blank.
                            For j As Integer = 0 To mergeCount - 1
                                If e.PrinterSettings.PrintKind <> CsPrinterSettings.PrintKindType.Naiyo Then
                                    ' 宛名面の印刷をする
                                    Dim rptAtena As LibReport.HagakiReportBase = _
                                        CreateReportInstance(Me._layout.RptNmAtena, _
                                                             Me._layout, _
                                                             Me._dsPrintData, _
                                                             i)
                                    Try
                                        ' The three-argument overload sets paper, offset and the
                                        ' margins that confine this report to cell j of the sheet.
                                        Me.SetReportSetting(rptAtena, e.PrinterSettings, j)
                                        rptAtena.Run()
                                        ' Without an image report the record's page alone goes
                                        ' onto the canvas; Exit Try skips the image steps and the
                                        ' Finally still disposes rptAtena.
                                        If String.IsNullOrEmpty(rptAtena.ImageReportName) Then
                                            tmpPaper.Overlay(CType(rptAtena.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page))
                                            Exit Try
                                        End If
                                        ' The image for slot j is built once, from the first
                                        ' record placed in that slot, and reused for that slot on
                                        ' every later sheet.
                                        If imagePaper(j) Is Nothing Then
                                            Dim rptImage As LibReport.HagakiReportBase = _
                                                CreateReportInstance(rptAtena.ImageReportName, _
                                                                     Me._layout, _
                                                                     Me._dsPrintData, _
                                                                     i)
                                            Try
                                                Me.SetReportSetting(rptImage, e.PrinterSettings, j)
                                                rptImage.Run()
                                                imagePaper(j) = CType(rptImage.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page)
                                            Finally
                                                rptImage.Document.Pages.Dispose()
                                                rptImage.Document.Dispose()
                                                rptImage.Dispose()
                                                rptImage = Nothing
                                            End Try
                                        End If
                                        ' The record's page is overlaid before the slot image, so
                                        ' the image is drawn on top of it; the cached image itself
                                        ' is overlaid without cloning and is disposed only in the
                                        ' Finally below.
                                        tmpPaper.Overlay(CType(rptAtena.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page))

                                        Dim currentProc As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()
                                        tmpPaper.Overlay(imagePaper(j))

                                    Finally
                                        rptAtena.Document.Pages.Dispose()
                                        rptAtena.Document.Dispose()
                                        rptAtena.Dispose()
                                        rptAtena = Nothing
                                    End Try
                                End If
                                If e.PrinterSettings.PrintKind <> CsPrinterSettings.PrintKindType.Atena Then
                                    ' 內容面の印刷をする
                                    If imageNaiyo(j) Is Nothing Then
                                        ' The Naiyo report for slot j runs only once, for the
                                        ' first record in that slot, and its page fills the same
                                        ' cell on every Naiyo sheet.
                                        Dim rptNaiyo2 As LibReport.HagakiReportBase = _
                                            CreateReportInstance(Me._layout.RptNmNaiyo, _
                                                                 Me._layout, _
                                                                 Me._dsPrintData, _
                                                                 i)
                                        Try
                                            Me.SetReportSetting(rptNaiyo2, e.PrinterSettings, j)
                                            rptNaiyo2.Run()
                                            imageNaiyo(j) = CType(rptNaiyo2.Document.Pages(0).Clone, DataDynamics.ActiveReports.Document.Page)
                                        Finally
                                            rptNaiyo2.Document.Pages.Dispose()
                                            rptNaiyo2.Document.Dispose()
                                            rptNaiyo2.Dispose()
                                            rptNaiyo2 = Nothing
                                        End Try
                                    End If
                                    tmpNaiyo.Overlay(imageNaiyo(j))
                                End If
                                i += 1
                                ' The range can end mid-sheet; leaving the For here keeps the
                                ' remaining slots blank, and because i already advanced per slot
                                ' the Do loop needs no increment of its own.
                                If i > e.PrinterSettings.PrintEndIndex Then Exit For
                            Next
                            ' The sheet's canvases are cloned into rptHiroba, Atena sheet before
                            ' Naiyo sheet, under the same PrintKind rule as the one-per-sheet
                            ' path.
                            If e.PrinterSettings.PrintKind <> CsPrinterSettings.PrintKindType.Naiyo Then
                                rptHiroba.Document.Pages.Add(CType(tmpPaper.Clone, DataDynamics.ActiveReports.Document.Page))
                            End If
                            If e.PrinterSettings.PrintKind <> CsPrinterSettings.PrintKindType.Atena Then
                                rptHiroba.Document.Pages.Add(CType(tmpNaiyo.Clone, DataDynamics.ActiveReports.Document.Page))
                            End If
                            ' 印刷指定ならプリンタに送る
                            If e.OutputKbn = OutputEventArgs.OutputType.Print Then
                                ' In Print mode each finished sheet is sent and then cleared, so a
                                ' sheet is a single print; on failure the method returns without
                                ' closing the dialog, and the Finally blocks still clean up.
                                If Not rptHiroba.Document.Print(False, True, False) Then
                                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPrint)
                                    Return
                                End If
                                ' 後処理を行う
                                rptHiroba.Document.Pages.Clear()
                            End If
                            GC.Collect()
                            GC.WaitForPendingFinalizers()
                            GC.Collect()
                        Loop
                    Finally
                        ' Slots that no sheet ever filled, such as when the range ends before
                        ' reaching them, hold Nothing and are skipped.
                        For j As Integer = 0 To mergeCount - 1
                            If Not IsNothing(imagePaper(j)) Then imagePaper(j).Dispose()
                            If Not IsNothing(imageNaiyo(j)) Then imageNaiyo(j).Dispose()
                        Next
                        imagePaper = Nothing
                        imageNaiyo = Nothing
                        ' The cached slot images, the canvases and their blank reports are freed
                        ' here; rptHiroba lives on for the preview.
                        tmpPaper.Dispose()
                        tmpPaper = Nothing
                        tmpNaiyo.Dispose()
                        tmpNaiyo = Nothing
                        rptPaper.Document.Pages.Dispose()
                        rptPaper.Document.Dispose()
                        rptPaper.Dispose()
                        rptPaper = Nothing
                        rptNaiyo.Document.Pages.Dispose()
                        rptNaiyo.Document.Dispose()
                        rptNaiyo.Dispose()
                        rptNaiyo = Nothing
                        GC.Collect()
                        GC.WaitForPendingFinalizers()
                        GC.Collect()
                    End Try
                    ' In Preview mode no sheet was cleared, so the preview shows every sheet of
                    ' the range.
                    If e.OutputKbn = OutputEventArgs.OutputType.Preview Then
                        ' プレビュー表示
                        Using frmPreview As New LibReport.FrmPreview(rptHiroba)
                            frmPreview.ShowDialog()
                        End Using
                    End If
                Finally
                    ' Runs after the preview closes, and also when an exception or a failed print
                    ' left the method early.
                    rptHiroba.Document.Pages.Dispose()
                    rptHiroba.Document.Dispose()
                    rptHiroba.Dispose()
                    rptHiroba = Nothing
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    GC.Collect()
                End Try
            End If
            ' Setting DialogResult on the open modal dialog closes it, so Print's ShowDialog
            ' returns a result other than Cancel; only a completed output reaches here.
            e.PrintDialog.DialogResult = DialogResult.OK
            Return
        End Sub

        ''' <summary>
        ''' Looks for the report type first in the assembly that holds RptBlank, using its simple
        ''' name plus ".dll", and only when that gives Nothing in CustomLibraryNm, so a name defined
        ''' in both resolves to the common one. Returns Nothing when neither has it or
        ''' CustomLibraryNm is not set.
        ''' </summary>
        Private Function CreateReportInstance(ByVal rptNm As String, _
                                              ByVal layout As LibCommon.HagakiDesign.LayoutItem, _
                                              ByVal dsPrintData As LibCommon.Report.DsReport, _
                                              ByVal iDataIndex As Integer) As LibReport.HagakiReportBase
            Dim rpt As LibReport.HagakiReportBase = Nothing
            rpt = CreateReportInstance(GetType(LibReport.RptBlank).Assembly.GetName().Name & ".dll", _
                                       rptNm, _
                                       layout, _
                                       dsPrintData, _
                                       iDataIndex)
            If rpt Is Nothing AndAlso Not String.IsNullOrEmpty(_sCustomLibraryNm) Then
                rpt = CreateReportInstance(_sCustomLibraryNm, _
                                           rptNm, _
                                           layout, _
                                           dsPrintData, _
                                           iDataIndex)
            End If
            Return rpt
        End Function

        ''' <summary>
        ''' Loads sAsblNm from the application's startup folder and creates rptNm from it through
        ''' its parameterless constructor; a missing file makes Assembly.LoadFrom throw, while a
        ''' missing type returns Nothing.
        ''' </summary>
        Private Function CreateReportInstance(ByVal sAsblNm As String, _
                                              ByVal rptNm As String, _
                                              ByVal layout As LibCommon.HagakiDesign.LayoutItem, _
                                              ByVal dsPrintData As LibCommon.Report.DsReport, _
                                              ByVal iDataIndex As Integer) As LibReport.HagakiReportBase
            Dim asbl As System.Reflection.Assembly
            Dim sPath As String = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, sAsblNm)
            asbl = System.Reflection.Assembly.LoadFrom(sPath)
            Dim rptType As Type = Nothing
            ' The type is looked up as the assembly's simple name, a dot, and rptNm, so report
            ' classes must sit in a namespace named after their assembly.
            rptType = asbl.GetType(asbl.GetName().Name & "." & rptNm)
            If rptType IsNot Nothing Then
                Dim obj As Object = rptType.InvokeMember(Nothing, System.Reflection.BindingFlags.CreateInstance, Nothing, Nothing, Nothing)
                ' A type that does not derive from HagakiReportBase makes this conversion throw
                ' InvalidCastException.
                Dim rpt As LibReport.HagakiReportBase = CType(obj, LibReport.HagakiReportBase)
                rpt.ReportData = dsPrintData
                ' iDataIndex is a zero-based row index into Hed; the report receives the whole
                ' data set plus that row's KeyNo.
                rpt.HedKeyNo = dsPrintData.Hed(iDataIndex).KeyNo
                rpt.ReportSetting = _rptSetting
                rpt.IsHikaePrint = _isHikaePrint
                rpt.LayoutAtena = layout
                Me.SetVerticalPrinter(rpt, layout)
                Return rpt
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Picks the paper size from the layout direction: the Tsujo kinds use A6, the Acchaku
        ''' kinds A5, and any other direction leaves it unchanged. Output later calls SetReportPaper,
        ''' which overwrites PaperKind with the dialog's paper.
        ''' </summary>
        Private Sub SetVerticalPrinter(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, _
                                      ByVal layout As LibCommon.HagakiDesign.LayoutItem)
            rpt.Document.Printer.PrinterName = ""
            Select Case layout.DirectionKbn
                Case LibCommon.Constant.DirectionType.TsujoTate, _
                    LibCommon.Constant.DirectionType.TsujoYoko
                    rpt.PageSettings.PaperKind = Drawing.Printing.PaperKind.A6
                Case LibCommon.Constant.DirectionType.AcchakuTate, _
                    LibCommon.Constant.DirectionType.AcchakuYoko
                    rpt.PageSettings.PaperKind = Drawing.Printing.PaperKind.A5
            End Select
        End Sub

        ''' <summary>
        ''' Lays out a report as one cell of a merged sheet: the paper type's MergeCount and
        ''' MergeColCnt give the grid, and iMergeIdx gives the cell. Reports whose type name equals
        ''' the layout's RptNmNaiyo fill columns from the right, all others from the left, with rows
        ''' top to bottom in both. Unlike the two-argument base method it sets no printer.
        ''' </summary>
        Private Overloads Sub SetReportSetting(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, _
                                               ByVal printerSetting As CsPrinterSettings, _
                                               ByVal iMergeIdx As Integer)
            Dim merge As LibCommon.Report.ReportPaperType = _
                LibCommon.Report.ReportPaperType.Find(printerSetting.ReportPaperCd)
            If _layout.RptNmNaiyo = rpt.GetType.Name Then
                Me.SetReportSetting_RightToLeft(rpt, printerSetting, merge.MergeCount, merge.MergeColCnt, iMergeIdx)
            Else
                Me.SetReportSetting_LeftToRight(rpt, printerSetting, merge.MergeCount, merge.MergeColCnt, iMergeIdx)
            End If
        End Sub

        Private Sub SetReportSetting_TopToBottom(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, _
                                                 ByVal printerSetting As CsPrinterSettings, _
                                                 ByVal iMergeTotal As Integer, _
                                                 ByVal iRowCnt As Integer, _
                                                 ByVal iMergeIdx As Integer)

            Me.SetReportPaper(rpt, printerSetting)
            Dim iColCnt As Integer = CInt(iMergeTotal / iRowCnt)
            Dim fHeight As Single
            Dim fWidth As Single
            If printerSetting.DefaultPageSettings.Landscape Then
                fHeight = rpt.PageSettings.PaperWidth / iRowCnt
                fWidth = rpt.PageSettings.PaperHeight / iColCnt
            Else
                fHeight = rpt.PageSettings.PaperHeight / iRowCnt
                fWidth = rpt.PageSettings.PaperWidth / iColCnt
            End If

            ' 行の計算
            If iRowCnt > 1 Then
                Dim idx As Integer = iMergeIdx Mod iRowCnt
                rpt.PageSettings.Margins.Top += fHeight * idx
                rpt.PageSettings.Margins.Bottom += fHeight * (iRowCnt - (idx + 1))
            End If
            ' 列の計算
            If iColCnt > 1 Then
                Dim idx As Integer = CInt(Math.Floor(CDbl(iMergeIdx / iRowCnt)))
                rpt.PageSettings.Margins.Left += fWidth * idx
                rpt.PageSettings.Margins.Right += fWidth * (iColCnt - (idx + 1))
            End If
        End Sub

        ''' <summary>
        ''' Cell iMergeIdx sits at row floor(iMergeIdx / iColCnt) and column iMergeIdx mod iColCnt.
        ''' With MergeCount 4, MergeColCnt 2 and a portrait paper of 8.27 by 11.69 inches, cells are
        ''' 4.135 wide and 5.845 high, so index 3 gets Top and Left raised by those amounts and
        ''' Bottom and Right unchanged, placing it bottom right.
        ''' </summary>
        Private Sub SetReportSetting_LeftToRight(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, _
                                                 ByVal printerSetting As CsPrinterSettings, _
                                                 ByVal iMergeTotal As Integer, _
                                                 ByVal iColCnt As Integer, _
                                                 ByVal iMergeIdx As Integer)

            Me.SetReportPaper(rpt, printerSetting)
            ' Same rounding rule as in SetReportSetting_TopToBottom; MergeColCnt must be at least
            ' 1.
            Dim iRowCnt As Integer = CInt(iMergeTotal / iColCnt)
            Dim fHeight As Single
            Dim fWidth As Single
            ' PaperWidth and PaperHeight are copied from the printer's PaperSize, which does not
            ' change with Landscape, so on a landscape page the width is divided among rows and
            ' the height among columns.
            If printerSetting.DefaultPageSettings.Landscape Then
                fHeight = rpt.PageSettings.PaperWidth / iRowCnt
                fWidth = rpt.PageSettings.PaperHeight / iColCnt
            Else
                fHeight = rpt.PageSettings.PaperHeight / iRowCnt
                fWidth = rpt.PageSettings.PaperWidth / iColCnt
            End If

            ' 行の計算
            If iRowCnt > 1 Then
                Dim idx As Integer = CInt(Math.Floor(CDbl(iMergeIdx / iColCnt)))
                ' Added to the margins SetReportPaper has just set, so the printer offset is kept
                ' inside each cell.
                rpt.PageSettings.Margins.Top += fHeight * idx
                rpt.PageSettings.Margins.Bottom += fHeight * (iRowCnt - (idx + 1))
            End If
            ' 列の計算
            If iColCnt > 1 Then
                Dim idx As Integer = iMergeIdx Mod iColCnt
                rpt.PageSettings.Margins.Left += fWidth * idx
                rpt.PageSettings.Margins.Right += fWidth * (iColCnt - (idx + 1))
            End If
        End Sub

        ''' <summary>
        ''' Same grid as SetReportSetting_LeftToRight, but columns are counted from the right edge:
        ''' with MergeColCnt 2, index 0 lands in the right column and index 1 in the left, while
        ''' rows still go top to bottom.
        ''' </summary>
        Private Sub SetReportSetting_RightToLeft(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, _
                                                 ByVal printerSetting As CsPrinterSettings, _
                                                 ByVal iMergeTotal As Integer, _
                                                 ByVal iColCnt As Integer, _
                                                 ByVal iMergeIdx As Integer)

            Me.SetReportPaper(rpt, printerSetting)
            ' CInt rounds a tie to the nearest even integer, so MergeCount 6 with MergeColCnt 4
            ' gives 1.5 and 2 rows, and MergeCount 5 with 2 columns gives 2.5 and 2 rows.
            Dim iRowCnt As Integer = CInt(iMergeTotal / iColCnt)
            Dim fHeight As Single
            Dim fWidth As Single
            If printerSetting.DefaultPageSettings.Landscape Then
                fHeight = rpt.PageSettings.PaperWidth / iRowCnt
                fWidth = rpt.PageSettings.PaperHeight / iColCnt
            Else
                fHeight = rpt.PageSettings.PaperHeight / iRowCnt
                fWidth = rpt.PageSettings.PaperWidth / iColCnt
            End If

            ' 行の計算
            If iRowCnt > 1 Then
                Dim idx As Integer = CInt(Math.Floor(CDbl(iMergeIdx / iColCnt)))
                rpt.PageSettings.Margins.Top += fHeight * idx
                rpt.PageSettings.Margins.Bottom += fHeight * (iRowCnt - (idx + 1))
            End If
            ' 列の計算
            If iColCnt > 1 Then
                ' With iColCnt 3, iMergeIdx 4 gives column 3 - 1 - 1 = 1, the middle, and
                ' iMergeIdx 3 gives column 2, the rightmost.
                Dim idx As Integer = iColCnt - (iMergeIdx Mod iColCnt) - 1
                rpt.PageSettings.Margins.Left += fWidth * idx
                rpt.PageSettings.Margins.Right += fWidth * (iColCnt - (idx + 1))
            End If
        End Sub
    End Class
End Namespace
