Partial Class FormMstOperator
    Inherits System.Windows.Forms.Form

    'メモ: 以降のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMstOperator))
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
        Me.lblNameKana = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtNameKana = New System.Windows.Forms.TextBox
        Me.pnlYatoi = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblKoyoName = New System.Windows.Forms.Label
        Me.lblKoyoNo = New System.Windows.Forms.Label
        Me.cmbKoyoName = New System.Windows.Forms.ComboBox
        Me.txtKoyoNo = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblNenkin = New System.Windows.Forms.Label
        Me.lblNenkinNo = New System.Windows.Forms.Label
        Me.cmbNenkin = New System.Windows.Forms.ComboBox
        Me.txtNenkinNo = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbKenkoName = New System.Windows.Forms.ComboBox
        Me.lblKenkoName = New System.Windows.Forms.Label
        Me.lblKenkoNo = New System.Windows.Forms.Label
        Me.txtKenkoNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtKenkoKigenNen = New System.Windows.Forms.TextBox
        Me.cmbKenkoKigenNengo = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtKenkoKigenHi = New System.Windows.Forms.TextBox
        Me.txtKenkoKigenTsuki = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblOyaRousaiNo = New System.Windows.Forms.Label
        Me.txtOyaRousaiNo = New System.Windows.Forms.TextBox
        Me.lblOyaRousaiSeiriNo = New System.Windows.Forms.Label
        Me.txtOyaRousaiSeiriNo = New System.Windows.Forms.TextBox
        Me.lblOyaRousaiKigen = New System.Windows.Forms.Label
        Me.cmbOyaNengo = New System.Windows.Forms.ComboBox
        Me.txtOyaNen = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOyaTsuki = New System.Windows.Forms.TextBox
        Me.txtOyaHi = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblMenkyoSyurui = New System.Windows.Forms.Label
        Me.txtMenkyoSyurui = New System.Windows.Forms.TextBox
        Me.lblMenkyoKigen = New System.Windows.Forms.Label
        Me.lblMenkyoNo = New System.Windows.Forms.Label
        Me.txtMenkyoNo = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtUnNen = New System.Windows.Forms.TextBox
        Me.cmbUnNengo = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtUnTsuki = New System.Windows.Forms.TextBox
        Me.txtUnHi = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmbShokushu = New System.Windows.Forms.ComboBox
        Me.txtMenkyo06 = New System.Windows.Forms.TextBox
        Me.txtGinou06 = New System.Windows.Forms.TextBox
        Me.txtYatoi06 = New System.Windows.Forms.TextBox
        Me.lblShurouSai = New System.Windows.Forms.Label
        Me.txtShurouNenrei = New System.Windows.Forms.TextBox
        Me.lblShurouNenrei = New System.Windows.Forms.Label
        Me.txtSyozokuComp = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRenZip2 = New System.Windows.Forms.TextBox
        Me.txtRenZip1 = New System.Windows.Forms.TextBox
        Me.lblRenZip = New System.Windows.Forms.Label
        Me.chkRenAddress = New System.Windows.Forms.CheckBox
        Me.cmbTKenShurui = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtSeiHi = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtSeiTsuki = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.cmbSeiNengo = New System.Windows.Forms.ComboBox
        Me.txtSeiNen = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtKenHi = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtKenTsuki = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.cmbKenNengo = New System.Windows.Forms.ComboBox
        Me.txtKenNen = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtTKenHi = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtTKenTsuki = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.cmbTKenNengo = New System.Windows.Forms.ComboBox
        Me.txtTKenNen = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtKoyoHi = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtKoyoTsuki = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.cmbKoyoNengo = New System.Windows.Forms.ComboBox
        Me.txtKoyoNen = New System.Windows.Forms.TextBox
        Me.lblTKenkoSbt = New System.Windows.Forms.Label
        Me.lblTKenkoYmd = New System.Windows.Forms.Label
        Me.lblKenkoYmd = New System.Windows.Forms.Label
        Me.txtKetsuatsu2 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtKetsuatsu1 = New System.Windows.Forms.TextBox
        Me.lblKetsuatsu = New System.Windows.Forms.Label
        Me.cmbBloodType = New System.Windows.Forms.ComboBox
        Me.lblBloodType = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtZip2 = New System.Windows.Forms.TextBox
        Me.txtZip1 = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtTelNo = New System.Windows.Forms.TextBox
        Me.lblTelNo = New System.Windows.Forms.Label
        Me.lblBirthday = New System.Windows.Forms.Label
        Me.cmbMenkyo02 = New System.Windows.Forms.ComboBox
        Me.cmbMenkyo05 = New System.Windows.Forms.ComboBox
        Me.cmbMenkyo04 = New System.Windows.Forms.ComboBox
        Me.cmbMenkyo03 = New System.Windows.Forms.ComboBox
        Me.cmbMenkyo01 = New System.Windows.Forms.ComboBox
        Me.lblMenkyo1 = New System.Windows.Forms.Label
        Me.cmbGinou02 = New System.Windows.Forms.ComboBox
        Me.cmbGinou05 = New System.Windows.Forms.ComboBox
        Me.cmbGinou04 = New System.Windows.Forms.ComboBox
        Me.cmbGinou03 = New System.Windows.Forms.ComboBox
        Me.cmbGinou01 = New System.Windows.Forms.ComboBox
        Me.lblGinou1 = New System.Windows.Forms.Label
        Me.cmbYatoi02 = New System.Windows.Forms.ComboBox
        Me.txtRenTelNo = New System.Windows.Forms.TextBox
        Me.lblRenTelNo = New System.Windows.Forms.Label
        Me.txtZokugara = New System.Windows.Forms.TextBox
        Me.lblZokugara = New System.Windows.Forms.Label
        Me.txtRenName = New System.Windows.Forms.TextBox
        Me.lblRenName = New System.Windows.Forms.Label
        Me.txtRenAddress = New System.Windows.Forms.TextBox
        Me.lblRenAddress = New System.Windows.Forms.Label
        Me.lblKoyoYmd = New System.Windows.Forms.Label
        Me.lblShokushu = New System.Windows.Forms.Label
        Me.lblShoCompName = New System.Windows.Forms.Label
        Me.cmbYatoi05 = New System.Windows.Forms.ComboBox
        Me.cmbYatoi04 = New System.Windows.Forms.ComboBox
        Me.cmbYatoi03 = New System.Windows.Forms.ComboBox
        Me.cmbYatoi01 = New System.Windows.Forms.ComboBox
        Me.lblYatoi1 = New System.Windows.Forms.Label
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.lblMsgCode = New System.Windows.Forms.Label
        Me.lblMsgName = New System.Windows.Forms.Label
        Me.pnlKeisenHeader = New System.Windows.Forms.Panel
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblFormName = New System.Windows.Forms.Label
        Me.pnlInfo = New System.Windows.Forms.Panel
        Me.lblInfo1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMode = New System.Windows.Forms.Label
        Me.toolStrip.SuspendLayout()
        Me.pnlYatoi.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.tspFunc3.Enabled = False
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
        Me.tspFunc8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc8.Enabled = False
        Me.tspFunc8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc8.Image = CType(resources.GetObject("tspFunc8.Image"), System.Drawing.Image)
        Me.tspFunc8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc8.Name = "tspFunc8"
        Me.tspFunc8.Size = New System.Drawing.Size(76, 36)
        '
        'tspSeparator8
        '
        Me.tspSeparator8.Name = "tspSeparator8"
        Me.tspSeparator8.Size = New System.Drawing.Size(6, 39)
        '
        'tspFunc9
        '
        Me.tspFunc9.AutoSize = False
        Me.tspFunc9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc9.Image = CType(resources.GetObject("tspFunc9.Image"), System.Drawing.Image)
        Me.tspFunc9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc9.Name = "tspFunc9"
        Me.tspFunc9.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc9.Text = " 削除 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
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
        Me.tspFunc12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc12.Image = CType(resources.GetObject("tspFunc12.Image"), System.Drawing.Image)
        Me.tspFunc12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc12.Name = "tspFunc12"
        Me.tspFunc12.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc12.Text = " 登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (F12)"
        '
        'lblNameKana
        '
        Me.lblNameKana.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNameKana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNameKana.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNameKana.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNameKana.ForeColor = System.Drawing.Color.Black
        Me.lblNameKana.Location = New System.Drawing.Point(40, 152)
        Me.lblNameKana.Name = "lblNameKana"
        Me.lblNameKana.Size = New System.Drawing.Size(140, 23)
        Me.lblNameKana.TabIndex = 7
        Me.lblNameKana.Text = "ふりがな"
        Me.lblNameKana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.LightPink
        Me.txtName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(185, 124)
        Me.txtName.MaxLength = 30
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(496, 23)
        Me.txtName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(40, 124)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(140, 23)
        Me.lblName.TabIndex = 35
        Me.lblName.Text = "氏名"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNameKana
        '
        Me.txtNameKana.BackColor = System.Drawing.Color.LightPink
        Me.txtNameKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNameKana.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNameKana.Location = New System.Drawing.Point(185, 152)
        Me.txtNameKana.MaxLength = 30
        Me.txtNameKana.Name = "txtNameKana"
        Me.txtNameKana.Size = New System.Drawing.Size(496, 23)
        Me.txtNameKana.TabIndex = 2
        Me.txtNameKana.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねのはひふへほ"
        '
        'pnlYatoi
        '
        Me.pnlYatoi.AutoScroll = True
        Me.pnlYatoi.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.pnlYatoi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlYatoi.Controls.Add(Me.GroupBox5)
        Me.pnlYatoi.Controls.Add(Me.GroupBox4)
        Me.pnlYatoi.Controls.Add(Me.GroupBox3)
        Me.pnlYatoi.Controls.Add(Me.GroupBox1)
        Me.pnlYatoi.Controls.Add(Me.GroupBox2)
        Me.pnlYatoi.Controls.Add(Me.cmbShokushu)
        Me.pnlYatoi.Controls.Add(Me.txtMenkyo06)
        Me.pnlYatoi.Controls.Add(Me.txtGinou06)
        Me.pnlYatoi.Controls.Add(Me.txtYatoi06)
        Me.pnlYatoi.Controls.Add(Me.lblShurouSai)
        Me.pnlYatoi.Controls.Add(Me.txtShurouNenrei)
        Me.pnlYatoi.Controls.Add(Me.lblShurouNenrei)
        Me.pnlYatoi.Controls.Add(Me.txtSyozokuComp)
        Me.pnlYatoi.Controls.Add(Me.Label4)
        Me.pnlYatoi.Controls.Add(Me.txtRenZip2)
        Me.pnlYatoi.Controls.Add(Me.txtRenZip1)
        Me.pnlYatoi.Controls.Add(Me.lblRenZip)
        Me.pnlYatoi.Controls.Add(Me.chkRenAddress)
        Me.pnlYatoi.Controls.Add(Me.cmbTKenShurui)
        Me.pnlYatoi.Controls.Add(Me.Label61)
        Me.pnlYatoi.Controls.Add(Me.txtSeiHi)
        Me.pnlYatoi.Controls.Add(Me.Label62)
        Me.pnlYatoi.Controls.Add(Me.txtSeiTsuki)
        Me.pnlYatoi.Controls.Add(Me.Label63)
        Me.pnlYatoi.Controls.Add(Me.cmbSeiNengo)
        Me.pnlYatoi.Controls.Add(Me.txtSeiNen)
        Me.pnlYatoi.Controls.Add(Me.Label58)
        Me.pnlYatoi.Controls.Add(Me.txtKenHi)
        Me.pnlYatoi.Controls.Add(Me.Label59)
        Me.pnlYatoi.Controls.Add(Me.txtKenTsuki)
        Me.pnlYatoi.Controls.Add(Me.Label60)
        Me.pnlYatoi.Controls.Add(Me.cmbKenNengo)
        Me.pnlYatoi.Controls.Add(Me.txtKenNen)
        Me.pnlYatoi.Controls.Add(Me.Label55)
        Me.pnlYatoi.Controls.Add(Me.txtTKenHi)
        Me.pnlYatoi.Controls.Add(Me.Label56)
        Me.pnlYatoi.Controls.Add(Me.txtTKenTsuki)
        Me.pnlYatoi.Controls.Add(Me.Label57)
        Me.pnlYatoi.Controls.Add(Me.cmbTKenNengo)
        Me.pnlYatoi.Controls.Add(Me.txtTKenNen)
        Me.pnlYatoi.Controls.Add(Me.Label52)
        Me.pnlYatoi.Controls.Add(Me.txtKoyoHi)
        Me.pnlYatoi.Controls.Add(Me.Label53)
        Me.pnlYatoi.Controls.Add(Me.txtKoyoTsuki)
        Me.pnlYatoi.Controls.Add(Me.Label54)
        Me.pnlYatoi.Controls.Add(Me.cmbKoyoNengo)
        Me.pnlYatoi.Controls.Add(Me.txtKoyoNen)
        Me.pnlYatoi.Controls.Add(Me.lblTKenkoSbt)
        Me.pnlYatoi.Controls.Add(Me.lblTKenkoYmd)
        Me.pnlYatoi.Controls.Add(Me.lblKenkoYmd)
        Me.pnlYatoi.Controls.Add(Me.txtKetsuatsu2)
        Me.pnlYatoi.Controls.Add(Me.Label26)
        Me.pnlYatoi.Controls.Add(Me.txtKetsuatsu1)
        Me.pnlYatoi.Controls.Add(Me.lblKetsuatsu)
        Me.pnlYatoi.Controls.Add(Me.cmbBloodType)
        Me.pnlYatoi.Controls.Add(Me.lblBloodType)
        Me.pnlYatoi.Controls.Add(Me.txtAddress)
        Me.pnlYatoi.Controls.Add(Me.lblAddress)
        Me.pnlYatoi.Controls.Add(Me.Label19)
        Me.pnlYatoi.Controls.Add(Me.txtZip2)
        Me.pnlYatoi.Controls.Add(Me.txtZip1)
        Me.pnlYatoi.Controls.Add(Me.lblZip)
        Me.pnlYatoi.Controls.Add(Me.txtTelNo)
        Me.pnlYatoi.Controls.Add(Me.lblTelNo)
        Me.pnlYatoi.Controls.Add(Me.lblBirthday)
        Me.pnlYatoi.Controls.Add(Me.cmbMenkyo02)
        Me.pnlYatoi.Controls.Add(Me.cmbMenkyo05)
        Me.pnlYatoi.Controls.Add(Me.cmbMenkyo04)
        Me.pnlYatoi.Controls.Add(Me.cmbMenkyo03)
        Me.pnlYatoi.Controls.Add(Me.cmbMenkyo01)
        Me.pnlYatoi.Controls.Add(Me.lblMenkyo1)
        Me.pnlYatoi.Controls.Add(Me.cmbGinou02)
        Me.pnlYatoi.Controls.Add(Me.cmbGinou05)
        Me.pnlYatoi.Controls.Add(Me.cmbGinou04)
        Me.pnlYatoi.Controls.Add(Me.cmbGinou03)
        Me.pnlYatoi.Controls.Add(Me.cmbGinou01)
        Me.pnlYatoi.Controls.Add(Me.lblGinou1)
        Me.pnlYatoi.Controls.Add(Me.cmbYatoi02)
        Me.pnlYatoi.Controls.Add(Me.txtRenTelNo)
        Me.pnlYatoi.Controls.Add(Me.lblRenTelNo)
        Me.pnlYatoi.Controls.Add(Me.txtZokugara)
        Me.pnlYatoi.Controls.Add(Me.lblZokugara)
        Me.pnlYatoi.Controls.Add(Me.txtRenName)
        Me.pnlYatoi.Controls.Add(Me.lblRenName)
        Me.pnlYatoi.Controls.Add(Me.txtRenAddress)
        Me.pnlYatoi.Controls.Add(Me.lblRenAddress)
        Me.pnlYatoi.Controls.Add(Me.lblKoyoYmd)
        Me.pnlYatoi.Controls.Add(Me.lblShokushu)
        Me.pnlYatoi.Controls.Add(Me.lblShoCompName)
        Me.pnlYatoi.Controls.Add(Me.cmbYatoi05)
        Me.pnlYatoi.Controls.Add(Me.cmbYatoi04)
        Me.pnlYatoi.Controls.Add(Me.cmbYatoi03)
        Me.pnlYatoi.Controls.Add(Me.cmbYatoi01)
        Me.pnlYatoi.Controls.Add(Me.lblYatoi1)
        Me.pnlYatoi.Location = New System.Drawing.Point(0, 187)
        Me.pnlYatoi.Name = "pnlYatoi"
        Me.pnlYatoi.Size = New System.Drawing.Size(1000, 465)
        Me.pnlYatoi.TabIndex = 104
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblKoyoName)
        Me.GroupBox5.Controls.Add(Me.lblKoyoNo)
        Me.GroupBox5.Controls.Add(Me.cmbKoyoName)
        Me.GroupBox5.Controls.Add(Me.txtKoyoNo)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(651, 476)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(310, 110)
        Me.GroupBox5.TabIndex = 364
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "雇用保険"
        '
        'lblKoyoName
        '
        Me.lblKoyoName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKoyoName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKoyoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKoyoName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKoyoName.Location = New System.Drawing.Point(10, 23)
        Me.lblKoyoName.Name = "lblKoyoName"
        Me.lblKoyoName.Size = New System.Drawing.Size(100, 23)
        Me.lblKoyoName.TabIndex = 131
        Me.lblKoyoName.Text = "保険名称"
        Me.lblKoyoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKoyoNo
        '
        Me.lblKoyoNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKoyoNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKoyoNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKoyoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKoyoNo.Location = New System.Drawing.Point(10, 49)
        Me.lblKoyoNo.Name = "lblKoyoNo"
        Me.lblKoyoNo.Size = New System.Drawing.Size(100, 23)
        Me.lblKoyoNo.TabIndex = 144
        Me.lblKoyoNo.Text = "下四桁番号"
        Me.lblKoyoNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbKoyoName
        '
        Me.cmbKoyoName.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKoyoName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKoyoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKoyoName.FormattingEnabled = True
        Me.cmbKoyoName.Location = New System.Drawing.Point(114, 22)
        Me.cmbKoyoName.Name = "cmbKoyoName"
        Me.cmbKoyoName.Size = New System.Drawing.Size(186, 24)
        Me.cmbKoyoName.TabIndex = 110
        '
        'txtKoyoNo
        '
        Me.txtKoyoNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKoyoNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoyoNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKoyoNo.Location = New System.Drawing.Point(114, 48)
        Me.txtKoyoNo.MaxLength = 5
        Me.txtKoyoNo.Name = "txtKoyoNo"
        Me.txtKoyoNo.Size = New System.Drawing.Size(50, 23)
        Me.txtKoyoNo.TabIndex = 111
        Me.txtKoyoNo.Tag = "tel"
        Me.txtKoyoNo.Text = "123-9"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblNenkin)
        Me.GroupBox4.Controls.Add(Me.lblNenkinNo)
        Me.GroupBox4.Controls.Add(Me.cmbNenkin)
        Me.GroupBox4.Controls.Add(Me.txtNenkinNo)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(415, 476)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(230, 110)
        Me.GroupBox4.TabIndex = 363
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "年金保険"
        '
        'lblNenkin
        '
        Me.lblNenkin.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNenkin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNenkin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNenkin.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenkin.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNenkin.Location = New System.Drawing.Point(10, 23)
        Me.lblNenkin.Name = "lblNenkin"
        Me.lblNenkin.Size = New System.Drawing.Size(100, 23)
        Me.lblNenkin.TabIndex = 130
        Me.lblNenkin.Text = "保険名称"
        Me.lblNenkin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNenkinNo
        '
        Me.lblNenkinNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNenkinNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNenkinNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNenkinNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenkinNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNenkinNo.Location = New System.Drawing.Point(10, 49)
        Me.lblNenkinNo.Name = "lblNenkinNo"
        Me.lblNenkinNo.Size = New System.Drawing.Size(100, 23)
        Me.lblNenkinNo.TabIndex = 348
        Me.lblNenkinNo.Text = "保険番号"
        Me.lblNenkinNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbNenkin
        '
        Me.cmbNenkin.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbNenkin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNenkin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbNenkin.FormattingEnabled = True
        Me.cmbNenkin.Location = New System.Drawing.Point(116, 22)
        Me.cmbNenkin.Name = "cmbNenkin"
        Me.cmbNenkin.Size = New System.Drawing.Size(103, 24)
        Me.cmbNenkin.TabIndex = 100
        '
        'txtNenkinNo
        '
        Me.txtNenkinNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNenkinNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNenkinNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNenkinNo.Location = New System.Drawing.Point(116, 48)
        Me.txtNenkinNo.MaxLength = 11
        Me.txtNenkinNo.Name = "txtNenkinNo"
        Me.txtNenkinNo.Size = New System.Drawing.Size(103, 23)
        Me.txtNenkinNo.TabIndex = 101
        Me.txtNenkinNo.Tag = "tel"
        Me.txtNenkinNo.Text = "12345678901"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbKenkoName)
        Me.GroupBox3.Controls.Add(Me.lblKenkoName)
        Me.GroupBox3.Controls.Add(Me.lblKenkoNo)
        Me.GroupBox3.Controls.Add(Me.txtKenkoNo)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtKenkoKigenNen)
        Me.GroupBox3.Controls.Add(Me.cmbKenkoKigenNengo)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtKenkoKigenHi)
        Me.GroupBox3.Controls.Add(Me.txtKenkoKigenTsuki)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(39, 476)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(370, 110)
        Me.GroupBox3.TabIndex = 362
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "健康保険"
        '
        'cmbKenkoName
        '
        Me.cmbKenkoName.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKenkoName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKenkoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKenkoName.FormattingEnabled = True
        Me.cmbKenkoName.Location = New System.Drawing.Point(115, 22)
        Me.cmbKenkoName.Name = "cmbKenkoName"
        Me.cmbKenkoName.Size = New System.Drawing.Size(123, 24)
        Me.cmbKenkoName.TabIndex = 90
        '
        'lblKenkoName
        '
        Me.lblKenkoName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenkoName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenkoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenkoName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenkoName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKenkoName.Location = New System.Drawing.Point(10, 23)
        Me.lblKenkoName.Name = "lblKenkoName"
        Me.lblKenkoName.Size = New System.Drawing.Size(100, 23)
        Me.lblKenkoName.TabIndex = 148
        Me.lblKenkoName.Text = "保険名称"
        Me.lblKenkoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKenkoNo
        '
        Me.lblKenkoNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenkoNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenkoNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenkoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenkoNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKenkoNo.Location = New System.Drawing.Point(10, 49)
        Me.lblKenkoNo.Name = "lblKenkoNo"
        Me.lblKenkoNo.Size = New System.Drawing.Size(100, 23)
        Me.lblKenkoNo.TabIndex = 149
        Me.lblKenkoNo.Text = "下四桁番号"
        Me.lblKenkoNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKenkoNo
        '
        Me.txtKenkoNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenkoNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoNo.Location = New System.Drawing.Point(115, 48)
        Me.txtKenkoNo.MaxLength = 4
        Me.txtKenkoNo.Name = "txtKenkoNo"
        Me.txtKenkoNo.Size = New System.Drawing.Size(50, 23)
        Me.txtKenkoNo.TabIndex = 91
        Me.txtKenkoNo.Tag = "num"
        Me.txtKenkoNo.Text = "1234"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.PowderBlue
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label5.Location = New System.Drawing.Point(10, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 349
        Me.Label5.Text = "有効期限"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKenkoKigenNen
        '
        Me.txtKenkoKigenNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoKigenNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenkoKigenNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoKigenNen.Location = New System.Drawing.Point(180, 74)
        Me.txtKenkoKigenNen.MaxLength = 2
        Me.txtKenkoKigenNen.Name = "txtKenkoKigenNen"
        Me.txtKenkoKigenNen.Size = New System.Drawing.Size(35, 23)
        Me.txtKenkoKigenNen.TabIndex = 93
        Me.txtKenkoKigenNen.Tag = "ymd"
        Me.txtKenkoKigenNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbKenkoKigenNengo
        '
        Me.cmbKenkoKigenNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKenkoKigenNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKenkoKigenNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKenkoKigenNengo.FormattingEnabled = True
        Me.cmbKenkoKigenNengo.Location = New System.Drawing.Point(115, 74)
        Me.cmbKenkoKigenNengo.Name = "cmbKenkoKigenNengo"
        Me.cmbKenkoKigenNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbKenkoKigenNengo.TabIndex = 92
        Me.cmbKenkoKigenNengo.Tag = "ymd"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(342, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 356
        Me.Label6.Text = "日"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(217, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 16)
        Me.Label8.TabIndex = 354
        Me.Label8.Text = "年"
        '
        'txtKenkoKigenHi
        '
        Me.txtKenkoKigenHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoKigenHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenkoKigenHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoKigenHi.Location = New System.Drawing.Point(304, 74)
        Me.txtKenkoKigenHi.MaxLength = 2
        Me.txtKenkoKigenHi.Name = "txtKenkoKigenHi"
        Me.txtKenkoKigenHi.Size = New System.Drawing.Size(35, 23)
        Me.txtKenkoKigenHi.TabIndex = 95
        Me.txtKenkoKigenHi.Tag = "ymd"
        Me.txtKenkoKigenHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKenkoKigenTsuki
        '
        Me.txtKenkoKigenTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoKigenTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenkoKigenTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoKigenTsuki.Location = New System.Drawing.Point(242, 74)
        Me.txtKenkoKigenTsuki.MaxLength = 2
        Me.txtKenkoKigenTsuki.Name = "txtKenkoKigenTsuki"
        Me.txtKenkoKigenTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtKenkoKigenTsuki.TabIndex = 94
        Me.txtKenkoKigenTsuki.Tag = "ymd"
        Me.txtKenkoKigenTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(279, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 355
        Me.Label7.Text = "月"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblOyaRousaiNo)
        Me.GroupBox1.Controls.Add(Me.txtOyaRousaiNo)
        Me.GroupBox1.Controls.Add(Me.lblOyaRousaiSeiriNo)
        Me.GroupBox1.Controls.Add(Me.txtOyaRousaiSeiriNo)
        Me.GroupBox1.Controls.Add(Me.lblOyaRousaiKigen)
        Me.GroupBox1.Controls.Add(Me.cmbOyaNengo)
        Me.GroupBox1.Controls.Add(Me.txtOyaNen)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtOyaTsuki)
        Me.GroupBox1.Controls.Add(Me.txtOyaHi)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(436, 597)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 110)
        Me.GroupBox1.TabIndex = 366
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "一人親方労災保険"
        '
        'lblOyaRousaiNo
        '
        Me.lblOyaRousaiNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOyaRousaiNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOyaRousaiNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOyaRousaiNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOyaRousaiNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOyaRousaiNo.Location = New System.Drawing.Point(10, 23)
        Me.lblOyaRousaiNo.Name = "lblOyaRousaiNo"
        Me.lblOyaRousaiNo.Size = New System.Drawing.Size(100, 23)
        Me.lblOyaRousaiNo.TabIndex = 194
        Me.lblOyaRousaiNo.Text = "保険番号"
        Me.lblOyaRousaiNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOyaRousaiNo
        '
        Me.txtOyaRousaiNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOyaRousaiNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOyaRousaiNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOyaRousaiNo.Location = New System.Drawing.Point(115, 23)
        Me.txtOyaRousaiNo.MaxLength = 16
        Me.txtOyaRousaiNo.Name = "txtOyaRousaiNo"
        Me.txtOyaRousaiNo.Size = New System.Drawing.Size(142, 23)
        Me.txtOyaRousaiNo.TabIndex = 130
        Me.txtOyaRousaiNo.Tag = "tel"
        '
        'lblOyaRousaiSeiriNo
        '
        Me.lblOyaRousaiSeiriNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOyaRousaiSeiriNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOyaRousaiSeiriNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOyaRousaiSeiriNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOyaRousaiSeiriNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOyaRousaiSeiriNo.Location = New System.Drawing.Point(10, 49)
        Me.lblOyaRousaiSeiriNo.Name = "lblOyaRousaiSeiriNo"
        Me.lblOyaRousaiSeiriNo.Size = New System.Drawing.Size(100, 23)
        Me.lblOyaRousaiSeiriNo.TabIndex = 196
        Me.lblOyaRousaiSeiriNo.Text = "整理番号"
        Me.lblOyaRousaiSeiriNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOyaRousaiSeiriNo
        '
        Me.txtOyaRousaiSeiriNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOyaRousaiSeiriNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOyaRousaiSeiriNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOyaRousaiSeiriNo.Location = New System.Drawing.Point(115, 48)
        Me.txtOyaRousaiSeiriNo.MaxLength = 4
        Me.txtOyaRousaiSeiriNo.Name = "txtOyaRousaiSeiriNo"
        Me.txtOyaRousaiSeiriNo.Size = New System.Drawing.Size(50, 23)
        Me.txtOyaRousaiSeiriNo.TabIndex = 131
        Me.txtOyaRousaiSeiriNo.Tag = "num"
        Me.txtOyaRousaiSeiriNo.Text = "4444"
        '
        'lblOyaRousaiKigen
        '
        Me.lblOyaRousaiKigen.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOyaRousaiKigen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOyaRousaiKigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOyaRousaiKigen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOyaRousaiKigen.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblOyaRousaiKigen.Location = New System.Drawing.Point(10, 75)
        Me.lblOyaRousaiKigen.Name = "lblOyaRousaiKigen"
        Me.lblOyaRousaiKigen.Size = New System.Drawing.Size(100, 23)
        Me.lblOyaRousaiKigen.TabIndex = 198
        Me.lblOyaRousaiKigen.Text = "有効期限"
        Me.lblOyaRousaiKigen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbOyaNengo
        '
        Me.cmbOyaNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbOyaNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOyaNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbOyaNengo.FormattingEnabled = True
        Me.cmbOyaNengo.Location = New System.Drawing.Point(115, 73)
        Me.cmbOyaNengo.Name = "cmbOyaNengo"
        Me.cmbOyaNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbOyaNengo.TabIndex = 132
        Me.cmbOyaNengo.Tag = "ymd"
        '
        'txtOyaNen
        '
        Me.txtOyaNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOyaNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOyaNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOyaNen.Location = New System.Drawing.Point(182, 73)
        Me.txtOyaNen.MaxLength = 2
        Me.txtOyaNen.Name = "txtOyaNen"
        Me.txtOyaNen.Size = New System.Drawing.Size(35, 23)
        Me.txtOyaNen.TabIndex = 133
        Me.txtOyaNen.Tag = "ymd"
        Me.txtOyaNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(220, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 337
        Me.Label3.Text = "年"
        '
        'txtOyaTsuki
        '
        Me.txtOyaTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOyaTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOyaTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOyaTsuki.Location = New System.Drawing.Point(245, 74)
        Me.txtOyaTsuki.MaxLength = 2
        Me.txtOyaTsuki.Name = "txtOyaTsuki"
        Me.txtOyaTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtOyaTsuki.TabIndex = 134
        Me.txtOyaTsuki.Tag = "ymd"
        Me.txtOyaTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOyaHi
        '
        Me.txtOyaHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOyaHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOyaHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOyaHi.Location = New System.Drawing.Point(307, 74)
        Me.txtOyaHi.MaxLength = 2
        Me.txtOyaHi.Name = "txtOyaHi"
        Me.txtOyaHi.Size = New System.Drawing.Size(35, 23)
        Me.txtOyaHi.TabIndex = 135
        Me.txtOyaHi.Tag = "ymd"
        Me.txtOyaHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(345, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 339
        Me.Label1.Text = "日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(282, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 338
        Me.Label2.Text = "月"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblMenkyoSyurui)
        Me.GroupBox2.Controls.Add(Me.txtMenkyoSyurui)
        Me.GroupBox2.Controls.Add(Me.lblMenkyoKigen)
        Me.GroupBox2.Controls.Add(Me.lblMenkyoNo)
        Me.GroupBox2.Controls.Add(Me.txtMenkyoNo)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.txtUnNen)
        Me.GroupBox2.Controls.Add(Me.cmbUnNengo)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.txtUnTsuki)
        Me.GroupBox2.Controls.Add(Me.txtUnHi)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(40, 597)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(390, 110)
        Me.GroupBox2.TabIndex = 365
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "運転免許"
        '
        'lblMenkyoSyurui
        '
        Me.lblMenkyoSyurui.BackColor = System.Drawing.Color.PowderBlue
        Me.lblMenkyoSyurui.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMenkyoSyurui.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenkyoSyurui.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenkyoSyurui.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblMenkyoSyurui.Location = New System.Drawing.Point(10, 23)
        Me.lblMenkyoSyurui.Name = "lblMenkyoSyurui"
        Me.lblMenkyoSyurui.Size = New System.Drawing.Size(100, 23)
        Me.lblMenkyoSyurui.TabIndex = 136
        Me.lblMenkyoSyurui.Text = "免許種類"
        Me.lblMenkyoSyurui.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMenkyoSyurui
        '
        Me.txtMenkyoSyurui.BackColor = System.Drawing.Color.GhostWhite
        Me.txtMenkyoSyurui.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMenkyoSyurui.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMenkyoSyurui.Location = New System.Drawing.Point(115, 23)
        Me.txtMenkyoSyurui.MaxLength = 20
        Me.txtMenkyoSyurui.Name = "txtMenkyoSyurui"
        Me.txtMenkyoSyurui.Size = New System.Drawing.Size(260, 23)
        Me.txtMenkyoSyurui.TabIndex = 120
        Me.txtMenkyoSyurui.Text = "普通自動二輪車小型AT限定"
        '
        'lblMenkyoKigen
        '
        Me.lblMenkyoKigen.BackColor = System.Drawing.Color.PowderBlue
        Me.lblMenkyoKigen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMenkyoKigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenkyoKigen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenkyoKigen.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblMenkyoKigen.Location = New System.Drawing.Point(10, 75)
        Me.lblMenkyoKigen.Name = "lblMenkyoKigen"
        Me.lblMenkyoKigen.Size = New System.Drawing.Size(100, 23)
        Me.lblMenkyoKigen.TabIndex = 132
        Me.lblMenkyoKigen.Text = "有効期限"
        Me.lblMenkyoKigen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMenkyoNo
        '
        Me.lblMenkyoNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblMenkyoNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMenkyoNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenkyoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenkyoNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblMenkyoNo.Location = New System.Drawing.Point(10, 49)
        Me.lblMenkyoNo.Name = "lblMenkyoNo"
        Me.lblMenkyoNo.Size = New System.Drawing.Size(100, 23)
        Me.lblMenkyoNo.TabIndex = 328
        Me.lblMenkyoNo.Text = "免許証番号"
        Me.lblMenkyoNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMenkyoNo
        '
        Me.txtMenkyoNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtMenkyoNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMenkyoNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMenkyoNo.Location = New System.Drawing.Point(139, 48)
        Me.txtMenkyoNo.MaxLength = 12
        Me.txtMenkyoNo.Name = "txtMenkyoNo"
        Me.txtMenkyoNo.Size = New System.Drawing.Size(104, 23)
        Me.txtMenkyoNo.TabIndex = 121
        Me.txtMenkyoNo.Tag = "num"
        Me.txtMenkyoNo.Text = "123456789012"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(114, 52)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 16)
        Me.Label65.TabIndex = 330
        Me.Label65.Text = "第"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(246, 52)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 16)
        Me.Label66.TabIndex = 331
        Me.Label66.Text = "号"
        '
        'txtUnNen
        '
        Me.txtUnNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUnNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUnNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtUnNen.Location = New System.Drawing.Point(182, 74)
        Me.txtUnNen.MaxLength = 2
        Me.txtUnNen.Name = "txtUnNen"
        Me.txtUnNen.Size = New System.Drawing.Size(35, 23)
        Me.txtUnNen.TabIndex = 123
        Me.txtUnNen.Tag = "ymd"
        Me.txtUnNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbUnNengo
        '
        Me.cmbUnNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbUnNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUnNengo.FormattingEnabled = True
        Me.cmbUnNengo.Location = New System.Drawing.Point(115, 73)
        Me.cmbUnNengo.Name = "cmbUnNengo"
        Me.cmbUnNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbUnNengo.TabIndex = 122
        Me.cmbUnNengo.Tag = "ymd"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(220, 77)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 16)
        Me.Label48.TabIndex = 287
        Me.Label48.Text = "年"
        '
        'txtUnTsuki
        '
        Me.txtUnTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUnTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUnTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtUnTsuki.Location = New System.Drawing.Point(245, 74)
        Me.txtUnTsuki.MaxLength = 2
        Me.txtUnTsuki.Name = "txtUnTsuki"
        Me.txtUnTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtUnTsuki.TabIndex = 124
        Me.txtUnTsuki.Tag = "ymd"
        Me.txtUnTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnHi
        '
        Me.txtUnHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUnHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUnHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtUnHi.Location = New System.Drawing.Point(307, 74)
        Me.txtUnHi.MaxLength = 2
        Me.txtUnHi.Name = "txtUnHi"
        Me.txtUnHi.Size = New System.Drawing.Size(35, 23)
        Me.txtUnHi.TabIndex = 125
        Me.txtUnHi.Tag = "ymd"
        Me.txtUnHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(345, 77)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 16)
        Me.Label46.TabIndex = 291
        Me.Label46.Text = "日"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(282, 77)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 16)
        Me.Label47.TabIndex = 289
        Me.Label47.Text = "月"
        '
        'cmbShokushu
        '
        Me.cmbShokushu.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbShokushu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShokushu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbShokushu.FormattingEnabled = True
        Me.cmbShokushu.Location = New System.Drawing.Point(616, 230)
        Me.cmbShokushu.Name = "cmbShokushu"
        Me.cmbShokushu.Size = New System.Drawing.Size(145, 24)
        Me.cmbShokushu.TabIndex = 55
        '
        'txtMenkyo06
        '
        Me.txtMenkyo06.BackColor = System.Drawing.Color.GhostWhite
        Me.txtMenkyo06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMenkyo06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMenkyo06.Location = New System.Drawing.Point(650, 436)
        Me.txtMenkyo06.MaxLength = 60
        Me.txtMenkyo06.Name = "txtMenkyo06"
        Me.txtMenkyo06.Size = New System.Drawing.Size(300, 23)
        Me.txtMenkyo06.TabIndex = 86
        '
        'txtGinou06
        '
        Me.txtGinou06.BackColor = System.Drawing.Color.GhostWhite
        Me.txtGinou06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGinou06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGinou06.Location = New System.Drawing.Point(345, 436)
        Me.txtGinou06.MaxLength = 60
        Me.txtGinou06.Name = "txtGinou06"
        Me.txtGinou06.Size = New System.Drawing.Size(300, 23)
        Me.txtGinou06.TabIndex = 76
        '
        'txtYatoi06
        '
        Me.txtYatoi06.BackColor = System.Drawing.Color.GhostWhite
        Me.txtYatoi06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYatoi06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtYatoi06.Location = New System.Drawing.Point(40, 436)
        Me.txtYatoi06.MaxLength = 60
        Me.txtYatoi06.Name = "txtYatoi06"
        Me.txtYatoi06.Size = New System.Drawing.Size(300, 23)
        Me.txtYatoi06.TabIndex = 66
        '
        'lblShurouSai
        '
        Me.lblShurouSai.AutoSize = True
        Me.lblShurouSai.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShurouSai.Location = New System.Drawing.Point(657, 262)
        Me.lblShurouSai.Name = "lblShurouSai"
        Me.lblShurouSai.Size = New System.Drawing.Size(24, 16)
        Me.lblShurouSai.TabIndex = 346
        Me.lblShurouSai.Text = "歳"
        '
        'txtShurouNenrei
        '
        Me.txtShurouNenrei.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShurouNenrei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShurouNenrei.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShurouNenrei.Location = New System.Drawing.Point(616, 259)
        Me.txtShurouNenrei.MaxLength = 2
        Me.txtShurouNenrei.Name = "txtShurouNenrei"
        Me.txtShurouNenrei.Size = New System.Drawing.Size(35, 23)
        Me.txtShurouNenrei.TabIndex = 56
        Me.txtShurouNenrei.Tag = "num"
        Me.txtShurouNenrei.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblShurouNenrei
        '
        Me.lblShurouNenrei.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShurouNenrei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShurouNenrei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShurouNenrei.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShurouNenrei.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblShurouNenrei.Location = New System.Drawing.Point(470, 260)
        Me.lblShurouNenrei.Name = "lblShurouNenrei"
        Me.lblShurouNenrei.Size = New System.Drawing.Size(140, 23)
        Me.lblShurouNenrei.TabIndex = 344
        Me.lblShurouNenrei.Text = "就労年齢"
        Me.lblShurouNenrei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSyozokuComp
        '
        Me.txtSyozokuComp.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSyozokuComp.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSyozokuComp.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSyozokuComp.Location = New System.Drawing.Point(186, 231)
        Me.txtSyozokuComp.Name = "txtSyozokuComp"
        Me.txtSyozokuComp.ReadOnly = True
        Me.txtSyozokuComp.Size = New System.Drawing.Size(278, 23)
        Me.txtSyozokuComp.TabIndex = 50
        Me.txtSyozokuComp.Tag = "readOnly"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(229, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 343
        Me.Label4.Text = "-"
        '
        'txtRenZip2
        '
        Me.txtRenZip2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtRenZip2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenZip2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRenZip2.Location = New System.Drawing.Point(254, 176)
        Me.txtRenZip2.MaxLength = 4
        Me.txtRenZip2.Name = "txtRenZip2"
        Me.txtRenZip2.Size = New System.Drawing.Size(45, 23)
        Me.txtRenZip2.TabIndex = 38
        Me.txtRenZip2.Tag = "num"
        Me.txtRenZip2.Text = "9999"
        Me.txtRenZip2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRenZip1
        '
        Me.txtRenZip1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtRenZip1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenZip1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRenZip1.Location = New System.Drawing.Point(186, 176)
        Me.txtRenZip1.MaxLength = 3
        Me.txtRenZip1.Name = "txtRenZip1"
        Me.txtRenZip1.Size = New System.Drawing.Size(35, 23)
        Me.txtRenZip1.TabIndex = 37
        Me.txtRenZip1.Tag = "num"
        Me.txtRenZip1.Text = "999"
        Me.txtRenZip1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRenZip
        '
        Me.lblRenZip.BackColor = System.Drawing.Color.PowderBlue
        Me.lblRenZip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRenZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRenZip.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRenZip.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblRenZip.Location = New System.Drawing.Point(40, 176)
        Me.lblRenZip.Name = "lblRenZip"
        Me.lblRenZip.Size = New System.Drawing.Size(140, 23)
        Me.lblRenZip.TabIndex = 342
        Me.lblRenZip.Text = "連絡先郵便番号"
        Me.lblRenZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRenAddress
        '
        Me.chkRenAddress.AutoSize = True
        Me.chkRenAddress.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkRenAddress.Location = New System.Drawing.Point(315, 178)
        Me.chkRenAddress.Name = "chkRenAddress"
        Me.chkRenAddress.Size = New System.Drawing.Size(59, 20)
        Me.chkRenAddress.TabIndex = 39
        Me.chkRenAddress.Text = "同上"
        Me.chkRenAddress.UseVisualStyleBackColor = True
        '
        'cmbTKenShurui
        '
        Me.cmbTKenShurui.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbTKenShurui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTKenShurui.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTKenShurui.FormattingEnabled = True
        Me.cmbTKenShurui.Location = New System.Drawing.Point(616, 120)
        Me.cmbTKenShurui.Name = "cmbTKenShurui"
        Me.cmbTKenShurui.Size = New System.Drawing.Size(185, 24)
        Me.cmbTKenShurui.TabIndex = 34
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(414, 12)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(24, 16)
        Me.Label61.TabIndex = 326
        Me.Label61.Text = "日"
        '
        'txtSeiHi
        '
        Me.txtSeiHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSeiHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSeiHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSeiHi.Location = New System.Drawing.Point(377, 9)
        Me.txtSeiHi.MaxLength = 2
        Me.txtSeiHi.Name = "txtSeiHi"
        Me.txtSeiHi.Size = New System.Drawing.Size(35, 23)
        Me.txtSeiHi.TabIndex = 14
        Me.txtSeiHi.Tag = "num"
        Me.txtSeiHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(352, 12)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 16)
        Me.Label62.TabIndex = 324
        Me.Label62.Text = "月"
        '
        'txtSeiTsuki
        '
        Me.txtSeiTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSeiTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSeiTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSeiTsuki.Location = New System.Drawing.Point(315, 9)
        Me.txtSeiTsuki.MaxLength = 2
        Me.txtSeiTsuki.Name = "txtSeiTsuki"
        Me.txtSeiTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtSeiTsuki.TabIndex = 13
        Me.txtSeiTsuki.Tag = "num"
        Me.txtSeiTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(291, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(24, 16)
        Me.Label63.TabIndex = 322
        Me.Label63.Text = "年"
        '
        'cmbSeiNengo
        '
        Me.cmbSeiNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbSeiNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeiNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSeiNengo.FormattingEnabled = True
        Me.cmbSeiNengo.Location = New System.Drawing.Point(186, 8)
        Me.cmbSeiNengo.Name = "cmbSeiNengo"
        Me.cmbSeiNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbSeiNengo.TabIndex = 11
        '
        'txtSeiNen
        '
        Me.txtSeiNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSeiNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSeiNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSeiNen.Location = New System.Drawing.Point(254, 9)
        Me.txtSeiNen.MaxLength = 2
        Me.txtSeiNen.Name = "txtSeiNen"
        Me.txtSeiNen.Size = New System.Drawing.Size(35, 23)
        Me.txtSeiNen.TabIndex = 12
        Me.txtSeiNen.Tag = "num"
        Me.txtSeiNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(415, 95)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 16)
        Me.Label58.TabIndex = 319
        Me.Label58.Text = "日"
        '
        'txtKenHi
        '
        Me.txtKenHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenHi.Location = New System.Drawing.Point(378, 92)
        Me.txtKenHi.MaxLength = 2
        Me.txtKenHi.Name = "txtKenHi"
        Me.txtKenHi.Size = New System.Drawing.Size(35, 23)
        Me.txtKenHi.TabIndex = 24
        Me.txtKenHi.Tag = "ymd"
        Me.txtKenHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(353, 95)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 16)
        Me.Label59.TabIndex = 317
        Me.Label59.Text = "月"
        '
        'txtKenTsuki
        '
        Me.txtKenTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenTsuki.Location = New System.Drawing.Point(316, 92)
        Me.txtKenTsuki.MaxLength = 2
        Me.txtKenTsuki.Name = "txtKenTsuki"
        Me.txtKenTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtKenTsuki.TabIndex = 23
        Me.txtKenTsuki.Tag = "ymd"
        Me.txtKenTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(291, 95)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 16)
        Me.Label60.TabIndex = 315
        Me.Label60.Text = "年"
        '
        'cmbKenNengo
        '
        Me.cmbKenNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKenNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKenNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKenNengo.FormattingEnabled = True
        Me.cmbKenNengo.Location = New System.Drawing.Point(186, 91)
        Me.cmbKenNengo.Name = "cmbKenNengo"
        Me.cmbKenNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbKenNengo.TabIndex = 21
        Me.cmbKenNengo.Tag = "ymd"
        '
        'txtKenNen
        '
        Me.txtKenNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenNen.Location = New System.Drawing.Point(254, 92)
        Me.txtKenNen.MaxLength = 2
        Me.txtKenNen.Name = "txtKenNen"
        Me.txtKenNen.Size = New System.Drawing.Size(35, 23)
        Me.txtKenNen.TabIndex = 22
        Me.txtKenNen.Tag = "ymd"
        Me.txtKenNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(415, 124)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 16)
        Me.Label55.TabIndex = 312
        Me.Label55.Text = "日"
        '
        'txtTKenHi
        '
        Me.txtTKenHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTKenHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTKenHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTKenHi.Location = New System.Drawing.Point(378, 121)
        Me.txtTKenHi.MaxLength = 2
        Me.txtTKenHi.Name = "txtTKenHi"
        Me.txtTKenHi.Size = New System.Drawing.Size(35, 23)
        Me.txtTKenHi.TabIndex = 33
        Me.txtTKenHi.Tag = "ymd"
        Me.txtTKenHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(353, 124)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(24, 16)
        Me.Label56.TabIndex = 310
        Me.Label56.Text = "月"
        '
        'txtTKenTsuki
        '
        Me.txtTKenTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTKenTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTKenTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTKenTsuki.Location = New System.Drawing.Point(316, 121)
        Me.txtTKenTsuki.MaxLength = 2
        Me.txtTKenTsuki.Name = "txtTKenTsuki"
        Me.txtTKenTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtTKenTsuki.TabIndex = 32
        Me.txtTKenTsuki.Tag = "ymd"
        Me.txtTKenTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(291, 124)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(24, 16)
        Me.Label57.TabIndex = 308
        Me.Label57.Text = "年"
        '
        'cmbTKenNengo
        '
        Me.cmbTKenNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbTKenNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTKenNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTKenNengo.FormattingEnabled = True
        Me.cmbTKenNengo.Location = New System.Drawing.Point(186, 120)
        Me.cmbTKenNengo.Name = "cmbTKenNengo"
        Me.cmbTKenNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbTKenNengo.TabIndex = 30
        Me.cmbTKenNengo.Tag = "ymd"
        '
        'txtTKenNen
        '
        Me.txtTKenNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTKenNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTKenNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTKenNen.Location = New System.Drawing.Point(254, 121)
        Me.txtTKenNen.MaxLength = 2
        Me.txtTKenNen.Name = "txtTKenNen"
        Me.txtTKenNen.Size = New System.Drawing.Size(35, 23)
        Me.txtTKenNen.TabIndex = 31
        Me.txtTKenNen.Tag = "ymd"
        Me.txtTKenNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(431, 262)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(24, 16)
        Me.Label52.TabIndex = 305
        Me.Label52.Text = "日"
        '
        'txtKoyoHi
        '
        Me.txtKoyoHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKoyoHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoyoHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKoyoHi.Location = New System.Drawing.Point(389, 259)
        Me.txtKoyoHi.MaxLength = 2
        Me.txtKoyoHi.Name = "txtKoyoHi"
        Me.txtKoyoHi.Size = New System.Drawing.Size(35, 23)
        Me.txtKoyoHi.TabIndex = 54
        Me.txtKoyoHi.Tag = "num"
        Me.txtKoyoHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(363, 262)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(24, 16)
        Me.Label53.TabIndex = 303
        Me.Label53.Text = "月"
        '
        'txtKoyoTsuki
        '
        Me.txtKoyoTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKoyoTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoyoTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKoyoTsuki.Location = New System.Drawing.Point(322, 259)
        Me.txtKoyoTsuki.MaxLength = 2
        Me.txtKoyoTsuki.Name = "txtKoyoTsuki"
        Me.txtKoyoTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtKoyoTsuki.TabIndex = 53
        Me.txtKoyoTsuki.Tag = "num"
        Me.txtKoyoTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(295, 262)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 16)
        Me.Label54.TabIndex = 301
        Me.Label54.Text = "年"
        '
        'cmbKoyoNengo
        '
        Me.cmbKoyoNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKoyoNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKoyoNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKoyoNengo.FormattingEnabled = True
        Me.cmbKoyoNengo.Location = New System.Drawing.Point(186, 258)
        Me.cmbKoyoNengo.Name = "cmbKoyoNengo"
        Me.cmbKoyoNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbKoyoNengo.TabIndex = 51
        '
        'txtKoyoNen
        '
        Me.txtKoyoNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKoyoNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoyoNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKoyoNen.Location = New System.Drawing.Point(254, 259)
        Me.txtKoyoNen.MaxLength = 2
        Me.txtKoyoNen.Name = "txtKoyoNen"
        Me.txtKoyoNen.Size = New System.Drawing.Size(35, 23)
        Me.txtKoyoNen.TabIndex = 52
        Me.txtKoyoNen.Tag = "num"
        Me.txtKoyoNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTKenkoSbt
        '
        Me.lblTKenkoSbt.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTKenkoSbt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTKenkoSbt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTKenkoSbt.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTKenkoSbt.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblTKenkoSbt.Location = New System.Drawing.Point(470, 120)
        Me.lblTKenkoSbt.Name = "lblTKenkoSbt"
        Me.lblTKenkoSbt.Size = New System.Drawing.Size(140, 23)
        Me.lblTKenkoSbt.TabIndex = 192
        Me.lblTKenkoSbt.Text = "特殊健診種類"
        Me.lblTKenkoSbt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTKenkoYmd
        '
        Me.lblTKenkoYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTKenkoYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTKenkoYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTKenkoYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTKenkoYmd.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblTKenkoYmd.Location = New System.Drawing.Point(40, 120)
        Me.lblTKenkoYmd.Name = "lblTKenkoYmd"
        Me.lblTKenkoYmd.Size = New System.Drawing.Size(140, 23)
        Me.lblTKenkoYmd.TabIndex = 190
        Me.lblTKenkoYmd.Text = "特殊健康診断日"
        Me.lblTKenkoYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKenkoYmd
        '
        Me.lblKenkoYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenkoYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenkoYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenkoYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenkoYmd.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKenkoYmd.Location = New System.Drawing.Point(40, 92)
        Me.lblKenkoYmd.Name = "lblKenkoYmd"
        Me.lblKenkoYmd.Size = New System.Drawing.Size(140, 23)
        Me.lblKenkoYmd.TabIndex = 188
        Me.lblKenkoYmd.Text = "健康診断日"
        Me.lblKenkoYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKetsuatsu2
        '
        Me.txtKetsuatsu2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKetsuatsu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKetsuatsu2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKetsuatsu2.Location = New System.Drawing.Point(756, 91)
        Me.txtKetsuatsu2.MaxLength = 3
        Me.txtKetsuatsu2.Name = "txtKetsuatsu2"
        Me.txtKetsuatsu2.Size = New System.Drawing.Size(35, 23)
        Me.txtKetsuatsu2.TabIndex = 27
        Me.txtKetsuatsu2.Tag = "num"
        Me.txtKetsuatsu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(726, 94)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 16)
        Me.Label26.TabIndex = 186
        Me.Label26.Text = "～"
        '
        'txtKetsuatsu1
        '
        Me.txtKetsuatsu1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKetsuatsu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKetsuatsu1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKetsuatsu1.Location = New System.Drawing.Point(683, 91)
        Me.txtKetsuatsu1.MaxLength = 3
        Me.txtKetsuatsu1.Name = "txtKetsuatsu1"
        Me.txtKetsuatsu1.Size = New System.Drawing.Size(35, 23)
        Me.txtKetsuatsu1.TabIndex = 26
        Me.txtKetsuatsu1.Tag = "num"
        Me.txtKetsuatsu1.Text = "999"
        Me.txtKetsuatsu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKetsuatsu
        '
        Me.lblKetsuatsu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKetsuatsu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKetsuatsu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKetsuatsu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKetsuatsu.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKetsuatsu.Location = New System.Drawing.Point(616, 92)
        Me.lblKetsuatsu.Name = "lblKetsuatsu"
        Me.lblKetsuatsu.Size = New System.Drawing.Size(61, 23)
        Me.lblKetsuatsu.TabIndex = 184
        Me.lblKetsuatsu.Text = "血圧"
        Me.lblKetsuatsu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbBloodType
        '
        Me.cmbBloodType.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbBloodType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBloodType.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbBloodType.FormattingEnabled = True
        Me.cmbBloodType.Location = New System.Drawing.Point(535, 91)
        Me.cmbBloodType.Name = "cmbBloodType"
        Me.cmbBloodType.Size = New System.Drawing.Size(73, 24)
        Me.cmbBloodType.TabIndex = 25
        '
        'lblBloodType
        '
        Me.lblBloodType.BackColor = System.Drawing.Color.PowderBlue
        Me.lblBloodType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBloodType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBloodType.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBloodType.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblBloodType.Location = New System.Drawing.Point(470, 92)
        Me.lblBloodType.Name = "lblBloodType"
        Me.lblBloodType.Size = New System.Drawing.Size(61, 23)
        Me.lblBloodType.TabIndex = 182
        Me.lblBloodType.Text = "血液型"
        Me.lblBloodType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.GhostWhite
        Me.txtAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress.Location = New System.Drawing.Point(186, 64)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(769, 23)
        Me.txtAddress.TabIndex = 18
        Me.txtAddress.Text = "０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９"
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.PowderBlue
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddress.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblAddress.Location = New System.Drawing.Point(40, 64)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(140, 23)
        Me.lblAddress.TabIndex = 180
        Me.lblAddress.Text = "住所"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(228, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 16)
        Me.Label19.TabIndex = 179
        Me.Label19.Text = "-"
        '
        'txtZip2
        '
        Me.txtZip2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtZip2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZip2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZip2.Location = New System.Drawing.Point(254, 37)
        Me.txtZip2.MaxLength = 4
        Me.txtZip2.Name = "txtZip2"
        Me.txtZip2.Size = New System.Drawing.Size(45, 23)
        Me.txtZip2.TabIndex = 17
        Me.txtZip2.Tag = "num"
        Me.txtZip2.Text = "9999"
        Me.txtZip2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZip1
        '
        Me.txtZip1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtZip1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZip1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZip1.Location = New System.Drawing.Point(185, 37)
        Me.txtZip1.MaxLength = 3
        Me.txtZip1.Name = "txtZip1"
        Me.txtZip1.Size = New System.Drawing.Size(35, 23)
        Me.txtZip1.TabIndex = 16
        Me.txtZip1.Tag = "num"
        Me.txtZip1.Text = "999"
        Me.txtZip1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZip
        '
        Me.lblZip.BackColor = System.Drawing.Color.PowderBlue
        Me.lblZip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZip.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZip.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblZip.Location = New System.Drawing.Point(40, 36)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(140, 23)
        Me.lblZip.TabIndex = 176
        Me.lblZip.Text = "郵便番号"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTelNo
        '
        Me.txtTelNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTelNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTelNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTelNo.Location = New System.Drawing.Point(614, 8)
        Me.txtTelNo.MaxLength = 15
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Size = New System.Drawing.Size(140, 23)
        Me.txtTelNo.TabIndex = 15
        Me.txtTelNo.Tag = "tel"
        '
        'lblTelNo
        '
        Me.lblTelNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTelNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTelNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblTelNo.Location = New System.Drawing.Point(470, 8)
        Me.lblTelNo.Name = "lblTelNo"
        Me.lblTelNo.Size = New System.Drawing.Size(140, 23)
        Me.lblTelNo.TabIndex = 174
        Me.lblTelNo.Text = "電話番号"
        Me.lblTelNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBirthday
        '
        Me.lblBirthday.BackColor = System.Drawing.Color.PowderBlue
        Me.lblBirthday.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBirthday.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBirthday.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBirthday.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblBirthday.Location = New System.Drawing.Point(40, 8)
        Me.lblBirthday.Name = "lblBirthday"
        Me.lblBirthday.Size = New System.Drawing.Size(140, 23)
        Me.lblBirthday.TabIndex = 172
        Me.lblBirthday.Text = "生年月日"
        Me.lblBirthday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbMenkyo02
        '
        Me.cmbMenkyo02.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbMenkyo02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMenkyo02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMenkyo02.FormattingEnabled = True
        Me.cmbMenkyo02.Location = New System.Drawing.Point(650, 336)
        Me.cmbMenkyo02.Name = "cmbMenkyo02"
        Me.cmbMenkyo02.Size = New System.Drawing.Size(300, 24)
        Me.cmbMenkyo02.TabIndex = 82
        '
        'cmbMenkyo05
        '
        Me.cmbMenkyo05.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbMenkyo05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMenkyo05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMenkyo05.FormattingEnabled = True
        Me.cmbMenkyo05.Location = New System.Drawing.Point(650, 411)
        Me.cmbMenkyo05.Name = "cmbMenkyo05"
        Me.cmbMenkyo05.Size = New System.Drawing.Size(300, 24)
        Me.cmbMenkyo05.TabIndex = 85
        '
        'cmbMenkyo04
        '
        Me.cmbMenkyo04.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbMenkyo04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMenkyo04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMenkyo04.FormattingEnabled = True
        Me.cmbMenkyo04.Location = New System.Drawing.Point(650, 386)
        Me.cmbMenkyo04.Name = "cmbMenkyo04"
        Me.cmbMenkyo04.Size = New System.Drawing.Size(300, 24)
        Me.cmbMenkyo04.TabIndex = 84
        '
        'cmbMenkyo03
        '
        Me.cmbMenkyo03.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbMenkyo03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMenkyo03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMenkyo03.FormattingEnabled = True
        Me.cmbMenkyo03.Location = New System.Drawing.Point(650, 361)
        Me.cmbMenkyo03.Name = "cmbMenkyo03"
        Me.cmbMenkyo03.Size = New System.Drawing.Size(300, 24)
        Me.cmbMenkyo03.TabIndex = 83
        '
        'cmbMenkyo01
        '
        Me.cmbMenkyo01.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbMenkyo01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMenkyo01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMenkyo01.FormattingEnabled = True
        Me.cmbMenkyo01.Location = New System.Drawing.Point(650, 311)
        Me.cmbMenkyo01.Name = "cmbMenkyo01"
        Me.cmbMenkyo01.Size = New System.Drawing.Size(300, 24)
        Me.cmbMenkyo01.TabIndex = 81
        '
        'lblMenkyo1
        '
        Me.lblMenkyo1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblMenkyo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMenkyo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenkyo1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenkyo1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblMenkyo1.Location = New System.Drawing.Point(650, 288)
        Me.lblMenkyo1.Name = "lblMenkyo1"
        Me.lblMenkyo1.Size = New System.Drawing.Size(302, 23)
        Me.lblMenkyo1.TabIndex = 162
        Me.lblMenkyo1.Text = "免許"
        Me.lblMenkyo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbGinou02
        '
        Me.cmbGinou02.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbGinou02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGinou02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbGinou02.FormattingEnabled = True
        Me.cmbGinou02.Location = New System.Drawing.Point(345, 336)
        Me.cmbGinou02.Name = "cmbGinou02"
        Me.cmbGinou02.Size = New System.Drawing.Size(300, 24)
        Me.cmbGinou02.TabIndex = 72
        '
        'cmbGinou05
        '
        Me.cmbGinou05.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbGinou05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGinou05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbGinou05.FormattingEnabled = True
        Me.cmbGinou05.Location = New System.Drawing.Point(345, 411)
        Me.cmbGinou05.Name = "cmbGinou05"
        Me.cmbGinou05.Size = New System.Drawing.Size(300, 24)
        Me.cmbGinou05.TabIndex = 75
        '
        'cmbGinou04
        '
        Me.cmbGinou04.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbGinou04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGinou04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbGinou04.FormattingEnabled = True
        Me.cmbGinou04.Location = New System.Drawing.Point(345, 386)
        Me.cmbGinou04.Name = "cmbGinou04"
        Me.cmbGinou04.Size = New System.Drawing.Size(300, 24)
        Me.cmbGinou04.TabIndex = 74
        '
        'cmbGinou03
        '
        Me.cmbGinou03.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbGinou03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGinou03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbGinou03.FormattingEnabled = True
        Me.cmbGinou03.Location = New System.Drawing.Point(345, 361)
        Me.cmbGinou03.Name = "cmbGinou03"
        Me.cmbGinou03.Size = New System.Drawing.Size(300, 24)
        Me.cmbGinou03.TabIndex = 73
        '
        'cmbGinou01
        '
        Me.cmbGinou01.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbGinou01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGinou01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbGinou01.FormattingEnabled = True
        Me.cmbGinou01.Location = New System.Drawing.Point(345, 311)
        Me.cmbGinou01.Name = "cmbGinou01"
        Me.cmbGinou01.Size = New System.Drawing.Size(300, 24)
        Me.cmbGinou01.TabIndex = 71
        '
        'lblGinou1
        '
        Me.lblGinou1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblGinou1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGinou1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGinou1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGinou1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblGinou1.Location = New System.Drawing.Point(345, 288)
        Me.lblGinou1.Name = "lblGinou1"
        Me.lblGinou1.Size = New System.Drawing.Size(302, 23)
        Me.lblGinou1.TabIndex = 152
        Me.lblGinou1.Text = "技能講習"
        Me.lblGinou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbYatoi02
        '
        Me.cmbYatoi02.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbYatoi02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYatoi02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbYatoi02.FormattingEnabled = True
        Me.cmbYatoi02.Location = New System.Drawing.Point(40, 336)
        Me.cmbYatoi02.Name = "cmbYatoi02"
        Me.cmbYatoi02.Size = New System.Drawing.Size(300, 24)
        Me.cmbYatoi02.TabIndex = 62
        '
        'txtRenTelNo
        '
        Me.txtRenTelNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtRenTelNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenTelNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRenTelNo.Location = New System.Drawing.Point(616, 176)
        Me.txtRenTelNo.MaxLength = 15
        Me.txtRenTelNo.Name = "txtRenTelNo"
        Me.txtRenTelNo.Size = New System.Drawing.Size(140, 23)
        Me.txtRenTelNo.TabIndex = 40
        Me.txtRenTelNo.Tag = "tel"
        Me.txtRenTelNo.Text = "123456789012345"
        '
        'lblRenTelNo
        '
        Me.lblRenTelNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblRenTelNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRenTelNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRenTelNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRenTelNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblRenTelNo.Location = New System.Drawing.Point(470, 176)
        Me.lblRenTelNo.Name = "lblRenTelNo"
        Me.lblRenTelNo.Size = New System.Drawing.Size(140, 23)
        Me.lblRenTelNo.TabIndex = 124
        Me.lblRenTelNo.Text = "連絡先電話番号"
        Me.lblRenTelNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtZokugara
        '
        Me.txtZokugara.BackColor = System.Drawing.Color.GhostWhite
        Me.txtZokugara.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZokugara.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtZokugara.Location = New System.Drawing.Point(759, 147)
        Me.txtZokugara.MaxLength = 10
        Me.txtZokugara.Name = "txtZokugara"
        Me.txtZokugara.Size = New System.Drawing.Size(194, 23)
        Me.txtZokugara.TabIndex = 36
        '
        'lblZokugara
        '
        Me.lblZokugara.BackColor = System.Drawing.Color.PowderBlue
        Me.lblZokugara.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZokugara.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZokugara.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZokugara.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblZokugara.Location = New System.Drawing.Point(616, 148)
        Me.lblZokugara.Name = "lblZokugara"
        Me.lblZokugara.Size = New System.Drawing.Size(140, 23)
        Me.lblZokugara.TabIndex = 122
        Me.lblZokugara.Text = "続柄"
        Me.lblZokugara.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRenName
        '
        Me.txtRenName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtRenName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRenName.Location = New System.Drawing.Point(186, 147)
        Me.txtRenName.MaxLength = 30
        Me.txtRenName.Name = "txtRenName"
        Me.txtRenName.Size = New System.Drawing.Size(424, 23)
        Me.txtRenName.TabIndex = 35
        '
        'lblRenName
        '
        Me.lblRenName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblRenName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRenName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRenName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRenName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblRenName.Location = New System.Drawing.Point(40, 148)
        Me.lblRenName.Name = "lblRenName"
        Me.lblRenName.Size = New System.Drawing.Size(140, 23)
        Me.lblRenName.TabIndex = 120
        Me.lblRenName.Text = "連絡先氏名"
        Me.lblRenName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRenAddress
        '
        Me.txtRenAddress.BackColor = System.Drawing.Color.GhostWhite
        Me.txtRenAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRenAddress.Location = New System.Drawing.Point(185, 205)
        Me.txtRenAddress.MaxLength = 50
        Me.txtRenAddress.Name = "txtRenAddress"
        Me.txtRenAddress.Size = New System.Drawing.Size(770, 23)
        Me.txtRenAddress.TabIndex = 41
        Me.txtRenAddress.Text = "０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９"
        '
        'lblRenAddress
        '
        Me.lblRenAddress.BackColor = System.Drawing.Color.PowderBlue
        Me.lblRenAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRenAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRenAddress.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRenAddress.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblRenAddress.Location = New System.Drawing.Point(40, 204)
        Me.lblRenAddress.Name = "lblRenAddress"
        Me.lblRenAddress.Size = New System.Drawing.Size(140, 23)
        Me.lblRenAddress.TabIndex = 118
        Me.lblRenAddress.Text = "連絡先住所"
        Me.lblRenAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKoyoYmd
        '
        Me.lblKoyoYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKoyoYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKoyoYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKoyoYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoYmd.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKoyoYmd.Location = New System.Drawing.Point(40, 260)
        Me.lblKoyoYmd.Name = "lblKoyoYmd"
        Me.lblKoyoYmd.Size = New System.Drawing.Size(140, 23)
        Me.lblKoyoYmd.TabIndex = 116
        Me.lblKoyoYmd.Text = "雇入年月日"
        Me.lblKoyoYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShokushu
        '
        Me.lblShokushu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShokushu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShokushu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShokushu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShokushu.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblShokushu.Location = New System.Drawing.Point(470, 232)
        Me.lblShokushu.Name = "lblShokushu"
        Me.lblShokushu.Size = New System.Drawing.Size(140, 23)
        Me.lblShokushu.TabIndex = 114
        Me.lblShokushu.Text = "職種"
        Me.lblShokushu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShoCompName
        '
        Me.lblShoCompName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShoCompName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShoCompName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShoCompName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoCompName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblShoCompName.Location = New System.Drawing.Point(40, 232)
        Me.lblShoCompName.Name = "lblShoCompName"
        Me.lblShoCompName.Size = New System.Drawing.Size(140, 23)
        Me.lblShoCompName.TabIndex = 112
        Me.lblShoCompName.Text = "所属会社"
        Me.lblShoCompName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbYatoi05
        '
        Me.cmbYatoi05.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbYatoi05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYatoi05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbYatoi05.FormattingEnabled = True
        Me.cmbYatoi05.Location = New System.Drawing.Point(40, 411)
        Me.cmbYatoi05.Name = "cmbYatoi05"
        Me.cmbYatoi05.Size = New System.Drawing.Size(300, 24)
        Me.cmbYatoi05.TabIndex = 65
        '
        'cmbYatoi04
        '
        Me.cmbYatoi04.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbYatoi04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYatoi04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbYatoi04.FormattingEnabled = True
        Me.cmbYatoi04.Location = New System.Drawing.Point(40, 386)
        Me.cmbYatoi04.Name = "cmbYatoi04"
        Me.cmbYatoi04.Size = New System.Drawing.Size(300, 24)
        Me.cmbYatoi04.TabIndex = 64
        '
        'cmbYatoi03
        '
        Me.cmbYatoi03.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbYatoi03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYatoi03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbYatoi03.FormattingEnabled = True
        Me.cmbYatoi03.Location = New System.Drawing.Point(40, 361)
        Me.cmbYatoi03.Name = "cmbYatoi03"
        Me.cmbYatoi03.Size = New System.Drawing.Size(300, 24)
        Me.cmbYatoi03.TabIndex = 63
        '
        'cmbYatoi01
        '
        Me.cmbYatoi01.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbYatoi01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYatoi01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbYatoi01.FormattingEnabled = True
        Me.cmbYatoi01.Location = New System.Drawing.Point(40, 311)
        Me.cmbYatoi01.Name = "cmbYatoi01"
        Me.cmbYatoi01.Size = New System.Drawing.Size(300, 24)
        Me.cmbYatoi01.TabIndex = 61
        '
        'lblYatoi1
        '
        Me.lblYatoi1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblYatoi1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYatoi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYatoi1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYatoi1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblYatoi1.Location = New System.Drawing.Point(40, 288)
        Me.lblYatoi1.Name = "lblYatoi1"
        Me.lblYatoi1.Size = New System.Drawing.Size(302, 23)
        Me.lblYatoi1.TabIndex = 102
        Me.lblYatoi1.Text = "雇入・職長・特別教育"
        Me.lblYatoi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.LightBlue
        Me.pnlFooter.Controls.Add(Me.lblMsgCode)
        Me.pnlFooter.Controls.Add(Me.lblMsgName)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 655)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 32)
        Me.pnlFooter.TabIndex = 350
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
        'pnlKeisenHeader
        '
        Me.pnlKeisenHeader.BackColor = System.Drawing.Color.Black
        Me.pnlKeisenHeader.Location = New System.Drawing.Point(0, 74)
        Me.pnlKeisenHeader.Name = "pnlKeisenHeader"
        Me.pnlKeisenHeader.Size = New System.Drawing.Size(1001, 1)
        Me.pnlKeisenHeader.TabIndex = 353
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
        Me.pnlHeader.TabIndex = 352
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
        Me.lblFormName.Text = "作業員マスタ登録"
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlInfo.Controls.Add(Me.lblInfo1)
        Me.pnlInfo.Location = New System.Drawing.Point(148, 80)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(847, 30)
        Me.pnlInfo.TabIndex = 439
        '
        'lblInfo1
        '
        Me.lblInfo1.AutoSize = True
        Me.lblInfo1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo1.Location = New System.Drawing.Point(2, 5)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(633, 16)
        Me.lblInfo1.TabIndex = 0
        Me.lblInfo1.Text = "登録モードの場合は、新規で登録します。　修正・削除を行う場合は、一覧から呼び出してください。"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblMode)
        Me.Panel1.Location = New System.Drawing.Point(6, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(137, 30)
        Me.Panel1.TabIndex = 438
        '
        'lblMode
        '
        Me.lblMode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMode.ForeColor = System.Drawing.Color.Blue
        Me.lblMode.Location = New System.Drawing.Point(2, 5)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(125, 15)
        Me.lblMode.TabIndex = 434
        Me.lblMode.Text = "登録モード"
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormMstOperator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1000, 687)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlKeisenHeader)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlYatoi)
        Me.Controls.Add(Me.txtNameKana)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblNameKana)
        Me.Controls.Add(Me.toolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormMstOperator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "作業員マスタ登録"
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        Me.pnlYatoi.ResumeLayout(False)
        Me.pnlYatoi.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
