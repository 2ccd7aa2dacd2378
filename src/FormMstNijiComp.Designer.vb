Partial Class FormMstNijiComp
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMstNijiComp))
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
        Me.lblMode = New System.Windows.Forms.Label()
        Me.pnlKeisenHeader = New System.Windows.Forms.Panel()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblFormName = New System.Windows.Forms.Label()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.lblMsgCode = New System.Windows.Forms.Label()
        Me.lblMsgName = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.toolStrip.SuspendLayout()
        Me.pnlKoyouHoken.SuspendLayout()
        Me.pnlNenkin.SuspendLayout()
        Me.pnlKenkou.SuspendLayout()
        Me.pnlRousai.SuspendLayout()
        Me.pnlTokuRousai.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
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
        Me.tspFunc9.Enabled = False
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
        'txtCompNameKana
        '
        Me.txtCompNameKana.BackColor = System.Drawing.Color.LightPink
        Me.txtCompNameKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtCompNameKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtCompNameKana.Location = New System.Drawing.Point(150, 174)
        Me.txtCompNameKana.MaxLength = 60
        Me.txtCompNameKana.Name = "txtCompNameKana"
        Me.txtCompNameKana.Size = New System.Drawing.Size(495, 23)
        Me.txtCompNameKana.TabIndex = 2
        Me.txtCompNameKana.Text = "ｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺｱｲｳｴｵｶｷｸｹｺ"
        '
        'txtCompName
        '
        Me.txtCompName.BackColor = System.Drawing.Color.LightPink
        Me.txtCompName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtCompName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCompName.Location = New System.Drawing.Point(150, 135)
        Me.txtCompName.MaxLength = 30
        Me.txtCompName.Name = "txtCompName"
        Me.txtCompName.Size = New System.Drawing.Size(495, 23)
        Me.txtCompName.TabIndex = 1
        '
        'lblCompName
        '
        Me.lblCompName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblCompName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCompName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCompName.ForeColor = System.Drawing.Color.Black
        Me.lblCompName.Location = New System.Drawing.Point(46, 135)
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
        Me.lblCompNameKana.Location = New System.Drawing.Point(46, 174)
        Me.lblCompNameKana.Name = "lblCompNameKana"
        Me.lblCompNameKana.Size = New System.Drawing.Size(100, 23)
        Me.lblCompNameKana.TabIndex = 77
        Me.lblCompNameKana.Text = "会社名カナ"
        Me.lblCompNameKana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTokRousaiUmu
        '
        Me.lblTokRousaiUmu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTokRousaiUmu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTokRousaiUmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTokRousaiUmu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokRousaiUmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTokRousaiUmu.Location = New System.Drawing.Point(303, 416)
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
        Me.cmbKyokaKbn1.Location = New System.Drawing.Point(539, 360)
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
        Me.cmbKyokaKbn2.Location = New System.Drawing.Point(539, 388)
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
        Me.cmbKaiSbt.Location = New System.Drawing.Point(349, 293)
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
        Me.cmbSoskiSbt.Location = New System.Drawing.Point(150, 293)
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
        Me.cmbKenpoName.Location = New System.Drawing.Point(764, 442)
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
        Me.cmbKouseiName.Location = New System.Drawing.Point(764, 470)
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
        Me.cmbKoyoName.Location = New System.Drawing.Point(764, 497)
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
        Me.Label1.Location = New System.Drawing.Point(691, 497)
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
        Me.cmbToriGyoshu2.Location = New System.Drawing.Point(209, 388)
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
        Me.cmbToriGyoshu1.Location = New System.Drawing.Point(209, 360)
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
        Me.cmbKenKyoka2.Location = New System.Drawing.Point(409, 388)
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
        Me.cmbKenKyoka1.Location = New System.Drawing.Point(409, 360)
        Me.cmbKenKyoka1.Name = "cmbKenKyoka1"
        Me.cmbKenKyoka1.Size = New System.Drawing.Size(124, 24)
        Me.cmbKenKyoka1.TabIndex = 21
        '
        'lblKyHi2
        '
        Me.lblKyHi2.AutoSize = True
        Me.lblKyHi2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyHi2.Location = New System.Drawing.Point(932, 392)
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
        Me.txtKyokaHi2.Location = New System.Drawing.Point(897, 387)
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
        Me.lblKyTsuki2.Location = New System.Drawing.Point(871, 391)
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
        Me.txtKyokaTsuki2.Location = New System.Drawing.Point(833, 389)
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
        Me.lblKyNen2.Location = New System.Drawing.Point(807, 391)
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
        Me.cmbKyokaNengo2.Location = New System.Drawing.Point(706, 387)
        Me.cmbKyokaNengo2.Name = "cmbKyokaNengo2"
        Me.cmbKyokaNengo2.Size = New System.Drawing.Size(57, 24)
        Me.cmbKyokaNengo2.TabIndex = 34
        '
        'txtKyokaNen2
        '
        Me.txtKyokaNen2.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaNen2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaNen2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaNen2.Location = New System.Drawing.Point(769, 388)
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
        Me.txtKyokaNo2.Location = New System.Drawing.Point(623, 388)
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
        Me.lblTorihikisaki1.Location = New System.Drawing.Point(46, 362)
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
        Me.lblKyHi1.Location = New System.Drawing.Point(932, 364)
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
        Me.txtKyokaHi1.Location = New System.Drawing.Point(897, 360)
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
        Me.lblKyTsuki1.Location = New System.Drawing.Point(871, 364)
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
        Me.txtKyokaTsuki1.Location = New System.Drawing.Point(833, 362)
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
        Me.lblKyNen1.Location = New System.Drawing.Point(807, 364)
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
        Me.cmbKyokaNengo1.Location = New System.Drawing.Point(706, 360)
        Me.cmbKyokaNengo1.Name = "cmbKyokaNengo1"
        Me.cmbKyokaNengo1.Size = New System.Drawing.Size(57, 24)
        Me.cmbKyokaNengo1.TabIndex = 24
        '
        'txtKyokaNen1
        '
        Me.txtKyokaNen1.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKyokaNen1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKyokaNen1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKyokaNen1.Location = New System.Drawing.Point(769, 361)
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
        Me.lblTKenHi.Location = New System.Drawing.Point(936, 539)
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
        Me.txtTokushuHi.Location = New System.Drawing.Point(898, 536)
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
        Me.lblTKenTsuki.Location = New System.Drawing.Point(874, 539)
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
        Me.txtTokushuTsuki.Location = New System.Drawing.Point(836, 536)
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
        Me.lblTKenNen.Location = New System.Drawing.Point(812, 539)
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
        Me.cmbTokushuNengo.Location = New System.Drawing.Point(705, 535)
        Me.cmbTokushuNengo.Name = "cmbTokushuNengo"
        Me.cmbTokushuNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbTokushuNengo.TabIndex = 94
        '
        'txtTokushuNen
        '
        Me.txtTokushuNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTokushuNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtTokushuNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTokushuNen.Location = New System.Drawing.Point(774, 536)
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
        Me.lblSagSu.Location = New System.Drawing.Point(931, 579)
        Me.lblSagSu.Name = "lblSagSu"
        Me.lblSagSu.Size = New System.Drawing.Size(24, 16)
        Me.lblSagSu.TabIndex = 414
        Me.lblSagSu.Text = "人"
        '
        'lblGijSu
        '
        Me.lblGijSu.AutoSize = True
        Me.lblGijSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGijSu.Location = New System.Drawing.Point(700, 579)
        Me.lblGijSu.Name = "lblGijSu"
        Me.lblGijSu.Size = New System.Drawing.Size(24, 16)
        Me.lblGijSu.TabIndex = 413
        Me.lblGijSu.Text = "人"
        '
        'lblJimSu
        '
        Me.lblJimSu.AutoSize = True
        Me.lblJimSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJimSu.Location = New System.Drawing.Point(458, 579)
        Me.lblJimSu.Name = "lblJimSu"
        Me.lblJimSu.Size = New System.Drawing.Size(24, 16)
        Me.lblJimSu.TabIndex = 412
        Me.lblJimSu.Text = "人"
        '
        'lblYakSu
        '
        Me.lblYakSu.AutoSize = True
        Me.lblYakSu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakSu.Location = New System.Drawing.Point(221, 579)
        Me.lblYakSu.Name = "lblYakSu"
        Me.lblYakSu.Size = New System.Drawing.Size(24, 16)
        Me.lblYakSu.TabIndex = 411
        Me.lblYakSu.Text = "人"
        '
        'lblKenHi
        '
        Me.lblKenHi.AutoSize = True
        Me.lblKenHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenHi.Location = New System.Drawing.Point(459, 539)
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
        Me.txtKenkoHi.Location = New System.Drawing.Point(421, 536)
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
        Me.lblKenTsuki.Location = New System.Drawing.Point(398, 539)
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
        Me.txtKenkoTsuki.Location = New System.Drawing.Point(359, 536)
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
        Me.lblKenNen.Location = New System.Drawing.Point(335, 539)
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
        Me.cmbKenkoNengo.Location = New System.Drawing.Point(226, 535)
        Me.cmbKenkoNengo.Name = "cmbKenkoNengo"
        Me.cmbKenkoNengo.Size = New System.Drawing.Size(62, 24)
        Me.cmbKenkoNengo.TabIndex = 90
        '
        'txtKenkoNen
        '
        Me.txtKenkoNen.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKenkoNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKenkoNen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenkoNen.Location = New System.Drawing.Point(294, 536)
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
        Me.lblTokushuKenkoShindanYmd.Location = New System.Drawing.Point(525, 536)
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
        Me.lblKenkoShindanYmd.Location = New System.Drawing.Point(46, 537)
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
        Me.txtKoyoKigou.Location = New System.Drawing.Point(525, 497)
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
        Me.lblKoyoKigou.Location = New System.Drawing.Point(301, 497)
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
        Me.pnlKoyouHoken.Location = New System.Drawing.Point(209, 497)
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
        Me.lblKoyoUmu.Location = New System.Drawing.Point(46, 497)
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
        Me.lblKouseiKumiName.Location = New System.Drawing.Point(691, 471)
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
        Me.txtKouseiKigou.Location = New System.Drawing.Point(525, 471)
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
        Me.lblKouseiKigou.Location = New System.Drawing.Point(303, 470)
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
        Me.pnlNenkin.Location = New System.Drawing.Point(209, 470)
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
        Me.lblKouseiUmu.Location = New System.Drawing.Point(46, 470)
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
        Me.lblKenpoKumiName.Location = New System.Drawing.Point(691, 443)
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
        Me.txtKenpoKigou.Location = New System.Drawing.Point(525, 443)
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
        Me.lblKenpoKigou.Location = New System.Drawing.Point(303, 443)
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
        Me.pnlKenkou.Location = New System.Drawing.Point(209, 444)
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
        Me.lblKenpoUmu.Location = New System.Drawing.Point(46, 443)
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
        Me.pnlRousai.Location = New System.Drawing.Point(209, 416)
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
        Me.lblRouUmu.Location = New System.Drawing.Point(46, 416)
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
        Me.txtSagyoinSu.Location = New System.Drawing.Point(858, 576)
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
        Me.lblSagyoinSu.Location = New System.Drawing.Point(755, 577)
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
        Me.txtGijutsuinSu.Location = New System.Drawing.Point(628, 576)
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
        Me.lblGijutsuinSu.Location = New System.Drawing.Point(525, 577)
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
        Me.txtJimuinSu.Location = New System.Drawing.Point(386, 576)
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
        Me.lblJimuinSu.Location = New System.Drawing.Point(283, 577)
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
        Me.txtYakuinSu.Location = New System.Drawing.Point(149, 576)
        Me.txtYakuinSu.MaxLength = 4
        Me.txtYakuinSu.Name = "txtYakuinSu"
        Me.txtYakuinSu.Size = New System.Drawing.Size(70, 23)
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
        Me.lblYakuinSu.Location = New System.Drawing.Point(46, 577)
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
        Me.lblKaiSbt.Location = New System.Drawing.Point(246, 295)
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
        Me.lblSoskiSbt.Location = New System.Drawing.Point(47, 295)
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
        Me.lblKyokaYmd1.Location = New System.Drawing.Point(706, 335)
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
        Me.txtKyokaNo1.Location = New System.Drawing.Point(623, 361)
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
        Me.lblKyokaNo1.Location = New System.Drawing.Point(623, 335)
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
        Me.lblKyokaKbn1.Location = New System.Drawing.Point(539, 335)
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
        Me.lblKensetsuKyoka1.Location = New System.Drawing.Point(410, 335)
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
        Me.lblTorihikiGyoushu1.Location = New System.Drawing.Point(209, 335)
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
        Me.txtFaxNo.Location = New System.Drawing.Point(757, 200)
        Me.txtFaxNo.MaxLength = 15
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(200, 23)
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
        Me.lblFaxNo.Location = New System.Drawing.Point(653, 201)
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
        Me.txtAddress.Location = New System.Drawing.Point(150, 254)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(807, 23)
        Me.txtAddress.TabIndex = 12
        Me.txtAddress.Text = "０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９"
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.PowderBlue
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddress.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAddress.Location = New System.Drawing.Point(47, 255)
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
        Me.Label19.Location = New System.Drawing.Point(184, 230)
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
        Me.txtZip2.Location = New System.Drawing.Point(197, 227)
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
        Me.txtZip1.Location = New System.Drawing.Point(152, 227)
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
        Me.lblZip.Location = New System.Drawing.Point(47, 228)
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
        Me.txtTelNo.Location = New System.Drawing.Point(757, 173)
        Me.txtTelNo.MaxLength = 15
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Size = New System.Drawing.Size(200, 23)
        Me.txtTelNo.TabIndex = 4
        Me.txtTelNo.Tag = "tel"
        '
        'lblTelNo
        '
        Me.lblTelNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTelNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTelNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTelNo.Location = New System.Drawing.Point(653, 174)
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
        Me.txtMailAddress.Location = New System.Drawing.Point(550, 294)
        Me.txtMailAddress.MaxLength = 50
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.Size = New System.Drawing.Size(405, 23)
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
        Me.lblMailAddress.Location = New System.Drawing.Point(448, 295)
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
        Me.txtDaihyoName.Location = New System.Drawing.Point(150, 200)
        Me.txtDaihyoName.MaxLength = 30
        Me.txtDaihyoName.Name = "txtDaihyoName"
        Me.txtDaihyoName.Size = New System.Drawing.Size(495, 23)
        Me.txtDaihyoName.TabIndex = 3
        '
        'lblDaihyoName
        '
        Me.lblDaihyoName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblDaihyoName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDaihyoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDaihyoName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDaihyoName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDaihyoName.Location = New System.Drawing.Point(46, 201)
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
        Me.pnlTokuRousai.Location = New System.Drawing.Point(466, 415)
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
        Me.lblTorihikisaki2.Location = New System.Drawing.Point(46, 389)
        Me.lblTorihikisaki2.Name = "lblTorihikisaki2"
        Me.lblTorihikisaki2.Size = New System.Drawing.Size(160, 23)
        Me.lblTorihikisaki2.TabIndex = 432
        Me.lblTorihikisaki2.Text = "許可２"
        Me.lblTorihikisaki2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'pnlKeisenHeader
        '
        Me.pnlKeisenHeader.BackColor = System.Drawing.Color.Black
        Me.pnlKeisenHeader.Location = New System.Drawing.Point(0, 74)
        Me.pnlKeisenHeader.Name = "pnlKeisenHeader"
        Me.pnlKeisenHeader.Size = New System.Drawing.Size(1001, 1)
        Me.pnlKeisenHeader.TabIndex = 355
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
        Me.pnlHeader.TabIndex = 354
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
        Me.lblFormName.Text = "二次会社マスタ登録"
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.LightBlue
        Me.pnlFooter.Controls.Add(Me.lblMsgCode)
        Me.pnlFooter.Controls.Add(Me.lblMsgName)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 630)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 32)
        Me.pnlFooter.TabIndex = 435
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblMode)
        Me.Panel1.Location = New System.Drawing.Point(6, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(137, 30)
        Me.Panel1.TabIndex = 436
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlInfo.Controls.Add(Me.lblInfo1)
        Me.pnlInfo.Location = New System.Drawing.Point(148, 80)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(847, 30)
        Me.pnlInfo.TabIndex = 437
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
        'FormMstNijiComp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1000, 662)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.Panel1)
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
        Me.Controls.Add(Me.txtCompNameKana)
        Me.Controls.Add(Me.txtCompName)
        Me.Controls.Add(Me.lblCompName)
        Me.Controls.Add(Me.lblCompNameKana)
        Me.Controls.Add(Me.toolStrip)
        Me.Controls.Add(Me.Label19)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormMstNijiComp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "二次会社マスタ登録"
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
        Me.Panel1.ResumeLayout(False)
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
