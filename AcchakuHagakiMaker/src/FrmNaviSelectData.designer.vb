<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviSelectData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNaviSelectData))
        Me.CsLabel1 = New LibControl.CsLabel()
        Me.txtTokFile = New LibControl.CsTextBox()
        Me.cmdTokFile = New LibControl.CsButton()
        Me.rdoSysTyp_Yayoi = New LibControl.CsRadioButton()
        Me.rdoSysTyp_Bugyo = New LibControl.CsRadioButton()
        Me.grpSysTyp = New System.Windows.Forms.GroupBox()
        Me.rdoSysTyp_Other = New LibControl.CsRadioButton()
        Me.rdoSysTyp_Pca = New LibControl.CsRadioButton()
        Me.pnlSeparator = New System.Windows.Forms.Panel()
        Me.txtSeparator = New LibControl.CsTextBox()
        Me.CsLabel4 = New LibControl.CsLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdNext = New LibControl.CsButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.grpFileTyp = New System.Windows.Forms.GroupBox()
        Me.rdoFileTyp_TabText = New LibControl.CsRadioButton()
        Me.rdoFileTyp_CommaTxt = New LibControl.CsRadioButton()
        Me.rdoFileTyp_Other = New LibControl.CsRadioButton()
        Me.grpSysTyp.SuspendLayout()
        Me.pnlSeparator.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpFileTyp.SuspendLayout()
        Me.SuspendLayout()
        '
        'CsLabel1
        '
        Me.CsLabel1.AutoSize = True
        Me.CsLabel1.Location = New System.Drawing.Point(16, 27)
        Me.CsLabel1.Name = "CsLabel1"
        Me.CsLabel1.Size = New System.Drawing.Size(103, 15)
        Me.CsLabel1.TabIndex = 0
        Me.CsLabel1.Text = "得意先情報："
        '
        'txtTokFile
        '
        Me.txtTokFile.IsEnterToNextControl = True
        Me.txtTokFile.Location = New System.Drawing.Point(153, 24)
        Me.txtTokFile.Name = "txtTokFile"
        Me.txtTokFile.Size = New System.Drawing.Size(778, 22)
        Me.txtTokFile.TabIndex = 2
        '
        'cmdTokFile
        '
        Me.cmdTokFile.BackgroundImage = CType(resources.GetObject("cmdTokFile.BackgroundImage"), System.Drawing.Image)
        Me.cmdTokFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdTokFile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTokFile.Image = CType(resources.GetObject("cmdTokFile.Image"), System.Drawing.Image)
        Me.cmdTokFile.Location = New System.Drawing.Point(125, 23)
        Me.cmdTokFile.Name = "cmdTokFile"
        Me.cmdTokFile.Size = New System.Drawing.Size(22, 22)
        Me.cmdTokFile.TabIndex = 1
        Me.cmdTokFile.UseVisualStyleBackColor = True
        '
        'rdoSysTyp_Yayoi
        '
        Me.rdoSysTyp_Yayoi.AutoSize = True
        Me.rdoSysTyp_Yayoi.IsEnterToNextControl = True
        Me.rdoSysTyp_Yayoi.Location = New System.Drawing.Point(18, 24)
        Me.rdoSysTyp_Yayoi.Name = "rdoSysTyp_Yayoi"
        Me.rdoSysTyp_Yayoi.Size = New System.Drawing.Size(153, 19)
        Me.rdoSysTyp_Yayoi.TabIndex = 0
        Me.rdoSysTyp_Yayoi.TabStop = True
        Me.rdoSysTyp_Yayoi.Text = "弥生販売 7 ～ 10"
        Me.rdoSysTyp_Yayoi.UseVisualStyleBackColor = True
        '
        'rdoSysTyp_Bugyo
        '
        Me.rdoSysTyp_Bugyo.AutoSize = True
        Me.rdoSysTyp_Bugyo.IsEnterToNextControl = True
        Me.rdoSysTyp_Bugyo.Location = New System.Drawing.Point(18, 49)
        Me.rdoSysTyp_Bugyo.Name = "rdoSysTyp_Bugyo"
        Me.rdoSysTyp_Bugyo.Size = New System.Drawing.Size(89, 19)
        Me.rdoSysTyp_Bugyo.TabIndex = 1
        Me.rdoSysTyp_Bugyo.TabStop = True
        Me.rdoSysTyp_Bugyo.Text = "商奉行ｉ"
        Me.rdoSysTyp_Bugyo.UseVisualStyleBackColor = True
        '
        'grpSysTyp
        '
        Me.grpSysTyp.Controls.Add(Me.rdoSysTyp_Other)
        Me.grpSysTyp.Controls.Add(Me.rdoSysTyp_Pca)
        Me.grpSysTyp.Controls.Add(Me.rdoSysTyp_Yayoi)
        Me.grpSysTyp.Controls.Add(Me.rdoSysTyp_Bugyo)
        Me.grpSysTyp.Location = New System.Drawing.Point(20, 60)
        Me.grpSysTyp.Name = "grpSysTyp"
        Me.grpSysTyp.Size = New System.Drawing.Size(948, 132)
        Me.grpSysTyp.TabIndex = 1
        Me.grpSysTyp.TabStop = False
        Me.grpSysTyp.Text = "■システム種別"
        '
        'rdoSysTyp_Other
        '
        Me.rdoSysTyp_Other.AutoSize = True
        Me.rdoSysTyp_Other.IsEnterToNextControl = True
        Me.rdoSysTyp_Other.Location = New System.Drawing.Point(18, 99)
        Me.rdoSysTyp_Other.Name = "rdoSysTyp_Other"
        Me.rdoSysTyp_Other.Size = New System.Drawing.Size(73, 19)
        Me.rdoSysTyp_Other.TabIndex = 3
        Me.rdoSysTyp_Other.TabStop = True
        Me.rdoSysTyp_Other.Text = "その他"
        Me.rdoSysTyp_Other.UseVisualStyleBackColor = True
        '
        'rdoSysTyp_Pca
        '
        Me.rdoSysTyp_Pca.AutoSize = True
        Me.rdoSysTyp_Pca.IsEnterToNextControl = True
        Me.rdoSysTyp_Pca.Location = New System.Drawing.Point(18, 74)
        Me.rdoSysTyp_Pca.Name = "rdoSysTyp_Pca"
        Me.rdoSysTyp_Pca.Size = New System.Drawing.Size(113, 19)
        Me.rdoSysTyp_Pca.TabIndex = 2
        Me.rdoSysTyp_Pca.TabStop = True
        Me.rdoSysTyp_Pca.Text = "PCA商魂8、9"
        Me.rdoSysTyp_Pca.UseVisualStyleBackColor = True
        '
        'pnlSeparator
        '
        Me.pnlSeparator.Controls.Add(Me.txtSeparator)
        Me.pnlSeparator.Controls.Add(Me.CsLabel4)
        Me.pnlSeparator.Location = New System.Drawing.Point(246, 70)
        Me.pnlSeparator.Name = "pnlSeparator"
        Me.pnlSeparator.Size = New System.Drawing.Size(150, 30)
        Me.pnlSeparator.TabIndex = 3
        '
        'txtSeparator
        '
        Me.txtSeparator.IsEnterToNextControl = True
        Me.txtSeparator.Location = New System.Drawing.Point(96, 4)
        Me.txtSeparator.Name = "txtSeparator"
        Me.txtSeparator.Size = New System.Drawing.Size(30, 22)
        Me.txtSeparator.TabIndex = 1
        '
        'CsLabel4
        '
        Me.CsLabel4.AutoSize = True
        Me.CsLabel4.Location = New System.Drawing.Point(3, 7)
        Me.CsLabel4.Name = "CsLabel4"
        Me.CsLabel4.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel4.TabIndex = 0
        Me.CsLabel4.Text = "区切文字："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdTokFile)
        Me.GroupBox1.Controls.Add(Me.CsLabel1)
        Me.GroupBox1.Controls.Add(Me.txtTokFile)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 324)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(948, 62)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "■読込ファイル"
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
        Me.cmdNext.BackgroundImage = My.Resources.Resources.btn_orange
        Me.cmdNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNext.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNext.ForeColor = System.Drawing.Color.White
        Me.cmdNext.Image = My.Resources.Resources.tonext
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
        Me.Label34.Text = "データ選択"
        '
        'grpFileTyp
        '
        Me.grpFileTyp.Controls.Add(Me.rdoFileTyp_TabText)
        Me.grpFileTyp.Controls.Add(Me.rdoFileTyp_CommaTxt)
        Me.grpFileTyp.Controls.Add(Me.pnlSeparator)
        Me.grpFileTyp.Controls.Add(Me.rdoFileTyp_Other)
        Me.grpFileTyp.Location = New System.Drawing.Point(20, 204)
        Me.grpFileTyp.Name = "grpFileTyp"
        Me.grpFileTyp.Size = New System.Drawing.Size(948, 107)
        Me.grpFileTyp.TabIndex = 2
        Me.grpFileTyp.TabStop = False
        Me.grpFileTyp.Text = "■ファイル形式"
        '
        'rdoFileTyp_TabText
        '
        Me.rdoFileTyp_TabText.AutoSize = True
        Me.rdoFileTyp_TabText.IsEnterToNextControl = True
        Me.rdoFileTyp_TabText.Location = New System.Drawing.Point(18, 49)
        Me.rdoFileTyp_TabText.Name = "rdoFileTyp_TabText"
        Me.rdoFileTyp_TabText.Size = New System.Drawing.Size(217, 19)
        Me.rdoFileTyp_TabText.TabIndex = 1
        Me.rdoFileTyp_TabText.TabStop = True
        Me.rdoFileTyp_TabText.Text = "タブ区切テキストファイル"
        Me.rdoFileTyp_TabText.UseVisualStyleBackColor = True
        '
        'rdoFileTyp_CommaTxt
        '
        Me.rdoFileTyp_CommaTxt.AutoSize = True
        Me.rdoFileTyp_CommaTxt.IsEnterToNextControl = True
        Me.rdoFileTyp_CommaTxt.Location = New System.Drawing.Point(18, 24)
        Me.rdoFileTyp_CommaTxt.Name = "rdoFileTyp_CommaTxt"
        Me.rdoFileTyp_CommaTxt.Size = New System.Drawing.Size(233, 19)
        Me.rdoFileTyp_CommaTxt.TabIndex = 0
        Me.rdoFileTyp_CommaTxt.TabStop = True
        Me.rdoFileTyp_CommaTxt.Text = "カンマ区切テキストファイル"
        Me.rdoFileTyp_CommaTxt.UseVisualStyleBackColor = True
        '
        'rdoFileTyp_Other
        '
        Me.rdoFileTyp_Other.AutoSize = True
        Me.rdoFileTyp_Other.IsEnterToNextControl = True
        Me.rdoFileTyp_Other.Location = New System.Drawing.Point(18, 74)
        Me.rdoFileTyp_Other.Name = "rdoFileTyp_Other"
        Me.rdoFileTyp_Other.Size = New System.Drawing.Size(217, 19)
        Me.rdoFileTyp_Other.TabIndex = 2
        Me.rdoFileTyp_Other.TabStop = True
        Me.rdoFileTyp_Other.Text = "その他の区切文字ファイル"
        Me.rdoFileTyp_Other.UseVisualStyleBackColor = True
        '
        'FrmNaviSelectData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(996, 606)
        Me.Controls.Add(Me.grpFileTyp)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpSysTyp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmNaviSelectData"
        Me.grpSysTyp.ResumeLayout(False)
        Me.grpSysTyp.PerformLayout()
        Me.pnlSeparator.ResumeLayout(False)
        Me.pnlSeparator.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.grpFileTyp.ResumeLayout(False)
        Me.grpFileTyp.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CsLabel1 As LibControl.CsLabel
    Friend WithEvents txtTokFile As LibControl.CsTextBox
    Friend WithEvents cmdTokFile As LibControl.CsButton
    Friend WithEvents rdoSysTyp_Yayoi As LibControl.CsRadioButton
    Friend WithEvents rdoSysTyp_Bugyo As LibControl.CsRadioButton
    Friend WithEvents grpSysTyp As System.Windows.Forms.GroupBox
    Friend WithEvents pnlSeparator As System.Windows.Forms.Panel
    Friend WithEvents CsLabel4 As LibControl.CsLabel
    Friend WithEvents rdoSysTyp_Other As LibControl.CsRadioButton
    Friend WithEvents rdoSysTyp_Pca As LibControl.CsRadioButton
    Friend WithEvents txtSeparator As LibControl.CsTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdNext As LibControl.CsButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents grpFileTyp As System.Windows.Forms.GroupBox
    Friend WithEvents rdoFileTyp_Other As LibControl.CsRadioButton
    Friend WithEvents rdoFileTyp_TabText As LibControl.CsRadioButton
    Friend WithEvents rdoFileTyp_CommaTxt As LibControl.CsRadioButton
End Class
