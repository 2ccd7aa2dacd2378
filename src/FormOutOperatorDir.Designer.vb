Partial Class FormOutOperatorDir
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOutOperatorDir))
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
        Me.txtShochoName = New System.Windows.Forms.TextBox
        Me.lblShochoName = New System.Windows.Forms.Label
        Me.txtJigyoshoName = New System.Windows.Forms.TextBox
        Me.lblJigyoshoName = New System.Windows.Forms.Label
        Me.lblOperator1 = New System.Windows.Forms.Label
        Me.lblOperator2 = New System.Windows.Forms.Label
        Me.lblOperator4 = New System.Windows.Forms.Label
        Me.lblOperator3 = New System.Windows.Forms.Label
        Me.lblOperator6 = New System.Windows.Forms.Label
        Me.lblOperator5 = New System.Windows.Forms.Label
        Me.lblOperator8 = New System.Windows.Forms.Label
        Me.lblOperator7 = New System.Windows.Forms.Label
        Me.lblOperator10 = New System.Windows.Forms.Label
        Me.lblOperator9 = New System.Windows.Forms.Label
        Me.txtNijiCompName = New System.Windows.Forms.TextBox
        Me.lblNijiCompName = New System.Windows.Forms.Label
        Me.lblSakuseiYmd = New System.Windows.Forms.Label
        Me.lblTeishutsuYmd = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtSakuseiHi = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtSakuseiTsuki = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.cmbSakuseiNengo = New System.Windows.Forms.ComboBox
        Me.txtSakuseiNen = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtTeishutsuHi = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtTeishutsuTsuki = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmbTeishutsuNengo = New System.Windows.Forms.ComboBox
        Me.txtTeishutsuNen = New System.Windows.Forms.TextBox
        Me.txtOperator1 = New System.Windows.Forms.TextBox
        Me.txtOperator2 = New System.Windows.Forms.TextBox
        Me.txtOperator3 = New System.Windows.Forms.TextBox
        Me.txtOperator4 = New System.Windows.Forms.TextBox
        Me.txtOperator5 = New System.Windows.Forms.TextBox
        Me.txtOperator6 = New System.Windows.Forms.TextBox
        Me.txtOperator7 = New System.Windows.Forms.TextBox
        Me.txtOperator8 = New System.Windows.Forms.TextBox
        Me.txtOperator9 = New System.Windows.Forms.TextBox
        Me.txtOperator10 = New System.Windows.Forms.TextBox
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblFormName = New System.Windows.Forms.Label
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.lblMsgCode = New System.Windows.Forms.Label
        Me.lblMsgName = New System.Windows.Forms.Label
        Me.pnlKeisenHeader = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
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
        Me.tspFunc8.Text = " 出力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (F8)"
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
        'txtShochoName
        '
        Me.txtShochoName.BackColor = System.Drawing.Color.LightPink
        Me.txtShochoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShochoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShochoName.Location = New System.Drawing.Point(301, 178)
        Me.txtShochoName.MaxLength = 30
        Me.txtShochoName.Name = "txtShochoName"
        Me.txtShochoName.Size = New System.Drawing.Size(498, 23)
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
        Me.lblShochoName.Location = New System.Drawing.Point(155, 178)
        Me.lblShochoName.Name = "lblShochoName"
        Me.lblShochoName.Size = New System.Drawing.Size(140, 23)
        Me.lblShochoName.TabIndex = 45
        Me.lblShochoName.Text = "所長名"
        Me.lblShochoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJigyoshoName
        '
        Me.txtJigyoshoName.BackColor = System.Drawing.Color.LightPink
        Me.txtJigyoshoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJigyoshoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtJigyoshoName.Location = New System.Drawing.Point(301, 149)
        Me.txtJigyoshoName.MaxLength = 30
        Me.txtJigyoshoName.Name = "txtJigyoshoName"
        Me.txtJigyoshoName.Size = New System.Drawing.Size(498, 23)
        Me.txtJigyoshoName.TabIndex = 0
        Me.txtJigyoshoName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'lblJigyoshoName
        '
        Me.lblJigyoshoName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblJigyoshoName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJigyoshoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJigyoshoName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoshoName.ForeColor = System.Drawing.Color.Black
        Me.lblJigyoshoName.Location = New System.Drawing.Point(155, 149)
        Me.lblJigyoshoName.Name = "lblJigyoshoName"
        Me.lblJigyoshoName.Size = New System.Drawing.Size(140, 23)
        Me.lblJigyoshoName.TabIndex = 43
        Me.lblJigyoshoName.Text = "事業所の名称"
        Me.lblJigyoshoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator1
        '
        Me.lblOperator1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator1.ForeColor = System.Drawing.Color.Black
        Me.lblOperator1.Location = New System.Drawing.Point(155, 316)
        Me.lblOperator1.Name = "lblOperator1"
        Me.lblOperator1.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator1.TabIndex = 47
        Me.lblOperator1.Text = "作業員名１"
        Me.lblOperator1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator2
        '
        Me.lblOperator2.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator2.Location = New System.Drawing.Point(155, 345)
        Me.lblOperator2.Name = "lblOperator2"
        Me.lblOperator2.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator2.TabIndex = 48
        Me.lblOperator2.Text = "作業員名２"
        Me.lblOperator2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator4
        '
        Me.lblOperator4.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator4.Location = New System.Drawing.Point(155, 403)
        Me.lblOperator4.Name = "lblOperator4"
        Me.lblOperator4.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator4.TabIndex = 50
        Me.lblOperator4.Text = "作業員名４"
        Me.lblOperator4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator3
        '
        Me.lblOperator3.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator3.Location = New System.Drawing.Point(155, 374)
        Me.lblOperator3.Name = "lblOperator3"
        Me.lblOperator3.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator3.TabIndex = 49
        Me.lblOperator3.Text = "作業員名３"
        Me.lblOperator3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator6
        '
        Me.lblOperator6.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator6.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator6.Location = New System.Drawing.Point(155, 461)
        Me.lblOperator6.Name = "lblOperator6"
        Me.lblOperator6.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator6.TabIndex = 52
        Me.lblOperator6.Text = "作業員名６"
        Me.lblOperator6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator5
        '
        Me.lblOperator5.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator5.Location = New System.Drawing.Point(155, 432)
        Me.lblOperator5.Name = "lblOperator5"
        Me.lblOperator5.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator5.TabIndex = 51
        Me.lblOperator5.Text = "作業員名５"
        Me.lblOperator5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator8
        '
        Me.lblOperator8.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator8.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator8.Location = New System.Drawing.Point(155, 519)
        Me.lblOperator8.Name = "lblOperator8"
        Me.lblOperator8.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator8.TabIndex = 54
        Me.lblOperator8.Text = "作業員名８"
        Me.lblOperator8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator7
        '
        Me.lblOperator7.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator7.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator7.Location = New System.Drawing.Point(155, 490)
        Me.lblOperator7.Name = "lblOperator7"
        Me.lblOperator7.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator7.TabIndex = 53
        Me.lblOperator7.Text = "作業員名７"
        Me.lblOperator7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator10
        '
        Me.lblOperator10.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator10.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator10.Location = New System.Drawing.Point(155, 577)
        Me.lblOperator10.Name = "lblOperator10"
        Me.lblOperator10.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator10.TabIndex = 56
        Me.lblOperator10.Text = "作業員名１０"
        Me.lblOperator10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator9
        '
        Me.lblOperator9.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOperator9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOperator9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOperator9.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOperator9.Location = New System.Drawing.Point(155, 548)
        Me.lblOperator9.Name = "lblOperator9"
        Me.lblOperator9.Size = New System.Drawing.Size(140, 23)
        Me.lblOperator9.TabIndex = 55
        Me.lblOperator9.Text = "作業員名９"
        Me.lblOperator9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNijiCompName
        '
        Me.txtNijiCompName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNijiCompName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNijiCompName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNijiCompName.Location = New System.Drawing.Point(301, 208)
        Me.txtNijiCompName.Name = "txtNijiCompName"
        Me.txtNijiCompName.ReadOnly = True
        Me.txtNijiCompName.Size = New System.Drawing.Size(498, 23)
        Me.txtNijiCompName.TabIndex = 20
        Me.txtNijiCompName.Tag = "readOnly"
        Me.txtNijiCompName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'lblNijiCompName
        '
        Me.lblNijiCompName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNijiCompName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNijiCompName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNijiCompName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNijiCompName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNijiCompName.Location = New System.Drawing.Point(155, 207)
        Me.lblNijiCompName.Name = "lblNijiCompName"
        Me.lblNijiCompName.Size = New System.Drawing.Size(140, 23)
        Me.lblNijiCompName.TabIndex = 330
        Me.lblNijiCompName.Text = "二次会社名"
        Me.lblNijiCompName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSakuseiYmd
        '
        Me.lblSakuseiYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblSakuseiYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSakuseiYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSakuseiYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSakuseiYmd.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblSakuseiYmd.Location = New System.Drawing.Point(155, 247)
        Me.lblSakuseiYmd.Name = "lblSakuseiYmd"
        Me.lblSakuseiYmd.Size = New System.Drawing.Size(140, 23)
        Me.lblSakuseiYmd.TabIndex = 332
        Me.lblSakuseiYmd.Text = "作成年月日"
        Me.lblSakuseiYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTeishutsuYmd
        '
        Me.lblTeishutsuYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTeishutsuYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTeishutsuYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTeishutsuYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeishutsuYmd.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblTeishutsuYmd.Location = New System.Drawing.Point(155, 276)
        Me.lblTeishutsuYmd.Name = "lblTeishutsuYmd"
        Me.lblTeishutsuYmd.Size = New System.Drawing.Size(140, 23)
        Me.lblTeishutsuYmd.TabIndex = 333
        Me.lblTeishutsuYmd.Text = "提出年月日"
        Me.lblTeishutsuYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(530, 250)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 16)
        Me.Label46.TabIndex = 340
        Me.Label46.Text = "日"
        '
        'txtSakuseiHi
        '
        Me.txtSakuseiHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSakuseiHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtSakuseiHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSakuseiHi.Location = New System.Drawing.Point(492, 247)
        Me.txtSakuseiHi.MaxLength = 2
        Me.txtSakuseiHi.Name = "txtSakuseiHi"
        Me.txtSakuseiHi.Size = New System.Drawing.Size(35, 23)
        Me.txtSakuseiHi.TabIndex = 33
        Me.txtSakuseiHi.Tag = "num"
        Me.txtSakuseiHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(468, 250)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 16)
        Me.Label47.TabIndex = 338
        Me.Label47.Text = "月"
        '
        'txtSakuseiTsuki
        '
        Me.txtSakuseiTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSakuseiTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtSakuseiTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSakuseiTsuki.Location = New System.Drawing.Point(430, 247)
        Me.txtSakuseiTsuki.MaxLength = 2
        Me.txtSakuseiTsuki.Name = "txtSakuseiTsuki"
        Me.txtSakuseiTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtSakuseiTsuki.TabIndex = 32
        Me.txtSakuseiTsuki.Tag = "num"
        Me.txtSakuseiTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(405, 250)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 16)
        Me.Label48.TabIndex = 336
        Me.Label48.Text = "年"
        '
        'cmbSakuseiNengo
        '
        Me.cmbSakuseiNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbSakuseiNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSakuseiNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbSakuseiNengo.FormattingEnabled = True
        Me.cmbSakuseiNengo.Location = New System.Drawing.Point(301, 247)
        Me.cmbSakuseiNengo.Name = "cmbSakuseiNengo"
        Me.cmbSakuseiNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbSakuseiNengo.TabIndex = 30
        '
        'txtSakuseiNen
        '
        Me.txtSakuseiNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSakuseiNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtSakuseiNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSakuseiNen.Location = New System.Drawing.Point(367, 247)
        Me.txtSakuseiNen.MaxLength = 2
        Me.txtSakuseiNen.Name = "txtSakuseiNen"
        Me.txtSakuseiNen.Size = New System.Drawing.Size(35, 23)
        Me.txtSakuseiNen.TabIndex = 31
        Me.txtSakuseiNen.Tag = "num"
        Me.txtSakuseiNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(530, 279)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 16)
        Me.Label16.TabIndex = 347
        Me.Label16.Text = "日"
        '
        'txtTeishutsuHi
        '
        Me.txtTeishutsuHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTeishutsuHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTeishutsuHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTeishutsuHi.Location = New System.Drawing.Point(492, 276)
        Me.txtTeishutsuHi.MaxLength = 2
        Me.txtTeishutsuHi.Name = "txtTeishutsuHi"
        Me.txtTeishutsuHi.Size = New System.Drawing.Size(35, 23)
        Me.txtTeishutsuHi.TabIndex = 43
        Me.txtTeishutsuHi.Tag = "num"
        Me.txtTeishutsuHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(468, 279)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 16)
        Me.Label17.TabIndex = 345
        Me.Label17.Text = "月"
        '
        'txtTeishutsuTsuki
        '
        Me.txtTeishutsuTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTeishutsuTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTeishutsuTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTeishutsuTsuki.Location = New System.Drawing.Point(430, 276)
        Me.txtTeishutsuTsuki.MaxLength = 2
        Me.txtTeishutsuTsuki.Name = "txtTeishutsuTsuki"
        Me.txtTeishutsuTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtTeishutsuTsuki.TabIndex = 42
        Me.txtTeishutsuTsuki.Tag = "num"
        Me.txtTeishutsuTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(405, 279)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 343
        Me.Label18.Text = "年"
        '
        'cmbTeishutsuNengo
        '
        Me.cmbTeishutsuNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbTeishutsuNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeishutsuNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbTeishutsuNengo.FormattingEnabled = True
        Me.cmbTeishutsuNengo.Location = New System.Drawing.Point(301, 276)
        Me.cmbTeishutsuNengo.Name = "cmbTeishutsuNengo"
        Me.cmbTeishutsuNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbTeishutsuNengo.TabIndex = 40
        '
        'txtTeishutsuNen
        '
        Me.txtTeishutsuNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTeishutsuNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTeishutsuNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTeishutsuNen.Location = New System.Drawing.Point(367, 276)
        Me.txtTeishutsuNen.MaxLength = 2
        Me.txtTeishutsuNen.Name = "txtTeishutsuNen"
        Me.txtTeishutsuNen.Size = New System.Drawing.Size(35, 23)
        Me.txtTeishutsuNen.TabIndex = 41
        Me.txtTeishutsuNen.Tag = "num"
        Me.txtTeishutsuNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOperator1
        '
        Me.txtOperator1.BackColor = System.Drawing.Color.LightPink
        Me.txtOperator1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator1.Location = New System.Drawing.Point(301, 315)
        Me.txtOperator1.Name = "txtOperator1"
        Me.txtOperator1.ReadOnly = True
        Me.txtOperator1.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator1.TabIndex = 50
        Me.txtOperator1.Tag = "readOnly"
        Me.txtOperator1.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator2
        '
        Me.txtOperator2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator2.Location = New System.Drawing.Point(301, 344)
        Me.txtOperator2.Name = "txtOperator2"
        Me.txtOperator2.ReadOnly = True
        Me.txtOperator2.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator2.TabIndex = 60
        Me.txtOperator2.Tag = "readOnly"
        Me.txtOperator2.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator3
        '
        Me.txtOperator3.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator3.Location = New System.Drawing.Point(301, 373)
        Me.txtOperator3.Name = "txtOperator3"
        Me.txtOperator3.ReadOnly = True
        Me.txtOperator3.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator3.TabIndex = 70
        Me.txtOperator3.Tag = "readOnly"
        Me.txtOperator3.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator4
        '
        Me.txtOperator4.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator4.Location = New System.Drawing.Point(301, 402)
        Me.txtOperator4.Name = "txtOperator4"
        Me.txtOperator4.ReadOnly = True
        Me.txtOperator4.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator4.TabIndex = 80
        Me.txtOperator4.Tag = "readOnly"
        Me.txtOperator4.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator5
        '
        Me.txtOperator5.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator5.Location = New System.Drawing.Point(301, 431)
        Me.txtOperator5.Name = "txtOperator5"
        Me.txtOperator5.ReadOnly = True
        Me.txtOperator5.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator5.TabIndex = 90
        Me.txtOperator5.Tag = "readOnly"
        Me.txtOperator5.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator6
        '
        Me.txtOperator6.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator6.Location = New System.Drawing.Point(301, 460)
        Me.txtOperator6.Name = "txtOperator6"
        Me.txtOperator6.ReadOnly = True
        Me.txtOperator6.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator6.TabIndex = 100
        Me.txtOperator6.Tag = "readOnly"
        Me.txtOperator6.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator7
        '
        Me.txtOperator7.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator7.Location = New System.Drawing.Point(301, 489)
        Me.txtOperator7.Name = "txtOperator7"
        Me.txtOperator7.ReadOnly = True
        Me.txtOperator7.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator7.TabIndex = 110
        Me.txtOperator7.Tag = "readOnly"
        Me.txtOperator7.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator8
        '
        Me.txtOperator8.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator8.Location = New System.Drawing.Point(301, 518)
        Me.txtOperator8.Name = "txtOperator8"
        Me.txtOperator8.ReadOnly = True
        Me.txtOperator8.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator8.TabIndex = 120
        Me.txtOperator8.Tag = "readOnly"
        Me.txtOperator8.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator9
        '
        Me.txtOperator9.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator9.Location = New System.Drawing.Point(301, 547)
        Me.txtOperator9.Name = "txtOperator9"
        Me.txtOperator9.ReadOnly = True
        Me.txtOperator9.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator9.TabIndex = 130
        Me.txtOperator9.Tag = "readOnly"
        Me.txtOperator9.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'txtOperator10
        '
        Me.txtOperator10.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOperator10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOperator10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOperator10.Location = New System.Drawing.Point(301, 576)
        Me.txtOperator10.Name = "txtOperator10"
        Me.txtOperator10.ReadOnly = True
        Me.txtOperator10.Size = New System.Drawing.Size(498, 23)
        Me.txtOperator10.TabIndex = 140
        Me.txtOperator10.Tag = "readOnly"
        Me.txtOperator10.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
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
        Me.pnlHeader.TabIndex = 348
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.MintCream
        Me.lblTime.Location = New System.Drawing.Point(951, 10)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(45, 23)
        Me.lblTime.TabIndex = 14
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
        Me.lblDate.TabIndex = 13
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
        Me.lblFormName.TabIndex = 12
        Me.lblFormName.Text = "作業員名簿出力"
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.LightBlue
        Me.pnlFooter.Controls.Add(Me.lblMsgCode)
        Me.pnlFooter.Controls.Add(Me.lblMsgName)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 655)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 32)
        Me.pnlFooter.TabIndex = 349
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
        Me.lblMsgName.Text = "ＮＮＮＮＮＮＮＮＮ１ＮＮＮＮＮＮＮＮＮ２ＮＮＮＮＮＮＮＮＮ３ＮＮＮＮＮＮＮＮＮ４ＮＮ" & _
            "ＮＮＮＮＮ５"
        Me.lblMsgName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlKeisenHeader
        '
        Me.pnlKeisenHeader.BackColor = System.Drawing.Color.Black
        Me.pnlKeisenHeader.Location = New System.Drawing.Point(0, 74)
        Me.pnlKeisenHeader.Name = "pnlKeisenHeader"
        Me.pnlKeisenHeader.Size = New System.Drawing.Size(1001, 1)
        Me.pnlKeisenHeader.TabIndex = 350
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(152, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(489, 16)
        Me.Label4.TabIndex = 354
        Me.Label4.Text = "以下に必要項目を入力して作業員名簿（EXCEL）を出力してください。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(805, 319)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 16)
        Me.Label12.TabIndex = 357
        Me.Label12.Text = "※"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(805, 181)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 356
        Me.Label11.Text = "※"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(805, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 355
        Me.Label10.Text = "※"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(657, 611)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(172, 16)
        Me.Label9.TabIndex = 358
        Me.Label9.Text = "※は入力必須項目です。"
        '
        'FormOutOperatorDir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1000, 687)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlKeisenHeader)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.txtOperator10)
        Me.Controls.Add(Me.txtOperator9)
        Me.Controls.Add(Me.txtOperator8)
        Me.Controls.Add(Me.txtOperator7)
        Me.Controls.Add(Me.txtOperator6)
        Me.Controls.Add(Me.txtOperator5)
        Me.Controls.Add(Me.txtOperator4)
        Me.Controls.Add(Me.txtOperator3)
        Me.Controls.Add(Me.txtOperator2)
        Me.Controls.Add(Me.txtOperator1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtTeishutsuHi)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtTeishutsuTsuki)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmbTeishutsuNengo)
        Me.Controls.Add(Me.txtTeishutsuNen)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.txtSakuseiHi)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.txtSakuseiTsuki)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.cmbSakuseiNengo)
        Me.Controls.Add(Me.txtSakuseiNen)
        Me.Controls.Add(Me.lblTeishutsuYmd)
        Me.Controls.Add(Me.lblSakuseiYmd)
        Me.Controls.Add(Me.txtNijiCompName)
        Me.Controls.Add(Me.lblNijiCompName)
        Me.Controls.Add(Me.lblOperator10)
        Me.Controls.Add(Me.lblOperator9)
        Me.Controls.Add(Me.lblOperator8)
        Me.Controls.Add(Me.lblOperator7)
        Me.Controls.Add(Me.lblOperator6)
        Me.Controls.Add(Me.lblOperator5)
        Me.Controls.Add(Me.lblOperator4)
        Me.Controls.Add(Me.lblOperator3)
        Me.Controls.Add(Me.lblOperator2)
        Me.Controls.Add(Me.lblOperator1)
        Me.Controls.Add(Me.txtShochoName)
        Me.Controls.Add(Me.lblShochoName)
        Me.Controls.Add(Me.txtJigyoshoName)
        Me.Controls.Add(Me.lblJigyoshoName)
        Me.Controls.Add(Me.toolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormOutOperatorDir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "作業員名簿出力"
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
