<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviRelation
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNaviRelation))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New Resco.Controls.CommonControls.TabControl()
        Me.tpTok = New Resco.Controls.CommonControls.TabPage()
        Me.cmdTok_NextData = New LibControl.CsButton()
        Me.lblTok_Page = New LibControl.CsLabel()
        Me.cmdTok_PrevData = New LibControl.CsButton()
        Me.chkTok_FirstTitle = New LibControl.CsCheckBox()
        Me.lblTokFile = New LibControl.CsLabel()
        Me.grdTok = New System.Windows.Forms.DataGridView()
        Me.CsLabel2 = New LibControl.CsLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdNext = New LibControl.CsButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CsLabel4 = New LibControl.CsLabel()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewLinkColumn3 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTok.SuspendLayout()
        CType(Me.grdTok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.EnableTouchScrolling = False
        Me.TabControl1.ItemsAlignment = Resco.Controls.CommonControls.Alignment.Top
        Me.TabControl1.Location = New System.Drawing.Point(20, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectBeforeScrolling = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(947, 534)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabPages.Add(Me.tpTok)
        Me.TabControl1.Text = "TabControl3"
        Me.TabControl1.ToolbarSize = New System.Drawing.Size(947, 25)
        Me.TabControl1.TouchSensitivity = 2
        '
        'tpTok
        '
        Me.tpTok.BackColor = System.Drawing.Color.FloralWhite
        Me.tpTok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpTok.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpTok.Controls.Add(Me.cmdTok_NextData)
        Me.tpTok.Controls.Add(Me.lblTok_Page)
        Me.tpTok.Controls.Add(Me.cmdTok_PrevData)
        Me.tpTok.Controls.Add(Me.chkTok_FirstTitle)
        Me.tpTok.Controls.Add(Me.lblTokFile)
        Me.tpTok.Controls.Add(Me.grdTok)
        Me.tpTok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpTok.Location = New System.Drawing.Point(0, 0)
        Me.tpTok.Name = "tpTok"
        Me.tpTok.Size = New System.Drawing.Size(947, 509)
        Me.tpTok.TabIndex = 1
        Me.tpTok.TabItem.AutoTransparent = False
        Me.tpTok.TabItem.CustomSize = New System.Drawing.Size(140, 25)
        Me.tpTok.TabItem.Enabled = True
        Me.tpTok.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpTok.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpTok.TabItem.ImageDefault = My.Resources.Resources.tab_def
        Me.tpTok.TabItem.ImagePressed = My.Resources.Resources.tab_act
        Me.tpTok.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.CustomSize
        Me.tpTok.TabItem.Name = ""
        Me.tpTok.TabItem.StretchImage = True
        Me.tpTok.TabItem.Text = "得意先"
        Me.tpTok.TabItem.Visible = True
        '
        'cmdTok_NextData
        '
        Me.cmdTok_NextData.BackgroundImage = CType(resources.GetObject("cmdTok_NextData.BackgroundImage"), System.Drawing.Image)
        Me.cmdTok_NextData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdTok_NextData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTok_NextData.Image = My.Resources.Resources.allow_small_right
        Me.cmdTok_NextData.Location = New System.Drawing.Point(906, 448)
        Me.cmdTok_NextData.Name = "cmdTok_NextData"
        Me.cmdTok_NextData.Size = New System.Drawing.Size(20, 20)
        Me.cmdTok_NextData.TabIndex = 5
        Me.cmdTok_NextData.TabStop = False
        Me.cmdTok_NextData.UseVisualStyleBackColor = True
        '
        'lblTok_Page
        '
        Me.lblTok_Page.AutoSize = True
        Me.lblTok_Page.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTok_Page.Location = New System.Drawing.Point(829, 452)
        Me.lblTok_Page.Name = "lblTok_Page"
        Me.lblTok_Page.Size = New System.Drawing.Size(71, 12)
        Me.lblTok_Page.TabIndex = 4
        Me.lblTok_Page.Text = "99999/99999"
        Me.lblTok_Page.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdTok_PrevData
        '
        Me.cmdTok_PrevData.BackgroundImage = CType(resources.GetObject("cmdTok_PrevData.BackgroundImage"), System.Drawing.Image)
        Me.cmdTok_PrevData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdTok_PrevData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTok_PrevData.Image = My.Resources.Resources.allow_small_left
        Me.cmdTok_PrevData.Location = New System.Drawing.Point(801, 448)
        Me.cmdTok_PrevData.Name = "cmdTok_PrevData"
        Me.cmdTok_PrevData.Size = New System.Drawing.Size(20, 20)
        Me.cmdTok_PrevData.TabIndex = 3
        Me.cmdTok_PrevData.TabStop = False
        Me.cmdTok_PrevData.UseVisualStyleBackColor = True
        '
        'chkTok_FirstTitle
        '
        Me.chkTok_FirstTitle.AutoSize = True
        Me.chkTok_FirstTitle.IsEnterToNextControl = True
        Me.chkTok_FirstTitle.Location = New System.Drawing.Point(569, 448)
        Me.chkTok_FirstTitle.Name = "chkTok_FirstTitle"
        Me.chkTok_FirstTitle.Size = New System.Drawing.Size(226, 19)
        Me.chkTok_FirstTitle.TabIndex = 2
        Me.chkTok_FirstTitle.Text = "最初の1件をタイトルにする"
        Me.chkTok_FirstTitle.UseVisualStyleBackColor = True
        '
        'lblTokFile
        '
        Me.lblTokFile.AutoSize = True
        Me.lblTokFile.Location = New System.Drawing.Point(14, 12)
        Me.lblTokFile.Name = "lblTokFile"
        Me.lblTokFile.Size = New System.Drawing.Size(87, 15)
        Me.lblTokFile.TabIndex = 0
        Me.lblTokFile.Text = "lblTokFile"
        '
        'grdTok
        '
        Me.grdTok.AllowUserToAddRows = False
        Me.grdTok.AllowUserToDeleteRows = False
        Me.grdTok.AllowUserToResizeRows = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightSlateGray
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTok.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.grdTok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn3, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewLinkColumn3, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdTok.DefaultCellStyle = DataGridViewCellStyle17
        Me.grdTok.Location = New System.Drawing.Point(16, 36)
        Me.grdTok.Name = "grdTok"
        Me.grdTok.RowHeadersVisible = False
        Me.grdTok.RowTemplate.Height = 21
        Me.grdTok.Size = New System.Drawing.Size(910, 403)
        Me.grdTok.TabIndex = 1
        '
        'CsLabel2
        '
        Me.CsLabel2.AutoSize = True
        Me.CsLabel2.BackColor = System.Drawing.Color.FloralWhite
        Me.CsLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel2.ForeColor = System.Drawing.Color.Red
        Me.CsLabel2.Location = New System.Drawing.Point(67, 550)
        Me.CsLabel2.Name = "CsLabel2"
        Me.CsLabel2.Size = New System.Drawing.Size(53, 12)
        Me.CsLabel2.TabIndex = 2
        Me.CsLabel2.Text = "※は必須"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.blocktitle
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.cmdNext)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Location = New System.Drawing.Point(9, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(971, 46)
        Me.Panel2.TabIndex = 99
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.BackgroundImage = CType(resources.GetObject("cmdNext.BackgroundImage"), System.Drawing.Image)
        Me.cmdNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNext.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNext.ForeColor = System.Drawing.Color.White
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.Location = New System.Drawing.Point(889, 5)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(70, 30)
        Me.cmdNext.TabIndex = 1
        Me.cmdNext.TabStop = False
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdNext.UseVisualStyleBackColor = False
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
        Me.Label34.Text = "項目の割付"
        '
        'CsLabel4
        '
        Me.CsLabel4.AutoSize = True
        Me.CsLabel4.BackColor = System.Drawing.Color.FloralWhite
        Me.CsLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel4.Location = New System.Drawing.Point(66, 570)
        Me.CsLabel4.Name = "CsLabel4"
        Me.CsLabel4.Size = New System.Drawing.Size(653, 12)
        Me.CsLabel4.TabIndex = 3
        Me.CsLabel4.Text = "※項目の割付を未選択状態にするには、項目のフィールド欄をマウス右クリックし「割付をクリア」を選択して下さい。"
        '
        'DataGridViewImageColumn3
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle13.NullValue = Nothing
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.DataGridViewImageColumn3.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewImageColumn3.HeaderText = ""
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.ReadOnly = True
        Me.DataGridViewImageColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn3.Width = 30
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn9.HeaderText = ""
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 30
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn10.HeaderText = "項目"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 200
        '
        'DataGridViewLinkColumn3
        '
        DataGridViewCellStyle16.NullValue = "<選択>"
        Me.DataGridViewLinkColumn3.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewLinkColumn3.HeaderText = "フィールド"
        Me.DataGridViewLinkColumn3.Name = "DataGridViewLinkColumn3"
        Me.DataGridViewLinkColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn3.TrackVisitedState = False
        Me.DataGridViewLinkColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "ColumnIndex"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "データ"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 430
        '
        'FrmNaviRelation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(996, 606)
        Me.Controls.Add(Me.CsLabel2)
        Me.Controls.Add(Me.CsLabel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmNaviRelation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTok.ResumeLayout(False)
        Me.tpTok.PerformLayout()
        CType(Me.grdTok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControl1 As Resco.Controls.CommonControls.TabControl
    Friend WithEvents tpTok As Resco.Controls.CommonControls.TabPage
    Friend WithEvents grdTok As System.Windows.Forms.DataGridView
    Friend WithEvents lblTokFile As LibControl.CsLabel
    Friend WithEvents CsLabel2 As LibControl.CsLabel
    Friend WithEvents chkTok_FirstTitle As LibControl.CsCheckBox
    Friend WithEvents cmdTok_NextData As LibControl.CsButton
    Friend WithEvents lblTok_Page As LibControl.CsLabel
    Friend WithEvents cmdTok_PrevData As LibControl.CsButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdNext As LibControl.CsButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CsLabel4 As LibControl.CsLabel
    Friend WithEvents DataGridViewImageColumn3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn3 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
