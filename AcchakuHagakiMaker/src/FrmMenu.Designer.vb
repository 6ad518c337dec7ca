<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenu))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.cmdImportExport = New LibControl.CsButton
        Me.lblPrintPoint = New System.Windows.Forms.Label
        Me.cmdNaviDisp = New LibControl.CsButton
        Me.picAllow5 = New System.Windows.Forms.PictureBox
        Me.cmdNaviDataList = New LibControl.CsButton
        Me.picAllow4 = New System.Windows.Forms.PictureBox
        Me.picAllow3 = New System.Windows.Forms.PictureBox
        Me.cmdNaviSetting = New LibControl.CsButton
        Me.picAllow2 = New System.Windows.Forms.PictureBox
        Me.picAllow1 = New System.Windows.Forms.PictureBox
        Me.cmdNaviLayout = New LibControl.CsButton
        Me.cmdNaviRelation = New LibControl.CsButton
        Me.cmdNaviSelectData = New LibControl.CsButton
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer
        Me.picHP_Chumon = New System.Windows.Forms.PictureBox
        Me.picHP_AcchakuHagaki = New System.Windows.Forms.PictureBox
        Me.picHP_HagakiSeikyusho = New System.Windows.Forms.PictureBox
        Me.bgwAnnai = New System.ComponentModel.BackgroundWorker
        Me.bgwCM = New System.ComponentModel.BackgroundWorker
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.picAllow5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAllow4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAllow3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAllow2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAllow1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripContainer2.ContentPanel.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        CType(Me.picHP_Chumon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHP_AcchakuHagaki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHP_HagakiSeikyusho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.ContentPanel.BackgroundImage = Global.AcchakuHagakiMaker.My.Resources.Resources.background
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.cmdImportExport)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lblPrintPoint)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.cmdNaviDisp)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.picAllow5)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.cmdNaviDataList)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.picAllow4)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.picAllow3)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.cmdNaviSetting)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.picAllow2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.picAllow1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.cmdNaviLayout)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.cmdNaviRelation)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.cmdNaviSelectData)
        Me.ToolStripContainer1.ContentPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1000, 28)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1000, 53)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'cmdImportExport
        '
        Me.cmdImportExport.BackgroundImage = Global.AcchakuHagakiMaker.My.Resources.Resources.btn_blue
        Me.cmdImportExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImportExport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImportExport.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdImportExport.ForeColor = System.Drawing.Color.White
        Me.cmdImportExport.Location = New System.Drawing.Point(803, 28)
        Me.cmdImportExport.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdImportExport.Name = "cmdImportExport"
        Me.cmdImportExport.Size = New System.Drawing.Size(186, 20)
        Me.cmdImportExport.TabIndex = 12
        Me.cmdImportExport.TabStop = False
        Me.cmdImportExport.Text = "設定情報のｲﾝﾎﾟｰﾄ/ｴｸｽﾎﾟｰﾄ"
        Me.cmdImportExport.UseVisualStyleBackColor = True
        '
        'lblPrintPoint
        '
        Me.lblPrintPoint.BackColor = System.Drawing.Color.Transparent
        Me.lblPrintPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrintPoint.ForeColor = System.Drawing.Color.Black
        Me.lblPrintPoint.Location = New System.Drawing.Point(779, 8)
        Me.lblPrintPoint.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPrintPoint.Name = "lblPrintPoint"
        Me.lblPrintPoint.Size = New System.Drawing.Size(212, 14)
        Me.lblPrintPoint.TabIndex = 11
        Me.lblPrintPoint.Text = "出力可能pp：取得中…"
        Me.lblPrintPoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdNaviDisp
        '
        Me.cmdNaviDisp.BackgroundImage = CType(resources.GetObject("cmdNaviDisp.BackgroundImage"), System.Drawing.Image)
        Me.cmdNaviDisp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviDisp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNaviDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNaviDisp.ForeColor = System.Drawing.Color.White
        Me.cmdNaviDisp.Location = New System.Drawing.Point(677, 11)
        Me.cmdNaviDisp.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdNaviDisp.Name = "cmdNaviDisp"
        Me.cmdNaviDisp.Size = New System.Drawing.Size(100, 30)
        Me.cmdNaviDisp.TabIndex = 5
        Me.cmdNaviDisp.Text = "ハガキ表示"
        Me.cmdNaviDisp.UseVisualStyleBackColor = True
        '
        'picAllow5
        '
        Me.picAllow5.BackColor = System.Drawing.Color.Transparent
        Me.picAllow5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAllow5.Image = CType(resources.GetObject("picAllow5.Image"), System.Drawing.Image)
        Me.picAllow5.Location = New System.Drawing.Point(645, 11)
        Me.picAllow5.Margin = New System.Windows.Forms.Padding(0)
        Me.picAllow5.Name = "picAllow5"
        Me.picAllow5.Size = New System.Drawing.Size(30, 30)
        Me.picAllow5.TabIndex = 10
        Me.picAllow5.TabStop = False
        '
        'cmdNaviDataList
        '
        Me.cmdNaviDataList.BackgroundImage = CType(resources.GetObject("cmdNaviDataList.BackgroundImage"), System.Drawing.Image)
        Me.cmdNaviDataList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviDataList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNaviDataList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNaviDataList.ForeColor = System.Drawing.Color.White
        Me.cmdNaviDataList.Location = New System.Drawing.Point(543, 11)
        Me.cmdNaviDataList.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdNaviDataList.Name = "cmdNaviDataList"
        Me.cmdNaviDataList.Size = New System.Drawing.Size(100, 30)
        Me.cmdNaviDataList.TabIndex = 4
        Me.cmdNaviDataList.Text = "データ一覧"
        Me.cmdNaviDataList.UseVisualStyleBackColor = True
        '
        'picAllow4
        '
        Me.picAllow4.BackColor = System.Drawing.Color.Transparent
        Me.picAllow4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAllow4.Image = CType(resources.GetObject("picAllow4.Image"), System.Drawing.Image)
        Me.picAllow4.Location = New System.Drawing.Point(511, 11)
        Me.picAllow4.Margin = New System.Windows.Forms.Padding(0)
        Me.picAllow4.Name = "picAllow4"
        Me.picAllow4.Size = New System.Drawing.Size(30, 30)
        Me.picAllow4.TabIndex = 8
        Me.picAllow4.TabStop = False
        '
        'picAllow3
        '
        Me.picAllow3.BackColor = System.Drawing.Color.Transparent
        Me.picAllow3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAllow3.Image = CType(resources.GetObject("picAllow3.Image"), System.Drawing.Image)
        Me.picAllow3.Location = New System.Drawing.Point(377, 11)
        Me.picAllow3.Margin = New System.Windows.Forms.Padding(0)
        Me.picAllow3.Name = "picAllow3"
        Me.picAllow3.Size = New System.Drawing.Size(30, 30)
        Me.picAllow3.TabIndex = 7
        Me.picAllow3.TabStop = False
        '
        'cmdNaviSetting
        '
        Me.cmdNaviSetting.BackgroundImage = CType(resources.GetObject("cmdNaviSetting.BackgroundImage"), System.Drawing.Image)
        Me.cmdNaviSetting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviSetting.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNaviSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNaviSetting.ForeColor = System.Drawing.Color.White
        Me.cmdNaviSetting.Location = New System.Drawing.Point(141, 11)
        Me.cmdNaviSetting.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdNaviSetting.Name = "cmdNaviSetting"
        Me.cmdNaviSetting.Size = New System.Drawing.Size(100, 30)
        Me.cmdNaviSetting.TabIndex = 1
        Me.cmdNaviSetting.Text = "各種設定"
        Me.cmdNaviSetting.UseVisualStyleBackColor = True
        '
        'picAllow2
        '
        Me.picAllow2.BackColor = System.Drawing.Color.Transparent
        Me.picAllow2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAllow2.Image = CType(resources.GetObject("picAllow2.Image"), System.Drawing.Image)
        Me.picAllow2.Location = New System.Drawing.Point(243, 11)
        Me.picAllow2.Margin = New System.Windows.Forms.Padding(0)
        Me.picAllow2.Name = "picAllow2"
        Me.picAllow2.Size = New System.Drawing.Size(30, 30)
        Me.picAllow2.TabIndex = 4
        Me.picAllow2.TabStop = False
        '
        'picAllow1
        '
        Me.picAllow1.BackColor = System.Drawing.Color.Transparent
        Me.picAllow1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAllow1.Image = CType(resources.GetObject("picAllow1.Image"), System.Drawing.Image)
        Me.picAllow1.Location = New System.Drawing.Point(109, 11)
        Me.picAllow1.Margin = New System.Windows.Forms.Padding(0)
        Me.picAllow1.Name = "picAllow1"
        Me.picAllow1.Size = New System.Drawing.Size(30, 30)
        Me.picAllow1.TabIndex = 3
        Me.picAllow1.TabStop = False
        '
        'cmdNaviLayout
        '
        Me.cmdNaviLayout.BackgroundImage = Global.AcchakuHagakiMaker.My.Resources.Resources.btn_white
        Me.cmdNaviLayout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviLayout.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNaviLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNaviLayout.ForeColor = System.Drawing.Color.White
        Me.cmdNaviLayout.Location = New System.Drawing.Point(7, 11)
        Me.cmdNaviLayout.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdNaviLayout.Name = "cmdNaviLayout"
        Me.cmdNaviLayout.Size = New System.Drawing.Size(100, 30)
        Me.cmdNaviLayout.TabIndex = 0
        Me.cmdNaviLayout.Text = "レイアウト"
        Me.cmdNaviLayout.UseVisualStyleBackColor = True
        '
        'cmdNaviRelation
        '
        Me.cmdNaviRelation.BackgroundImage = CType(resources.GetObject("cmdNaviRelation.BackgroundImage"), System.Drawing.Image)
        Me.cmdNaviRelation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviRelation.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNaviRelation.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNaviRelation.ForeColor = System.Drawing.Color.White
        Me.cmdNaviRelation.Location = New System.Drawing.Point(409, 11)
        Me.cmdNaviRelation.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdNaviRelation.Name = "cmdNaviRelation"
        Me.cmdNaviRelation.Size = New System.Drawing.Size(100, 30)
        Me.cmdNaviRelation.TabIndex = 3
        Me.cmdNaviRelation.Text = "項目の割付"
        Me.cmdNaviRelation.UseVisualStyleBackColor = True
        '
        'cmdNaviSelectData
        '
        Me.cmdNaviSelectData.BackgroundImage = CType(resources.GetObject("cmdNaviSelectData.BackgroundImage"), System.Drawing.Image)
        Me.cmdNaviSelectData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviSelectData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNaviSelectData.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNaviSelectData.ForeColor = System.Drawing.Color.White
        Me.cmdNaviSelectData.Location = New System.Drawing.Point(275, 11)
        Me.cmdNaviSelectData.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdNaviSelectData.Name = "cmdNaviSelectData"
        Me.cmdNaviSelectData.Size = New System.Drawing.Size(100, 30)
        Me.cmdNaviSelectData.TabIndex = 2
        Me.cmdNaviSelectData.Text = "データ選択"
        Me.cmdNaviSelectData.UseVisualStyleBackColor = True
        '
        'ToolStripContainer2
        '
        Me.ToolStripContainer2.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.BackgroundImage = Global.AcchakuHagakiMaker.My.Resources.Resources.background
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.picHP_Chumon)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.picHP_AcchakuHagaki)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.picHP_HagakiSeikyusho)
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(1000, 40)
        Me.ToolStripContainer2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStripContainer2.LeftToolStripPanelVisible = False
        Me.ToolStripContainer2.Location = New System.Drawing.Point(0, 663)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        Me.ToolStripContainer2.RightToolStripPanelVisible = False
        Me.ToolStripContainer2.Size = New System.Drawing.Size(1000, 40)
        Me.ToolStripContainer2.TabIndex = 1
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        '
        'picHP_Chumon
        '
        Me.picHP_Chumon.BackColor = System.Drawing.Color.Transparent
        Me.picHP_Chumon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHP_Chumon.Image = Global.AcchakuHagakiMaker.My.Resources.Resources.bnr_chumon
        Me.picHP_Chumon.Location = New System.Drawing.Point(15, 11)
        Me.picHP_Chumon.Name = "picHP_Chumon"
        Me.picHP_Chumon.Size = New System.Drawing.Size(303, 20)
        Me.picHP_Chumon.TabIndex = 7
        Me.picHP_Chumon.TabStop = False
        '
        'picHP_AcchakuHagaki
        '
        Me.picHP_AcchakuHagaki.BackColor = System.Drawing.Color.Transparent
        Me.picHP_AcchakuHagaki.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHP_AcchakuHagaki.Image = Global.AcchakuHagakiMaker.My.Resources.Resources.logo_AcchakuHagaki
        Me.picHP_AcchakuHagaki.Location = New System.Drawing.Point(894, 14)
        Me.picHP_AcchakuHagaki.Name = "picHP_AcchakuHagaki"
        Me.picHP_AcchakuHagaki.Size = New System.Drawing.Size(84, 18)
        Me.picHP_AcchakuHagaki.TabIndex = 6
        Me.picHP_AcchakuHagaki.TabStop = False
        '
        'picHP_HagakiSeikyusho
        '
        Me.picHP_HagakiSeikyusho.BackColor = System.Drawing.Color.Transparent
        Me.picHP_HagakiSeikyusho.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHP_HagakiSeikyusho.Image = Global.AcchakuHagakiMaker.My.Resources.Resources.logo_HagakiSeikyusho
        Me.picHP_HagakiSeikyusho.Location = New System.Drawing.Point(782, 14)
        Me.picHP_HagakiSeikyusho.Name = "picHP_HagakiSeikyusho"
        Me.picHP_HagakiSeikyusho.Size = New System.Drawing.Size(100, 18)
        Me.picHP_HagakiSeikyusho.TabIndex = 5
        Me.picHP_HagakiSeikyusho.TabStop = False
        '
        'FrmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1000, 703)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        CType(Me.picAllow5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAllow4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAllow3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAllow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAllow1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripContainer2.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        CType(Me.picHP_Chumon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHP_AcchakuHagaki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHP_HagakiSeikyusho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents picAllow1 As System.Windows.Forms.PictureBox
    Friend WithEvents picAllow2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripContainer2 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents picAllow3 As System.Windows.Forms.PictureBox
    Friend WithEvents picAllow4 As System.Windows.Forms.PictureBox
    Friend WithEvents picAllow5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdNaviSelectData As LibControl.CsButton
    Friend WithEvents cmdNaviRelation As LibControl.CsButton
    Friend WithEvents cmdNaviSetting As LibControl.CsButton
    Friend WithEvents cmdNaviDataList As LibControl.CsButton
    Friend WithEvents cmdNaviDisp As LibControl.CsButton
    Friend WithEvents cmdNaviLayout As LibControl.CsButton
    Friend WithEvents lblPrintPoint As System.Windows.Forms.Label
    Friend WithEvents cmdImportExport As LibControl.CsButton
    Friend WithEvents picHP_AcchakuHagaki As System.Windows.Forms.PictureBox
    Friend WithEvents picHP_HagakiSeikyusho As System.Windows.Forms.PictureBox
    Friend WithEvents bgwAnnai As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwCM As System.ComponentModel.BackgroundWorker
    Friend WithEvents picHP_Chumon As System.Windows.Forms.PictureBox
End Class
