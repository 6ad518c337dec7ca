<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNaviSetting))
        Me.TabControl1 = New Resco.Controls.CommonControls.TabControl()
        Me.tpBasic = New Resco.Controls.CommonControls.TabPage()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtUsrTel = New LibControl.CsTextBox()
        Me.CsLabel6 = New LibControl.CsLabel()
        Me.txtUsrAddr2 = New LibControl.CsTextBox()
        Me.CsLabel5 = New LibControl.CsLabel()
        Me.CsLabel7 = New LibControl.CsLabel()
        Me.txtUsrAddr1 = New LibControl.CsTextBox()
        Me.txtUsrFax = New LibControl.CsTextBox()
        Me.CsLabel4 = New LibControl.CsLabel()
        Me.txtUsrYubin = New LibControl.CsTextBox()
        Me.CsLabel3 = New LibControl.CsLabel()
        Me.txtUsrNm2 = New LibControl.CsTextBox()
        Me.CsLabel2 = New LibControl.CsLabel()
        Me.txtUsrNm1 = New LibControl.CsTextBox()
        Me.CsLabel1 = New LibControl.CsLabel()
        Me.tpPrint1 = New Resco.Controls.CommonControls.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboPostType = New LibControl.CsComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlHgTate = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.rdoOpenTate_Right = New LibControl.CsRadioButton()
        Me.rdoOpenTate_Left = New LibControl.CsRadioButton()
        Me.pnlHgYoko = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.rdoOpenYoko_Top = New LibControl.CsRadioButton()
        Me.rdoOpenYoko_Bottom = New LibControl.CsRadioButton()
        Me.CsLabel19 = New LibControl.CsLabel()
        Me.txtPostStr = New LibControl.CsTextBox()
        Me.cboKitteWaku = New LibControl.CsComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkPrintTantoYaku = New LibControl.CsCheckBox()
        Me.chkPrintBusho1 = New LibControl.CsCheckBox()
        Me.chkPrintBusho2 = New LibControl.CsCheckBox()
        Me.chkPrintTanto = New LibControl.CsCheckBox()
        Me.tpPrint2 = New Resco.Controls.CommonControls.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cboImageZentaiZoomKbn = New LibControl.CsComboBox()
        Me.txtImageZentaiPath = New LibControl.CsTextBox()
        Me.CsLabel31 = New LibControl.CsLabel()
        Me.cmdImageZentai = New LibControl.CsButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoJishaImage = New LibControl.CsRadioButton()
        Me.pnlJishaImage = New System.Windows.Forms.Panel()
        Me.txtImageJishaPath = New LibControl.CsTextBox()
        Me.CsLabel21 = New LibControl.CsLabel()
        Me.cboImageJishaZoomKbn = New LibControl.CsComboBox()
        Me.cmdImageJisha = New LibControl.CsButton()
        Me.pnlJishaText = New System.Windows.Forms.Panel()
        Me.cboAtenaAnnaiStrAlignKbn = New LibControl.CsComboBox()
        Me.txtAtenaAnnaiStr = New LibControl.CsTextBox()
        Me.CsLabel10 = New LibControl.CsLabel()
        Me.CsLabel34 = New LibControl.CsLabel()
        Me.rdoJishaText = New LibControl.CsRadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmdImageSecret = New LibControl.CsButton()
        Me.txtImageSecretPath = New LibControl.CsTextBox()
        Me.CsLabel22 = New LibControl.CsLabel()
        Me.cboImageSecretZoomKbn = New LibControl.CsComboBox()
        Me.cmdCustom = New LibControl.CsButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdNext = New LibControl.CsButton()
        Me.cmdTestPrint = New LibControl.CsButton()
        Me.Label34 = New System.Windows.Forms.Label()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBasic.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tpPrint1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlHgTate.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHgYoko.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.tpPrint2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlJishaImage.SuspendLayout()
        Me.pnlJishaText.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.EnableTouchScrolling = False
        Me.TabControl1.ItemsAlignment = Resco.Controls.CommonControls.Alignment.Auto
        Me.TabControl1.Location = New System.Drawing.Point(20, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectBeforeScrolling = True
        Me.TabControl1.SelectedIndex = 2
        Me.TabControl1.Size = New System.Drawing.Size(947, 534)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabPages.Add(Me.tpBasic)
        Me.TabControl1.TabPages.Add(Me.tpPrint1)
        Me.TabControl1.TabPages.Add(Me.tpPrint2)
        Me.TabControl1.Text = "TabControl3"
        Me.TabControl1.ToolbarSize = New System.Drawing.Size(947, 25)
        Me.TabControl1.TouchSensitivity = Resco.Controls.CommonControls.TouchSensitivity.MediumSensitivity
        '
        'tpBasic
        '
        Me.tpBasic.BackColor = System.Drawing.Color.FloralWhite
        Me.tpBasic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpBasic.Controls.Add(Me.FlowLayoutPanel3)
        Me.tpBasic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpBasic.Location = New System.Drawing.Point(0, 0)
        Me.tpBasic.Name = "tpBasic"
        Me.tpBasic.Size = New System.Drawing.Size(947, 509)
        Me.tpBasic.TabIndex = 0
        Me.tpBasic.TabItem.AutoTransparent = False
        Me.tpBasic.TabItem.CustomSize = New System.Drawing.Size(130, 25)
        Me.tpBasic.TabItem.Enabled = True
        Me.tpBasic.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpBasic.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpBasic.TabItem.ImageDefault = My.Resources.Resources.tab_def
        Me.tpBasic.TabItem.ImagePressed = My.Resources.Resources.tab_act
        Me.tpBasic.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.Custom
        Me.tpBasic.TabItem.Name = ""
        Me.tpBasic.TabItem.StretchImage = True
        Me.tpBasic.TabItem.Text = "基本情報"
        Me.tpBasic.TabItem.Visible = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(938, 501)
        Me.FlowLayoutPanel3.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtUsrTel)
        Me.Panel5.Controls.Add(Me.CsLabel6)
        Me.Panel5.Controls.Add(Me.txtUsrAddr2)
        Me.Panel5.Controls.Add(Me.CsLabel5)
        Me.Panel5.Controls.Add(Me.CsLabel7)
        Me.Panel5.Controls.Add(Me.txtUsrAddr1)
        Me.Panel5.Controls.Add(Me.txtUsrFax)
        Me.Panel5.Controls.Add(Me.CsLabel4)
        Me.Panel5.Controls.Add(Me.txtUsrYubin)
        Me.Panel5.Controls.Add(Me.CsLabel3)
        Me.Panel5.Controls.Add(Me.txtUsrNm2)
        Me.Panel5.Controls.Add(Me.CsLabel2)
        Me.Panel5.Controls.Add(Me.txtUsrNm1)
        Me.Panel5.Controls.Add(Me.CsLabel1)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(935, 180)
        Me.Panel5.TabIndex = 0
        '
        'txtUsrTel
        '
        Me.txtUsrTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUsrTel.IsEnterToNextControl = True
        Me.txtUsrTel.Location = New System.Drawing.Point(103, 152)
        Me.txtUsrTel.MaxByteLength = 15
        Me.txtUsrTel.Name = "txtUsrTel"
        Me.txtUsrTel.Size = New System.Drawing.Size(142, 22)
        Me.txtUsrTel.TabIndex = 11
        Me.txtUsrTel.Text = "123456789012345**"
        '
        'CsLabel6
        '
        Me.CsLabel6.AutoSize = True
        Me.CsLabel6.Location = New System.Drawing.Point(10, 155)
        Me.CsLabel6.Name = "CsLabel6"
        Me.CsLabel6.Size = New System.Drawing.Size(47, 15)
        Me.CsLabel6.TabIndex = 10
        Me.CsLabel6.Text = "TEL："
        '
        'txtUsrAddr2
        '
        Me.txtUsrAddr2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrAddr2.IsEnterToNextControl = True
        Me.txtUsrAddr2.Location = New System.Drawing.Point(103, 124)
        Me.txtUsrAddr2.MaxByteLength = 40
        Me.txtUsrAddr2.Name = "txtUsrAddr2"
        Me.txtUsrAddr2.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrAddr2.TabIndex = 9
        '
        'CsLabel5
        '
        Me.CsLabel5.AutoSize = True
        Me.CsLabel5.Location = New System.Drawing.Point(10, 127)
        Me.CsLabel5.Name = "CsLabel5"
        Me.CsLabel5.Size = New System.Drawing.Size(63, 15)
        Me.CsLabel5.TabIndex = 8
        Me.CsLabel5.Text = "住所２:"
        '
        'CsLabel7
        '
        Me.CsLabel7.AutoSize = True
        Me.CsLabel7.Location = New System.Drawing.Point(269, 155)
        Me.CsLabel7.Name = "CsLabel7"
        Me.CsLabel7.Size = New System.Drawing.Size(47, 15)
        Me.CsLabel7.TabIndex = 12
        Me.CsLabel7.Text = "FAX："
        '
        'txtUsrAddr1
        '
        Me.txtUsrAddr1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrAddr1.IsEnterToNextControl = True
        Me.txtUsrAddr1.Location = New System.Drawing.Point(103, 96)
        Me.txtUsrAddr1.MaxByteLength = 40
        Me.txtUsrAddr1.Name = "txtUsrAddr1"
        Me.txtUsrAddr1.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrAddr1.TabIndex = 7
        '
        'txtUsrFax
        '
        Me.txtUsrFax.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUsrFax.IsEnterToNextControl = True
        Me.txtUsrFax.Location = New System.Drawing.Point(322, 152)
        Me.txtUsrFax.MaxByteLength = 15
        Me.txtUsrFax.Name = "txtUsrFax"
        Me.txtUsrFax.Size = New System.Drawing.Size(142, 22)
        Me.txtUsrFax.TabIndex = 13
        '
        'CsLabel4
        '
        Me.CsLabel4.AutoSize = True
        Me.CsLabel4.Location = New System.Drawing.Point(10, 99)
        Me.CsLabel4.Name = "CsLabel4"
        Me.CsLabel4.Size = New System.Drawing.Size(63, 15)
        Me.CsLabel4.TabIndex = 6
        Me.CsLabel4.Text = "住所１:"
        '
        'txtUsrYubin
        '
        Me.txtUsrYubin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUsrYubin.IsEnterToNextControl = True
        Me.txtUsrYubin.Location = New System.Drawing.Point(103, 68)
        Me.txtUsrYubin.MaxByteLength = 8
        Me.txtUsrYubin.Name = "txtUsrYubin"
        Me.txtUsrYubin.Size = New System.Drawing.Size(88, 22)
        Me.txtUsrYubin.TabIndex = 5
        Me.txtUsrYubin.Text = "999-9999"
        '
        'CsLabel3
        '
        Me.CsLabel3.AutoSize = True
        Me.CsLabel3.Location = New System.Drawing.Point(10, 71)
        Me.CsLabel3.Name = "CsLabel3"
        Me.CsLabel3.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel3.TabIndex = 4
        Me.CsLabel3.Text = "郵便番号："
        '
        'txtUsrNm2
        '
        Me.txtUsrNm2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrNm2.IsEnterToNextControl = True
        Me.txtUsrNm2.Location = New System.Drawing.Point(103, 40)
        Me.txtUsrNm2.MaxByteLength = 40
        Me.txtUsrNm2.Name = "txtUsrNm2"
        Me.txtUsrNm2.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrNm2.TabIndex = 3
        '
        'CsLabel2
        '
        Me.CsLabel2.AutoSize = True
        Me.CsLabel2.Location = New System.Drawing.Point(10, 43)
        Me.CsLabel2.Name = "CsLabel2"
        Me.CsLabel2.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel2.TabIndex = 2
        Me.CsLabel2.Text = "自社名２："
        '
        'txtUsrNm1
        '
        Me.txtUsrNm1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrNm1.IsEnterToNextControl = True
        Me.txtUsrNm1.Location = New System.Drawing.Point(103, 12)
        Me.txtUsrNm1.MaxByteLength = 40
        Me.txtUsrNm1.Name = "txtUsrNm1"
        Me.txtUsrNm1.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrNm1.TabIndex = 1
        Me.txtUsrNm1.Text = "架空県見本市例町100*６７８９０"
        '
        'CsLabel1
        '
        Me.CsLabel1.AutoSize = True
        Me.CsLabel1.Location = New System.Drawing.Point(10, 15)
        Me.CsLabel1.Name = "CsLabel1"
        Me.CsLabel1.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel1.TabIndex = 0
        Me.CsLabel1.Text = "自社名１："
        '
        'tpPrint1
        '
        Me.tpPrint1.AutoScroll = True
        Me.tpPrint1.BackColor = System.Drawing.Color.FloralWhite
        Me.tpPrint1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPrint1.Controls.Add(Me.GroupBox1)
        Me.tpPrint1.Controls.Add(Me.GroupBox2)
        Me.tpPrint1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpPrint1.Location = New System.Drawing.Point(0, 0)
        Me.tpPrint1.Name = "tpPrint1"
        Me.tpPrint1.Size = New System.Drawing.Size(947, 509)
        Me.tpPrint1.TabIndex = 1
        Me.tpPrint1.TabItem.AutoTransparent = False
        Me.tpPrint1.TabItem.CustomSize = New System.Drawing.Size(130, 25)
        Me.tpPrint1.TabItem.Enabled = True
        Me.tpPrint1.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint1.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint1.TabItem.ImageDefault = My.Resources.Resources.tab_def
        Me.tpPrint1.TabItem.ImagePressed = My.Resources.Resources.tab_act
        Me.tpPrint1.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.Custom
        Me.tpPrint1.TabItem.Name = ""
        Me.tpPrint1.TabItem.StretchImage = True
        Me.tpPrint1.TabItem.Text = "印刷情報１"
        Me.tpPrint1.TabItem.Visible = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cboPostType)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.CsLabel19)
        Me.GroupBox1.Controls.Add(Me.txtPostStr)
        Me.GroupBox1.Controls.Add(Me.cboKitteWaku)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(914, 168)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "■レイアウト"
        '
        'cboPostType
        '
        Me.cboPostType.FormattingEnabled = True
        Me.cboPostType.IsEnterToNextControl = True
        Me.cboPostType.Location = New System.Drawing.Point(312, 128)
        Me.cboPostType.Name = "cboPostType"
        Me.cboPostType.Size = New System.Drawing.Size(166, 23)
        Me.cboPostType.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "郵便種別："
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlHgTate)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlHgYoko)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(87, 20)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(400, 104)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'pnlHgTate
        '
        Me.pnlHgTate.Controls.Add(Me.PictureBox3)
        Me.pnlHgTate.Controls.Add(Me.PictureBox1)
        Me.pnlHgTate.Controls.Add(Me.rdoOpenTate_Right)
        Me.pnlHgTate.Controls.Add(Me.rdoOpenTate_Left)
        Me.pnlHgTate.Location = New System.Drawing.Point(3, 3)
        Me.pnlHgTate.Name = "pnlHgTate"
        Me.pnlHgTate.Size = New System.Drawing.Size(186, 98)
        Me.pnlHgTate.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.imgOpenTate_Left
        Me.PictureBox3.Location = New System.Drawing.Point(103, 28)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(46, 66)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.imgOpenTate_Right
        Me.PictureBox1.Location = New System.Drawing.Point(6, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 66)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'rdoOpenTate_Right
        '
        Me.rdoOpenTate_Right.AutoSize = True
        Me.rdoOpenTate_Right.IsEnterToNextControl = True
        Me.rdoOpenTate_Right.Location = New System.Drawing.Point(3, 3)
        Me.rdoOpenTate_Right.Name = "rdoOpenTate_Right"
        Me.rdoOpenTate_Right.Size = New System.Drawing.Size(73, 19)
        Me.rdoOpenTate_Right.TabIndex = 0
        Me.rdoOpenTate_Right.TabStop = True
        Me.rdoOpenTate_Right.Text = "右開き"
        Me.rdoOpenTate_Right.UseVisualStyleBackColor = True
        '
        'rdoOpenTate_Left
        '
        Me.rdoOpenTate_Left.AutoSize = True
        Me.rdoOpenTate_Left.IsEnterToNextControl = True
        Me.rdoOpenTate_Left.Location = New System.Drawing.Point(100, 3)
        Me.rdoOpenTate_Left.Name = "rdoOpenTate_Left"
        Me.rdoOpenTate_Left.Size = New System.Drawing.Size(73, 19)
        Me.rdoOpenTate_Left.TabIndex = 1
        Me.rdoOpenTate_Left.TabStop = True
        Me.rdoOpenTate_Left.Text = "左開き"
        Me.rdoOpenTate_Left.UseVisualStyleBackColor = True
        '
        'pnlHgYoko
        '
        Me.pnlHgYoko.Controls.Add(Me.PictureBox4)
        Me.pnlHgYoko.Controls.Add(Me.PictureBox2)
        Me.pnlHgYoko.Controls.Add(Me.rdoOpenYoko_Top)
        Me.pnlHgYoko.Controls.Add(Me.rdoOpenYoko_Bottom)
        Me.pnlHgYoko.Location = New System.Drawing.Point(195, 3)
        Me.pnlHgYoko.Name = "pnlHgYoko"
        Me.pnlHgYoko.Size = New System.Drawing.Size(186, 98)
        Me.pnlHgYoko.TabIndex = 1
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.imgOpenYoko_Bottom
        Me.PictureBox4.Location = New System.Drawing.Point(100, 28)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(66, 46)
        Me.PictureBox4.TabIndex = 5
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.imgOpenYoko_Top
        Me.PictureBox2.Location = New System.Drawing.Point(3, 29)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(66, 46)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'rdoOpenYoko_Top
        '
        Me.rdoOpenYoko_Top.AutoSize = True
        Me.rdoOpenYoko_Top.IsEnterToNextControl = True
        Me.rdoOpenYoko_Top.Location = New System.Drawing.Point(3, 3)
        Me.rdoOpenYoko_Top.Name = "rdoOpenYoko_Top"
        Me.rdoOpenYoko_Top.Size = New System.Drawing.Size(73, 19)
        Me.rdoOpenYoko_Top.TabIndex = 2
        Me.rdoOpenYoko_Top.TabStop = True
        Me.rdoOpenYoko_Top.Text = "上開き"
        Me.rdoOpenYoko_Top.UseVisualStyleBackColor = True
        '
        'rdoOpenYoko_Bottom
        '
        Me.rdoOpenYoko_Bottom.AutoSize = True
        Me.rdoOpenYoko_Bottom.IsEnterToNextControl = True
        Me.rdoOpenYoko_Bottom.Location = New System.Drawing.Point(100, 3)
        Me.rdoOpenYoko_Bottom.Name = "rdoOpenYoko_Bottom"
        Me.rdoOpenYoko_Bottom.Size = New System.Drawing.Size(73, 19)
        Me.rdoOpenYoko_Bottom.TabIndex = 3
        Me.rdoOpenYoko_Bottom.TabStop = True
        Me.rdoOpenYoko_Bottom.Text = "下開き"
        Me.rdoOpenYoko_Bottom.UseVisualStyleBackColor = True
        '
        'CsLabel19
        '
        Me.CsLabel19.AutoSize = True
        Me.CsLabel19.Location = New System.Drawing.Point(502, 132)
        Me.CsLabel19.Name = "CsLabel19"
        Me.CsLabel19.Size = New System.Drawing.Size(199, 15)
        Me.CsLabel19.TabIndex = 6
        Me.CsLabel19.Text = "郵便はがきを表わす文字："
        '
        'txtPostStr
        '
        Me.txtPostStr.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPostStr.IsEnterToNextControl = True
        Me.txtPostStr.Location = New System.Drawing.Point(707, 129)
        Me.txtPostStr.MaxByteLength = 20
        Me.txtPostStr.Name = "txtPostStr"
        Me.txtPostStr.Size = New System.Drawing.Size(182, 22)
        Me.txtPostStr.TabIndex = 7
        '
        'cboKitteWaku
        '
        Me.cboKitteWaku.FormattingEnabled = True
        Me.cboKitteWaku.IsEnterToNextControl = True
        Me.cboKitteWaku.Location = New System.Drawing.Point(93, 129)
        Me.cboKitteWaku.Name = "cboKitteWaku"
        Me.cboKitteWaku.Size = New System.Drawing.Size(102, 23)
        Me.cboKitteWaku.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "切手枠："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "開き方："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkPrintTantoYaku)
        Me.GroupBox2.Controls.Add(Me.chkPrintBusho1)
        Me.GroupBox2.Controls.Add(Me.chkPrintBusho2)
        Me.GroupBox2.Controls.Add(Me.chkPrintTanto)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 190)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(914, 132)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "■宛先"
        '
        'chkPrintTantoYaku
        '
        Me.chkPrintTantoYaku.AutoSize = True
        Me.chkPrintTantoYaku.IsEnterToNextControl = True
        Me.chkPrintTantoYaku.Location = New System.Drawing.Point(18, 99)
        Me.chkPrintTantoYaku.Name = "chkPrintTantoYaku"
        Me.chkPrintTantoYaku.Size = New System.Drawing.Size(394, 19)
        Me.chkPrintTantoYaku.TabIndex = 3
        Me.chkPrintTantoYaku.Text = "得意先の担当者の役職が入力されていれば印刷する"
        Me.chkPrintTantoYaku.UseVisualStyleBackColor = True
        '
        'chkPrintBusho1
        '
        Me.chkPrintBusho1.AutoSize = True
        Me.chkPrintBusho1.IsEnterToNextControl = True
        Me.chkPrintBusho1.Location = New System.Drawing.Point(18, 24)
        Me.chkPrintBusho1.Name = "chkPrintBusho1"
        Me.chkPrintBusho1.Size = New System.Drawing.Size(338, 19)
        Me.chkPrintBusho1.TabIndex = 0
        Me.chkPrintBusho1.Text = "得意先の部署1が入力されていれば印刷する"
        Me.chkPrintBusho1.UseVisualStyleBackColor = True
        '
        'chkPrintBusho2
        '
        Me.chkPrintBusho2.AutoSize = True
        Me.chkPrintBusho2.IsEnterToNextControl = True
        Me.chkPrintBusho2.Location = New System.Drawing.Point(18, 49)
        Me.chkPrintBusho2.Name = "chkPrintBusho2"
        Me.chkPrintBusho2.Size = New System.Drawing.Size(338, 19)
        Me.chkPrintBusho2.TabIndex = 1
        Me.chkPrintBusho2.Text = "得意先の部署2が入力されていれば印刷する"
        Me.chkPrintBusho2.UseVisualStyleBackColor = True
        '
        'chkPrintTanto
        '
        Me.chkPrintTanto.AutoSize = True
        Me.chkPrintTanto.IsEnterToNextControl = True
        Me.chkPrintTanto.Location = New System.Drawing.Point(18, 74)
        Me.chkPrintTanto.Name = "chkPrintTanto"
        Me.chkPrintTanto.Size = New System.Drawing.Size(346, 19)
        Me.chkPrintTanto.TabIndex = 2
        Me.chkPrintTanto.Text = "得意先の担当者が入力されていれば印刷する"
        Me.chkPrintTanto.UseVisualStyleBackColor = True
        '
        'tpPrint2
        '
        Me.tpPrint2.BackColor = System.Drawing.Color.FloralWhite
        Me.tpPrint2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPrint2.Controls.Add(Me.GroupBox5)
        Me.tpPrint2.Controls.Add(Me.GroupBox3)
        Me.tpPrint2.Controls.Add(Me.GroupBox4)
        Me.tpPrint2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpPrint2.Location = New System.Drawing.Point(0, 0)
        Me.tpPrint2.Name = "tpPrint2"
        Me.tpPrint2.Size = New System.Drawing.Size(947, 509)
        Me.tpPrint2.TabIndex = 2
        Me.tpPrint2.TabItem.AutoTransparent = False
        Me.tpPrint2.TabItem.CustomSize = New System.Drawing.Size(130, 25)
        Me.tpPrint2.TabItem.Enabled = True
        Me.tpPrint2.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint2.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint2.TabItem.ImageDefault = My.Resources.Resources.tab_def
        Me.tpPrint2.TabItem.ImagePressed = My.Resources.Resources.tab_act
        Me.tpPrint2.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.Custom
        Me.tpPrint2.TabItem.Name = ""
        Me.tpPrint2.TabItem.StretchImage = True
        Me.tpPrint2.TabItem.Text = "印刷情報２"
        Me.tpPrint2.TabItem.Visible = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cboImageZentaiZoomKbn)
        Me.GroupBox5.Controls.Add(Me.txtImageZentaiPath)
        Me.GroupBox5.Controls.Add(Me.CsLabel31)
        Me.GroupBox5.Controls.Add(Me.cmdImageZentai)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 289)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(914, 63)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "■内容面"
        '
        'cboImageZentaiZoomKbn
        '
        Me.cboImageZentaiZoomKbn.FormattingEnabled = True
        Me.cboImageZentaiZoomKbn.IsEnterToNextControl = True
        Me.cboImageZentaiZoomKbn.Location = New System.Drawing.Point(643, 23)
        Me.cboImageZentaiZoomKbn.Name = "cboImageZentaiZoomKbn"
        Me.cboImageZentaiZoomKbn.Size = New System.Drawing.Size(254, 23)
        Me.cboImageZentaiZoomKbn.TabIndex = 3
        '
        'txtImageZentaiPath
        '
        Me.txtImageZentaiPath.IsEnterToNextControl = True
        Me.txtImageZentaiPath.Location = New System.Drawing.Point(171, 24)
        Me.txtImageZentaiPath.Name = "txtImageZentaiPath"
        Me.txtImageZentaiPath.Size = New System.Drawing.Size(466, 22)
        Me.txtImageZentaiPath.TabIndex = 2
        '
        'CsLabel31
        '
        Me.CsLabel31.AutoSize = True
        Me.CsLabel31.Location = New System.Drawing.Point(16, 27)
        Me.CsLabel31.Name = "CsLabel31"
        Me.CsLabel31.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel31.TabIndex = 0
        Me.CsLabel31.Text = "全体画像："
        '
        'cmdImageZentai
        '
        Me.cmdImageZentai.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdImageZentai.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImageZentai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImageZentai.Image = CType(resources.GetObject("cmdImageZentai.Image"), System.Drawing.Image)
        Me.cmdImageZentai.Location = New System.Drawing.Point(143, 23)
        Me.cmdImageZentai.Name = "cmdImageZentai"
        Me.cmdImageZentai.Size = New System.Drawing.Size(22, 22)
        Me.cmdImageZentai.TabIndex = 1
        Me.cmdImageZentai.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoJishaImage)
        Me.GroupBox3.Controls.Add(Me.pnlJishaImage)
        Me.GroupBox3.Controls.Add(Me.pnlJishaText)
        Me.GroupBox3.Controls.Add(Me.rdoJishaText)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(914, 192)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "■自社欄"
        '
        'rdoJishaImage
        '
        Me.rdoJishaImage.AutoSize = True
        Me.rdoJishaImage.IsEnterToNextControl = True
        Me.rdoJishaImage.Location = New System.Drawing.Point(18, 128)
        Me.rdoJishaImage.Name = "rdoJishaImage"
        Me.rdoJishaImage.Size = New System.Drawing.Size(57, 19)
        Me.rdoJishaImage.TabIndex = 2
        Me.rdoJishaImage.TabStop = True
        Me.rdoJishaImage.Text = "画像"
        Me.rdoJishaImage.UseVisualStyleBackColor = True
        '
        'pnlJishaImage
        '
        Me.pnlJishaImage.Controls.Add(Me.txtImageJishaPath)
        Me.pnlJishaImage.Controls.Add(Me.CsLabel21)
        Me.pnlJishaImage.Controls.Add(Me.cboImageJishaZoomKbn)
        Me.pnlJishaImage.Controls.Add(Me.cmdImageJisha)
        Me.pnlJishaImage.Location = New System.Drawing.Point(14, 150)
        Me.pnlJishaImage.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlJishaImage.Name = "pnlJishaImage"
        Me.pnlJishaImage.Size = New System.Drawing.Size(890, 28)
        Me.pnlJishaImage.TabIndex = 3
        '
        'txtImageJishaPath
        '
        Me.txtImageJishaPath.IsEnterToNextControl = True
        Me.txtImageJishaPath.Location = New System.Drawing.Point(157, 3)
        Me.txtImageJishaPath.Name = "txtImageJishaPath"
        Me.txtImageJishaPath.Size = New System.Drawing.Size(466, 22)
        Me.txtImageJishaPath.TabIndex = 2
        '
        'CsLabel21
        '
        Me.CsLabel21.AutoSize = True
        Me.CsLabel21.Location = New System.Drawing.Point(20, 6)
        Me.CsLabel21.Name = "CsLabel21"
        Me.CsLabel21.Size = New System.Drawing.Size(103, 15)
        Me.CsLabel21.TabIndex = 0
        Me.CsLabel21.Text = "自社欄画像："
        '
        'cboImageJishaZoomKbn
        '
        Me.cboImageJishaZoomKbn.FormattingEnabled = True
        Me.cboImageJishaZoomKbn.IsEnterToNextControl = True
        Me.cboImageJishaZoomKbn.Location = New System.Drawing.Point(629, 2)
        Me.cboImageJishaZoomKbn.Name = "cboImageJishaZoomKbn"
        Me.cboImageJishaZoomKbn.Size = New System.Drawing.Size(254, 23)
        Me.cboImageJishaZoomKbn.TabIndex = 3
        '
        'cmdImageJisha
        '
        Me.cmdImageJisha.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdImageJisha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImageJisha.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImageJisha.Image = CType(resources.GetObject("cmdImageJisha.Image"), System.Drawing.Image)
        Me.cmdImageJisha.Location = New System.Drawing.Point(129, 3)
        Me.cmdImageJisha.Name = "cmdImageJisha"
        Me.cmdImageJisha.Size = New System.Drawing.Size(22, 22)
        Me.cmdImageJisha.TabIndex = 1
        Me.cmdImageJisha.UseVisualStyleBackColor = True
        '
        'pnlJishaText
        '
        Me.pnlJishaText.Controls.Add(Me.cboAtenaAnnaiStrAlignKbn)
        Me.pnlJishaText.Controls.Add(Me.txtAtenaAnnaiStr)
        Me.pnlJishaText.Controls.Add(Me.CsLabel10)
        Me.pnlJishaText.Controls.Add(Me.CsLabel34)
        Me.pnlJishaText.Location = New System.Drawing.Point(14, 46)
        Me.pnlJishaText.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlJishaText.Name = "pnlJishaText"
        Me.pnlJishaText.Size = New System.Drawing.Size(890, 73)
        Me.pnlJishaText.TabIndex = 1
        '
        'cboAtenaAnnaiStrAlignKbn
        '
        Me.cboAtenaAnnaiStrAlignKbn.FormattingEnabled = True
        Me.cboAtenaAnnaiStrAlignKbn.IsEnterToNextControl = True
        Me.cboAtenaAnnaiStrAlignKbn.Location = New System.Drawing.Point(209, 47)
        Me.cboAtenaAnnaiStrAlignKbn.Name = "cboAtenaAnnaiStrAlignKbn"
        Me.cboAtenaAnnaiStrAlignKbn.Size = New System.Drawing.Size(102, 23)
        Me.cboAtenaAnnaiStrAlignKbn.TabIndex = 3
        '
        'txtAtenaAnnaiStr
        '
        Me.txtAtenaAnnaiStr.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAtenaAnnaiStr.Location = New System.Drawing.Point(209, 3)
        Me.txtAtenaAnnaiStr.MaxByteLength = 60
        Me.txtAtenaAnnaiStr.Multiline = True
        Me.txtAtenaAnnaiStr.Name = "txtAtenaAnnaiStr"
        Me.txtAtenaAnnaiStr.Size = New System.Drawing.Size(488, 38)
        Me.txtAtenaAnnaiStr.TabIndex = 1
        Me.txtAtenaAnnaiStr.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'CsLabel10
        '
        Me.CsLabel10.AutoSize = True
        Me.CsLabel10.Location = New System.Drawing.Point(20, 50)
        Me.CsLabel10.Name = "CsLabel10"
        Me.CsLabel10.Size = New System.Drawing.Size(183, 15)
        Me.CsLabel10.TabIndex = 2
        Me.CsLabel10.Text = "宛名面案内文印刷位置："
        '
        'CsLabel34
        '
        Me.CsLabel34.AutoSize = True
        Me.CsLabel34.Location = New System.Drawing.Point(20, 6)
        Me.CsLabel34.Name = "CsLabel34"
        Me.CsLabel34.Size = New System.Drawing.Size(135, 15)
        Me.CsLabel34.TabIndex = 0
        Me.CsLabel34.Text = "宛名面案内文言："
        '
        'rdoJishaText
        '
        Me.rdoJishaText.AutoSize = True
        Me.rdoJishaText.IsEnterToNextControl = True
        Me.rdoJishaText.Location = New System.Drawing.Point(18, 24)
        Me.rdoJishaText.Name = "rdoJishaText"
        Me.rdoJishaText.Size = New System.Drawing.Size(89, 19)
        Me.rdoJishaText.TabIndex = 0
        Me.rdoJishaText.TabStop = True
        Me.rdoJishaText.Text = "テキスト"
        Me.rdoJishaText.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdImageSecret)
        Me.GroupBox4.Controls.Add(Me.txtImageSecretPath)
        Me.GroupBox4.Controls.Add(Me.CsLabel22)
        Me.GroupBox4.Controls.Add(Me.cboImageSecretZoomKbn)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 214)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(914, 63)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "■宛名の裏面"
        '
        'cmdImageSecret
        '
        Me.cmdImageSecret.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdImageSecret.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImageSecret.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImageSecret.Image = CType(resources.GetObject("cmdImageSecret.Image"), System.Drawing.Image)
        Me.cmdImageSecret.Location = New System.Drawing.Point(143, 23)
        Me.cmdImageSecret.Name = "cmdImageSecret"
        Me.cmdImageSecret.Size = New System.Drawing.Size(22, 22)
        Me.cmdImageSecret.TabIndex = 1
        Me.cmdImageSecret.UseVisualStyleBackColor = True
        '
        'txtImageSecretPath
        '
        Me.txtImageSecretPath.IsEnterToNextControl = True
        Me.txtImageSecretPath.Location = New System.Drawing.Point(171, 24)
        Me.txtImageSecretPath.Name = "txtImageSecretPath"
        Me.txtImageSecretPath.Size = New System.Drawing.Size(466, 22)
        Me.txtImageSecretPath.TabIndex = 2
        '
        'CsLabel22
        '
        Me.CsLabel22.AutoSize = True
        Me.CsLabel22.Location = New System.Drawing.Point(16, 27)
        Me.CsLabel22.Name = "CsLabel22"
        Me.CsLabel22.Size = New System.Drawing.Size(119, 15)
        Me.CsLabel22.TabIndex = 0
        Me.CsLabel22.Text = "宛名裏面画像："
        '
        'cboImageSecretZoomKbn
        '
        Me.cboImageSecretZoomKbn.FormattingEnabled = True
        Me.cboImageSecretZoomKbn.IsEnterToNextControl = True
        Me.cboImageSecretZoomKbn.Location = New System.Drawing.Point(643, 23)
        Me.cboImageSecretZoomKbn.Name = "cboImageSecretZoomKbn"
        Me.cboImageSecretZoomKbn.Size = New System.Drawing.Size(254, 23)
        Me.cboImageSecretZoomKbn.TabIndex = 3
        '
        'cmdCustom
        '
        Me.cmdCustom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCustom.BackgroundImage = My.Resources.Resources.btn_green
        Me.cmdCustom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCustom.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCustom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCustom.ForeColor = System.Drawing.Color.White
        Me.cmdCustom.Location = New System.Drawing.Point(649, 5)
        Me.cmdCustom.Name = "cmdCustom"
        Me.cmdCustom.Size = New System.Drawing.Size(122, 30)
        Me.cmdCustom.TabIndex = 1
        Me.cmdCustom.TabStop = False
        Me.cmdCustom.Text = "カスタマイズ"
        Me.cmdCustom.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.blocktitle
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.cmdNext)
        Me.Panel2.Controls.Add(Me.cmdTestPrint)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.cmdCustom)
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
        Me.cmdNext.TabIndex = 3
        Me.cmdNext.TabStop = False
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdTestPrint
        '
        Me.cmdTestPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTestPrint.BackgroundImage = My.Resources.Resources.btn_green
        Me.cmdTestPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdTestPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTestPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdTestPrint.ForeColor = System.Drawing.Color.White
        Me.cmdTestPrint.Location = New System.Drawing.Point(777, 5)
        Me.cmdTestPrint.Name = "cmdTestPrint"
        Me.cmdTestPrint.Size = New System.Drawing.Size(106, 30)
        Me.cmdTestPrint.TabIndex = 2
        Me.cmdTestPrint.TabStop = False
        Me.cmdTestPrint.Text = "テスト印刷"
        Me.cmdTestPrint.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(23, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "各種設定"
        '
        'FrmNaviSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(996, 606)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmNaviSetting"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBasic.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.tpPrint1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlHgTate.ResumeLayout(False)
        Me.pnlHgTate.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHgYoko.ResumeLayout(False)
        Me.pnlHgYoko.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpPrint2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlJishaImage.ResumeLayout(False)
        Me.pnlJishaImage.PerformLayout()
        Me.pnlJishaText.ResumeLayout(False)
        Me.pnlJishaText.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As Resco.Controls.CommonControls.TabControl
    Friend WithEvents tpPrint1 As Resco.Controls.CommonControls.TabPage
    Friend WithEvents tpPrint2 As Resco.Controls.CommonControls.TabPage
    Friend WithEvents cmdCustom As LibControl.CsButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmdNext As LibControl.CsButton
    Friend WithEvents tpBasic As Resco.Controls.CommonControls.TabPage
    Friend WithEvents txtUsrNm1 As LibControl.CsTextBox
    Friend WithEvents CsLabel1 As LibControl.CsLabel
    Friend WithEvents txtUsrTel As LibControl.CsTextBox
    Friend WithEvents CsLabel6 As LibControl.CsLabel
    Friend WithEvents txtUsrAddr2 As LibControl.CsTextBox
    Friend WithEvents CsLabel5 As LibControl.CsLabel
    Friend WithEvents txtUsrAddr1 As LibControl.CsTextBox
    Friend WithEvents CsLabel4 As LibControl.CsLabel
    Friend WithEvents txtUsrYubin As LibControl.CsTextBox
    Friend WithEvents CsLabel3 As LibControl.CsLabel
    Friend WithEvents txtUsrNm2 As LibControl.CsTextBox
    Friend WithEvents CsLabel2 As LibControl.CsLabel
    Friend WithEvents txtUsrFax As LibControl.CsTextBox
    Friend WithEvents CsLabel7 As LibControl.CsLabel
    Friend WithEvents cmdTestPrint As LibControl.CsButton
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cboImageZentaiZoomKbn As LibControl.CsComboBox
    Friend WithEvents CsLabel31 As LibControl.CsLabel
    Friend WithEvents txtImageZentaiPath As LibControl.CsTextBox
    Friend WithEvents cmdImageZentai As LibControl.CsButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CsLabel19 As LibControl.CsLabel
    Friend WithEvents txtPostStr As LibControl.CsTextBox
    Friend WithEvents cboKitteWaku As LibControl.CsComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoOpenTate_Left As LibControl.CsRadioButton
    Friend WithEvents rdoOpenTate_Right As LibControl.CsRadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrintTantoYaku As LibControl.CsCheckBox
    Friend WithEvents chkPrintBusho1 As LibControl.CsCheckBox
    Friend WithEvents chkPrintBusho2 As LibControl.CsCheckBox
    Friend WithEvents chkPrintTanto As LibControl.CsCheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoJishaImage As LibControl.CsRadioButton
    Friend WithEvents pnlJishaImage As System.Windows.Forms.Panel
    Friend WithEvents txtImageJishaPath As LibControl.CsTextBox
    Friend WithEvents CsLabel21 As LibControl.CsLabel
    Friend WithEvents cboImageJishaZoomKbn As LibControl.CsComboBox
    Friend WithEvents cmdImageJisha As LibControl.CsButton
    Friend WithEvents pnlJishaText As System.Windows.Forms.Panel
    Friend WithEvents cboAtenaAnnaiStrAlignKbn As LibControl.CsComboBox
    Friend WithEvents txtAtenaAnnaiStr As LibControl.CsTextBox
    Friend WithEvents CsLabel10 As LibControl.CsLabel
    Friend WithEvents CsLabel34 As LibControl.CsLabel
    Friend WithEvents rdoJishaText As LibControl.CsRadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdImageSecret As LibControl.CsButton
    Friend WithEvents txtImageSecretPath As LibControl.CsTextBox
    Friend WithEvents CsLabel22 As LibControl.CsLabel
    Friend WithEvents cboImageSecretZoomKbn As LibControl.CsComboBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlHgTate As System.Windows.Forms.Panel
    Friend WithEvents pnlHgYoko As System.Windows.Forms.Panel
    Friend WithEvents rdoOpenYoko_Top As LibControl.CsRadioButton
    Friend WithEvents rdoOpenYoko_Bottom As LibControl.CsRadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cboPostType As LibControl.CsComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
