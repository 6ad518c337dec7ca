' A modal print dialog where the user picks the printer, paper, copies, margins, data range and,
' for postcards, which side to print; the choices are handed to the caller through OutputClick.
' The caller adds papers with AddPaper, sets PrintDataCount and CurrentPrintDataIndex, then calls
' ShowDialog(isHagaki, isTestPrint, label). Load restores the saved settings from XML, fills the
' lists, and pushes the settings into the controls. On Print, Preview or File, the controls are
' copied back into the one shared _PrinterSettings object, saved to XML, and raised with a
' reference to this form.
Option Explicit On

Imports System
Imports System.IO
Imports System.IO.Path
Imports System.Drawing.Printing
Imports System.Xml
Imports System.Xml.Serialization
Imports LibCommon.Report
Imports LibCommon


Namespace Report
Public Class FrmPrintDialog : Inherits LibControl.CsForm

    Public Event OutputClick(ByVal e As OutputEventArgs)

    ''' <summary>
    ''' The {0} placeholder is filled with "Hagaki" or an empty string, so postcard and ordinary
    ''' settings are kept in two separate files in the parent folder of the per-user application
    ''' data path.
    ''' </summary>
    Public Shared XMLPATH As String = Path.Combine(GetDirectoryName(Application.UserAppDataPath), "Printer{0}.xml")

    Private _lstRptPaperInfo As List(Of ReportPaperType)
    Private _PrintDataCount As Integer
    Private _CurrentPrintDataIndex As Integer
    Private _isHagaki As Boolean
    Private _isTestPrint As Boolean
    Private _sDispPrintPoint As String

    Private _PrinterSettings As New CsPrinterSettings

#Region "プロパティ"

    '印刷ボタンを表示するか
    Public Property ShowPrintButton() As Boolean
        Get
            Return cmdPrn.Visible
        End Get
        Set(ByVal value As Boolean)
            cmdPrn.Visible = value
        End Set
    End Property
    '印刷プレビュ表示ボタンを表示するか
    Public Property ShowPreviewButton() As Boolean
        Get
            Return cmdPreview.Visible
        End Get
        Set(ByVal value As Boolean)
            cmdPreview.Visible = value
        End Set
    End Property
    'ファイル出力ボタンを表示するか
    Public Property ShowFileButton() As Boolean
        Get
            Return cmdFile.Visible
        End Get
        Set(ByVal value As Boolean)
            cmdFile.Visible = value
        End Set
    End Property
    'データ件数
    Public Property PrintDataCount() As Integer
        Get
            Return _PrintDataCount
        End Get
        Set(ByVal value As Integer)
            _PrintDataCount = value
            nudPrnDataRange_Start.Minimum = 1
            ' The spinners are 1-based record numbers from 1 to the count;
            ' SetControlToPrinterSetting converts them to 0-based indexes.
            nudPrnDataRange_Start.Maximum = _PrintDataCount
            nudPrnDataRange_End.Minimum = 1
            nudPrnDataRange_End.Maximum = _PrintDataCount
        End Set
    End Property
    '現在のデータindex
    Public Property CurrentPrintDataIndex() As Integer
        Get
            Return _CurrentPrintDataIndex
        End Get
        Set(ByVal value As Integer)
            _CurrentPrintDataIndex = value
            ' A value of -1 means there is no current record, so the "current record" choice is
            ' disabled.
            rdoPrnDataRange_Current.Enabled = (_CurrentPrintDataIndex <> -1)
        End Set
    End Property
#End Region

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' Must be called before ShowDialog, because Initialize binds the list to the paper combo
    ''' during Load.
    ''' </summary>
    Public Sub AddPaper(ByVal rptPaper As ReportPaperType)
        If _lstRptPaperInfo Is Nothing Then
            _lstRptPaperInfo = New List(Of ReportPaperType)
        End If

        _lstRptPaperInfo.Add(rptPaper)
    End Sub

    Public Sub AddPaper(ByVal rptPapers As ReportPaperType())
        If _lstRptPaperInfo Is Nothing Then
            _lstRptPaperInfo = New List(Of ReportPaperType)
        End If
        _lstRptPaperInfo.AddRange(rptPapers)

    End Sub

    ''' <summary>
    ''' The flags are stored before the base ShowDialog runs because Load fires inside it, and both
    ''' the choice of settings file and the control defaults read them.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal isHagaki As Boolean, ByVal isTestPrint As Boolean, ByVal sDispPrintPoint As String) As DialogResult
        _isHagaki = isHagaki
        _isTestPrint = isTestPrint
        _sDispPrintPoint = sDispPrintPoint
        Return MyBase.ShowDialog()
    End Function

#Region "イベント処理"
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Initialize()
        SetDefaultValue()
    End Sub

    Private Sub cmdOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrn.Click, cmdPreview.Click, cmdFile.Click
        Dim rptFormatSettings As ReportPaperType = cboReportPaper.SelectedItem
        ' GetPaperSize searches the paper sizes of the selected printer, so Nothing means that
        ' printer has no matching paper; the dialog stays open so another printer can be chosen.
        If GetPaperSize(rptFormatSettings) Is Nothing Then
            LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrNotSupportedPaperSize)
            cboPrinterNm.Focus()
            Exit Sub
        End If

        SetControlToPrinterSetting()
        ' The settings are saved before the event is raised, so they persist whatever the handler
        ' does; the dialog is not closed here.
        SerializePrinterSetting()

        Dim outputArgs As New OutputEventArgs
        If sender.Equals(cmdPrn) Then
            outputArgs.OutputKbn = OutputEventArgs.OutputType.Print
        ElseIf sender.Equals(cmdPreview) Then
            outputArgs.OutputKbn = OutputEventArgs.OutputType.Preview
        ElseIf sender.Equals(cmdFile) Then
            outputArgs.OutputKbn = OutputEventArgs.OutputType.File
        End If
        outputArgs.PrinterSettings = _PrinterSettings
        outputArgs.PrintDialog = Me
        RaiseEvent OutputClick(outputArgs)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Setting DialogResult on a modal form closes it and returns Cancel from ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub rdoPrnRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPrnDataRange_Range.CheckedChanged, rdoPrnDataRange_All.CheckedChanged
        ' The Current radio is not in the Handles list, but checking it unchecks Range or All and
        ' so still raises this event.
        nudPrnDataRange_Start.Enabled = rdoPrnDataRange_Range.Checked
        nudPrnDataRange_End.Enabled = rdoPrnDataRange_Range.Checked
    End Sub

    Private Sub cmdPrinterSettei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinterSettei.Click
        ' Controls are copied first so the property sheet opens for the printer and options
        ' currently shown.
        SetControlToPrinterSetting()
        Tool.Printer.ShowPrinterProperty(Me.Handle, _PrinterSettings)
    End Sub

    Private Sub cboPrinterNm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrinterNm.SelectedValueChanged
        'プリンタ設定を反映する
        SetControlToPrinterSetting()
    End Sub
#End Region

#Region "内部関数"
    Private Sub Initialize()
        ' Runs first so the restored settings exist before SetDefaultValue copies them into the
        ' controls; with no file, the defaults of a new CsPrinterSettings remain.
        DeserializePrinterSetting()

        'プリンタ名
        cboPrinterNm.Items.AddRange(GetPrinterNmList())

        With cboReportPaper
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "cd"
            .DisplayMember = "name"
            ' If AddPaper was never called, the list is Nothing and the combo stays empty.
            .DataSource = _lstRptPaperInfo
            ' Nothing is selected here so SetDefaultValue can choose the saved paper.
            .SelectedIndex = -1
        End With
    End Sub

    Private Sub SetDefaultValue()
        lblPrintPoint.Text = _sDispPrintPoint
        ' The handler is detached so that restoring the saved printer does not run
        ' SetControlToPrinterSetting while the other controls still hold their initial values,
        ' which would overwrite the loaded settings. A saved printer that is not installed leaves
        ' no printer selected.
        RemoveHandler cboPrinterNm.SelectedValueChanged, AddressOf cboPrinterNm_SelectedValueChanged
        cboPrinterNm.SelectedItem = _PrinterSettings.PrinterName
        AddHandler cboPrinterNm.SelectedValueChanged, AddressOf cboPrinterNm_SelectedValueChanged
        ' In both branches All is checked; a postcard test print also locks the range group so the
        ' range cannot be changed.
        If _isHagaki AndAlso _isTestPrint Then
            grpPrnRange.Enabled = False
            rdoPrnDataRange_All.Checked = True
        Else
            rdoPrnDataRange_All.Checked = True
        End If

        ' With the range and kind groups disabled, SetControlToPrinterSetting keeps PrintKind at
        ' None for non-postcard output.
        If Not _isHagaki Then
            grpPrnRange.Enabled = False
            grpPrnKind.Enabled = False
        Else
            Select Case _PrinterSettings.PrintKind
                Case CsPrinterSettings.PrintKindType.None
                    ' A saved kind of None, or a saved Both when the Both radio is disabled, falls
                    ' back to Both if possible and otherwise to Atena.
                    If _isHagaki Then
                        If rdoPrnKind_Both.Enabled Then
                            rdoPrnKind_Both.Checked = True
                        Else
                            rdoPrnKind_Atena.Checked = True
                        End If
                    End If
                Case CsPrinterSettings.PrintKindType.Atena
                    rdoPrnKind_Atena.Checked = True
                Case CsPrinterSettings.PrintKindType.Naiyo
                    rdoPrnKind_Naiyo.Checked = True
                Case CsPrinterSettings.PrintKindType.Both
                    If rdoPrnKind_Both.Enabled Then
                        rdoPrnKind_Both.Checked = True
                    Else
                        rdoPrnKind_Atena.Checked = True
                    End If
            End Select
        End If

        '用紙
        cboReportPaper.SelectedValue = _PrinterSettings.ReportPaperCd
        ' If the saved code is not in the bound list, the first paper is used.
        If cboReportPaper.SelectedIndex = -1 Then
            cboReportPaper.SelectedIndex = 0
        End If
        nudMarginLeft.Value = _PrinterSettings.OffsetMargin.X
        nudMarginTop.Value = _PrinterSettings.OffsetMargin.Y

        ' Copies always start at 1 rather than the saved value.
        nudCopy.Value = 1

    End Sub

    Private Sub SetControlToPrinterSetting()
        If _PrinterSettings.PrinterName <> CType(cboPrinterNm.SelectedItem, String) Then
            _PrinterSettings.PrinterName = CType(cboPrinterNm.SelectedItem, String)
        End If
        _PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages
        _PrinterSettings.Copies = Convert.ToInt16(nudCopy.Value)


        ' When no paper is selected, the paper code, size and orientation keep their previous
        ' values.
        Dim rptFormatSettings As ReportPaperType = cboReportPaper.SelectedItem
        If rptFormatSettings IsNot Nothing Then
            _PrinterSettings.ReportPaperCd = rptFormatSettings.Cd
            _PrinterSettings.DefaultPageSettings.PaperSize = GetPaperSize(rptFormatSettings)
            _PrinterSettings.DefaultPageSettings.Landscape = rptFormatSettings.Landscape
        End If
        ' Only Both prints on both sides; the other postcard kinds print one side. Outside postcard
        ' mode Duplex stays as loaded.
        If rdoPrnKind_Both.Checked Then
            _PrinterSettings.Duplex = Duplex.Vertical
        ElseIf _isHagaki Then
            _PrinterSettings.Duplex = Duplex.Simplex
        End If

        '印刷範囲
        _PrinterSettings.PrintStartIndex = -1
        _PrinterSettings.PrintEndIndex = -1
        ' Indexes are 0-based and inclusive. With 10 records, All gives 0 to 9; Current with index
        ' 4 gives 4 to 4; Range with 3 to 5 gives 2 to 4. If no radio is checked, both stay -1.
        If rdoPrnDataRange_All.Checked Then
            _PrinterSettings.PrintStartIndex = 0
            _PrinterSettings.PrintEndIndex = _PrintDataCount - 1
        ElseIf rdoPrnDataRange_Current.Checked Then
            _PrinterSettings.PrintStartIndex = _CurrentPrintDataIndex
            _PrinterSettings.PrintEndIndex = _CurrentPrintDataIndex
        ElseIf rdoPrnDataRange_Range.Checked Then
            _PrinterSettings.PrintStartIndex = Convert.ToInt32(nudPrnDataRange_Start.Value) - 1
            _PrinterSettings.PrintEndIndex = Convert.ToInt32(nudPrnDataRange_End.Value) - 1
        End If

        '印刷種別
        _PrinterSettings.PrintKind = CsPrinterSettings.PrintKindType.None
        ' The kind is set only while the group is enabled, so outside postcard mode it is always
        ' None.
        If grpPrnKind.Enabled Then
            If rdoPrnKind_Atena.Checked Then
                _PrinterSettings.PrintKind = CsPrinterSettings.PrintKindType.Atena
            ElseIf rdoPrnKind_Naiyo.Checked Then
                _PrinterSettings.PrintKind = CsPrinterSettings.PrintKindType.Naiyo
            ElseIf rdoPrnKind_Both.Checked Then
                _PrinterSettings.PrintKind = CsPrinterSettings.PrintKindType.Both
            End If
        End If

        _PrinterSettings.OffsetMargin = New Point(Convert.ToInt32(nudMarginLeft.Value), Convert.ToInt32(nudMarginTop.Value))
    End Sub

    Private Sub SetPrinterSettingToControl()
        cboPrinterNm.SelectedItem = _PrinterSettings.PrinterName
        nudCopy.Value = _PrinterSettings.Copies
    End Sub

    Private Function GetPrinterNmList() As String()
        Dim retValue As New List(Of String)
        Dim sPrinterNm As String
        ' Lists the names of the printers installed on this machine, in the order Windows reports
        ' them.
        For Each sPrinterNm In PrinterSettings.InstalledPrinters
            retValue.Add(sPrinterNm)
        Next
        Return retValue.ToArray
    End Function

    Private Function GetPaperSize(ByVal reportPaper As ReportPaperType) As System.Drawing.Printing.PaperSize
        If reportPaper Is Nothing Then
            Return Nothing
        End If
        Dim retValue As System.Drawing.Printing.PaperSize = Nothing
        ' Custom papers are matched by exact width and height against the printer's sizes, and
        ' standard papers by PaperKind. The first match wins, and Nothing is returned when the
        ' printer offers none.
        If reportPaper.PaperKind = PaperKind.Custom Then
            ' PaperSizes reflects the current PrinterName, which is why callers sync the printer
            ' combo into the settings first.
            For Each p As PaperSize In _PrinterSettings.PaperSizes
                If p.Width = reportPaper.PaperSize.Width Then
                    If p.Height = reportPaper.PaperSize.Height Then
                        retValue = p
                        Exit For
                    End If
                End If
            Next
        Else
            For Each p As PaperSize In _PrinterSettings.PaperSizes
                If p.Kind = reportPaper.PaperKind Then
                    retValue = p
                    Exit For
                End If
            Next
        End If
        Return retValue
    End Function

    Private Sub SerializePrinterSetting()
        Dim pathXMLFile As String
        If _isHagaki Then
            pathXMLFile = String.Format(XMLPATH, "Hagaki")
        Else
            pathXMLFile = String.Format(XMLPATH, String.Empty)
        End If
        ' FileMode.Create replaces any earlier file, so only the latest settings are kept.
        Using fs As New FileStream(pathXMLFile, FileMode.Create, FileAccess.Write)
            Dim xs As XmlSerializer = CsPrinterSettings.CreateSerializer()
            xs.Serialize(fs, _PrinterSettings)
            fs.Close()
        End Using
    End Sub

    Private Sub DeserializePrinterSetting()
        Dim pathXMLFile As String
        If _isHagaki Then
            pathXMLFile = String.Format(XMLPATH, "Hagaki")
        Else
            pathXMLFile = String.Format(XMLPATH, String.Empty)
        End If

        If Not File.Exists(pathXMLFile) Then
            Exit Sub
        End If
        Using fs As New FileStream(pathXMLFile, FileMode.Open, FileAccess.Read)
            Try
                Dim xs As XmlSerializer = CsPrinterSettings.CreateSerializer()
                Dim o As Object = xs.Deserialize(fs)
                _PrinterSettings = CType(o, CsPrinterSettings)
            Catch e As InvalidOperationException
                MessageBox.Show(e.ToString())
            Finally
                fs.Close()
            End Try
        End Using
    End Sub
#End Region

End Class
End Namespace
