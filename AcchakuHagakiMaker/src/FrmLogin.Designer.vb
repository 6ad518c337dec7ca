<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits LibControl.CsForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.cmdNewUser = New LibControl.CsButton
        Me.cmdLogin = New LibControl.CsButton
        Me.cmdJump = New LibControl.CsButton
        Me.cmdShop = New LibControl.CsButton
        Me.SuspendLayout()
        '
        'cmdNewUser
        '
        Me.cmdNewUser.BackgroundImage = My.Resources.Resources.bnr_newuser
        Me.cmdNewUser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdNewUser.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNewUser.Location = New System.Drawing.Point(12, 272)
        Me.cmdNewUser.Name = "cmdNewUser"
        Me.cmdNewUser.Size = New System.Drawing.Size(290, 50)
        Me.cmdNewUser.TabIndex = 3
        Me.cmdNewUser.TabStop = False
        Me.cmdNewUser.UseVisualStyleBackColor = True
        '
        'cmdLogin
        '
        Me.cmdLogin.BackgroundImage = My.Resources.Resources.btn_red
        Me.cmdLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdLogin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLogin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdLogin.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cmdLogin.Location = New System.Drawing.Point(12, 12)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(290, 120)
        Me.cmdLogin.TabIndex = 0
        Me.cmdLogin.Text = "圧着ハガキメーカー"
        Me.cmdLogin.UseVisualStyleBackColor = True
        '
        'cmdJump
        '
        Me.cmdJump.BackgroundImage = My.Resources.Resources.btn_blue
        Me.cmdJump.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdJump.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdJump.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdJump.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cmdJump.Location = New System.Drawing.Point(12, 138)
        Me.cmdJump.Name = "cmdJump"
        Me.cmdJump.Size = New System.Drawing.Size(290, 60)
        Me.cmdJump.TabIndex = 1
        Me.cmdJump.Text = "前回と同じ設定で実行"
        Me.cmdJump.UseVisualStyleBackColor = True
        '
        'cmdShop
        '
        Me.cmdShop.BackgroundImage = My.Resources.Resources.bnr_shop
        Me.cmdShop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdShop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdShop.Location = New System.Drawing.Point(12, 216)
        Me.cmdShop.Name = "cmdShop"
        Me.cmdShop.Size = New System.Drawing.Size(290, 50)
        Me.cmdShop.TabIndex = 2
        Me.cmdShop.TabStop = False
        Me.cmdShop.UseVisualStyleBackColor = True
        '
        'FrmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackgroundImage = My.Resources.Resources.background
        Me.ClientSize = New System.Drawing.Size(314, 334)
        Me.Controls.Add(Me.cmdShop)
        Me.Controls.Add(Me.cmdJump)
        Me.Controls.Add(Me.cmdLogin)
        Me.Controls.Add(Me.cmdNewUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "スタート"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNewUser As LibControl.CsButton
    Friend WithEvents cmdLogin As LibControl.CsButton
    Friend WithEvents cmdJump As LibControl.CsButton
    Friend WithEvents cmdShop As LibControl.CsButton
End Class
