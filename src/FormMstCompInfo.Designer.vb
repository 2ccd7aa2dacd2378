Partial Class FormMstCompInfo
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMstCompInfo))
        Me.toolStrip = New System.Windows.Forms.ToolStrip()
        Me.tspFunc1 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc2 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc3 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc4 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc5 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc6 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc7 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc8 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc9 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc10 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc11 = New System.Windows.Forms.ToolStripButton()
        Me.tspSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspFunc12 = New System.Windows.Forms.ToolStripButton()
        Me.txtCompNameKana = New System.Windows.Forms.TextBox()
        Me.txtCompName = New System.Windows.Forms.TextBox()
        Me.lblCompName = New System.Windows.Forms.Label()
        Me.lblCompNameKana = New System.Windows.Forms.Label()
        Me.btnDummy = New System.Windows.Forms.Button()
        Me.lblTokRousaiUmu = New System.Windows.Forms.Label()
        Me.cmbKyokaKbn1 = New System.Windows.Forms.ComboBox()
        Me.cmbKyokaKbn2 = New System.Windows.Forms.ComboBox()
        Me.cmbKaiSbt = New System.Windows.Forms.ComboBox()
        Me.cmbSoskiSbt = New System.Windows.Forms.ComboBox()
        Me.cmbKenpoName = New System.Windows.Forms.ComboBox()
        Me.cmbKouseiName = New System.Windows.Forms.ComboBox()
        Me.cmbKoyoName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbToriGyoshu2 = New System.Windows.Forms.ComboBox()
        Me.cmbToriGyoshu1 = New System.Windows.Forms.ComboBox()
        Me.cmbKenKyoka2 = New System.Windows.Forms.ComboBox()
        Me.cmbKenKyoka1 = New System.Windows.Forms.ComboBox()
        Me.lblKyHi2 = New System.Windows.Forms.Label()
        Me.txtKyokaHi2 = New System.Windows.Forms.TextBox()
        Me.lblKyTsuki2 = New System.Windows.Forms.Label()
        Me.txtKyokaTsuki2 = New System.Windows.Forms.TextBox()
        Me.lblKyNen2 = New System.Windows.Forms.Label()
        Me.cmbKyokaNengo2 = New System.Windows.Forms.ComboBox()
        Me.txtKyokaNen2 = New System.Windows.Forms.TextBox()
        Me.txtKyokaNo2 = New System.Windows.Forms.TextBox()
        Me.lblTorihikisaki1 = New System.Windows.Forms.Label()
        Me.lblKyHi1 = New System.Windows.Forms.Label()
        Me.txtKyokaHi1 = New System.Windows.Forms.TextBox()
        Me.lblKyTsuki1 = New System.Windows.Forms.Label()
        Me.txtKyokaTsuki1 = New System.Windows.Forms.TextBox()
        Me.lblKyNen1 = New System.Windows.Forms.Label()
        Me.cmbKyokaNengo1 = New System.Windows.Forms.ComboBox()
        Me.txtKyokaNen1 = New System.Windows.Forms.TextBox()
        Me.lblTKenHi = New System.Windows.Forms.Label()
        Me.txtTokushuHi = New System.Windows.Forms.TextBox()
        Me.lblTKenTsuki = New System.Windows.Forms.Label()
        Me.txtTokushuTsuki = New System.Windows.Forms.TextBox()
        Me.lblTKenNen = New System.Windows.Forms.Label()
        Me.cmbTokushuNengo = New System.Windows.Forms.ComboBox()
        Me.txtTokushuNen = New System.Windows.Forms.TextBox()
        Me.lblSagSu = New System.Windows.Forms.Label()
        Me.lblGijSu = New System.Windows.Forms.Label()
        Me.lblJimSu = New System.Windows.Forms.Label()
        Me.lblYakSu = New System.Windows.Forms.Label()
        Me.lblKenHi = New System.Windows.Forms.Label()
        Me.txtKenkoHi = New System.Windows.Forms.TextBox()
        Me.lblKenTsuki = New System.Windows.Forms.Label()
        Me.txtKenkoTsuki = New System.Windows.Forms.TextBox()
        Me.lblKenNen = New System.Windows.Forms.Label()
        Me.cmbKenkoNengo = New System.Windows.Forms.ComboBox()
        Me.txtKenkoNen = New System.Windows.Forms.TextBox()
        Me.lblTokushuKenkoShindanYmd = New System.Windows.Forms.Label()
        Me.lblKenkoShindanYmd = New System.Windows.Forms.Label()
        Me.txtKoyoKigou = New System.Windows.Forms.TextBox()
        Me.lblKoyoKigou = New System.Windows.Forms.Label()
        Me.pnlKoyouHoken = New System.Windows.Forms.Panel()
        Me.rdoKoyoNo = New System.Windows.Forms.RadioButton()
        Me.rdoKoyoYes = New System.Windows.Forms.RadioButton()
        Me.lblKoyoUmu = New System.Windows.Forms.Label()
        Me.lblKouseiKumiName = New System.Windows.Forms.Label()
        Me.txtKouseiKigou = New System.Windows.Forms.TextBox()
        Me.lblKouseiKigou = New System.Windows.Forms.Label()
        Me.pnlNenkin = New System.Windows.Forms.Panel()
        Me.rdoKouseiNo = New System.Windows.Forms.RadioButton()
        Me.rdoKouseiYes = New System.Windows.Forms.RadioButton()
        Me.lblKouseiUmu = New System.Windows.Forms.Label()
        Me.lblKenpoKumiName = New System.Windows.Forms.Label()
        Me.txtKenpoKigou = New System.Windows.Forms.TextBox()
        Me.lblKenpoKigou = New System.Windows.Forms.Label()
        Me.pnlKenkou = New System.Windows.Forms.Panel()
        Me.rdoKenpoNo = New System.Windows.Forms.RadioButton()
        Me.rdoKenpoYes = New System.Windows.Forms.RadioButton()
        Me.lblKenpoUmu = New System.Windows.Forms.Label()
        Me.pnlRousai = New System.Windows.Forms.Panel()
        Me.rdoRousaiNo = New System.Windows.Forms.RadioButton()
        Me.rdoRousaiYes = New System.Windows.Forms.RadioButton()
        Me.lblRouUmu = New System.Windows.Forms.Label()
        Me.txtSagyoinSu = New System.Windows.Forms.TextBox()
        Me.lblSagyoinSu = New System.Windows.Forms.Label()
        Me.txtGijutsuinSu = New System.Windows.Forms.TextBox()
        Me.lblGijutsuinSu = New System.Windows.Forms.Label()
        Me.txtJimuinSu = New System.Windows.Forms.TextBox()
        Me.lblJimuinSu = New System.Windows.Forms.Label()
        Me.txtYakuinSu = New System.Windows.Forms.TextBox()
        Me.lblYakuinSu = New System.Windows.Forms.Label()
        Me.lblKaiSbt = New System.Windows.Forms.Label()
        Me.lblSoskiSbt = New System.Windows.Forms.Label()
        Me.lblKyokaYmd1 = New System.Windows.Forms.Label()
        Me.txtKyokaNo1 = New System.Windows.Forms.TextBox()
        Me.lblKyokaNo1 = New System.Windows.Forms.Label()
        Me.lblKyokaKbn1 = New System.Windows.Forms.Label()
        Me.lblKensetsuKyoka1 = New System.Windows.Forms.Label()
        Me.lblTorihikiGyoushu1 = New System.Windows.Forms.Label()
        Me.txtFaxNo = New System.Windows.Forms.TextBox()
        Me.lblFaxNo = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtZip2 = New System.Windows.Forms.TextBox()
        Me.txtZip1 = New System.Windows.Forms.TextBox()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.txtTelNo = New System.Windows.Forms.TextBox()
        Me.lblTelNo = New System.Windows.Forms.Label()
        Me.txtMailAddress = New System.Windows.Forms.TextBox()
        Me.lblMailAddress = New System.Windows.Forms.Label()
        Me.txtDaihyoName = New System.Windows.Forms.TextBox()
        Me.lblDaihyoName = New System.Windows.Forms.Label()
        Me.rdoTokuRousaiYes = New System.Windows.Forms.RadioButton()
        Me.rdoTokuRousaiNo = New System.Windows.Forms.RadioButton()
        Me.pnlTokuRousai = New System.Windows.Forms.Panel()
        Me.lblTorihikisaki2 = New System.Windows.Forms.Label()
        Me.lblKenShinTsuchi = New System.Windows.Forms.Label()
        Me.lblUntenTsuchi = New System.Windows.Forms.Label()
        Me.lblOyakataTsuchi = New System.Windows.Forms.Label()
        Me.lblTokuKenTsuchi = New System.Windows.Forms.Label()
        Me.lblShakenTsuchi = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtKenshinTsuchi = New System.Windows.Forms.TextBox()
        Me.chkKenshinTsuchi = New System.Windows.Forms.CheckBox()
        Me.lblJibaiTsuchi = New System.Windows.Forms.Label()
        Me.lblNinniTsuchi = New System.Windows.Forms.Label()
        Me.chkUntenTsuchi = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtUntenTsuchi = New System.Windows.Forms.TextBox()
        Me.chkTokuKenTsuchi = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTokuKenTsuchi = New System.Windows.Forms.TextBox()
        Me.chkOyakataTsuchi = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtOyakataTsuchi = New System.Windows.Forms.TextBox()
        Me.chkShakenTsuchi = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtShakenTsuchi = New System.Windows.Forms.TextBox()
        Me.chkJibaiTsuchi = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtJibaiTsuchi = New System.Windows.Forms.TextBox()
        Me.chkNinniTsuchi = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtNinniTsuchi = New System.Windows.Forms.TextBox()
        Me.chkKenkoTsuchi = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtKenkoTsuchi = New System.Windows.Forms.TextBox()
        Me.lblKenkoTsuchi = New System.Windows.Forms.Label()
        Me.pnlKeisenHeader = New System.Windows.Forms.Panel()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblFormName = New System.Windows.Forms.Label()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.lblMsgCode = New System.Windows.Forms.Label()
        Me.lblMsgName = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.toolStrip.SuspendLayout()
        Me.pnlKoyouHoken.SuspendLayout()
        Me.pnlNenkin.SuspendLayout()
        Me.pnlKenkou.SuspendLayout()
        Me.pnlRousai.SuspendLayout()
        Me.pnlTokuRousai.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.tspFunc3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc3.Enabled = False
        Me.tspFunc3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc3.Image = CType(resources.GetObject("tspFunc3.Image"), System.Drawing.Image)
        Me.tspFunc3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc3.Name = "tspFunc3"
        Me.tspFunc3.Size = New System.Drawing.Size(76, 36)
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
        Me.tspFunc11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc11.Enabled = False
        Me.tspFunc11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc11.Image = CType(resources.GetObject("tspFunc11.Image"), System.Drawing.Image)
        Me.tspFunc11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc11.Name = "tspFunc11"
        Me.tspFunc11.Size = New System.Drawing.Size(76, 36)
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
        'txtCompNameKana
        '
        Me.txtCompNameKana.BackColor = System.Drawing.Color.LightPink
        Me.txtCompNameKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtCompNameKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtCompNameKana.Location = New System.Drawing.Point(595, 90)
        Me.txtCompNameKana.MaxLength = 60
        Me.txtCompNameKana.Name = "txtCompNameKana"
        Me.txtCompNameKana.Size = New System.Drawing.Size(398, 23)
        Me.txtCompNameKana.TabIndex = 2
        Me.txtCompNameKana.Text = "ｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺ"
        '
        'txtCompName
        '
        Me.txtCompName.BackColor = System.Drawing.Color.LightPink
        Me.txtCompName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtCompName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCompName.Location = New System.Drawing.Point(113, 90)
        Me.txtCompName.MaxLength = 30
        Me.txtCompName.Name = "txtCompName"
        Me.txtCompName.Size = New System.Drawing.Size(370, 23)
        Me.txtCompName.TabIndex = 1
        '
        'lblCompName
        '
        Me.lblCompName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblCompName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCompName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCompName.ForeColor = System.Drawing.Color.Black
        Me.lblCompName.Location = New System.Drawing.Point(9, 90)
        Me.lblCompName.Name = "lblCompName"
        Me.lblCompName.Size = New System.Drawing.Size(100, 23)
        Me.lblCompName.TabIndex = 78
        Me.lblCompName.Text = "会社名"
        Me.lblCompName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompNameKana
        '
        Me.lblCompNameKana.BackColor = System.Drawing.Color.PowderBlue
        Me.lblCompNameKana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCompNameKana.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompNameKana.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCompNameKana.ForeColor = System.Drawing.Color.Black
        Me.lblCompNameKana.Location = New System.Drawing.Point(491, 90)
        Me.lblCompNameKana.Name = "lblCompNameKana"
        Me.lblCompNameKana.Size = New System.Drawing.Size(100, 23)
        Me.lblCompNameKana.TabIndex = 77
        Me.lblCompNameKana.Text = "会社名カナ"
        Me.lblCompNameKana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDummy
        '
        Me.btnDummy.Location = New System.Drawing.Point(981, 81)
        Me.btnDummy.Name = "btnDummy"
        Me.btnDummy.Size = New System.Drawing.Size(1, 1)
        Me.btnDummy.TabIndex = 197
        Me.btnDummy.Text = "Button1"
        Me.btnDummy.UseVisualStyleBackColor = True
        '
        'lblTokRousaiUmu
        '
        Me.lblTokRousaiUmu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTokRousaiUmu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTokRousaiUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTokRousaiUmu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokRousaiUmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTokRousaiUmu.Location = New System.Drawing.Point(303, 307)
        Me.lblTokRousaiUmu.Name = "lblTokRousaiUmu"
        Me.lblTokRousaiUmu.Size = New System.Drawing.Size(160, 23)
        Me.lblTokRousaiUmu.TabIndex = 431
        Me.lblTokRousaiUmu.Text = "特別労災加入有無"
        Me.lblTokRousaiUmu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbKyokaKbn1
        '
        Me.cmbKyokaKbn1.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKyokaKbn1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKyokaKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKyokaKbn1.FormattingEnabled = True
        Me.cmbKyokaKbn1.Location = New System.Drawing.Point(539, 251)
        Me.cmbKyokaKbn1.Name = "cmbKyokaKbn1"
        Me.cmbKyokaKbn1.Size = New System.Drawing.Size(79, 24)
        Me.cmbKyokaKbn1.TabIndex = 22
        '
        'cmbKyokaKbn2
        '
        Me.cmbKyokaKbn2.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKyokaKbn2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKyokaKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKyokaKbn2.FormattingEnabled = True
        Me.cmbKyokaKbn2.Location = New System.Drawing.Point(539, 279)
        Me.cmbKyokaKbn2.Name = "cmbKyokaKbn2"
        Me.cmbKyokaKbn2.Size = New System.Drawing.Size(79, 24)
        Me.cmbKyokaKbn2.TabIndex = 32
        '
        'cmbKaiSbt
        '
        Me.cmbKaiSbt.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKaiSbt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKaiSbt.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKaiSbt.FormattingEnabled = True
        Me.cmbKaiSbt.Location = New System.Drawing.Point(312, 185)
        Me.cmbKaiSbt.Name = "cmbKaiSbt"
        Me.cmbKaiSbt.Size = New System.Drawing.Size(88, 24)
        Me.cmbKaiSbt.TabIndex = 14
        '
        'cmbSoskiSbt
        '
        Me.cmbSoskiSbt.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbSoskiSbt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSoskiSbt.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbSoskiSbt.FormattingEnabled = True
        Me.cmbSoskiSbt.Location = New System.Drawing.Point(112, 184)
        Me.cmbSoskiSbt.Name = "cmbSoskiSbt"
        Me.cmbSoskiSbt.Size = New System.Drawing.Size(88, 24)
        Me.cmbSoskiSbt.TabIndex = 13
        '
        'cmbKenpoName
        '
        Me.cmbKenpoName.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKenpoName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKenpoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKenpoName.FormattingEnabled = True
        Me.cmbKenpoName.Location = New System.Drawing.Point(764, 333)
        Me.cmbKenpoName.Name = "cmbKenpoName"
        Me.cmbKenpoName.Size = New System.Drawing.Size(191, 24)
        Me.cmbKenpoName.TabIndex = 64
        '
        'cmbKouseiName
        '
        Me.cmbKouseiName.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKouseiName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKouseiName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKouseiName.FormattingEnabled = True
        Me.cmbKouseiName.Location = New System.Drawing.Point(764, 360)
        Me.cmbKouseiName.Name = "cmbKouseiName"
        Me.cmbKouseiName.Size = New System.Drawing.Size(191, 24)
        Me.cmbKouseiName.TabIndex = 74
        '
        'cmbKoyoName
        '
        Me.cmbKoyoName.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKoyoName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKoyoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKoyoName.FormattingEnabled = True
        Me.cmbKoyoName.Location = New System.Drawing.Point(764, 387)
        Me.cmbKoyoName.Name = "cmbKoyoName"
        Me.cmbKoyoName.Size = New System.Drawing.Size(191, 24)
        Me.cmbKoyoName.TabIndex = 84
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.PowderBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(691, 388)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 23)
        Me.Label1.TabIndex = 430
        Me.Label1.Text = "組合名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbToriGyoshu2
        '
        Me.cmbToriGyoshu2.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbToriGyoshu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToriGyoshu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbToriGyoshu2.FormattingEnabled = True
        Me.cmbToriGyoshu2.Location = New System.Drawing.Point(209, 279)
        Me.cmbToriGyoshu2.Name = "cmbToriGyoshu2"
        Me.cmbToriGyoshu2.Size = New System.Drawing.Size(196, 24)
        Me.cmbToriGyoshu2.TabIndex = 30
        '
        'cmbToriGyoshu1
        '
        Me.cmbToriGyoshu1.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbToriGyoshu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToriGyoshu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbToriGyoshu1.FormattingEnabled = True
        Me.cmbToriGyoshu1.Location = New System.Drawing.Point(209, 251)
        Me.cmbToriGyoshu1.Name = "cmbToriGyoshu1"
        Me.cmbToriGyoshu1.Size = New System.Drawing.Size(196, 24)
        Me.cmbToriGyoshu1.TabIndex = 20
        '
        'cmbKenKyoka2
        '
        Me.cmbKenKyoka2.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKenKyoka2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKenKyoka2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKenKyoka2.FormattingEnabled = True
        Me.cmbKenKyoka2.Location = New System.Drawing.Point(410, 279)
        Me.cmbKenKyoka2.Name = "cmbKenKyoka2"
        Me.cmbKenKyoka2.Size = New System.Drawing.Size(124, 24)
        Me.cmbKenKyoka2.TabIndex = 31
        '
        'cmbKenKyoka1
        '
        Me.cmbKenKyoka1.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKenKyoka1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKenKyoka1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKenKyoka1.FormattingEnabled = True
        Me.cmbKenKyoka1.Location = New System.Drawing.Point(410, 251)
        Me.cmbKenKyoka1.Name = "cmbKenKyoka1"
        Me.cmbKenKyoka1.Size = New System.Drawing.Size(124, 24)
        Me.cmbKenKyoka1.TabIndex = 21
        '
        'lblKyHi2
        '
        Me.lblKyHi2.AutoSize = True
        Me.lblKyHi2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyHi2.Location = New System.Drawing.Point(933, 284)
        Me.lblKyHi2.Name = "lblKyHi2"
        Me.lblKyHi2.Size = New System.Drawing.Size(24, 16)
        Me.lblKyHi2.TabIndex = 428
        Me.lblKyHi2.Text = "日"
        '
        'txtKyokaHi2
        '
        Me.txtKyokaHi2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaHi2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaHi2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaHi2.Location = New System.Drawing.Point(896, 280)
        Me.txtKyokaHi2.MaxLength = 2
        Me.txtKyokaHi2.Name = "txtKyokaHi2"
        Me.txtKyokaHi2.Size = New System.Drawing.Size(35, 23)
        Me.txtKyokaHi2.TabIndex = 37
        Me.txtKyokaHi2.Tag = "num"
        Me.txtKyokaHi2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblKyTsuki2
        '
        Me.lblKyTsuki2.AutoSize = True
        Me.lblKyTsuki2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyTsuki2.Location = New System.Drawing.Point(869, 283)
        Me.lblKyTsuki2.Name = "lblKyTsuki2"
        Me.lblKyTsuki2.Size = New System.Drawing.Size(24, 16)
        Me.lblKyTsuki2.TabIndex = 427
        Me.lblKyTsuki2.Text = "月"
        '
        'txtKyokaTsuki2
        '
        Me.txtKyokaTsuki2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaTsuki2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaTsuki2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaTsuki2.Location = New System.Drawing.Point(831, 280)
        Me.txtKyokaTsuki2.MaxLength = 2
        Me.txtKyokaTsuki2.Name = "txtKyokaTsuki2"
        Me.txtKyokaTsuki2.Size = New System.Drawing.Size(35, 23)
        Me.txtKyokaTsuki2.TabIndex = 36
        Me.txtKyokaTsuki2.Tag = "num"
        Me.txtKyokaTsuki2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblKyNen2
        '
        Me.lblKyNen2.AutoSize = True
        Me.lblKyNen2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyNen2.Location = New System.Drawing.Point(806, 283)
        Me.lblKyNen2.Name = "lblKyNen2"
        Me.lblKyNen2.Size = New System.Drawing.Size(24, 16)
        Me.lblKyNen2.TabIndex = 426
        Me.lblKyNen2.Text = "年"
        '
        'cmbKyokaNengo2
        '
        Me.cmbKyokaNengo2.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKyokaNengo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKyokaNengo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKyokaNengo2.FormattingEnabled = True
        Me.cmbKyokaNengo2.Location = New System.Drawing.Point(706, 279)
        Me.cmbKyokaNengo2.Name = "cmbKyokaNengo2"
        Me.cmbKyokaNengo2.Size = New System.Drawing.Size(57, 24)
        Me.cmbKyokaNengo2.TabIndex = 34
        '
        'txtKyokaNen2
        '
        Me.txtKyokaNen2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaNen2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaNen2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaNen2.Location = New System.Drawing.Point(768, 280)
        Me.txtKyokaNen2.MaxLength = 2
        Me.txtKyokaNen2.Name = "txtKyokaNen2"
        Me.txtKyokaNen2.Size = New System.Drawing.Size(35, 23)
        Me.txtKyokaNen2.TabIndex = 35
        Me.txtKyokaNen2.Tag = "num"
        Me.txtKyokaNen2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKyokaNo2
        '
        Me.txtKyokaNo2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaNo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaNo2.Location = New System.Drawing.Point(623, 279)
        Me.txtKyokaNo2.MaxLength = 7
        Me.txtKyokaNo2.Name = "txtKyokaNo2"
        Me.txtKyokaNo2.Size = New System.Drawing.Size(79, 23)
        Me.txtKyokaNo2.TabIndex = 33
        Me.txtKyokaNo2.Tag = "num"
        '
        'lblTorihikisaki1
        '
        Me.lblTorihikisaki1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTorihikisaki1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTorihikisaki1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTorihikisaki1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTorihikisaki1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTorihikisaki1.Location = New System.Drawing.Point(46, 253)
        Me.lblTorihikisaki1.Name = "lblTorihikisaki1"
        Me.lblTorihikisaki1.Size = New System.Drawing.Size(160, 23)
        Me.lblTorihikisaki1.TabIndex = 421
        Me.lblTorihikisaki1.Text = "許可１"
        Me.lblTorihikisaki1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKyHi1
        '
        Me.lblKyHi1.AutoSize = True
        Me.lblKyHi1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyHi1.Location = New System.Drawing.Point(933, 256)
        Me.lblKyHi1.Name = "lblKyHi1"
        Me.lblKyHi1.Size = New System.Drawing.Size(24, 16)
        Me.lblKyHi1.TabIndex = 420
        Me.lblKyHi1.Text = "日"
        '
        'txtKyokaHi1
        '
        Me.txtKyokaHi1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaHi1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaHi1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaHi1.Location = New System.Drawing.Point(896, 253)
        Me.txtKyokaHi1.MaxLength = 2
        Me.txtKyokaHi1.Name = "txtKyokaHi1"
        Me.txtKyokaHi1.Size = New System.Drawing.Size(35, 23)
        Me.txtKyokaHi1.TabIndex = 27
        Me.txtKyokaHi1.Tag = "num"
        Me.txtKyokaHi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblKyTsuki1
        '
        Me.lblKyTsuki1.AutoSize = True
        Me.lblKyTsuki1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyTsuki1.Location = New System.Drawing.Point(869, 256)
        Me.lblKyTsuki1.Name = "lblKyTsuki1"
        Me.lblKyTsuki1.Size = New System.Drawing.Size(24, 16)
        Me.lblKyTsuki1.TabIndex = 419
        Me.lblKyTsuki1.Text = "月"
        '
        'txtKyokaTsuki1
        '
        Me.txtKyokaTsuki1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaTsuki1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaTsuki1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaTsuki1.Location = New System.Drawing.Point(831, 253)
        Me.txtKyokaTsuki1.MaxLength = 2
        Me.txtKyokaTsuki1.Name = "txtKyokaTsuki1"
        Me.txtKyokaTsuki1.Size = New System.Drawing.Size(35, 23)
        Me.txtKyokaTsuki1.TabIndex = 26
        Me.txtKyokaTsuki1.Tag = "num"
        Me.txtKyokaTsuki1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblKyNen1
        '
        Me.lblKyNen1.AutoSize = True
        Me.lblKyNen1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyNen1.Location = New System.Drawing.Point(806, 256)
        Me.lblKyNen1.Name = "lblKyNen1"
        Me.lblKyNen1.Size = New System.Drawing.Size(24, 16)
        Me.lblKyNen1.TabIndex = 418
        Me.lblKyNen1.Text = "年"
        '
        'cmbKyokaNengo1
        '
        Me.cmbKyokaNengo1.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKyokaNengo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKyokaNengo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbKyokaNengo1.FormattingEnabled = True
        Me.cmbKyokaNengo1.Location = New System.Drawing.Point(706, 252)
        Me.cmbKyokaNengo1.Name = "cmbKyokaNengo1"
        Me.cmbKyokaNengo1.Size = New System.Drawing.Size(57, 24)
        Me.cmbKyokaNengo1.TabIndex = 24
        '
        'txtKyokaNen1
        '
        Me.txtKyokaNen1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaNen1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaNen1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaNen1.Location = New System.Drawing.Point(768, 253)
        Me.txtKyokaNen1.MaxLength = 2
        Me.txtKyokaNen1.Name = "txtKyokaNen1"
        Me.txtKyokaNen1.Size = New System.Drawing.Size(35, 23)
        Me.txtKyokaNen1.TabIndex = 25
        Me.txtKyokaNen1.Tag = "num"
        Me.txtKyokaNen1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTKenHi
        '
        Me.lblTKenHi.AutoSize = True
        Me.lblTKenHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTKenHi.Location = New System.Drawing.Point(936, 423)
        Me.lblTKenHi.Name = "lblTKenHi"
        Me.lblTKenHi.Size = New System.Drawing.Size(24, 16)
        Me.lblTKenHi.TabIndex = 417
        Me.lblTKenHi.Text = "日"
        '
        'txtTokushuHi
        '
        Me.txtTokushuHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTokushuHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTokushuHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTokushuHi.Location = New System.Drawing.Point(899, 420)
        Me.txtTokushuHi.MaxLength = 2
        Me.txtTokushuHi.Name = "txtTokushuHi"
        Me.txtTokushuHi.Size = New System.Drawing.Size(35, 23)
        Me.txtTokushuHi.TabIndex = 97
        Me.txtTokushuHi.Tag = "num"
        Me.txtTokushuHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTKenTsuki
        '
        Me.lblTKenTsuki.AutoSize = True
        Me.lblTKenTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTKenTsuki.Location = New System.Drawing.Point(873, 423)
        Me.lblTKenTsuki.Name = "lblTKenTsuki"
        Me.lblTKenTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblTKenTsuki.TabIndex = 416
        Me.lblTKenTsuki.Text = "月"
        '
        'txtTokushuTsuki
        '
        Me.txtTokushuTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTokushuTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTokushuTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTokushuTsuki.Location = New System.Drawing.Point(835, 420)
        Me.txtTokushuTsuki.MaxLength = 2
        Me.txtTokushuTsuki.Name = "txtTokushuTsuki"
        Me.txtTokushuTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtTokushuTsuki.TabIndex = 96
        Me.txtTokushuTsuki.Tag = "num"
        Me.txtTokushuTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTKenNen
        '
        Me.lblTKenNen.AutoSize = True
        Me.lblTKenNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTKenNen.Location = New System.Drawing.Point(809, 423)
        Me.lblTKenNen.Name = "lblTKenNen"
        Me.lblTKenNen.Size = New System.Drawing.Size(24, 16)
        Me.lblTKenNen.TabIndex = 415
        Me.lblTKenNen.Text = "年"
        '
        'cmbTokushuNengo
        '
        Me.cmbTokushuNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbTokushuNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTokushuNengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbTokushuNengo.FormattingEnabled = True
        Me.cmbTokushuNengo.Location = New System.Drawing.Point(705, 419)
        Me.cmbTokushuNengo.Name = "cmbTokushuNengo"
        Me.cmbTokushuNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbTokushuNengo.TabIndex = 94
        '
        'txtTokushuNen
        '
        Me.txtTokushuNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTokushuNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTokushuNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTokushuNen.Location = New System.Drawing.Point(771, 420)
        Me.txtTokushuNen.MaxLength = 2
        Me.txtTokushuNen.Name = "txtTokushuNen"
        Me.txtTokushuNen.Size = New System.Drawing.Size(35, 23)
        Me.txtTokushuNen.TabIndex = 95
        Me.txtTokushuNen.Tag = "num"
        Me.txtTokushuNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSagSu
        '
        Me.lblSagSu.AutoSize = True
        Me.lblSagSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSagSu.Location = New System.Drawing.Point(927, 456)
        Me.lblSagSu.Name = "lblSagSu"
        Me.lblSagSu.Size = New System.Drawing.Size(24, 16)
        Me.lblSagSu.TabIndex = 414
        Me.lblSagSu.Text = "人"
        '
        'lblGijSu
        '
        Me.lblGijSu.AutoSize = True
        Me.lblGijSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGijSu.Location = New System.Drawing.Point(701, 456)
        Me.lblGijSu.Name = "lblGijSu"
        Me.lblGijSu.Size = New System.Drawing.Size(24, 16)
        Me.lblGijSu.TabIndex = 413
        Me.lblGijSu.Text = "人"
        '
        'lblJimSu
        '
        Me.lblJimSu.AutoSize = True
        Me.lblJimSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJimSu.Location = New System.Drawing.Point(467, 456)
        Me.lblJimSu.Name = "lblJimSu"
        Me.lblJimSu.Size = New System.Drawing.Size(24, 16)
        Me.lblJimSu.TabIndex = 412
        Me.lblJimSu.Text = "人"
        '
        'lblYakSu
        '
        Me.lblYakSu.AutoSize = True
        Me.lblYakSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakSu.Location = New System.Drawing.Point(225, 456)
        Me.lblYakSu.Name = "lblYakSu"
        Me.lblYakSu.Size = New System.Drawing.Size(24, 16)
        Me.lblYakSu.TabIndex = 411
        Me.lblYakSu.Text = "人"
        '
        'lblKenHi
        '
        Me.lblKenHi.AutoSize = True
        Me.lblKenHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenHi.Location = New System.Drawing.Point(457, 422)
        Me.lblKenHi.Name = "lblKenHi"
        Me.lblKenHi.Size = New System.Drawing.Size(24, 16)
        Me.lblKenHi.TabIndex = 410
        Me.lblKenHi.Text = "日"
        '
        'txtKenkoHi
        '
        Me.txtKenkoHi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKenkoHi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoHi.Location = New System.Drawing.Point(419, 419)
        Me.txtKenkoHi.MaxLength = 2
        Me.txtKenkoHi.Name = "txtKenkoHi"
        Me.txtKenkoHi.Size = New System.Drawing.Size(35, 23)
        Me.txtKenkoHi.TabIndex = 93
        Me.txtKenkoHi.Tag = "num"
        Me.txtKenkoHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblKenTsuki
        '
        Me.lblKenTsuki.AutoSize = True
        Me.lblKenTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenTsuki.Location = New System.Drawing.Point(393, 422)
        Me.lblKenTsuki.Name = "lblKenTsuki"
        Me.lblKenTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblKenTsuki.TabIndex = 409
        Me.lblKenTsuki.Text = "月"
        '
        'txtKenkoTsuki
        '
        Me.txtKenkoTsuki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKenkoTsuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoTsuki.Location = New System.Drawing.Point(355, 419)
        Me.txtKenkoTsuki.MaxLength = 2
        Me.txtKenkoTsuki.Name = "txtKenkoTsuki"
        Me.txtKenkoTsuki.Size = New System.Drawing.Size(35, 23)
        Me.txtKenkoTsuki.TabIndex = 92
        Me.txtKenkoTsuki.Tag = "num"
        Me.txtKenkoTsuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblKenNen
        '
        Me.lblKenNen.AutoSize = True
        Me.lblKenNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenNen.Location = New System.Drawing.Point(329, 422)
        Me.lblKenNen.Name = "lblKenNen"
        Me.lblKenNen.Size = New System.Drawing.Size(24, 16)
        Me.lblKenNen.TabIndex = 408
        Me.lblKenNen.Text = "年"
        '
        'cmbKenkoNengo
        '
        Me.cmbKenkoNengo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbKenkoNengo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKenkoNengo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.cmbKenkoNengo.FormattingEnabled = True
        Me.cmbKenkoNengo.Location = New System.Drawing.Point(225, 418)
        Me.cmbKenkoNengo.Name = "cmbKenkoNengo"
        Me.cmbKenkoNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbKenkoNengo.TabIndex = 90
        '
        'txtKenkoNen
        '
        Me.txtKenkoNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKenkoNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoNen.Location = New System.Drawing.Point(291, 419)
        Me.txtKenkoNen.MaxLength = 2
        Me.txtKenkoNen.Name = "txtKenkoNen"
        Me.txtKenkoNen.Size = New System.Drawing.Size(35, 23)
        Me.txtKenkoNen.TabIndex = 91
        Me.txtKenkoNen.Tag = "num"
        Me.txtKenkoNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTokushuKenkoShindanYmd
        '
        Me.lblTokushuKenkoShindanYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTokushuKenkoShindanYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTokushuKenkoShindanYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTokushuKenkoShindanYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokushuKenkoShindanYmd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTokushuKenkoShindanYmd.Location = New System.Drawing.Point(525, 420)
        Me.lblTokushuKenkoShindanYmd.Name = "lblTokushuKenkoShindanYmd"
        Me.lblTokushuKenkoShindanYmd.Size = New System.Drawing.Size(175, 23)
        Me.lblTokushuKenkoShindanYmd.TabIndex = 407
        Me.lblTokushuKenkoShindanYmd.Text = "特殊健康診断受診日"
        Me.lblTokushuKenkoShindanYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKenkoShindanYmd
        '
        Me.lblKenkoShindanYmd.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenkoShindanYmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenkoShindanYmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenkoShindanYmd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenkoShindanYmd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKenkoShindanYmd.Location = New System.Drawing.Point(46, 420)
        Me.lblKenkoShindanYmd.Name = "lblKenkoShindanYmd"
        Me.lblKenkoShindanYmd.Size = New System.Drawing.Size(175, 23)
        Me.lblKenkoShindanYmd.TabIndex = 406
        Me.lblKenkoShindanYmd.Text = "定期健康診断受診日"
        Me.lblKenkoShindanYmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKoyoKigou
        '
        Me.txtKoyoKigou.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKoyoKigou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKoyoKigou.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKoyoKigou.Location = New System.Drawing.Point(525, 388)
        Me.txtKoyoKigou.MaxLength = 20
        Me.txtKoyoKigou.Name = "txtKoyoKigou"
        Me.txtKoyoKigou.Size = New System.Drawing.Size(160, 23)
        Me.txtKoyoKigou.TabIndex = 83
        '
        'lblKoyoKigou
        '
        Me.lblKoyoKigou.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKoyoKigou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKoyoKigou.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKoyoKigou.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoKigou.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKoyoKigou.Location = New System.Drawing.Point(303, 388)
        Me.lblKoyoKigou.Name = "lblKoyoKigou"
        Me.lblKoyoKigou.Size = New System.Drawing.Size(220, 23)
        Me.lblKoyoKigou.TabIndex = 405
        Me.lblKoyoKigou.Text = "雇用保険事業所整理記号等"
        Me.lblKoyoKigou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKoyouHoken
        '
        Me.pnlKoyouHoken.Controls.Add(Me.rdoKoyoNo)
        Me.pnlKoyouHoken.Controls.Add(Me.rdoKoyoYes)
        Me.pnlKoyouHoken.Location = New System.Drawing.Point(209, 388)
        Me.pnlKoyouHoken.Name = "pnlKoyouHoken"
        Me.pnlKoyouHoken.Size = New System.Drawing.Size(88, 23)
        Me.pnlKoyouHoken.TabIndex = 80
        '
        'rdoKoyoNo
        '
        Me.rdoKoyoNo.AutoSize = True
        Me.rdoKoyoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoKoyoNo.Location = New System.Drawing.Point(44, 2)
        Me.rdoKoyoNo.Name = "rdoKoyoNo"
        Me.rdoKoyoNo.Size = New System.Drawing.Size(42, 20)
        Me.rdoKoyoNo.TabIndex = 82
        Me.rdoKoyoNo.TabStop = True
        Me.rdoKoyoNo.Text = "無"
        Me.rdoKoyoNo.UseVisualStyleBackColor = True
        '
        'rdoKoyoYes
        '
        Me.rdoKoyoYes.AutoSize = True
        Me.rdoKoyoYes.Checked = True
        Me.rdoKoyoYes.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoKoyoYes.Location = New System.Drawing.Point(3, 2)
        Me.rdoKoyoYes.Name = "rdoKoyoYes"
        Me.rdoKoyoYes.Size = New System.Drawing.Size(42, 20)
        Me.rdoKoyoYes.TabIndex = 81
        Me.rdoKoyoYes.TabStop = True
        Me.rdoKoyoYes.Text = "有"
        Me.rdoKoyoYes.UseVisualStyleBackColor = True
        '
        'lblKoyoUmu
        '
        Me.lblKoyoUmu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKoyoUmu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKoyoUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKoyoUmu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoUmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKoyoUmu.Location = New System.Drawing.Point(46, 388)
        Me.lblKoyoUmu.Name = "lblKoyoUmu"
        Me.lblKoyoUmu.Size = New System.Drawing.Size(160, 23)
        Me.lblKoyoUmu.TabIndex = 404
        Me.lblKoyoUmu.Text = "雇用保険加入有無"
        Me.lblKoyoUmu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKouseiKumiName
        '
        Me.lblKouseiKumiName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKouseiKumiName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKouseiKumiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKouseiKumiName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouseiKumiName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKouseiKumiName.Location = New System.Drawing.Point(691, 361)
        Me.lblKouseiKumiName.Name = "lblKouseiKumiName"
        Me.lblKouseiKumiName.Size = New System.Drawing.Size(70, 23)
        Me.lblKouseiKumiName.TabIndex = 403
        Me.lblKouseiKumiName.Text = "組合名"
        Me.lblKouseiKumiName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKouseiKigou
        '
        Me.txtKouseiKigou.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKouseiKigou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKouseiKigou.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKouseiKigou.Location = New System.Drawing.Point(525, 361)
        Me.txtKouseiKigou.MaxLength = 13
        Me.txtKouseiKigou.Name = "txtKouseiKigou"
        Me.txtKouseiKigou.Size = New System.Drawing.Size(160, 23)
        Me.txtKouseiKigou.TabIndex = 73
        '
        'lblKouseiKigou
        '
        Me.lblKouseiKigou.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKouseiKigou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKouseiKigou.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKouseiKigou.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouseiKigou.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKouseiKigou.Location = New System.Drawing.Point(303, 361)
        Me.lblKouseiKigou.Name = "lblKouseiKigou"
        Me.lblKouseiKigou.Size = New System.Drawing.Size(220, 23)
        Me.lblKouseiKigou.TabIndex = 402
        Me.lblKouseiKigou.Text = "厚生年金事業所整理記号等"
        Me.lblKouseiKigou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlNenkin
        '
        Me.pnlNenkin.Controls.Add(Me.rdoKouseiNo)
        Me.pnlNenkin.Controls.Add(Me.rdoKouseiYes)
        Me.pnlNenkin.Location = New System.Drawing.Point(209, 361)
        Me.pnlNenkin.Name = "pnlNenkin"
        Me.pnlNenkin.Size = New System.Drawing.Size(88, 23)
        Me.pnlNenkin.TabIndex = 70
        '
        'rdoKouseiNo
        '
        Me.rdoKouseiNo.AutoSize = True
        Me.rdoKouseiNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoKouseiNo.Location = New System.Drawing.Point(44, 2)
        Me.rdoKouseiNo.Name = "rdoKouseiNo"
        Me.rdoKouseiNo.Size = New System.Drawing.Size(42, 20)
        Me.rdoKouseiNo.TabIndex = 72
        Me.rdoKouseiNo.TabStop = True
        Me.rdoKouseiNo.Text = "無"
        Me.rdoKouseiNo.UseVisualStyleBackColor = True
        '
        'rdoKouseiYes
        '
        Me.rdoKouseiYes.AutoSize = True
        Me.rdoKouseiYes.Checked = True
        Me.rdoKouseiYes.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoKouseiYes.Location = New System.Drawing.Point(3, 2)
        Me.rdoKouseiYes.Name = "rdoKouseiYes"
        Me.rdoKouseiYes.Size = New System.Drawing.Size(42, 20)
        Me.rdoKouseiYes.TabIndex = 71
        Me.rdoKouseiYes.TabStop = True
        Me.rdoKouseiYes.Text = "有"
        Me.rdoKouseiYes.UseVisualStyleBackColor = True
        '
        'lblKouseiUmu
        '
        Me.lblKouseiUmu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKouseiUmu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKouseiUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKouseiUmu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouseiUmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKouseiUmu.Location = New System.Drawing.Point(46, 361)
        Me.lblKouseiUmu.Name = "lblKouseiUmu"
        Me.lblKouseiUmu.Size = New System.Drawing.Size(160, 23)
        Me.lblKouseiUmu.TabIndex = 401
        Me.lblKouseiUmu.Text = "厚生年金加入有無"
        Me.lblKouseiUmu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKenpoKumiName
        '
        Me.lblKenpoKumiName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenpoKumiName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenpoKumiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenpoKumiName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoKumiName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKenpoKumiName.Location = New System.Drawing.Point(691, 334)
        Me.lblKenpoKumiName.Name = "lblKenpoKumiName"
        Me.lblKenpoKumiName.Size = New System.Drawing.Size(70, 23)
        Me.lblKenpoKumiName.TabIndex = 400
        Me.lblKenpoKumiName.Text = "組合名"
        Me.lblKenpoKumiName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKenpoKigou
        '
        Me.txtKenpoKigou.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenpoKigou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKenpoKigou.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenpoKigou.Location = New System.Drawing.Point(525, 334)
        Me.txtKenpoKigou.MaxLength = 20
        Me.txtKenpoKigou.Name = "txtKenpoKigou"
        Me.txtKenpoKigou.Size = New System.Drawing.Size(160, 23)
        Me.txtKenpoKigou.TabIndex = 63
        '
        'lblKenpoKigou
        '
        Me.lblKenpoKigou.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenpoKigou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenpoKigou.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenpoKigou.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoKigou.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKenpoKigou.Location = New System.Drawing.Point(303, 334)
        Me.lblKenpoKigou.Name = "lblKenpoKigou"
        Me.lblKenpoKigou.Size = New System.Drawing.Size(220, 23)
        Me.lblKenpoKigou.TabIndex = 399
        Me.lblKenpoKigou.Text = "健康保険事業所整理記号等"
        Me.lblKenpoKigou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKenkou
        '
        Me.pnlKenkou.Controls.Add(Me.rdoKenpoNo)
        Me.pnlKenkou.Controls.Add(Me.rdoKenpoYes)
        Me.pnlKenkou.Location = New System.Drawing.Point(209, 334)
        Me.pnlKenkou.Name = "pnlKenkou"
        Me.pnlKenkou.Size = New System.Drawing.Size(88, 23)
        Me.pnlKenkou.TabIndex = 60
        '
        'rdoKenpoNo
        '
        Me.rdoKenpoNo.AutoSize = True
        Me.rdoKenpoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoKenpoNo.Location = New System.Drawing.Point(44, 2)
        Me.rdoKenpoNo.Name = "rdoKenpoNo"
        Me.rdoKenpoNo.Size = New System.Drawing.Size(42, 20)
        Me.rdoKenpoNo.TabIndex = 62
        Me.rdoKenpoNo.TabStop = True
        Me.rdoKenpoNo.Text = "無"
        Me.rdoKenpoNo.UseVisualStyleBackColor = True
        '
        'rdoKenpoYes
        '
        Me.rdoKenpoYes.AutoSize = True
        Me.rdoKenpoYes.Checked = True
        Me.rdoKenpoYes.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoKenpoYes.Location = New System.Drawing.Point(3, 2)
        Me.rdoKenpoYes.Name = "rdoKenpoYes"
        Me.rdoKenpoYes.Size = New System.Drawing.Size(42, 20)
        Me.rdoKenpoYes.TabIndex = 61
        Me.rdoKenpoYes.TabStop = True
        Me.rdoKenpoYes.Text = "有"
        Me.rdoKenpoYes.UseVisualStyleBackColor = True
        '
        'lblKenpoUmu
        '
        Me.lblKenpoUmu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenpoUmu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenpoUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenpoUmu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoUmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKenpoUmu.Location = New System.Drawing.Point(46, 334)
        Me.lblKenpoUmu.Name = "lblKenpoUmu"
        Me.lblKenpoUmu.Size = New System.Drawing.Size(160, 23)
        Me.lblKenpoUmu.TabIndex = 398
        Me.lblKenpoUmu.Text = "健康保険加入有無"
        Me.lblKenpoUmu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRousai
        '
        Me.pnlRousai.Controls.Add(Me.rdoRousaiNo)
        Me.pnlRousai.Controls.Add(Me.rdoRousaiYes)
        Me.pnlRousai.Location = New System.Drawing.Point(209, 307)
        Me.pnlRousai.Name = "pnlRousai"
        Me.pnlRousai.Size = New System.Drawing.Size(88, 23)
        Me.pnlRousai.TabIndex = 40
        '
        'rdoRousaiNo
        '
        Me.rdoRousaiNo.AutoSize = True
        Me.rdoRousaiNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoRousaiNo.Location = New System.Drawing.Point(44, 2)
        Me.rdoRousaiNo.Name = "rdoRousaiNo"
        Me.rdoRousaiNo.Size = New System.Drawing.Size(42, 20)
        Me.rdoRousaiNo.TabIndex = 42
        Me.rdoRousaiNo.TabStop = True
        Me.rdoRousaiNo.Text = "無"
        Me.rdoRousaiNo.UseVisualStyleBackColor = True
        '
        'rdoRousaiYes
        '
        Me.rdoRousaiYes.AutoSize = True
        Me.rdoRousaiYes.Checked = True
        Me.rdoRousaiYes.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoRousaiYes.Location = New System.Drawing.Point(3, 2)
        Me.rdoRousaiYes.Name = "rdoRousaiYes"
        Me.rdoRousaiYes.Size = New System.Drawing.Size(42, 20)
        Me.rdoRousaiYes.TabIndex = 41
        Me.rdoRousaiYes.TabStop = True
        Me.rdoRousaiYes.Text = "有"
        Me.rdoRousaiYes.UseVisualStyleBackColor = True
        '
        'lblRouUmu
        '
        Me.lblRouUmu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblRouUmu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRouUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRouUmu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRouUmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRouUmu.Location = New System.Drawing.Point(46, 307)
        Me.lblRouUmu.Name = "lblRouUmu"
        Me.lblRouUmu.Size = New System.Drawing.Size(160, 23)
        Me.lblRouUmu.TabIndex = 397
        Me.lblRouUmu.Text = "労災加入有無"
        Me.lblRouUmu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSagyoinSu
        '
        Me.txtSagyoinSu.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSagyoinSu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtSagyoinSu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSagyoinSu.Location = New System.Drawing.Point(854, 452)
        Me.txtSagyoinSu.MaxLength = 4
        Me.txtSagyoinSu.Name = "txtSagyoinSu"
        Me.txtSagyoinSu.Size = New System.Drawing.Size(70, 23)
        Me.txtSagyoinSu.TabIndex = 103
        Me.txtSagyoinSu.Tag = "number"
        Me.txtSagyoinSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSagyoinSu
        '
        Me.lblSagyoinSu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblSagyoinSu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSagyoinSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSagyoinSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSagyoinSu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSagyoinSu.Location = New System.Drawing.Point(750, 453)
        Me.lblSagyoinSu.Name = "lblSagyoinSu"
        Me.lblSagyoinSu.Size = New System.Drawing.Size(100, 23)
        Me.lblSagyoinSu.TabIndex = 396
        Me.lblSagyoinSu.Text = "作業員数"
        Me.lblSagyoinSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGijutsuinSu
        '
        Me.txtGijutsuinSu.BackColor = System.Drawing.Color.GhostWhite
        Me.txtGijutsuinSu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtGijutsuinSu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGijutsuinSu.Location = New System.Drawing.Point(628, 452)
        Me.txtGijutsuinSu.MaxLength = 4
        Me.txtGijutsuinSu.Name = "txtGijutsuinSu"
        Me.txtGijutsuinSu.Size = New System.Drawing.Size(70, 23)
        Me.txtGijutsuinSu.TabIndex = 102
        Me.txtGijutsuinSu.Tag = "number"
        Me.txtGijutsuinSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGijutsuinSu
        '
        Me.lblGijutsuinSu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblGijutsuinSu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGijutsuinSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGijutsuinSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGijutsuinSu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGijutsuinSu.Location = New System.Drawing.Point(525, 453)
        Me.lblGijutsuinSu.Name = "lblGijutsuinSu"
        Me.lblGijutsuinSu.Size = New System.Drawing.Size(100, 23)
        Me.lblGijutsuinSu.TabIndex = 395
        Me.lblGijutsuinSu.Text = "技術員数"
        Me.lblGijutsuinSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJimuinSu
        '
        Me.txtJimuinSu.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJimuinSu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJimuinSu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJimuinSu.Location = New System.Drawing.Point(394, 452)
        Me.txtJimuinSu.MaxLength = 4
        Me.txtJimuinSu.Name = "txtJimuinSu"
        Me.txtJimuinSu.Size = New System.Drawing.Size(70, 23)
        Me.txtJimuinSu.TabIndex = 101
        Me.txtJimuinSu.Tag = "number"
        Me.txtJimuinSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblJimuinSu
        '
        Me.lblJimuinSu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblJimuinSu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJimuinSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJimuinSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJimuinSu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJimuinSu.Location = New System.Drawing.Point(291, 453)
        Me.lblJimuinSu.Name = "lblJimuinSu"
        Me.lblJimuinSu.Size = New System.Drawing.Size(100, 23)
        Me.lblJimuinSu.TabIndex = 394
        Me.lblJimuinSu.Text = "事務員数"
        Me.lblJimuinSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYakuinSu
        '
        Me.txtYakuinSu.BackColor = System.Drawing.Color.GhostWhite
        Me.txtYakuinSu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtYakuinSu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtYakuinSu.Location = New System.Drawing.Point(150, 452)
        Me.txtYakuinSu.MaxLength = 4
        Me.txtYakuinSu.Name = "txtYakuinSu"
        Me.txtYakuinSu.Size = New System.Drawing.Size(71, 23)
        Me.txtYakuinSu.TabIndex = 100
        Me.txtYakuinSu.Tag = "number"
        Me.txtYakuinSu.Text = "9999"
        Me.txtYakuinSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblYakuinSu
        '
        Me.lblYakuinSu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblYakuinSu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYakuinSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYakuinSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinSu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblYakuinSu.Location = New System.Drawing.Point(46, 453)
        Me.lblYakuinSu.Name = "lblYakuinSu"
        Me.lblYakuinSu.Size = New System.Drawing.Size(100, 23)
        Me.lblYakuinSu.TabIndex = 393
        Me.lblYakuinSu.Text = "役員数"
        Me.lblYakuinSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKaiSbt
        '
        Me.lblKaiSbt.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKaiSbt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKaiSbt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKaiSbt.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaiSbt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKaiSbt.Location = New System.Drawing.Point(208, 186)
        Me.lblKaiSbt.Name = "lblKaiSbt"
        Me.lblKaiSbt.Size = New System.Drawing.Size(100, 23)
        Me.lblKaiSbt.TabIndex = 392
        Me.lblKaiSbt.Text = "会員種別"
        Me.lblKaiSbt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoskiSbt
        '
        Me.lblSoskiSbt.BackColor = System.Drawing.Color.PowderBlue
        Me.lblSoskiSbt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSoskiSbt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSoskiSbt.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSoskiSbt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSoskiSbt.Location = New System.Drawing.Point(8, 186)
        Me.lblSoskiSbt.Name = "lblSoskiSbt"
        Me.lblSoskiSbt.Size = New System.Drawing.Size(100, 23)
        Me.lblSoskiSbt.TabIndex = 391
        Me.lblSoskiSbt.Text = "組織種別"
        Me.lblSoskiSbt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKyokaYmd1
        '
        Me.lblKyokaYmd1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKyokaYmd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKyokaYmd1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKyokaYmd1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyokaYmd1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKyokaYmd1.Location = New System.Drawing.Point(706, 225)
        Me.lblKyokaYmd1.Name = "lblKyokaYmd1"
        Me.lblKyokaYmd1.Size = New System.Drawing.Size(251, 23)
        Me.lblKyokaYmd1.TabIndex = 390
        Me.lblKyokaYmd1.Text = "許可年月日"
        Me.lblKyokaYmd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKyokaNo1
        '
        Me.txtKyokaNo1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaNo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaNo1.Location = New System.Drawing.Point(623, 252)
        Me.txtKyokaNo1.MaxLength = 7
        Me.txtKyokaNo1.Name = "txtKyokaNo1"
        Me.txtKyokaNo1.Size = New System.Drawing.Size(79, 23)
        Me.txtKyokaNo1.TabIndex = 23
        Me.txtKyokaNo1.Tag = "num"
        Me.txtKyokaNo1.Text = "1234567"
        '
        'lblKyokaNo1
        '
        Me.lblKyokaNo1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKyokaNo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKyokaNo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKyokaNo1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyokaNo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKyokaNo1.Location = New System.Drawing.Point(623, 225)
        Me.lblKyokaNo1.Name = "lblKyokaNo1"
        Me.lblKyokaNo1.Size = New System.Drawing.Size(79, 23)
        Me.lblKyokaNo1.TabIndex = 389
        Me.lblKyokaNo1.Text = "許可番号"
        Me.lblKyokaNo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKyokaKbn1
        '
        Me.lblKyokaKbn1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKyokaKbn1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKyokaKbn1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKyokaKbn1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyokaKbn1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKyokaKbn1.Location = New System.Drawing.Point(539, 225)
        Me.lblKyokaKbn1.Name = "lblKyokaKbn1"
        Me.lblKyokaKbn1.Size = New System.Drawing.Size(79, 23)
        Me.lblKyokaKbn1.TabIndex = 388
        Me.lblKyokaKbn1.Text = "許可区分"
        Me.lblKyokaKbn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKensetsuKyoka1
        '
        Me.lblKensetsuKyoka1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKensetsuKyoka1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKensetsuKyoka1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKensetsuKyoka1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKensetsuKyoka1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKensetsuKyoka1.Location = New System.Drawing.Point(410, 225)
        Me.lblKensetsuKyoka1.Name = "lblKensetsuKyoka1"
        Me.lblKensetsuKyoka1.Size = New System.Drawing.Size(124, 23)
        Me.lblKensetsuKyoka1.TabIndex = 387
        Me.lblKensetsuKyoka1.Text = "建設業許可"
        Me.lblKensetsuKyoka1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTorihikiGyoushu1
        '
        Me.lblTorihikiGyoushu1.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTorihikiGyoushu1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTorihikiGyoushu1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTorihikiGyoushu1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTorihikiGyoushu1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTorihikiGyoushu1.Location = New System.Drawing.Point(209, 225)
        Me.lblTorihikiGyoushu1.Name = "lblTorihikiGyoushu1"
        Me.lblTorihikiGyoushu1.Size = New System.Drawing.Size(196, 23)
        Me.lblTorihikiGyoushu1.TabIndex = 386
        Me.lblTorihikiGyoushu1.Text = "取引業種"
        Me.lblTorihikiGyoushu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFaxNo
        '
        Me.txtFaxNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtFaxNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtFaxNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFaxNo.Location = New System.Drawing.Point(852, 117)
        Me.txtFaxNo.MaxLength = 15
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(141, 23)
        Me.txtFaxNo.TabIndex = 5
        Me.txtFaxNo.Tag = "tel"
        '
        'lblFaxNo
        '
        Me.lblFaxNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblFaxNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFaxNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFaxNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFaxNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFaxNo.Location = New System.Drawing.Point(748, 118)
        Me.lblFaxNo.Name = "lblFaxNo"
        Me.lblFaxNo.Size = New System.Drawing.Size(100, 23)
        Me.lblFaxNo.TabIndex = 384
        Me.lblFaxNo.Text = "FAX"
        Me.lblFaxNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.GhostWhite
        Me.txtAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtAddress.Location = New System.Drawing.Point(312, 145)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(681, 23)
        Me.txtAddress.TabIndex = 12
        Me.txtAddress.Text = "０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７" & _
            "８９０１２３４５６７８９"
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.PowderBlue
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddress.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAddress.Location = New System.Drawing.Point(209, 146)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(100, 23)
        Me.lblAddress.TabIndex = 383
        Me.lblAddress.Text = "住所"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(146, 148)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 16)
        Me.Label19.TabIndex = 382
        Me.Label19.Text = "-"
        '
        'txtZip2
        '
        Me.txtZip2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtZip2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtZip2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZip2.Location = New System.Drawing.Point(159, 145)
        Me.txtZip2.MaxLength = 4
        Me.txtZip2.Name = "txtZip2"
        Me.txtZip2.Size = New System.Drawing.Size(42, 23)
        Me.txtZip2.TabIndex = 11
        Me.txtZip2.Tag = "num"
        Me.txtZip2.Text = "9999"
        Me.txtZip2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZip1
        '
        Me.txtZip1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtZip1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtZip1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZip1.Location = New System.Drawing.Point(114, 145)
        Me.txtZip1.MaxLength = 3
        Me.txtZip1.Name = "txtZip1"
        Me.txtZip1.Size = New System.Drawing.Size(33, 23)
        Me.txtZip1.TabIndex = 10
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
        Me.lblZip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblZip.Location = New System.Drawing.Point(9, 146)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(100, 23)
        Me.lblZip.TabIndex = 381
        Me.lblZip.Text = "郵便番号"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTelNo
        '
        Me.txtTelNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTelNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTelNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTelNo.Location = New System.Drawing.Point(595, 117)
        Me.txtTelNo.MaxLength = 15
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Size = New System.Drawing.Size(140, 23)
        Me.txtTelNo.TabIndex = 4
        Me.txtTelNo.Tag = "tel"
        Me.txtTelNo.Text = "99999-9999-9999"
        '
        'lblTelNo
        '
        Me.lblTelNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTelNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTelNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTelNo.Location = New System.Drawing.Point(491, 118)
        Me.lblTelNo.Name = "lblTelNo"
        Me.lblTelNo.Size = New System.Drawing.Size(100, 23)
        Me.lblTelNo.TabIndex = 380
        Me.lblTelNo.Text = "電話番号"
        Me.lblTelNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMailAddress
        '
        Me.txtMailAddress.BackColor = System.Drawing.Color.GhostWhite
        Me.txtMailAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtMailAddress.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMailAddress.Location = New System.Drawing.Point(513, 183)
        Me.txtMailAddress.MaxLength = 50
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.Size = New System.Drawing.Size(480, 23)
        Me.txtMailAddress.TabIndex = 15
        Me.txtMailAddress.Text = "12345678901234567890123456789012345678901234567890"
        '
        'lblMailAddress
        '
        Me.lblMailAddress.BackColor = System.Drawing.Color.PowderBlue
        Me.lblMailAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMailAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMailAddress.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMailAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMailAddress.Location = New System.Drawing.Point(409, 184)
        Me.lblMailAddress.Name = "lblMailAddress"
        Me.lblMailAddress.Size = New System.Drawing.Size(100, 23)
        Me.lblMailAddress.TabIndex = 379
        Me.lblMailAddress.Text = "ﾒｰﾙｱﾄﾞﾚｽ"
        Me.lblMailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDaihyoName
        '
        Me.txtDaihyoName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtDaihyoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDaihyoName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDaihyoName.Location = New System.Drawing.Point(113, 117)
        Me.txtDaihyoName.MaxLength = 30
        Me.txtDaihyoName.Name = "txtDaihyoName"
        Me.txtDaihyoName.Size = New System.Drawing.Size(370, 23)
        Me.txtDaihyoName.TabIndex = 3
        '
        'lblDaihyoName
        '
        Me.lblDaihyoName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblDaihyoName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDaihyoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDaihyoName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDaihyoName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDaihyoName.Location = New System.Drawing.Point(9, 118)
        Me.lblDaihyoName.Name = "lblDaihyoName"
        Me.lblDaihyoName.Size = New System.Drawing.Size(100, 23)
        Me.lblDaihyoName.TabIndex = 378
        Me.lblDaihyoName.Text = "代表者氏名"
        Me.lblDaihyoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoTokuRousaiYes
        '
        Me.rdoTokuRousaiYes.AutoSize = True
        Me.rdoTokuRousaiYes.Checked = True
        Me.rdoTokuRousaiYes.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoTokuRousaiYes.Location = New System.Drawing.Point(3, 3)
        Me.rdoTokuRousaiYes.Name = "rdoTokuRousaiYes"
        Me.rdoTokuRousaiYes.Size = New System.Drawing.Size(42, 20)
        Me.rdoTokuRousaiYes.TabIndex = 51
        Me.rdoTokuRousaiYes.TabStop = True
        Me.rdoTokuRousaiYes.Text = "有"
        Me.rdoTokuRousaiYes.UseVisualStyleBackColor = True
        '
        'rdoTokuRousaiNo
        '
        Me.rdoTokuRousaiNo.AutoSize = True
        Me.rdoTokuRousaiNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.rdoTokuRousaiNo.Location = New System.Drawing.Point(44, 3)
        Me.rdoTokuRousaiNo.Name = "rdoTokuRousaiNo"
        Me.rdoTokuRousaiNo.Size = New System.Drawing.Size(42, 20)
        Me.rdoTokuRousaiNo.TabIndex = 52
        Me.rdoTokuRousaiNo.TabStop = True
        Me.rdoTokuRousaiNo.Text = "無"
        Me.rdoTokuRousaiNo.UseVisualStyleBackColor = True
        '
        'pnlTokuRousai
        '
        Me.pnlTokuRousai.Controls.Add(Me.rdoTokuRousaiNo)
        Me.pnlTokuRousai.Controls.Add(Me.rdoTokuRousaiYes)
        Me.pnlTokuRousai.Location = New System.Drawing.Point(466, 306)
        Me.pnlTokuRousai.Name = "pnlTokuRousai"
        Me.pnlTokuRousai.Size = New System.Drawing.Size(84, 23)
        Me.pnlTokuRousai.TabIndex = 50
        '
        'lblTorihikisaki2
        '
        Me.lblTorihikisaki2.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTorihikisaki2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTorihikisaki2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTorihikisaki2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTorihikisaki2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTorihikisaki2.Location = New System.Drawing.Point(46, 280)
        Me.lblTorihikisaki2.Name = "lblTorihikisaki2"
        Me.lblTorihikisaki2.Size = New System.Drawing.Size(160, 23)
        Me.lblTorihikisaki2.TabIndex = 432
        Me.lblTorihikisaki2.Text = "許可２"
        Me.lblTorihikisaki2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKenShinTsuchi
        '
        Me.lblKenShinTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenShinTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenShinTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenShinTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenShinTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKenShinTsuchi.Location = New System.Drawing.Point(41, 25)
        Me.lblKenShinTsuchi.Name = "lblKenShinTsuchi"
        Me.lblKenShinTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblKenShinTsuchi.TabIndex = 433
        Me.lblKenShinTsuchi.Text = "定期健康診断"
        Me.lblKenShinTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUntenTsuchi
        '
        Me.lblUntenTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblUntenTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUntenTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUntenTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUntenTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblUntenTsuchi.Location = New System.Drawing.Point(41, 52)
        Me.lblUntenTsuchi.Name = "lblUntenTsuchi"
        Me.lblUntenTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblUntenTsuchi.TabIndex = 434
        Me.lblUntenTsuchi.Text = "運転免許"
        Me.lblUntenTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOyakataTsuchi
        '
        Me.lblOyakataTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblOyakataTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOyakataTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOyakataTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOyakataTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOyakataTsuchi.Location = New System.Drawing.Point(41, 80)
        Me.lblOyakataTsuchi.Name = "lblOyakataTsuchi"
        Me.lblOyakataTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblOyakataTsuchi.TabIndex = 435
        Me.lblOyakataTsuchi.Text = "一人親方労災保険"
        Me.lblOyakataTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTokuKenTsuchi
        '
        Me.lblTokuKenTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTokuKenTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTokuKenTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTokuKenTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokuKenTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTokuKenTsuchi.Location = New System.Drawing.Point(479, 25)
        Me.lblTokuKenTsuchi.Name = "lblTokuKenTsuchi"
        Me.lblTokuKenTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblTokuKenTsuchi.TabIndex = 436
        Me.lblTokuKenTsuchi.Text = "特殊健康診断"
        Me.lblTokuKenTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShakenTsuchi
        '
        Me.lblShakenTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShakenTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShakenTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShakenTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShakenTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblShakenTsuchi.Location = New System.Drawing.Point(479, 80)
        Me.lblShakenTsuchi.Name = "lblShakenTsuchi"
        Me.lblShakenTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblShakenTsuchi.TabIndex = 437
        Me.lblShakenTsuchi.Text = "車検"
        Me.lblShakenTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(243, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 16)
        Me.Label7.TabIndex = 439
        Me.Label7.Text = "ヶ月前"
        '
        'txtKenshinTsuchi
        '
        Me.txtKenshinTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenshinTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKenshinTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenshinTsuchi.Location = New System.Drawing.Point(205, 25)
        Me.txtKenshinTsuchi.MaxLength = 2
        Me.txtKenshinTsuchi.Name = "txtKenshinTsuchi"
        Me.txtKenshinTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtKenshinTsuchi.TabIndex = 110
        Me.txtKenshinTsuchi.Tag = "num"
        Me.txtKenshinTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkKenshinTsuchi
        '
        Me.chkKenshinTsuchi.AutoSize = True
        Me.chkKenshinTsuchi.Checked = True
        Me.chkKenshinTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKenshinTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkKenshinTsuchi.Location = New System.Drawing.Point(310, 28)
        Me.chkKenshinTsuchi.Name = "chkKenshinTsuchi"
        Me.chkKenshinTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkKenshinTsuchi.TabIndex = 111
        Me.chkKenshinTsuchi.Text = "通知しない"
        Me.chkKenshinTsuchi.UseVisualStyleBackColor = True
        '
        'lblJibaiTsuchi
        '
        Me.lblJibaiTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblJibaiTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJibaiTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJibaiTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibaiTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJibaiTsuchi.Location = New System.Drawing.Point(41, 107)
        Me.lblJibaiTsuchi.Name = "lblJibaiTsuchi"
        Me.lblJibaiTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblJibaiTsuchi.TabIndex = 441
        Me.lblJibaiTsuchi.Text = "自賠責保険"
        Me.lblJibaiTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNinniTsuchi
        '
        Me.lblNinniTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNinniTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNinniTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNinniTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNinniTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNinniTsuchi.Location = New System.Drawing.Point(479, 107)
        Me.lblNinniTsuchi.Name = "lblNinniTsuchi"
        Me.lblNinniTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblNinniTsuchi.TabIndex = 442
        Me.lblNinniTsuchi.Text = "任意保険"
        Me.lblNinniTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkUntenTsuchi
        '
        Me.chkUntenTsuchi.AutoSize = True
        Me.chkUntenTsuchi.Checked = True
        Me.chkUntenTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUntenTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkUntenTsuchi.Location = New System.Drawing.Point(310, 55)
        Me.chkUntenTsuchi.Name = "chkUntenTsuchi"
        Me.chkUntenTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkUntenTsuchi.TabIndex = 131
        Me.chkUntenTsuchi.Text = "通知しない"
        Me.chkUntenTsuchi.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(243, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 16)
        Me.Label10.TabIndex = 444
        Me.Label10.Text = "ヶ月前"
        '
        'txtUntenTsuchi
        '
        Me.txtUntenTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUntenTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtUntenTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtUntenTsuchi.Location = New System.Drawing.Point(205, 52)
        Me.txtUntenTsuchi.MaxLength = 2
        Me.txtUntenTsuchi.Name = "txtUntenTsuchi"
        Me.txtUntenTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtUntenTsuchi.TabIndex = 130
        Me.txtUntenTsuchi.Tag = "num"
        Me.txtUntenTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkTokuKenTsuchi
        '
        Me.chkTokuKenTsuchi.AutoSize = True
        Me.chkTokuKenTsuchi.Checked = True
        Me.chkTokuKenTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTokuKenTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkTokuKenTsuchi.Location = New System.Drawing.Point(750, 28)
        Me.chkTokuKenTsuchi.Name = "chkTokuKenTsuchi"
        Me.chkTokuKenTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkTokuKenTsuchi.TabIndex = 121
        Me.chkTokuKenTsuchi.Text = "通知しない"
        Me.chkTokuKenTsuchi.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(682, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 16)
        Me.Label11.TabIndex = 447
        Me.Label11.Text = "ヶ月前"
        '
        'txtTokuKenTsuchi
        '
        Me.txtTokuKenTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTokuKenTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTokuKenTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTokuKenTsuchi.Location = New System.Drawing.Point(644, 25)
        Me.txtTokuKenTsuchi.MaxLength = 2
        Me.txtTokuKenTsuchi.Name = "txtTokuKenTsuchi"
        Me.txtTokuKenTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtTokuKenTsuchi.TabIndex = 120
        Me.txtTokuKenTsuchi.Tag = "num"
        Me.txtTokuKenTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkOyakataTsuchi
        '
        Me.chkOyakataTsuchi.AutoSize = True
        Me.chkOyakataTsuchi.Checked = True
        Me.chkOyakataTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOyakataTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkOyakataTsuchi.Location = New System.Drawing.Point(310, 83)
        Me.chkOyakataTsuchi.Name = "chkOyakataTsuchi"
        Me.chkOyakataTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkOyakataTsuchi.TabIndex = 141
        Me.chkOyakataTsuchi.Text = "通知しない"
        Me.chkOyakataTsuchi.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(243, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 16)
        Me.Label12.TabIndex = 450
        Me.Label12.Text = "ヶ月前"
        '
        'txtOyakataTsuchi
        '
        Me.txtOyakataTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtOyakataTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtOyakataTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOyakataTsuchi.Location = New System.Drawing.Point(205, 80)
        Me.txtOyakataTsuchi.MaxLength = 2
        Me.txtOyakataTsuchi.Name = "txtOyakataTsuchi"
        Me.txtOyakataTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtOyakataTsuchi.TabIndex = 140
        Me.txtOyakataTsuchi.Tag = "num"
        Me.txtOyakataTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkShakenTsuchi
        '
        Me.chkShakenTsuchi.AutoSize = True
        Me.chkShakenTsuchi.Checked = True
        Me.chkShakenTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShakenTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkShakenTsuchi.Location = New System.Drawing.Point(750, 83)
        Me.chkShakenTsuchi.Name = "chkShakenTsuchi"
        Me.chkShakenTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkShakenTsuchi.TabIndex = 151
        Me.chkShakenTsuchi.Text = "通知しない"
        Me.chkShakenTsuchi.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(682, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 16)
        Me.Label13.TabIndex = 453
        Me.Label13.Text = "ヶ月前"
        '
        'txtShakenTsuchi
        '
        Me.txtShakenTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShakenTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShakenTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShakenTsuchi.Location = New System.Drawing.Point(644, 80)
        Me.txtShakenTsuchi.MaxLength = 2
        Me.txtShakenTsuchi.Name = "txtShakenTsuchi"
        Me.txtShakenTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtShakenTsuchi.TabIndex = 150
        Me.txtShakenTsuchi.Tag = "num"
        Me.txtShakenTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkJibaiTsuchi
        '
        Me.chkJibaiTsuchi.AutoSize = True
        Me.chkJibaiTsuchi.Checked = True
        Me.chkJibaiTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJibaiTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkJibaiTsuchi.Location = New System.Drawing.Point(310, 110)
        Me.chkJibaiTsuchi.Name = "chkJibaiTsuchi"
        Me.chkJibaiTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkJibaiTsuchi.TabIndex = 161
        Me.chkJibaiTsuchi.Text = "通知しない"
        Me.chkJibaiTsuchi.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(243, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 16)
        Me.Label14.TabIndex = 456
        Me.Label14.Text = "ヶ月前"
        '
        'txtJibaiTsuchi
        '
        Me.txtJibaiTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJibaiTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJibaiTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJibaiTsuchi.Location = New System.Drawing.Point(205, 107)
        Me.txtJibaiTsuchi.MaxLength = 2
        Me.txtJibaiTsuchi.Name = "txtJibaiTsuchi"
        Me.txtJibaiTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtJibaiTsuchi.TabIndex = 160
        Me.txtJibaiTsuchi.Tag = "num"
        Me.txtJibaiTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkNinniTsuchi
        '
        Me.chkNinniTsuchi.AutoSize = True
        Me.chkNinniTsuchi.Checked = True
        Me.chkNinniTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNinniTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkNinniTsuchi.Location = New System.Drawing.Point(750, 110)
        Me.chkNinniTsuchi.Name = "chkNinniTsuchi"
        Me.chkNinniTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkNinniTsuchi.TabIndex = 171
        Me.chkNinniTsuchi.Text = "通知しない"
        Me.chkNinniTsuchi.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(682, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 16)
        Me.Label15.TabIndex = 459
        Me.Label15.Text = "ヶ月前"
        '
        'txtNinniTsuchi
        '
        Me.txtNinniTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNinniTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNinniTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNinniTsuchi.Location = New System.Drawing.Point(644, 107)
        Me.txtNinniTsuchi.MaxLength = 2
        Me.txtNinniTsuchi.Name = "txtNinniTsuchi"
        Me.txtNinniTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtNinniTsuchi.TabIndex = 170
        Me.txtNinniTsuchi.Tag = "num"
        Me.txtNinniTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkKenkoTsuchi
        '
        Me.chkKenkoTsuchi.AutoSize = True
        Me.chkKenkoTsuchi.Checked = True
        Me.chkKenkoTsuchi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKenkoTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkKenkoTsuchi.Location = New System.Drawing.Point(750, 55)
        Me.chkKenkoTsuchi.Name = "chkKenkoTsuchi"
        Me.chkKenkoTsuchi.Size = New System.Drawing.Size(98, 20)
        Me.chkKenkoTsuchi.TabIndex = 136
        Me.chkKenkoTsuchi.Text = "通知しない"
        Me.chkKenkoTsuchi.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(682, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 463
        Me.Label2.Text = "ヶ月前"
        '
        'txtKenkoTsuchi
        '
        Me.txtKenkoTsuchi.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoTsuchi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKenkoTsuchi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoTsuchi.Location = New System.Drawing.Point(644, 52)
        Me.txtKenkoTsuchi.MaxLength = 2
        Me.txtKenkoTsuchi.Name = "txtKenkoTsuchi"
        Me.txtKenkoTsuchi.Size = New System.Drawing.Size(35, 23)
        Me.txtKenkoTsuchi.TabIndex = 135
        Me.txtKenkoTsuchi.Tag = "num"
        Me.txtKenkoTsuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKenkoTsuchi
        '
        Me.lblKenkoTsuchi.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKenkoTsuchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKenkoTsuchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKenkoTsuchi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenkoTsuchi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKenkoTsuchi.Location = New System.Drawing.Point(479, 52)
        Me.lblKenkoTsuchi.Name = "lblKenkoTsuchi"
        Me.lblKenkoTsuchi.Size = New System.Drawing.Size(160, 23)
        Me.lblKenkoTsuchi.TabIndex = 462
        Me.lblKenkoTsuchi.Text = "健康保険"
        Me.lblKenkoTsuchi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKeisenHeader
        '
        Me.pnlKeisenHeader.BackColor = System.Drawing.Color.Black
        Me.pnlKeisenHeader.Location = New System.Drawing.Point(0, 74)
        Me.pnlKeisenHeader.Name = "pnlKeisenHeader"
        Me.pnlKeisenHeader.Size = New System.Drawing.Size(1001, 1)
        Me.pnlKeisenHeader.TabIndex = 465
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
        Me.pnlHeader.TabIndex = 464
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
        Me.lblFormName.Text = "会社情報登録"
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.LightBlue
        Me.pnlFooter.Controls.Add(Me.lblMsgCode)
        Me.pnlFooter.Controls.Add(Me.lblMsgName)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 630)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 32)
        Me.pnlFooter.TabIndex = 466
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
        Me.lblMsgName.Text = "ＮＮＮＮＮＮＮＮＮ１ＮＮＮＮＮＮＮＮＮ２ＮＮＮＮＮＮＮＮＮ３ＮＮＮＮＮＮＮＮＮ４ＮＮＮＮ" & _
            "ＮＮＮＮＮ５"
        Me.lblMsgName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblKenShinTsuchi)
        Me.GroupBox1.Controls.Add(Me.lblUntenTsuchi)
        Me.GroupBox1.Controls.Add(Me.lblOyakataTsuchi)
        Me.GroupBox1.Controls.Add(Me.lblTokuKenTsuchi)
        Me.GroupBox1.Controls.Add(Me.chkKenkoTsuchi)
        Me.GroupBox1.Controls.Add(Me.lblShakenTsuchi)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtKenshinTsuchi)
        Me.GroupBox1.Controls.Add(Me.txtKenkoTsuchi)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblKenkoTsuchi)
        Me.GroupBox1.Controls.Add(Me.chkKenshinTsuchi)
        Me.GroupBox1.Controls.Add(Me.chkNinniTsuchi)
        Me.GroupBox1.Controls.Add(Me.lblJibaiTsuchi)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lblNinniTsuchi)
        Me.GroupBox1.Controls.Add(Me.txtNinniTsuchi)
        Me.GroupBox1.Controls.Add(Me.txtUntenTsuchi)
        Me.GroupBox1.Controls.Add(Me.chkJibaiTsuchi)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.chkUntenTsuchi)
        Me.GroupBox1.Controls.Add(Me.txtJibaiTsuchi)
        Me.GroupBox1.Controls.Add(Me.txtTokuKenTsuchi)
        Me.GroupBox1.Controls.Add(Me.chkShakenTsuchi)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.chkTokuKenTsuchi)
        Me.GroupBox1.Controls.Add(Me.txtShakenTsuchi)
        Me.GroupBox1.Controls.Add(Me.txtOyakataTsuchi)
        Me.GroupBox1.Controls.Add(Me.chkOyakataTsuchi)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(46, 487)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(911, 136)
        Me.GroupBox1.TabIndex = 467
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " 通知設定 "
        '
        'FormMstCompInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1000, 662)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlKeisenHeader)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.lblTorihikisaki2)
        Me.Controls.Add(Me.pnlTokuRousai)
        Me.Controls.Add(Me.lblTokRousaiUmu)
        Me.Controls.Add(Me.cmbKyokaKbn1)
        Me.Controls.Add(Me.cmbKyokaKbn2)
        Me.Controls.Add(Me.cmbKaiSbt)
        Me.Controls.Add(Me.cmbSoskiSbt)
        Me.Controls.Add(Me.cmbKenpoName)
        Me.Controls.Add(Me.cmbKouseiName)
        Me.Controls.Add(Me.cmbKoyoName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbToriGyoshu2)
        Me.Controls.Add(Me.cmbToriGyoshu1)
        Me.Controls.Add(Me.cmbKenKyoka2)
        Me.Controls.Add(Me.cmbKenKyoka1)
        Me.Controls.Add(Me.lblKyHi2)
        Me.Controls.Add(Me.txtKyokaHi2)
        Me.Controls.Add(Me.lblKyTsuki2)
        Me.Controls.Add(Me.txtKyokaTsuki2)
        Me.Controls.Add(Me.lblKyNen2)
        Me.Controls.Add(Me.cmbKyokaNengo2)
        Me.Controls.Add(Me.txtKyokaNen2)
        Me.Controls.Add(Me.txtKyokaNo2)
        Me.Controls.Add(Me.lblTorihikisaki1)
        Me.Controls.Add(Me.lblKyHi1)
        Me.Controls.Add(Me.txtKyokaHi1)
        Me.Controls.Add(Me.lblKyTsuki1)
        Me.Controls.Add(Me.txtKyokaTsuki1)
        Me.Controls.Add(Me.lblKyNen1)
        Me.Controls.Add(Me.cmbKyokaNengo1)
        Me.Controls.Add(Me.txtKyokaNen1)
        Me.Controls.Add(Me.lblTKenHi)
        Me.Controls.Add(Me.txtTokushuHi)
        Me.Controls.Add(Me.lblTKenTsuki)
        Me.Controls.Add(Me.txtTokushuTsuki)
        Me.Controls.Add(Me.lblTKenNen)
        Me.Controls.Add(Me.cmbTokushuNengo)
        Me.Controls.Add(Me.txtTokushuNen)
        Me.Controls.Add(Me.lblSagSu)
        Me.Controls.Add(Me.lblGijSu)
        Me.Controls.Add(Me.lblJimSu)
        Me.Controls.Add(Me.lblYakSu)
        Me.Controls.Add(Me.lblKenHi)
        Me.Controls.Add(Me.txtKenkoHi)
        Me.Controls.Add(Me.lblKenTsuki)
        Me.Controls.Add(Me.txtKenkoTsuki)
        Me.Controls.Add(Me.lblKenNen)
        Me.Controls.Add(Me.cmbKenkoNengo)
        Me.Controls.Add(Me.txtKenkoNen)
        Me.Controls.Add(Me.lblTokushuKenkoShindanYmd)
        Me.Controls.Add(Me.lblKenkoShindanYmd)
        Me.Controls.Add(Me.txtKoyoKigou)
        Me.Controls.Add(Me.lblKoyoKigou)
        Me.Controls.Add(Me.pnlKoyouHoken)
        Me.Controls.Add(Me.lblKoyoUmu)
        Me.Controls.Add(Me.lblKouseiKumiName)
        Me.Controls.Add(Me.txtKouseiKigou)
        Me.Controls.Add(Me.lblKouseiKigou)
        Me.Controls.Add(Me.pnlNenkin)
        Me.Controls.Add(Me.lblKouseiUmu)
        Me.Controls.Add(Me.lblKenpoKumiName)
        Me.Controls.Add(Me.txtKenpoKigou)
        Me.Controls.Add(Me.lblKenpoKigou)
        Me.Controls.Add(Me.pnlKenkou)
        Me.Controls.Add(Me.lblKenpoUmu)
        Me.Controls.Add(Me.pnlRousai)
        Me.Controls.Add(Me.lblRouUmu)
        Me.Controls.Add(Me.txtSagyoinSu)
        Me.Controls.Add(Me.lblSagyoinSu)
        Me.Controls.Add(Me.txtGijutsuinSu)
        Me.Controls.Add(Me.lblGijutsuinSu)
        Me.Controls.Add(Me.txtJimuinSu)
        Me.Controls.Add(Me.lblJimuinSu)
        Me.Controls.Add(Me.txtYakuinSu)
        Me.Controls.Add(Me.lblYakuinSu)
        Me.Controls.Add(Me.lblKaiSbt)
        Me.Controls.Add(Me.lblSoskiSbt)
        Me.Controls.Add(Me.lblKyokaYmd1)
        Me.Controls.Add(Me.txtKyokaNo1)
        Me.Controls.Add(Me.lblKyokaNo1)
        Me.Controls.Add(Me.lblKyokaKbn1)
        Me.Controls.Add(Me.lblKensetsuKyoka1)
        Me.Controls.Add(Me.lblTorihikiGyoushu1)
        Me.Controls.Add(Me.txtFaxNo)
        Me.Controls.Add(Me.lblFaxNo)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.txtZip2)
        Me.Controls.Add(Me.txtZip1)
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.txtTelNo)
        Me.Controls.Add(Me.lblTelNo)
        Me.Controls.Add(Me.txtMailAddress)
        Me.Controls.Add(Me.lblMailAddress)
        Me.Controls.Add(Me.txtDaihyoName)
        Me.Controls.Add(Me.lblDaihyoName)
        Me.Controls.Add(Me.btnDummy)
        Me.Controls.Add(Me.txtCompNameKana)
        Me.Controls.Add(Me.txtCompName)
        Me.Controls.Add(Me.lblCompName)
        Me.Controls.Add(Me.lblCompNameKana)
        Me.Controls.Add(Me.toolStrip)
        Me.Controls.Add(Me.Label19)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormMstCompInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "会社情報登録"
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        Me.pnlKoyouHoken.ResumeLayout(False)
        Me.pnlKoyouHoken.PerformLayout()
        Me.pnlNenkin.ResumeLayout(False)
        Me.pnlNenkin.PerformLayout()
        Me.pnlKenkou.ResumeLayout(False)
        Me.pnlKenkou.PerformLayout()
        Me.pnlRousai.ResumeLayout(False)
        Me.pnlRousai.PerformLayout()
        Me.pnlTokuRousai.ResumeLayout(False)
        Me.pnlTokuRousai.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
