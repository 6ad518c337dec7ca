<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviDataList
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdList = New System.Windows.Forms.DataGridView
        Me.gcPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.gcKeyNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gcTokNm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gcError = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblMsg2 = New System.Windows.Forms.Label
        Me.cmdPrintJogai = New LibControl.CsButton
        Me.rdoViewAll = New LibControl.CsRadioButton
        Me.rdoViewErr = New LibControl.CsRadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdNext = New LibControl.CsButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.lnkCheckOn = New LibControl.CsLinkLabel
        Me.lnkCheckOff = New LibControl.CsLinkLabel
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdList
        '
        Me.grdList.AllowUserToAddRows = False
        Me.grdList.AllowUserToDeleteRows = False
        Me.grdList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSlateGray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gcPrint, Me.gcKeyNo, Me.gcTokNm, Me.gcError})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdList.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdList.Location = New System.Drawing.Point(24, 114)
        Me.grdList.Name = "grdList"
        Me.grdList.RowHeadersVisible = False
        Me.grdList.RowTemplate.Height = 21
        Me.grdList.Size = New System.Drawing.Size(948, 445)
        Me.grdList.TabIndex = 4
        '
        'gcPrint
        '
        Me.gcPrint.HeaderText = "印刷"
        Me.gcPrint.Name = "gcPrint"
        Me.gcPrint.Width = 50
        '
        'gcKeyNo
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.gcKeyNo.DefaultCellStyle = DataGridViewCellStyle4
        Me.gcKeyNo.HeaderText = "No"
        Me.gcKeyNo.Name = "gcKeyNo"
        Me.gcKeyNo.ReadOnly = True
        Me.gcKeyNo.Width = 50
        '
        'gcTokNm
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.gcTokNm.DefaultCellStyle = DataGridViewCellStyle5
        Me.gcTokNm.HeaderText = "得意先名"
        Me.gcTokNm.Name = "gcTokNm"
        Me.gcTokNm.ReadOnly = True
        Me.gcTokNm.Width = 414
        '
        'gcError
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.gcError.DefaultCellStyle = DataGridViewCellStyle6
        Me.gcError.FillWeight = 200.0!
        Me.gcError.HeaderText = "エラー内容"
        Me.gcError.Name = "gcError"
        Me.gcError.ReadOnly = True
        Me.gcError.Width = 414
        '
        'lblMsg2
        '
        Me.lblMsg2.AutoSize = True
        Me.lblMsg2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg2.ForeColor = System.Drawing.Color.Red
        Me.lblMsg2.Location = New System.Drawing.Point(20, 60)
        Me.lblMsg2.Name = "lblMsg2"
        Me.lblMsg2.Size = New System.Drawing.Size(663, 15)
        Me.lblMsg2.TabIndex = 1
        Me.lblMsg2.Text = "読込エラーが発生した得意先データは赤文字で表示されます。印刷することはできません。"
        '
        'cmdPrintJogai
        '
        Me.cmdPrintJogai.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintJogai.BackgroundImage = My.Resources.Resources.btn_green
        Me.cmdPrintJogai.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrintJogai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintJogai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrintJogai.ForeColor = System.Drawing.Color.White
        Me.cmdPrintJogai.Location = New System.Drawing.Point(721, 5)
        Me.cmdPrintJogai.Name = "cmdPrintJogai"
        Me.cmdPrintJogai.Size = New System.Drawing.Size(162, 30)
        Me.cmdPrintJogai.TabIndex = 1
        Me.cmdPrintJogai.TabStop = False
        Me.cmdPrintJogai.Text = "除外リストを印刷"
        Me.cmdPrintJogai.UseVisualStyleBackColor = False
        '
        'rdoViewAll
        '
        Me.rdoViewAll.AutoSize = True
        Me.rdoViewAll.IsEnterToNextControl = True
        Me.rdoViewAll.Location = New System.Drawing.Point(24, 89)
        Me.rdoViewAll.Name = "rdoViewAll"
        Me.rdoViewAll.Size = New System.Drawing.Size(233, 19)
        Me.rdoViewAll.TabIndex = 2
        Me.rdoViewAll.Text = "すべての得意先データを表示"
        Me.rdoViewAll.UseVisualStyleBackColor = True
        '
        'rdoViewErr
        '
        Me.rdoViewErr.AutoSize = True
        Me.rdoViewErr.IsEnterToNextControl = True
        Me.rdoViewErr.Location = New System.Drawing.Point(269, 89)
        Me.rdoViewErr.Name = "rdoViewErr"
        Me.rdoViewErr.Size = New System.Drawing.Size(297, 19)
        Me.rdoViewErr.TabIndex = 3
        Me.rdoViewErr.Text = "除外・エラーの得意先データのみ表示"
        Me.rdoViewErr.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.blocktitle
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.cmdPrintJogai)
        Me.Panel1.Controls.Add(Me.cmdNext)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(9, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(971, 46)
        Me.Panel1.TabIndex = 99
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
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.TabStop = False
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(23, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "データ一覧"
        '
        'lnkCheckOn
        '
        Me.lnkCheckOn.ActiveLinkColor = System.Drawing.Color.Orange
        Me.lnkCheckOn.AutoSize = True
        Me.lnkCheckOn.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkCheckOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lnkCheckOn.LinkColor = System.Drawing.Color.SeaGreen
        Me.lnkCheckOn.Location = New System.Drawing.Point(22, 572)
        Me.lnkCheckOn.Name = "lnkCheckOn"
        Me.lnkCheckOn.Size = New System.Drawing.Size(245, 15)
        Me.lnkCheckOn.TabIndex = 5
        Me.lnkCheckOn.Text = "エラー以外すべてチェックする"
        '
        'lnkCheckOff
        '
        Me.lnkCheckOff.ActiveLinkColor = System.Drawing.Color.Orange
        Me.lnkCheckOff.AutoSize = True
        Me.lnkCheckOff.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkCheckOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lnkCheckOff.LinkColor = System.Drawing.Color.SeaGreen
        Me.lnkCheckOff.Location = New System.Drawing.Point(273, 572)
        Me.lnkCheckOff.Name = "lnkCheckOff"
        Me.lnkCheckOff.Size = New System.Drawing.Size(177, 15)
        Me.lnkCheckOff.TabIndex = 6
        Me.lnkCheckOff.Text = "すべてチェックを外す"
        '
        'FrmNaviDataList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(996, 606)
        Me.Controls.Add(Me.lnkCheckOff)
        Me.Controls.Add(Me.lnkCheckOn)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rdoViewErr)
        Me.Controls.Add(Me.rdoViewAll)
        Me.Controls.Add(Me.lblMsg2)
        Me.Controls.Add(Me.grdList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmNaviDataList"
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
    Friend WithEvents lblMsg2 As System.Windows.Forms.Label
    Friend WithEvents cmdPrintJogai As LibControl.CsButton
    Friend WithEvents rdoViewAll As LibControl.CsRadioButton
    Friend WithEvents rdoViewErr As LibControl.CsRadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdNext As LibControl.CsButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lnkCheckOn As LibControl.CsLinkLabel
    Friend WithEvents lnkCheckOff As LibControl.CsLinkLabel
    Friend WithEvents gcPrint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gcKeyNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gcTokNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gcError As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
