<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviHagakiDisp
    Inherits LibControl.CsForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNaviHagakiDisp))
        Me.cmdPrint = New LibControl.CsButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdPrintHikae = New LibControl.CsButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.viwAtena = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.viwNaiyo = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnFirst = New System.Windows.Forms.ToolStripButton()
        Me.btnPrev = New System.Windows.Forms.ToolStripButton()
        Me.txtPage = New System.Windows.Forms.ToolStripTextBox()
        Me.cmdNext = New System.Windows.Forms.ToolStripButton()
        Me.cmdLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdZoomOut = New System.Windows.Forms.ToolStripButton()
        Me.cmdZoomIn = New System.Windows.Forms.ToolStripButton()
        Me.cboZoom = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuView = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuViewAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewAtena = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewNaiyo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.BackgroundImage = My.Resources.Resources.btn_red
        Me.cmdPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.White
        Me.cmdPrint.Location = New System.Drawing.Point(884, 5)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.TabStop = False
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.blocktitle
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.cmdPrintHikae)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.cmdPrint)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(9, 6)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(9, 6, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(971, 46)
        Me.Panel2.TabIndex = 99
        '
        'cmdPrintHikae
        '
        Me.cmdPrintHikae.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintHikae.BackgroundImage = My.Resources.Resources.btn_green
        Me.cmdPrintHikae.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrintHikae.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintHikae.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrintHikae.ForeColor = System.Drawing.Color.White
        Me.cmdPrintHikae.Location = New System.Drawing.Point(778, 5)
        Me.cmdPrintHikae.Name = "cmdPrintHikae"
        Me.cmdPrintHikae.Size = New System.Drawing.Size(100, 30)
        Me.cmdPrintHikae.TabIndex = 2
        Me.cmdPrintHikae.TabStop = False
        Me.cmdPrintHikae.Text = "控え印刷"
        Me.cmdPrintHikae.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(23, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(93, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "ハガキ表示"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(233, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(553, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "控え印刷はプリントポイント（pp）を消費しません。テスト印刷にもご使用できます。"
        Me.Label1.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(9, 84)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(9, 0, 16, 16)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.viwAtena)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.viwNaiyo)
        Me.SplitContainer1.Size = New System.Drawing.Size(971, 506)
        Me.SplitContainer1.SplitterDistance = 403
        Me.SplitContainer1.TabIndex = 1
        '
        'viwAtena
        '
        Me.viwAtena.BackColor = System.Drawing.SystemColors.Control
        Me.viwAtena.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viwAtena.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.viwAtena.Location = New System.Drawing.Point(0, 0)
        Me.viwAtena.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.viwAtena.Name = "viwAtena"
        Me.viwAtena.ReportViewer.CurrentPage = 0
        Me.viwAtena.ReportViewer.DisplayUnits = DataDynamics.ActiveReports.Viewer.DisplayUnits.Inches
        Me.viwAtena.ReportViewer.MultiplePageCols = 3
        Me.viwAtena.ReportViewer.MultiplePageRows = 2
        Me.viwAtena.ReportViewer.RulerVisible = False
        Me.viwAtena.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.viwAtena.Size = New System.Drawing.Size(403, 506)
        Me.viwAtena.TabIndex = 0
        Me.viwAtena.TableOfContents.Text = "Table Of Contents"
        Me.viwAtena.TableOfContents.Width = 200
        Me.viwAtena.TabTitleLength = 35
        Me.viwAtena.Toolbar.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.viwAtena.Toolbar.Visible = False
        '
        'viwNaiyo
        '
        Me.viwNaiyo.BackColor = System.Drawing.SystemColors.Control
        Me.viwNaiyo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viwNaiyo.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.viwNaiyo.Location = New System.Drawing.Point(0, 0)
        Me.viwNaiyo.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.viwNaiyo.Name = "viwNaiyo"
        Me.viwNaiyo.ReportViewer.CurrentPage = 0
        Me.viwNaiyo.ReportViewer.DisplayUnits = DataDynamics.ActiveReports.Viewer.DisplayUnits.Inches
        Me.viwNaiyo.ReportViewer.MultiplePageCols = 3
        Me.viwNaiyo.ReportViewer.MultiplePageRows = 2
        Me.viwNaiyo.ReportViewer.RulerVisible = False
        Me.viwNaiyo.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.viwNaiyo.Size = New System.Drawing.Size(564, 506)
        Me.viwNaiyo.TabIndex = 2
        Me.viwNaiyo.TableOfContents.Text = "Table Of Contents"
        Me.viwNaiyo.TableOfContents.Width = 200
        Me.viwNaiyo.TabTitleLength = 35
        Me.viwNaiyo.Toolbar.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.viwNaiyo.Toolbar.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 396.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(996, 606)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnFirst, Me.btnPrev, Me.txtPage, Me.cmdNext, Me.cmdLast, Me.ToolStripSeparator1, Me.cmdZoomOut, Me.cmdZoomIn, Me.cboZoom, Me.ToolStripSeparator2, Me.mnuView})
        Me.ToolStrip1.Location = New System.Drawing.Point(9, 60)
        Me.ToolStrip1.Margin = New System.Windows.Forms.Padding(9, 6, 16, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(971, 24)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Transparent
        Me.btnFirst.BackgroundImage = CType(resources.GetObject("btnFirst.BackgroundImage"), System.Drawing.Image)
        Me.btnFirst.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFirst.Image = My.Resources.Resources.allow2_small_left
        Me.btnFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(23, 21)
        Me.btnFirst.Text = "ToolStripButton1"
        Me.btnFirst.ToolTipText = "先頭ページ"
        '
        'btnPrev
        '
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrev.Image = My.Resources.Resources.allow_small_left
        Me.btnPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(23, 21)
        Me.btnPrev.Text = "ToolStripButton2"
        Me.btnPrev.ToolTipText = "前ページ"
        '
        'txtPage
        '
        Me.txtPage.Name = "txtPage"
        Me.txtPage.Size = New System.Drawing.Size(100, 24)
        Me.txtPage.ToolTipText = "ページ番号"
        '
        'cmdNext
        '
        Me.cmdNext.BackgroundImage = CType(resources.GetObject("cmdNext.BackgroundImage"), System.Drawing.Image)
        Me.cmdNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdNext.Image = My.Resources.Resources.allow_small_right
        Me.cmdNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(23, 21)
        Me.cmdNext.Text = "ToolStripButton3"
        Me.cmdNext.ToolTipText = "次ページ"
        '
        'cmdLast
        '
        Me.cmdLast.BackgroundImage = CType(resources.GetObject("cmdLast.BackgroundImage"), System.Drawing.Image)
        Me.cmdLast.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdLast.Image = My.Resources.Resources.allow2_small_right
        Me.cmdLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(23, 21)
        Me.cmdLast.Text = "ToolStripButton4"
        Me.cmdLast.ToolTipText = "最終ページ"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 24)
        '
        'cmdZoomOut
        '
        Me.cmdZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdZoomOut.Image = My.Resources.Resources.search_minus
        Me.cmdZoomOut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdZoomOut.Name = "cmdZoomOut"
        Me.cmdZoomOut.Size = New System.Drawing.Size(23, 21)
        Me.cmdZoomOut.Text = "ToolStripButton2"
        Me.cmdZoomOut.ToolTipText = "縮小"
        '
        'cmdZoomIn
        '
        Me.cmdZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdZoomIn.Image = My.Resources.Resources.search_plus
        Me.cmdZoomIn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdZoomIn.Name = "cmdZoomIn"
        Me.cmdZoomIn.Size = New System.Drawing.Size(23, 21)
        Me.cmdZoomIn.Text = "ToolStripButton1"
        Me.cmdZoomIn.ToolTipText = "拡大"
        '
        'cboZoom
        '
        Me.cboZoom.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cboZoom.Name = "cboZoom"
        Me.cboZoom.Size = New System.Drawing.Size(80, 24)
        Me.cboZoom.ToolTipText = "ズーム"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 24)
        '
        'mnuView
        '
        Me.mnuView.BackgroundImage = My.Resources.Resources.btn_white
        Me.mnuView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mnuView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewAll, Me.mnuViewAtena, Me.mnuViewNaiyo})
        Me.mnuView.Image = My.Resources.Resources.view
        Me.mnuView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(32, 21)
        Me.mnuView.Text = "ToolStripSplitButton1"
        Me.mnuView.ToolTipText = "表示モード"
        '
        'mnuViewAll
        '
        Me.mnuViewAll.Image = CType(resources.GetObject("mnuViewAll.Image"), System.Drawing.Image)
        Me.mnuViewAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuViewAll.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.mnuViewAll.Name = "mnuViewAll"
        Me.mnuViewAll.Size = New System.Drawing.Size(112, 22)
        Me.mnuViewAll.Text = "両面"
        '
        'mnuViewAtena
        '
        Me.mnuViewAtena.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuViewAtena.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.mnuViewAtena.Name = "mnuViewAtena"
        Me.mnuViewAtena.Size = New System.Drawing.Size(112, 22)
        Me.mnuViewAtena.Text = "宛名面"
        '
        'mnuViewNaiyo
        '
        Me.mnuViewNaiyo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuViewNaiyo.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.mnuViewNaiyo.Name = "mnuViewNaiyo"
        Me.mnuViewNaiyo.Size = New System.Drawing.Size(112, 22)
        Me.mnuViewNaiyo.Text = "内容面"
        '
        'FrmNaviHagakiDisp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(996, 606)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmNaviHagakiDisp"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As LibControl.CsButton
    Friend WithEvents cmdPrintHikae As LibControl.CsButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents viwAtena As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents viwNaiyo As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnFirst As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtPage As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents cmdNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLast As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cboZoom As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuViewAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewAtena As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewNaiyo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
