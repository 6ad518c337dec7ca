Namespace Report
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrintDialog
    Inherits LibControl.CsForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpMargin = New System.Windows.Forms.GroupBox
        Me.nudMarginTop = New LibControl.CsNumericUpDown
        Me.nudMarginLeft = New LibControl.CsNumericUpDown
        Me.CsLabel7 = New LibControl.CsLabel
        Me.CsLabel8 = New LibControl.CsLabel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.nudCopy = New LibControl.CsNumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdPrinterSettei = New LibControl.CsButton
        Me.cboPrinterNm = New LibControl.CsComboBox
        Me.CsLabel6 = New LibControl.CsLabel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cboReportPaper = New LibControl.CsComboBox
        Me.CsLabel5 = New LibControl.CsLabel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.cmdPrn = New LibControl.CsButton
        Me.cmdPreview = New LibControl.CsButton
        Me.cmdFile = New LibControl.CsButton
        Me.cmdExit = New LibControl.CsButton
        Me.lblPrintPoint = New LibControl.CsLabel
        Me.grpPrnRange = New System.Windows.Forms.GroupBox
        Me.nudPrnDataRange_End = New LibControl.CsNumericUpDown
        Me.CsLabel4 = New LibControl.CsLabel
        Me.nudPrnDataRange_Start = New LibControl.CsNumericUpDown
        Me.CsLabel3 = New LibControl.CsLabel
        Me.rdoPrnDataRange_Range = New LibControl.CsRadioButton
        Me.rdoPrnDataRange_Current = New LibControl.CsRadioButton
        Me.rdoPrnDataRange_All = New LibControl.CsRadioButton
        Me.grpPrnKind = New System.Windows.Forms.GroupBox
        Me.rdoPrnKind_Both = New LibControl.CsRadioButton
        Me.rdoPrnKind_Naiyo = New LibControl.CsRadioButton
        Me.rdoPrnKind_Atena = New LibControl.CsRadioButton
        Me.grpMargin.SuspendLayout()
        CType(Me.nudMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.nudCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.grpPrnRange.SuspendLayout()
        CType(Me.nudPrnDataRange_End, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPrnDataRange_Start, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPrnKind.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMargin
        '
        Me.grpMargin.Controls.Add(Me.nudMarginTop)
        Me.grpMargin.Controls.Add(Me.nudMarginLeft)
        Me.grpMargin.Controls.Add(Me.CsLabel7)
        Me.grpMargin.Controls.Add(Me.CsLabel8)
        Me.grpMargin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpMargin.Location = New System.Drawing.Point(15, 386)
        Me.grpMargin.Name = "grpMargin"
        Me.grpMargin.Size = New System.Drawing.Size(332, 54)
        Me.grpMargin.TabIndex = 5
        Me.grpMargin.TabStop = False
        Me.grpMargin.Text = "印刷開始位置調整（-5mm～5mm）"
        '
        'nudMarginTop
        '
        Me.nudMarginTop.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudMarginTop.IsEnterToNextControl = True
        Me.nudMarginTop.Location = New System.Drawing.Point(184, 21)
        Me.nudMarginTop.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudMarginTop.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.nudMarginTop.Name = "nudMarginTop"
        Me.nudMarginTop.Size = New System.Drawing.Size(46, 20)
        Me.nudMarginTop.TabIndex = 3
        Me.nudMarginTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudMarginLeft
        '
        Me.nudMarginLeft.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudMarginLeft.IsEnterToNextControl = True
        Me.nudMarginLeft.Location = New System.Drawing.Point(65, 21)
        Me.nudMarginLeft.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudMarginLeft.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.nudMarginLeft.Name = "nudMarginLeft"
        Me.nudMarginLeft.Size = New System.Drawing.Size(46, 20)
        Me.nudMarginLeft.TabIndex = 1
        Me.nudMarginLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsLabel7
        '
        Me.CsLabel7.AutoSize = True
        Me.CsLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel7.Location = New System.Drawing.Point(16, 24)
        Me.CsLabel7.Name = "CsLabel7"
        Me.CsLabel7.Size = New System.Drawing.Size(49, 13)
        Me.CsLabel7.TabIndex = 0
        Me.CsLabel7.Text = "左右："
        '
        'CsLabel8
        '
        Me.CsLabel8.AutoSize = True
        Me.CsLabel8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel8.Location = New System.Drawing.Point(135, 24)
        Me.CsLabel8.Name = "CsLabel8"
        Me.CsLabel8.Size = New System.Drawing.Size(49, 13)
        Me.CsLabel8.TabIndex = 2
        Me.CsLabel8.Text = "上下："
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.nudCopy)
        Me.GroupBox6.Location = New System.Drawing.Point(353, 386)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(162, 54)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "部数"
        '
        'nudCopy
        '
        Me.nudCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudCopy.IsEnterToNextControl = True
        Me.nudCopy.Location = New System.Drawing.Point(54, 21)
        Me.nudCopy.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCopy.Name = "nudCopy"
        Me.nudCopy.Size = New System.Drawing.Size(54, 20)
        Me.nudCopy.TabIndex = 0
        Me.nudCopy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCopy.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdPrinterSettei)
        Me.GroupBox1.Controls.Add(Me.cboPrinterNm)
        Me.GroupBox1.Controls.Add(Me.CsLabel6)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 294)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 86)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "プリンタ"
        '
        'cmdPrinterSettei
        '
        Me.cmdPrinterSettei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrinterSettei.Location = New System.Drawing.Point(93, 48)
        Me.cmdPrinterSettei.Name = "cmdPrinterSettei"
        Me.cmdPrinterSettei.Size = New System.Drawing.Size(90, 23)
        Me.cmdPrinterSettei.TabIndex = 2
        Me.cmdPrinterSettei.TabStop = False
        Me.cmdPrinterSettei.Text = "詳細設定"
        Me.cmdPrinterSettei.UseVisualStyleBackColor = True
        '
        'cboPrinterNm
        '
        Me.cboPrinterNm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinterNm.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboPrinterNm.FormattingEnabled = True
        Me.cboPrinterNm.IsEnterToNextControl = True
        Me.cboPrinterNm.Location = New System.Drawing.Point(93, 21)
        Me.cboPrinterNm.Name = "cboPrinterNm"
        Me.cboPrinterNm.Size = New System.Drawing.Size(386, 21)
        Me.cboPrinterNm.TabIndex = 1
        '
        'CsLabel6
        '
        Me.CsLabel6.AutoSize = True
        Me.CsLabel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel6.Location = New System.Drawing.Point(16, 24)
        Me.CsLabel6.Name = "CsLabel6"
        Me.CsLabel6.Size = New System.Drawing.Size(49, 13)
        Me.CsLabel6.TabIndex = 0
        Me.CsLabel6.Text = "名前："
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cboReportPaper)
        Me.GroupBox5.Controls.Add(Me.CsLabel5)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(15, 232)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(500, 56)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "プリンタに次の用紙を準備してください"
        '
        'cboReportPaper
        '
        Me.cboReportPaper.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboReportPaper.FormattingEnabled = True
        Me.cboReportPaper.IsEnterToNextControl = True
        Me.cboReportPaper.Location = New System.Drawing.Point(93, 21)
        Me.cboReportPaper.Name = "cboReportPaper"
        Me.cboReportPaper.Size = New System.Drawing.Size(386, 21)
        Me.cboReportPaper.TabIndex = 1
        '
        'CsLabel5
        '
        Me.CsLabel5.AutoSize = True
        Me.CsLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel5.Location = New System.Drawing.Point(16, 24)
        Me.CsLabel5.Name = "CsLabel5"
        Me.CsLabel5.Size = New System.Drawing.Size(77, 13)
        Me.CsLabel5.TabIndex = 0
        Me.CsLabel5.Text = "用紙種類："
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdPrn)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdPreview)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdFile)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdExit)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(518, 12)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(66, 360)
        Me.FlowLayoutPanel1.TabIndex = 7
        '
        'cmdPrn
        '
        Me.cmdPrn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrn.Image = My.Resources.Resources.btn_print
        Me.cmdPrn.Location = New System.Drawing.Point(3, 3)
        Me.cmdPrn.Name = "cmdPrn"
        Me.cmdPrn.Size = New System.Drawing.Size(60, 60)
        Me.cmdPrn.TabIndex = 0
        Me.cmdPrn.TabStop = False
        Me.cmdPrn.Text = "印刷"
        Me.cmdPrn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPrn.UseVisualStyleBackColor = True
        '
        'cmdPreview
        '
        Me.cmdPreview.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPreview.Image = My.Resources.Resources.btn_preview
        Me.cmdPreview.Location = New System.Drawing.Point(3, 69)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(60, 60)
        Me.cmdPreview.TabIndex = 1
        Me.cmdPreview.TabStop = False
        Me.cmdPreview.Text = "ﾌﾟﾚﾋﾞｭｰ"
        Me.cmdPreview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPreview.UseVisualStyleBackColor = True
        '
        'cmdFile
        '
        Me.cmdFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdFile.Image = My.Resources.Resources.btn_file
        Me.cmdFile.Location = New System.Drawing.Point(3, 135)
        Me.cmdFile.Name = "cmdFile"
        Me.cmdFile.Size = New System.Drawing.Size(60, 60)
        Me.cmdFile.TabIndex = 2
        Me.cmdFile.TabStop = False
        Me.cmdFile.Text = "ﾌｧｲﾙ"
        Me.cmdFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdFile.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdExit.Image = My.Resources.Resources.btn_close
        Me.cmdExit.Location = New System.Drawing.Point(3, 201)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(60, 60)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "中止"
        Me.cmdExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblPrintPoint
        '
        Me.lblPrintPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrintPoint.Location = New System.Drawing.Point(307, 0)
        Me.lblPrintPoint.Name = "lblPrintPoint"
        Me.lblPrintPoint.Size = New System.Drawing.Size(203, 13)
        Me.lblPrintPoint.TabIndex = 0
        Me.lblPrintPoint.Text = "出力可能pp：:9,999,999,999pp"
        Me.lblPrintPoint.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpPrnRange
        '
        Me.grpPrnRange.Controls.Add(Me.nudPrnDataRange_End)
        Me.grpPrnRange.Controls.Add(Me.CsLabel4)
        Me.grpPrnRange.Controls.Add(Me.nudPrnDataRange_Start)
        Me.grpPrnRange.Controls.Add(Me.CsLabel3)
        Me.grpPrnRange.Controls.Add(Me.rdoPrnDataRange_Range)
        Me.grpPrnRange.Controls.Add(Me.rdoPrnDataRange_Current)
        Me.grpPrnRange.Controls.Add(Me.rdoPrnDataRange_All)
        Me.grpPrnRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpPrnRange.Location = New System.Drawing.Point(15, 12)
        Me.grpPrnRange.Name = "grpPrnRange"
        Me.grpPrnRange.Size = New System.Drawing.Size(500, 104)
        Me.grpPrnRange.TabIndex = 1
        Me.grpPrnRange.TabStop = False
        Me.grpPrnRange.Text = "印刷範囲"
        '
        'nudPrnDataRange_End
        '
        Me.nudPrnDataRange_End.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudPrnDataRange_End.IsEnterToNextControl = True
        Me.nudPrnDataRange_End.Location = New System.Drawing.Point(315, 71)
        Me.nudPrnDataRange_End.Name = "nudPrnDataRange_End"
        Me.nudPrnDataRange_End.Size = New System.Drawing.Size(54, 20)
        Me.nudPrnDataRange_End.TabIndex = 6
        Me.nudPrnDataRange_End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsLabel4
        '
        Me.CsLabel4.AutoSize = True
        Me.CsLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel4.Location = New System.Drawing.Point(266, 73)
        Me.CsLabel4.Name = "CsLabel4"
        Me.CsLabel4.Size = New System.Drawing.Size(49, 13)
        Me.CsLabel4.TabIndex = 5
        Me.CsLabel4.Text = "終了："
        '
        'nudPrnDataRange_Start
        '
        Me.nudPrnDataRange_Start.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudPrnDataRange_Start.IsEnterToNextControl = True
        Me.nudPrnDataRange_Start.Location = New System.Drawing.Point(200, 71)
        Me.nudPrnDataRange_Start.Name = "nudPrnDataRange_Start"
        Me.nudPrnDataRange_Start.Size = New System.Drawing.Size(54, 20)
        Me.nudPrnDataRange_Start.TabIndex = 4
        Me.nudPrnDataRange_Start.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsLabel3
        '
        Me.CsLabel3.AutoSize = True
        Me.CsLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel3.Location = New System.Drawing.Point(151, 73)
        Me.CsLabel3.Name = "CsLabel3"
        Me.CsLabel3.Size = New System.Drawing.Size(49, 13)
        Me.CsLabel3.TabIndex = 3
        Me.CsLabel3.Text = "開始："
        '
        'rdoPrnDataRange_Range
        '
        Me.rdoPrnDataRange_Range.AutoSize = True
        Me.rdoPrnDataRange_Range.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoPrnDataRange_Range.IsEnterToNextControl = True
        Me.rdoPrnDataRange_Range.Location = New System.Drawing.Point(16, 71)
        Me.rdoPrnDataRange_Range.Name = "rdoPrnDataRange_Range"
        Me.rdoPrnDataRange_Range.Size = New System.Drawing.Size(123, 17)
        Me.rdoPrnDataRange_Range.TabIndex = 2
        Me.rdoPrnDataRange_Range.TabStop = True
        Me.rdoPrnDataRange_Range.Text = "データ範囲指定"
        Me.rdoPrnDataRange_Range.UseVisualStyleBackColor = True
        '
        'rdoPrnDataRange_Current
        '
        Me.rdoPrnDataRange_Current.AutoSize = True
        Me.rdoPrnDataRange_Current.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoPrnDataRange_Current.IsEnterToNextControl = True
        Me.rdoPrnDataRange_Current.Location = New System.Drawing.Point(16, 46)
        Me.rdoPrnDataRange_Current.Name = "rdoPrnDataRange_Current"
        Me.rdoPrnDataRange_Current.Size = New System.Drawing.Size(193, 17)
        Me.rdoPrnDataRange_Current.TabIndex = 1
        Me.rdoPrnDataRange_Current.TabStop = True
        Me.rdoPrnDataRange_Current.Text = "現在のデータのみ印刷する"
        Me.rdoPrnDataRange_Current.UseVisualStyleBackColor = True
        '
        'rdoPrnDataRange_All
        '
        Me.rdoPrnDataRange_All.AutoSize = True
        Me.rdoPrnDataRange_All.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoPrnDataRange_All.IsEnterToNextControl = True
        Me.rdoPrnDataRange_All.Location = New System.Drawing.Point(16, 21)
        Me.rdoPrnDataRange_All.Name = "rdoPrnDataRange_All"
        Me.rdoPrnDataRange_All.Size = New System.Drawing.Size(207, 17)
        Me.rdoPrnDataRange_All.TabIndex = 0
        Me.rdoPrnDataRange_All.TabStop = True
        Me.rdoPrnDataRange_All.Text = "選択データをすべて印刷する"
        Me.rdoPrnDataRange_All.UseVisualStyleBackColor = True
        '
        'grpPrnKind
        '
        Me.grpPrnKind.Controls.Add(Me.rdoPrnKind_Both)
        Me.grpPrnKind.Controls.Add(Me.rdoPrnKind_Naiyo)
        Me.grpPrnKind.Controls.Add(Me.rdoPrnKind_Atena)
        Me.grpPrnKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpPrnKind.Location = New System.Drawing.Point(15, 122)
        Me.grpPrnKind.Name = "grpPrnKind"
        Me.grpPrnKind.Size = New System.Drawing.Size(500, 104)
        Me.grpPrnKind.TabIndex = 2
        Me.grpPrnKind.TabStop = False
        Me.grpPrnKind.Text = "印刷種別"
        '
        'rdoPrnKind_Both
        '
        Me.rdoPrnKind_Both.AutoSize = True
        Me.rdoPrnKind_Both.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoPrnKind_Both.IsEnterToNextControl = True
        Me.rdoPrnKind_Both.Location = New System.Drawing.Point(16, 71)
        Me.rdoPrnKind_Both.Name = "rdoPrnKind_Both"
        Me.rdoPrnKind_Both.Size = New System.Drawing.Size(193, 17)
        Me.rdoPrnKind_Both.TabIndex = 2
        Me.rdoPrnKind_Both.TabStop = True
        Me.rdoPrnKind_Both.Text = "宛名面・内容面を両面印刷"
        Me.rdoPrnKind_Both.UseVisualStyleBackColor = True
        '
        'rdoPrnKind_Naiyo
        '
        Me.rdoPrnKind_Naiyo.AutoSize = True
        Me.rdoPrnKind_Naiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoPrnKind_Naiyo.IsEnterToNextControl = True
        Me.rdoPrnKind_Naiyo.Location = New System.Drawing.Point(16, 46)
        Me.rdoPrnKind_Naiyo.Name = "rdoPrnKind_Naiyo"
        Me.rdoPrnKind_Naiyo.Size = New System.Drawing.Size(151, 17)
        Me.rdoPrnKind_Naiyo.TabIndex = 1
        Me.rdoPrnKind_Naiyo.TabStop = True
        Me.rdoPrnKind_Naiyo.Text = "内容面のみ印刷する"
        Me.rdoPrnKind_Naiyo.UseVisualStyleBackColor = True
        '
        'rdoPrnKind_Atena
        '
        Me.rdoPrnKind_Atena.AutoSize = True
        Me.rdoPrnKind_Atena.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoPrnKind_Atena.IsEnterToNextControl = True
        Me.rdoPrnKind_Atena.Location = New System.Drawing.Point(16, 21)
        Me.rdoPrnKind_Atena.Name = "rdoPrnKind_Atena"
        Me.rdoPrnKind_Atena.Size = New System.Drawing.Size(151, 17)
        Me.rdoPrnKind_Atena.TabIndex = 0
        Me.rdoPrnKind_Atena.TabStop = True
        Me.rdoPrnKind_Atena.Text = "宛名面のみ印刷する"
        Me.rdoPrnKind_Atena.UseVisualStyleBackColor = True
        '
        'FrmPrintDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(590, 455)
        Me.Controls.Add(Me.grpPrnKind)
        Me.Controls.Add(Me.grpPrnRange)
        Me.Controls.Add(Me.lblPrintPoint)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.grpMargin)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmPrintDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "印刷設定"
        Me.grpMargin.ResumeLayout(False)
        Me.grpMargin.PerformLayout()
        CType(Me.nudMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.nudCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.grpPrnRange.ResumeLayout(False)
        Me.grpPrnRange.PerformLayout()
        CType(Me.nudPrnDataRange_End, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPrnDataRange_Start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPrnKind.ResumeLayout(False)
        Me.grpPrnKind.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMargin As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblPrintPoint As LibControl.CsLabel
    Friend WithEvents grpPrnRange As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPrnDataRange_Range As LibControl.CsRadioButton
    Friend WithEvents rdoPrnDataRange_Current As LibControl.CsRadioButton
    Friend WithEvents rdoPrnDataRange_All As LibControl.CsRadioButton
    Friend WithEvents grpPrnKind As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPrnKind_Both As LibControl.CsRadioButton
    Friend WithEvents rdoPrnKind_Naiyo As LibControl.CsRadioButton
    Friend WithEvents rdoPrnKind_Atena As LibControl.CsRadioButton
    Friend WithEvents nudPrnDataRange_End As LibControl.CsNumericUpDown
    Friend WithEvents CsLabel4 As LibControl.CsLabel
    Friend WithEvents nudPrnDataRange_Start As LibControl.CsNumericUpDown
    Friend WithEvents CsLabel3 As LibControl.CsLabel
    Friend WithEvents cmdPrinterSettei As LibControl.CsButton
    Friend WithEvents cboPrinterNm As LibControl.CsComboBox
    Friend WithEvents CsLabel6 As LibControl.CsLabel
    Friend WithEvents cboReportPaper As LibControl.CsComboBox
    Friend WithEvents CsLabel5 As LibControl.CsLabel
    Friend WithEvents nudMarginLeft As LibControl.CsNumericUpDown
    Friend WithEvents CsLabel8 As LibControl.CsLabel
    Friend WithEvents CsLabel7 As LibControl.CsLabel
    Friend WithEvents nudMarginTop As LibControl.CsNumericUpDown
    Friend WithEvents nudCopy As LibControl.CsNumericUpDown
    Friend WithEvents cmdPrn As LibControl.CsButton
    Friend WithEvents cmdPreview As LibControl.CsButton
    Friend WithEvents cmdFile As LibControl.CsButton
    Friend WithEvents cmdExit As LibControl.CsButton
End Class
End Namespace
