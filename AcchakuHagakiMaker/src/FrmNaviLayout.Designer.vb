<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviLayout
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
        Me.components = New System.ComponentModel.Container()
        Me.ilLayout = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdNext = New LibControl.CsButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblAtenaComment = New System.Windows.Forms.Label()
        Me.pbLayout = New System.Windows.Forms.PictureBox()
        Me.lvLayout = New System.Windows.Forms.ListView()
        Me.Panel2.SuspendLayout()
        CType(Me.pbLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ilLayout
        '
        Me.ilLayout.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ilLayout.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilLayout.TransparentColor = System.Drawing.Color.Transparent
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
        Me.Label34.Size = New System.Drawing.Size(127, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "レイアウト選択"
        '
        'lblAtenaComment
        '
        Me.lblAtenaComment.AutoSize = True
        Me.lblAtenaComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtenaComment.Location = New System.Drawing.Point(780, 60)
        Me.lblAtenaComment.Name = "lblAtenaComment"
        Me.lblAtenaComment.Size = New System.Drawing.Size(63, 13)
        Me.lblAtenaComment.TabIndex = 2
        Me.lblAtenaComment.Text = "コメント"
        '
        'pbLayout
        '
        Me.pbLayout.BackColor = System.Drawing.Color.Azure
        Me.pbLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLayout.Location = New System.Drawing.Point(230, 60)
        Me.pbLayout.Name = "pbLayout"
        Me.pbLayout.Size = New System.Drawing.Size(542, 534)
        Me.pbLayout.TabIndex = 102
        Me.pbLayout.TabStop = False
        '
        'lvLayout
        '
        Me.lvLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lvLayout.Location = New System.Drawing.Point(20, 60)
        Me.lvLayout.MultiSelect = False
        Me.lvLayout.Name = "lvLayout"
        Me.lvLayout.Size = New System.Drawing.Size(200, 534)
        Me.lvLayout.TabIndex = 1
        Me.lvLayout.UseCompatibleStateImageBehavior = False
        '
        'FrmNaviLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(996, 606)
        Me.Controls.Add(Me.lblAtenaComment)
        Me.Controls.Add(Me.pbLayout)
        Me.Controls.Add(Me.lvLayout)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmNaviLayout"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ilLayout As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdNext As LibControl.CsButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblAtenaComment As System.Windows.Forms.Label
    Friend WithEvents pbLayout As System.Windows.Forms.PictureBox
    Friend WithEvents lvLayout As System.Windows.Forms.ListView
End Class
