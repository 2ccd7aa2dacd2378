Partial Class FormOutCarDir
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOutCarDir))
        Me.toolStrip = New System.Windows.Forms.ToolStrip
        Me.tspFunc1 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc2 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc3 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc4 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc5 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc6 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc7 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc8 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc9 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc10 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc11 = New System.Windows.Forms.ToolStripButton
        Me.tspSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tspFunc12 = New System.Windows.Forms.ToolStripButton
        Me.txtJigyoshoName = New System.Windows.Forms.TextBox
        Me.lblJigyoshoName = New System.Windows.Forms.Label
        Me.txtShochoName = New System.Windows.Forms.TextBox
        Me.lblShochoName = New System.Windows.Forms.Label
        Me.lblKojiName = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtShiHiTo = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtShiTsukiTo = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.cmbShiNengoTo = New System.Windows.Forms.ComboBox
        Me.txtShiNenTo = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtShiHiFrom = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtShiTsukiFrom = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.cmbShiNengoFrom = New System.Windows.Forms.ComboBox
        Me.txtShiNenFrom = New System.Windows.Forms.TextBox
        Me.lblFromTo3 = New System.Windows.Forms.Label
        Me.lblSiyouKikan = New System.Windows.Forms.Label
        Me.lblUnkoKeiro = New System.Windows.Forms.Label
        Me.txtUnkoKeiroJi = New System.Windows.Forms.TextBox
        Me.txtUnkoKeiroKeiyu1 = New System.Windows.Forms.TextBox
        Me.txtUnkoKeiroKeiyu2 = New System.Windows.Forms.TextBox
        Me.txtUnkoKeiroItaru = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSekininName = New System.Windows.Forms.TextBox
        Me.lblSekininName = New System.Windows.Forms.Label
        Me.lblUntenName = New System.Windows.Forms.Label
        Me.txtKojiName = New System.Windows.Forms.TextBox
        Me.txtUntenName = New System.Windows.Forms.TextBox
        Me.txtCarNo = New System.Windows.Forms.TextBox
        Me.lblCarNo = New System.Windows.Forms.Label
        Me.lblTeishuTsuYmd = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTeishutsuHi = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTeishutsuTsuki = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbTeishutsuNengo = New System.Windows.Forms.ComboBox
        Me.txtTeishutsuNen = New System.Windows.Forms.TextBox
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblFormName = New System.Windows.Forms.Label
        Me.pnlKeisenHeader = New System.Windows.Forms.Panel
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.lblMsgCode = New System.Windows.Forms.Label
        Me.lblMsgName = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.toolStrip.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolStrip
        '
        Me.toolStrip.BackColor = System.Drawing.Color.LightBlue
        Me.toolStrip.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.toolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.toolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspFunc1, Me.tspSeparator1, Me.tspFunc2, Me.tspSeparator2, Me.tspFunc3, Me.tspSeparator3, Me.tspFunc4, Me.tspSeparator4, Me.tspFunc5, Me.tspSeparator5, Me.tspFunc6, Me.tspSeparator6, Me.tspFunc7, Me.tspSeparator7, Me.tspFunc8, Me.tspSeparator8, Me.tspFunc9, Me.tspSeparator9, Me.tspFunc10, Me.tspSeparator10, Me.tspFunc11, Me.tspSeparator11, Me.tspFunc12})
        Me.toolStrip.Location = New System.Drawing.Point(0, 0)
        Me.toolStrip.Name = "toolStrip"
        Me.toolStrip.Size = New System.Drawing.Size(1000, 39)
        Me.toolStrip.TabIndex = 4
        '
        'tspFunc1
        '
        Me.tspFunc1.AutoSize = False
        Me.tspFunc1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc1.Image = CType(resources.GetObject("tspFunc1.Image"), System.Drawing.Image)
        Me.tspFunc1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc1.Name = "tspFunc1"
        Me.tspFunc1.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc1.Text = " 終了 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F1)"
        '
        'tspSeparator1
        '
        Me.tspSeparator1.Name = "tspSeparator1"
        Me.tspSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc2
        '
        Me.tspFunc2.AutoSize = False
        Me.tspFunc2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc2.Enabled = False
        Me.tspFunc2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc2.Image = CType(resources.GetObject("tspFunc2.Image"), System.Drawing.Image)
        Me.tspFunc2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc2.Name = "tspFunc2"
        Me.tspFunc2.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator2
        '
        Me.tspSeparator2.Name = "tspSeparator2"
        Me.tspSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc3
        '
        Me.tspFunc3.AutoSize = False
        Me.tspFunc3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc3.Image = CType(resources.GetObject("tspFunc3.Image"), System.Drawing.Image)
        Me.tspFunc3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc3.Name = "tspFunc3"
        Me.tspFunc3.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc3.Text = " 一覧 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'tspSeparator3
        '
        Me.tspSeparator3.Name = "tspSeparator3"
        Me.tspSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc4
        '
        Me.tspFunc4.AutoSize = False
        Me.tspFunc4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc4.Enabled = False
        Me.tspFunc4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc4.Image = CType(resources.GetObject("tspFunc4.Image"), System.Drawing.Image)
        Me.tspFunc4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc4.Name = "tspFunc4"
        Me.tspFunc4.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator4
        '
        Me.tspSeparator4.Name = "tspSeparator4"
        Me.tspSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc5
        '
        Me.tspFunc5.AutoSize = False
        Me.tspFunc5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc5.Enabled = False
        Me.tspFunc5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc5.Image = CType(resources.GetObject("tspFunc5.Image"), System.Drawing.Image)
        Me.tspFunc5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc5.Name = "tspFunc5"
        Me.tspFunc5.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator5
        '
        Me.tspSeparator5.Name = "tspSeparator5"
        Me.tspSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc6
        '
        Me.tspFunc6.AutoSize = False
        Me.tspFunc6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc6.Enabled = False
        Me.tspFunc6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc6.Image = CType(resources.GetObject("tspFunc6.Image"), System.Drawing.Image)
        Me.tspFunc6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc6.Name = "tspFunc6"
        Me.tspFunc6.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator6
        '
        Me.tspSeparator6.Name = "tspSeparator6"
        Me.tspSeparator6.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc7
        '
        Me.tspFunc7.AutoSize = False
        Me.tspFunc7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc7.Enabled = False
        Me.tspFunc7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc7.Image = CType(resources.GetObject("tspFunc7.Image"), System.Drawing.Image)
        Me.tspFunc7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc7.Name = "tspFunc7"
        Me.tspFunc7.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator7
        '
        Me.tspSeparator7.Name = "tspSeparator7"
        Me.tspSeparator7.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc8
        '
        Me.tspFunc8.AutoSize = False
        Me.tspFunc8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc8.Image = CType(resources.GetObject("tspFunc8.Image"), System.Drawing.Image)
        Me.tspFunc8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc8.Name = "tspFunc8"
        Me.tspFunc8.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc8.Text = "出力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (F8)"
        '
        'tspSeparator8
        '
        Me.tspSeparator8.Name = "tspSeparator8"
        Me.tspSeparator8.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc9
        '
        Me.tspFunc9.AutoSize = False
        Me.tspFunc9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc9.Enabled = False
        Me.tspFunc9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc9.Image = CType(resources.GetObject("tspFunc9.Image"), System.Drawing.Image)
        Me.tspFunc9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc9.Name = "tspFunc9"
        Me.tspFunc9.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator9
        '
        Me.tspSeparator9.Name = "tspSeparator9"
        Me.tspSeparator9.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc10
        '
        Me.tspFunc10.AutoSize = False
        Me.tspFunc10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc10.Enabled = False
        Me.tspFunc10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc10.Image = CType(resources.GetObject("tspFunc10.Image"), System.Drawing.Image)
        Me.tspFunc10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc10.Name = "tspFunc10"
        Me.tspFunc10.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator10
        '
        Me.tspSeparator10.Name = "tspSeparator10"
        Me.tspSeparator10.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc11
        '
        Me.tspFunc11.AutoSize = False
        Me.tspFunc11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc11.Image = CType(resources.GetObject("tspFunc11.Image"), System.Drawing.Image)
        Me.tspFunc11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc11.Name = "tspFunc11"
        Me.tspFunc11.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc11.Text = "クリア" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        '
        'tspSeparator11
        '
        Me.tspSeparator11.Name = "tspSeparator11"
        Me.tspSeparator11.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc12
        '
        Me.tspFunc12.AutoSize = False
        Me.tspFunc12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc12.Enabled = False
        Me.tspFunc12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc12.Image = CType(resources.GetObject("tspFunc12.Image"), System.Drawing.Image)
        Me.tspFunc12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc12.Name = "tspFunc12"
        Me.tspFunc12.Size = New System.Drawing.Size(76, 36)
        '
        'txtJigyoshoName
        '
        Me.txtJigyoshoName.BackColor = System.Drawing.Color.LightPink
        Me.txtJigyoshoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJigyoshoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtJigyoshoName.Location = New System.Drawing.Point(291, 203)
        Me.txtJigyoshoName.MaxLength = 30
        Me.txtJigyoshoName.Name = "txtJigyoshoName"
        Me.txtJigyoshoName.Size = New System.Drawing.Size(501, 23)
        Me.txtJigyoshoName.TabIndex = 5
        Me.txtJigyoshoName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'lblJigyoshoName
        '
        Me.lblJigyoshoName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblJigyoshoName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJigyoshoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJigyoshoName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoshoName.ForeColor = System.Drawing.Color.Black
        Me.lblJigyoshoName.Location = New System.Drawing.Point(145, 203)
        Me.lblJigyoshoName.Name = "lblJigyoshoName"
        Me.lblJigyoshoName.Size = New System.Drawing.Size(140, 23)
        Me.lblJigyoshoName.TabIndex = 39
        Me.lblJigyoshoName.Text = "事業所の名称"
        Me.lblJigyoshoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtShochoName
        '
        Me.txtShochoName.BackColor = System.Drawing.Color.LightPink
        Me.txtShochoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShochoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShochoName.Location = New System.Drawing.Point(291, 232)
        Me.txtShochoName.MaxLength = 30
        Me.txtShochoName.Name = "txtShochoName"
        Me.txtShochoName.Size = New System.Drawing.Size(501, 23)
        Me.txtShochoName.TabIndex = 10
        Me.txtShochoName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'lblShochoName
        '
        Me.lblShochoName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShochoName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShochoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShochoName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShochoName.ForeColor = System.Drawing.Color.Black
        Me.lblShochoName.Location = New System.Drawing.Point(145, 232)
        Me.lblShochoName.Name = "lblShochoName"
        Me.lblShochoName.Size = New System.Drawing.Size(140, 23)
        Me.lblShochoName.TabIndex = 41
        Me.lblShochoName.Text = "所長名"
        Me.lblShochoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKojiName
        '
        Me.lblKojiName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKojiName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKojiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKojiName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKojiName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKojiName.Location = New System.Drawing.Point(145, 261)
        Me.lblKojiName.Name = "lblKojiName"
        Me.lblKojiName.Size = New System.Drawing.Size(140, 23)
        Me.lblKojiName.TabIndex = 43
        Me.lblKojiName.Text = "二次会社名"
        Me.lblKojiName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(795, 429)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(24, 16)
        Me.Label49.TabIndex = 299
        Me.Label49.Text = "日"
        '
        'txtShiHiTo
        '
        Me.txtShiHiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShiHiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShiHiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShiHiTo.Location = New System.Drawing.Point(757, 426)
        Me.txtShiHiTo.MaxLength = 2
        Me.txtShiHiTo.Name = "txtShiHiTo"
        Me.txtShiHiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtShiHiTo.TabIndex = 67
        Me.txtShiHiTo.Tag = "num"
        Me.txtShiHiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(735, 429)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 16)
        Me.Label50.TabIndex = 297
        Me.Label50.Text = "月"
        '
        'txtShiTsukiTo
        '
        Me.txtShiTsukiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShiTsukiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShiTsukiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShiTsukiTo.Location = New System.Drawing.Point(697, 426)
        Me.txtShiTsukiTo.MaxLength = 2
        Me.txtShiTsukiTo.Name = "txtShiTsukiTo"
        Me.txtShiTsukiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtShiTsukiTo.TabIndex = 66
        Me.txtShiTsukiTo.Tag = "num"
        Me.txtShiTsukiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(672, 429)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 16)
        Me.Label51.TabIndex = 295
        Me.Label51.Text = "年"
        '
        'cmbShiNengoTo
        '
        Me.cmbShiNengoTo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbShiNengoTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShiNengoTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbShiNengoTo.FormattingEnabled = True
        Me.cmbShiNengoTo.Location = New System.Drawing.Point(569, 425)
        Me.cmbShiNengoTo.Name = "cmbShiNengoTo"
        Me.cmbShiNengoTo.Size = New System.Drawing.Size(62, 24)
        Me.cmbShiNengoTo.TabIndex = 64
        '
        'txtShiNenTo
        '
        Me.txtShiNenTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShiNenTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShiNenTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShiNenTo.Location = New System.Drawing.Point(634, 426)
        Me.txtShiNenTo.MaxLength = 2
        Me.txtShiNenTo.Name = "txtShiNenTo"
        Me.txtShiNenTo.Size = New System.Drawing.Size(35, 23)
        Me.txtShiNenTo.TabIndex = 65
        Me.txtShiNenTo.Tag = "num"
        Me.txtShiNenTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(517, 428)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 16)
        Me.Label46.TabIndex = 292
        Me.Label46.Text = "日"
        '
        'txtShiHiFrom
        '
        Me.txtShiHiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShiHiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShiHiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShiHiFrom.Location = New System.Drawing.Point(479, 425)
        Me.txtShiHiFrom.MaxLength = 2
        Me.txtShiHiFrom.Name = "txtShiHiFrom"
        Me.txtShiHiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtShiHiFrom.TabIndex = 63
        Me.txtShiHiFrom.Tag = "num"
        Me.txtShiHiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(457, 428)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 16)
        Me.Label47.TabIndex = 290
        Me.Label47.Text = "月"
        '
        'txtShiTsukiFrom
        '
        Me.txtShiTsukiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShiTsukiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShiTsukiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShiTsukiFrom.Location = New System.Drawing.Point(419, 425)
        Me.txtShiTsukiFrom.MaxLength = 2
        Me.txtShiTsukiFrom.Name = "txtShiTsukiFrom"
        Me.txtShiTsukiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtShiTsukiFrom.TabIndex = 62
        Me.txtShiTsukiFrom.Tag = "num"
        Me.txtShiTsukiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(395, 428)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 16)
        Me.Label48.TabIndex = 288
        Me.Label48.Text = "年"
        '
        'cmbShiNengoFrom
        '
        Me.cmbShiNengoFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbShiNengoFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShiNengoFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbShiNengoFrom.FormattingEnabled = True
        Me.cmbShiNengoFrom.Location = New System.Drawing.Point(291, 425)
        Me.cmbShiNengoFrom.Name = "cmbShiNengoFrom"
        Me.cmbShiNengoFrom.Size = New System.Drawing.Size(62, 24)
        Me.cmbShiNengoFrom.TabIndex = 60
        '
        'txtShiNenFrom
        '
        Me.txtShiNenFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShiNenFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShiNenFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShiNenFrom.Location = New System.Drawing.Point(357, 425)
        Me.txtShiNenFrom.MaxLength = 2
        Me.txtShiNenFrom.Name = "txtShiNenFrom"
        Me.txtShiNenFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtShiNenFrom.TabIndex = 61
        Me.txtShiNenFrom.Tag = "num"
        Me.txtShiNenFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFromTo3
        '
        Me.lblFromTo3.AutoSize = True
        Me.lblFromTo3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFromTo3.Location = New System.Drawing.Point(541, 428)
        Me.lblFromTo3.Name = "lblFromTo3"
        Me.lblFromTo3.Size = New System.Drawing.Size(24, 16)
        Me.lblFromTo3.TabIndex = 285
        Me.lblFromTo3.Text = "～"
        '
        'lblSiyouKikan
        '
        Me.lblSiyouKikan.BackColor = System.Drawing.Color.PowderBlue
        Me.lblSiyouKikan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSiyouKikan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSiyouKikan.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSiyouKikan.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblSiyouKikan.Location = New System.Drawing.Point(145, 426)
        Me.lblSiyouKikan.Name = "lblSiyouKikan"
        Me.lblSiyouKikan.Size = New System.Drawing.Size(140, 23)
        Me.lblSiyouKikan.TabIndex = 284
        Me.lblSiyouKikan.Text = "使用期間"
        Me.lblSiyouKikan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUnkoKeiro
        '
        Me.lblUnkoKeiro.BackColor = System.Drawing.Color.PowderBlue
        Me.lblUnkoKeiro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUnkoKeiro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUnkoKeiro.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnkoKeiro.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblUnkoKeiro.Location = New System.Drawing.Point(145, 476)
        Me.lblUnkoKeiro.Name = "lblUnkoKeiro"
        Me.lblUnkoKeiro.Size = New System.Drawing.Size(140, 23)
        Me.lblUnkoKeiro.TabIndex = 300
        Me.lblUnkoKeiro.Text = "運行経路"
        Me.lblUnkoKeiro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUnkoKeiroJi
        '
        Me.txtUnkoKeiroJi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUnkoKeiroJi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtUnkoKeiroJi.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUnkoKeiroJi.Location = New System.Drawing.Point(316, 476)
        Me.txtUnkoKeiroJi.MaxLength = 20
        Me.txtUnkoKeiroJi.Name = "txtUnkoKeiroJi"
        Me.txtUnkoKeiroJi.Size = New System.Drawing.Size(250, 23)
        Me.txtUnkoKeiroJi.TabIndex = 70
        Me.txtUnkoKeiroJi.Text = "あいうえおあいうえおあいうえおあいうえお"
        '
        'txtUnkoKeiroKeiyu1
        '
        Me.txtUnkoKeiroKeiyu1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUnkoKeiroKeiyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtUnkoKeiroKeiyu1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUnkoKeiroKeiyu1.Location = New System.Drawing.Point(316, 505)
        Me.txtUnkoKeiroKeiyu1.MaxLength = 20
        Me.txtUnkoKeiroKeiyu1.Name = "txtUnkoKeiroKeiyu1"
        Me.txtUnkoKeiroKeiyu1.Size = New System.Drawing.Size(250, 23)
        Me.txtUnkoKeiroKeiyu1.TabIndex = 72
        Me.txtUnkoKeiroKeiyu1.Text = "あいうえおあいうえおあいうえおあいうえお"
        '
        'txtUnkoKeiroKeiyu2
        '
        Me.txtUnkoKeiroKeiyu2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUnkoKeiroKeiyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtUnkoKeiroKeiyu2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUnkoKeiroKeiyu2.Location = New System.Drawing.Point(634, 508)
        Me.txtUnkoKeiroKeiyu2.MaxLength = 20
        Me.txtUnkoKeiroKeiyu2.Name = "txtUnkoKeiroKeiyu2"
        Me.txtUnkoKeiroKeiyu2.Size = New System.Drawing.Size(250, 23)
        Me.txtUnkoKeiroKeiyu2.TabIndex = 73
        Me.txtUnkoKeiroKeiyu2.Text = "あいうえおあいうえおあいうえおあいうえお"
        '
        'txtUnkoKeiroItaru
        '
        Me.txtUnkoKeiroItaru.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUnkoKeiroItaru.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtUnkoKeiroItaru.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUnkoKeiroItaru.Location = New System.Drawing.Point(634, 476)
        Me.txtUnkoKeiroItaru.MaxLength = 20
        Me.txtUnkoKeiroItaru.Name = "txtUnkoKeiroItaru"
        Me.txtUnkoKeiroItaru.Size = New System.Drawing.Size(250, 23)
        Me.txtUnkoKeiroItaru.TabIndex = 71
        Me.txtUnkoKeiroItaru.Text = "あいうえおあいうえおあいうえおあいうえお"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(289, 479)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 305
        Me.Label5.Text = "自"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(257, 508)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 306
        Me.Label6.Text = "～経由"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(575, 511)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 307
        Me.Label7.Text = "～経由"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(591, 479)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 308
        Me.Label8.Text = "～至"
        '
        'txtSekininName
        '
        Me.txtSekininName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSekininName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtSekininName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekininName.Location = New System.Drawing.Point(291, 319)
        Me.txtSekininName.MaxLength = 30
        Me.txtSekininName.Name = "txtSekininName"
        Me.txtSekininName.ReadOnly = True
        Me.txtSekininName.Size = New System.Drawing.Size(501, 23)
        Me.txtSekininName.TabIndex = 40
        Me.txtSekininName.Tag = "readOnly"
        Me.txtSekininName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'lblSekininName
        '
        Me.lblSekininName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblSekininName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSekininName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSekininName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSekininName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblSekininName.Location = New System.Drawing.Point(145, 319)
        Me.lblSekininName.Name = "lblSekininName"
        Me.lblSekininName.Size = New System.Drawing.Size(140, 23)
        Me.lblSekininName.TabIndex = 309
        Me.lblSekininName.Text = "現場責任者"
        Me.lblSekininName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUntenName
        '
        Me.lblUntenName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblUntenName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUntenName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUntenName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUntenName.ForeColor = System.Drawing.Color.Black
        Me.lblUntenName.Location = New System.Drawing.Point(145, 348)
        Me.lblUntenName.Name = "lblUntenName"
        Me.lblUntenName.Size = New System.Drawing.Size(140, 23)
        Me.lblUntenName.TabIndex = 318
        Me.lblUntenName.Text = "運転手"
        Me.lblUntenName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKojiName
        '
        Me.txtKojiName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKojiName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKojiName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojiName.Location = New System.Drawing.Point(291, 261)
        Me.txtKojiName.MaxLength = 30
        Me.txtKojiName.Name = "txtKojiName"
        Me.txtKojiName.ReadOnly = True
        Me.txtKojiName.Size = New System.Drawing.Size(501, 23)
        Me.txtKojiName.TabIndex = 20
        Me.txtKojiName.Tag = "readOnly"
        Me.txtKojiName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtUntenName
        '
        Me.txtUntenName.BackColor = System.Drawing.Color.LightPink
        Me.txtUntenName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtUntenName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUntenName.Location = New System.Drawing.Point(291, 348)
        Me.txtUntenName.MaxLength = 30
        Me.txtUntenName.Name = "txtUntenName"
        Me.txtUntenName.ReadOnly = True
        Me.txtUntenName.Size = New System.Drawing.Size(501, 23)
        Me.txtUntenName.TabIndex = 50
        Me.txtUntenName.Tag = "readOnly"
        Me.txtUntenName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtCarNo
        '
        Me.txtCarNo.BackColor = System.Drawing.Color.LightPink
        Me.txtCarNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtCarNo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCarNo.Location = New System.Drawing.Point(291, 290)
        Me.txtCarNo.MaxLength = 30
        Me.txtCarNo.Name = "txtCarNo"
        Me.txtCarNo.ReadOnly = True
        Me.txtCarNo.Size = New System.Drawing.Size(501, 23)
        Me.txtCarNo.TabIndex = 30
        Me.txtCarNo.Tag = "readOnly"
        Me.txtCarNo.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'lblCarNo
        '
        Me.lblCarNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblCarNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCarNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCarNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCarNo.ForeColor = System.Drawing.Color.Black
        Me.lblCarNo.Location = New System.Drawing.Point(145, 290)
        Me.lblCarNo.Name = "lblCarNo"
        Me.lblCarNo.Size = New System.Drawing.Size(140, 23)
        Me.lblCarNo.TabIndex = 322
        Me.lblCarNo.Text = "使用車両番号"
        Me.lblCarNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTeishuTsuYmd
        '
        Me.lblTeishuTsuYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTeishuTsuYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTeishuTsuYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTeishuTsuYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeishuTsuYmd.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblTeishuTsuYmd.Location = New System.Drawing.Point(145, 398)
        Me.lblTeishuTsuYmd.Name = "lblTeishuTsuYmd"
        Me.lblTeishuTsuYmd.Size = New System.Drawing.Size(140, 23)
        Me.lblTeishuTsuYmd.TabIndex = 323
        Me.lblTeishuTsuYmd.Text = "提出年月日"
        Me.lblTeishuTsuYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(517, 400)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 330
        Me.Label1.Text = "日"
        '
        'txtTeishutsuHi
        '
        Me.txtTeishutsuHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTeishutsuHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTeishutsuHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTeishutsuHi.Location = New System.Drawing.Point(479, 397)
        Me.txtTeishutsuHi.MaxLength = 2
        Me.txtTeishutsuHi.Name = "txtTeishutsuHi"
        Me.txtTeishutsuHi.Size = New System.Drawing.Size(35, 23)
        Me.txtTeishutsuHi.TabIndex = 58
        Me.txtTeishutsuHi.Tag = "num"
        Me.txtTeishutsuHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(457, 400)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 329
        Me.Label2.Text = "月"
        '
        'txtTeishutsuTsuki
        '
        Me.txtTeishutsuTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTeishutsuTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTeishutsuTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTeishutsuTsuki.Location = New System.Drawing.Point(419, 397)
        Me.txtTeishutsuTsuki.MaxLength = 2
        Me.txtTeishutsuTsuki.Name = "txtTeishutsuTsuki"
        Me.txtTeishutsuTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtTeishutsuTsuki.TabIndex = 57
        Me.txtTeishutsuTsuki.Tag = "num"
        Me.txtTeishutsuTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(395, 400)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 328
        Me.Label3.Text = "年"
        '
        'cmbTeishutsuNengo
        '
        Me.cmbTeishutsuNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbTeishutsuNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeishutsuNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbTeishutsuNengo.FormattingEnabled = True
        Me.cmbTeishutsuNengo.Location = New System.Drawing.Point(291, 397)
        Me.cmbTeishutsuNengo.Name = "cmbTeishutsuNengo"
        Me.cmbTeishutsuNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbTeishutsuNengo.TabIndex = 55
        '
        'txtTeishutsuNen
        '
        Me.txtTeishutsuNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTeishutsuNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTeishutsuNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTeishutsuNen.Location = New System.Drawing.Point(357, 397)
        Me.txtTeishutsuNen.MaxLength = 2
        Me.txtTeishutsuNen.Name = "txtTeishutsuNen"
        Me.txtTeishutsuNen.Size = New System.Drawing.Size(35, 23)
        Me.txtTeishutsuNen.TabIndex = 56
        Me.txtTeishutsuNen.Tag = "num"
        Me.txtTeishutsuNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.Color.CadetBlue
        Me.pnlHeader.Controls.Add(Me.lblTime)
        Me.pnlHeader.Controls.Add(Me.lblDate)
        Me.pnlHeader.Controls.Add(Me.lblFormName)
        Me.pnlHeader.Location = New System.Drawing.Point(0, 39)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1001, 35)
        Me.pnlHeader.TabIndex = 331
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.MintCream
        Me.lblTime.Location = New System.Drawing.Point(951, 10)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(45, 23)
        Me.lblTime.TabIndex = 109
        Me.lblTime.Text = "12:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.MintCream
        Me.lblDate.Location = New System.Drawing.Point(871, 10)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(80, 23)
        Me.lblDate.TabIndex = 108
        Me.lblDate.Text = "2008/04/01"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFormName
        '
        Me.lblFormName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFormName.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblFormName.ForeColor = System.Drawing.Color.MintCream
        Me.lblFormName.Location = New System.Drawing.Point(7, 10)
        Me.lblFormName.Name = "lblFormName"
        Me.lblFormName.Size = New System.Drawing.Size(400, 23)
        Me.lblFormName.TabIndex = 107
        Me.lblFormName.Text = "工事(通勤)用車両届出力"
        '
        'pnlKeisenHeader
        '
        Me.pnlKeisenHeader.BackColor = System.Drawing.Color.Black
        Me.pnlKeisenHeader.Location = New System.Drawing.Point(0, 74)
        Me.pnlKeisenHeader.Name = "pnlKeisenHeader"
        Me.pnlKeisenHeader.Size = New System.Drawing.Size(1001, 1)
        Me.pnlKeisenHeader.TabIndex = 351
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.LightBlue
        Me.pnlFooter.Controls.Add(Me.lblMsgCode)
        Me.pnlFooter.Controls.Add(Me.lblMsgName)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 655)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 32)
        Me.pnlFooter.TabIndex = 352
        '
        'lblMsgCode
        '
        Me.lblMsgCode.BackColor = System.Drawing.Color.White
        Me.lblMsgCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsgCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.lblMsgCode.Location = New System.Drawing.Point(8, 4)
        Me.lblMsgCode.Name = "lblMsgCode"
        Me.lblMsgCode.Size = New System.Drawing.Size(70, 23)
        Me.lblMsgCode.TabIndex = 9
        Me.lblMsgCode.Text = "XX9999"
        Me.lblMsgCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMsgName
        '
        Me.lblMsgName.BackColor = System.Drawing.Color.White
        Me.lblMsgName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsgName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.lblMsgName.Location = New System.Drawing.Point(83, 4)
        Me.lblMsgName.Name = "lblMsgName"
        Me.lblMsgName.Size = New System.Drawing.Size(908, 23)
        Me.lblMsgName.TabIndex = 8
        Me.lblMsgName.Text = "ＮＮＮＮＮＮＮＮＮ１ＮＮＮＮＮＮＮＮＮ２ＮＮＮＮＮＮＮＮＮ３ＮＮＮＮＮＮＮＮＮ４ＮＮＮＮＮＮＮＮＮ５"
        Me.lblMsgName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(142, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(552, 16)
        Me.Label4.TabIndex = 353
        Me.Label4.Text = "以下に必要項目を入力して工事(通勤)用車両届（EXCEL）を出力してください。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(631, 562)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(172, 16)
        Me.Label9.TabIndex = 353
        Me.Label9.Text = "※は入力必須項目です。"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(798, 207)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 353
        Me.Label10.Text = "※"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(798, 236)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 353
        Me.Label11.Text = "※"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(798, 265)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 16)
        Me.Label12.TabIndex = 353
        Me.Label12.Text = "※"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(798, 294)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.TabIndex = 353
        Me.Label13.Text = "※"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(798, 352)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 16)
        Me.Label14.TabIndex = 353
        Me.Label14.Text = "※"
        '
        'FormOutCarDir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1000, 687)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlKeisenHeader)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTeishutsuHi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTeishutsuTsuki)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbTeishutsuNengo)
        Me.Controls.Add(Me.txtTeishutsuNen)
        Me.Controls.Add(Me.lblTeishuTsuYmd)
        Me.Controls.Add(Me.txtCarNo)
        Me.Controls.Add(Me.lblCarNo)
        Me.Controls.Add(Me.txtUntenName)
        Me.Controls.Add(Me.txtKojiName)
        Me.Controls.Add(Me.lblUntenName)
        Me.Controls.Add(Me.txtSekininName)
        Me.Controls.Add(Me.lblSekininName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtUnkoKeiroItaru)
        Me.Controls.Add(Me.txtUnkoKeiroKeiyu2)
        Me.Controls.Add(Me.txtUnkoKeiroKeiyu1)
        Me.Controls.Add(Me.txtUnkoKeiroJi)
        Me.Controls.Add(Me.lblUnkoKeiro)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.txtShiHiTo)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.txtShiTsukiTo)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.cmbShiNengoTo)
        Me.Controls.Add(Me.txtShiNenTo)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.txtShiHiFrom)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.txtShiTsukiFrom)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.cmbShiNengoFrom)
        Me.Controls.Add(Me.txtShiNenFrom)
        Me.Controls.Add(Me.lblFromTo3)
        Me.Controls.Add(Me.lblSiyouKikan)
        Me.Controls.Add(Me.lblKojiName)
        Me.Controls.Add(Me.txtShochoName)
        Me.Controls.Add(Me.lblShochoName)
        Me.Controls.Add(Me.txtJigyoshoName)
        Me.Controls.Add(Me.lblJigyoshoName)
        Me.Controls.Add(Me.toolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormOutCarDir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "使用車両届出力"
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
