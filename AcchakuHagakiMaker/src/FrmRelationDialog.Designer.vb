<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRelationDialog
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRelationDialog))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdNextData = New LibControl.CsButton
        Me.lblPage = New LibControl.CsLabel
        Me.cmdPrevData = New LibControl.CsButton
        Me.cmdClose = New LibControl.CsButton
        Me.chkTitle = New LibControl.CsCheckBox
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSlateGray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(17, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(540, 340)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "列名"
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.TrackVisitedState = False
        Me.Column1.Width = 180
        '
        'Column2
        '
        Me.Column2.HeaderText = "データ"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 340
        '
        'cmdNextData
        '
        Me.cmdNextData.BackgroundImage = CType(resources.GetObject("cmdNextData.BackgroundImage"), System.Drawing.Image)
        Me.cmdNextData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNextData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNextData.Image = My.Resources.Resources.allow_small_right
        Me.cmdNextData.Location = New System.Drawing.Point(537, 365)
        Me.cmdNextData.Name = "cmdNextData"
        Me.cmdNextData.Size = New System.Drawing.Size(20, 20)
        Me.cmdNextData.TabIndex = 4
        Me.cmdNextData.TabStop = False
        Me.cmdNextData.UseVisualStyleBackColor = True
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.BackColor = System.Drawing.Color.Transparent
        Me.lblPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPage.ForeColor = System.Drawing.Color.Black
        Me.lblPage.Location = New System.Drawing.Point(460, 370)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(71, 12)
        Me.lblPage.TabIndex = 3
        Me.lblPage.Text = "99999/99999"
        Me.lblPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPrevData
        '
        Me.cmdPrevData.BackgroundImage = CType(resources.GetObject("cmdPrevData.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrevData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrevData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrevData.Image = My.Resources.Resources.allow_small_left
        Me.cmdPrevData.Location = New System.Drawing.Point(432, 365)
        Me.cmdPrevData.Name = "cmdPrevData"
        Me.cmdPrevData.Size = New System.Drawing.Size(20, 20)
        Me.cmdPrevData.TabIndex = 2
        Me.cmdPrevData.TabStop = False
        Me.cmdPrevData.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(490, 405)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(67, 30)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "閉じる"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'chkTitle
        '
        Me.chkTitle.AutoSize = True
        Me.chkTitle.BackColor = System.Drawing.Color.Transparent
        Me.chkTitle.IsEnterToNextControl = True
        Me.chkTitle.Location = New System.Drawing.Point(20, 366)
        Me.chkTitle.Name = "chkTitle"
        Me.chkTitle.Size = New System.Drawing.Size(226, 19)
        Me.chkTitle.TabIndex = 1
        Me.chkTitle.Text = "最初の1件をタイトルにする"
        Me.chkTitle.UseVisualStyleBackColor = False
        '
        'FrmRelationDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackgroundImage = My.Resources.Resources.background
        Me.ClientSize = New System.Drawing.Size(573, 447)
        Me.Controls.Add(Me.chkTitle)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdNextData)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.cmdPrevData)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRelationDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "フィールド選択"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdNextData As LibControl.CsButton
    Friend WithEvents lblPage As LibControl.CsLabel
    Friend WithEvents cmdPrevData As LibControl.CsButton
    Friend WithEvents cmdClose As LibControl.CsButton
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkTitle As LibControl.CsCheckBox

End Class
