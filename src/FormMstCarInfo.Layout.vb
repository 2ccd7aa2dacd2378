Partial Public Class FormMstCarInfo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMstCarInfo))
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
        Me.txtShoyushaName = New System.Windows.Forms.TextBox()
        Me.lblShoyushaName = New System.Windows.Forms.Label()
        Me.txtKatashiki = New System.Windows.Forms.TextBox()
        Me.lblKatashiki = New System.Windows.Forms.Label()
        Me.txtUntenKanriName = New System.Windows.Forms.TextBox()
        Me.lblUntenKAnriName = New System.Windows.Forms.Label()
        Me.lblShakenKikan = New System.Windows.Forms.Label()
        Me.txtJiShokenNo = New System.Windows.Forms.TextBox()
        Me.lblJiShokenNo = New System.Windows.Forms.Label()
        Me.txtJiCompName = New System.Windows.Forms.TextBox()
        Me.lblJiCompName = New System.Windows.Forms.Label()
        Me.txtNiCompName = New System.Windows.Forms.TextBox()
        Me.lblNiCompName = New System.Windows.Forms.Label()
        Me.lblJiKikan = New System.Windows.Forms.Label()
        Me.lblNiKikan = New System.Windows.Forms.Label()
        Me.txtNiTojosha = New System.Windows.Forms.TextBox()
        Me.lblNiTojosha = New System.Windows.Forms.Label()
        Me.txtNiTaibutsu = New System.Windows.Forms.TextBox()
        Me.lblNiTaibutsu = New System.Windows.Forms.Label()
        Me.txtNiTaijin = New System.Windows.Forms.TextBox()
        Me.lblNiTaijin = New System.Windows.Forms.Label()
        Me.txtNiShokenNo = New System.Windows.Forms.TextBox()
        Me.lblNiShokenNo = New System.Windows.Forms.Label()
        Me.txtCarNo = New System.Windows.Forms.TextBox()
        Me.lblCarNo = New System.Windows.Forms.Label()
        Me.lblKingak1 = New System.Windows.Forms.Label()
        Me.lblKingak2 = New System.Windows.Forms.Label()
        Me.lblKingak3 = New System.Windows.Forms.Label()
        Me.lblSyakenToHi = New System.Windows.Forms.Label()
        Me.txtShHiTo = New System.Windows.Forms.TextBox()
        Me.lblSyakenToTsuki = New System.Windows.Forms.Label()
        Me.txtShTsukiTo = New System.Windows.Forms.TextBox()
        Me.lblSyakenToNen = New System.Windows.Forms.Label()
        Me.cmbShNengoTo = New System.Windows.Forms.ComboBox()
        Me.txtShNenTo = New System.Windows.Forms.TextBox()
        Me.lblSyakenFromHi = New System.Windows.Forms.Label()
        Me.txtShHiFrom = New System.Windows.Forms.TextBox()
        Me.lblSyakenFromTsuki = New System.Windows.Forms.Label()
        Me.txtShTsukiFrom = New System.Windows.Forms.TextBox()
        Me.lblSyakenFromNen = New System.Windows.Forms.Label()
        Me.cmbShNengoFrom = New System.Windows.Forms.ComboBox()
        Me.txtShNenFrom = New System.Windows.Forms.TextBox()
        Me.lblFromTo3 = New System.Windows.Forms.Label()
        Me.lblJibaiToHi = New System.Windows.Forms.Label()
        Me.txtJiHiTo = New System.Windows.Forms.TextBox()
        Me.lblJibaiToTsuki = New System.Windows.Forms.Label()
        Me.txtJiTsukiTo = New System.Windows.Forms.TextBox()
        Me.lblJibaiToNen = New System.Windows.Forms.Label()
        Me.cmbJiNengoTo = New System.Windows.Forms.ComboBox()
        Me.txtJiNenTo = New System.Windows.Forms.TextBox()
        Me.lblJibaiFromHi = New System.Windows.Forms.Label()
        Me.txtJiHiFrom = New System.Windows.Forms.TextBox()
        Me.lblJibaiFromTsuki = New System.Windows.Forms.Label()
        Me.txtJiTsukiFrom = New System.Windows.Forms.TextBox()
        Me.lblJibaiFromNen = New System.Windows.Forms.Label()
        Me.cmbJiNengoFrom = New System.Windows.Forms.ComboBox()
        Me.txtJiNenFrom = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblNinniToHi = New System.Windows.Forms.Label()
        Me.txtNiHiTo = New System.Windows.Forms.TextBox()
        Me.lblNinniToTsuki = New System.Windows.Forms.Label()
        Me.txtNiTsukiTo = New System.Windows.Forms.TextBox()
        Me.lblNinniToNen = New System.Windows.Forms.Label()
        Me.cmbNiNengoTo = New System.Windows.Forms.ComboBox()
        Me.txtNiNenTo = New System.Windows.Forms.TextBox()
        Me.lblNinniFromHi = New System.Windows.Forms.Label()
        Me.txtNiHiFrom = New System.Windows.Forms.TextBox()
        Me.lblNinniFromTsuki = New System.Windows.Forms.Label()
        Me.txtNiTsukiFrom = New System.Windows.Forms.TextBox()
        Me.lblNinniFromNen = New System.Windows.Forms.Label()
        Me.cmbNiNengoFrom = New System.Windows.Forms.ComboBox()
        Me.txtNiNenFrom = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chkTaijin = New System.Windows.Forms.CheckBox()
        Me.chkTaibutsu = New System.Windows.Forms.CheckBox()
        Me.chkToujousha = New System.Windows.Forms.CheckBox()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.txtColor = New System.Windows.Forms.TextBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.txtShashu = New System.Windows.Forms.TextBox()
        Me.lblShashu = New System.Windows.Forms.Label()
        Me.pnlKeisenHeader = New System.Windows.Forms.Panel()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblFormName = New System.Windows.Forms.Label()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.lblMsgCode = New System.Windows.Forms.Label()
        Me.lblMsgName = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.toolStrip.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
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
        'txtShoyushaName
        '
        Me.txtShoyushaName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShoyushaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShoyushaName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShoyushaName.Location = New System.Drawing.Point(322, 187)
        Me.txtShoyushaName.MaxLength = 30
        Me.txtShoyushaName.Name = "txtShoyushaName"
        Me.txtShoyushaName.Size = New System.Drawing.Size(497, 23)
        Me.txtShoyushaName.TabIndex = 5
        Me.txtShoyushaName.Tag = ""
        Me.txtShoyushaName.Text = "あいうえおあいうえおあいうえおあいうえおあいうえおあいうえお"
        '
        'lblShoyushaName
        '
        Me.lblShoyushaName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShoyushaName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShoyushaName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShoyushaName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyushaName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblShoyushaName.Location = New System.Drawing.Point(132, 186)
        Me.lblShoyushaName.Name = "lblShoyushaName"
        Me.lblShoyushaName.Size = New System.Drawing.Size(185, 24)
        Me.lblShoyushaName.TabIndex = 7
        Me.lblShoyushaName.Text = "所有者氏名"
        Me.lblShoyushaName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKatashiki
        '
        Me.txtKatashiki.BackColor = System.Drawing.Color.GhostWhite
        Me.txtKatashiki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtKatashiki.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKatashiki.Location = New System.Drawing.Point(322, 238)
        Me.txtKatashiki.MaxLength = 20
        Me.txtKatashiki.Name = "txtKatashiki"
        Me.txtKatashiki.Size = New System.Drawing.Size(335, 23)
        Me.txtKatashiki.TabIndex = 15
        '
        'lblKatashiki
        '
        Me.lblKatashiki.BackColor = System.Drawing.Color.PowderBlue
        Me.lblKatashiki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKatashiki.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKatashiki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKatashiki.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblKatashiki.Location = New System.Drawing.Point(132, 238)
        Me.lblKatashiki.Name = "lblKatashiki"
        Me.lblKatashiki.Size = New System.Drawing.Size(185, 24)
        Me.lblKatashiki.TabIndex = 11
        Me.lblKatashiki.Text = "型式"
        Me.lblKatashiki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUntenKanriName
        '
        Me.txtUntenKanriName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtUntenKanriName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtUntenKanriName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUntenKanriName.Location = New System.Drawing.Point(322, 212)
        Me.txtUntenKanriName.MaxLength = 30
        Me.txtUntenKanriName.Name = "txtUntenKanriName"
        Me.txtUntenKanriName.ReadOnly = True
        Me.txtUntenKanriName.Size = New System.Drawing.Size(497, 23)
        Me.txtUntenKanriName.TabIndex = 10
        Me.txtUntenKanriName.Tag = "readOnly"
        '
        'lblUntenKAnriName
        '
        Me.lblUntenKAnriName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblUntenKAnriName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUntenKAnriName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUntenKAnriName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUntenKAnriName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblUntenKAnriName.Location = New System.Drawing.Point(132, 212)
        Me.lblUntenKAnriName.Name = "lblUntenKAnriName"
        Me.lblUntenKAnriName.Size = New System.Drawing.Size(185, 24)
        Me.lblUntenKAnriName.TabIndex = 9
        Me.lblUntenKAnriName.Text = "安全運転管理者氏名"
        Me.lblUntenKAnriName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShakenKikan
        '
        Me.lblShakenKikan.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShakenKikan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShakenKikan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShakenKikan.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShakenKikan.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblShakenKikan.Location = New System.Drawing.Point(132, 264)
        Me.lblShakenKikan.Name = "lblShakenKikan"
        Me.lblShakenKikan.Size = New System.Drawing.Size(185, 24)
        Me.lblShakenKikan.TabIndex = 15
        Me.lblShakenKikan.Text = "車検期間"
        Me.lblShakenKikan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJiShokenNo
        '
        Me.txtJiShokenNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiShokenNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiShokenNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJiShokenNo.Location = New System.Drawing.Point(351, 390)
        Me.txtJiShokenNo.MaxLength = 20
        Me.txtJiShokenNo.Name = "txtJiShokenNo"
        Me.txtJiShokenNo.Size = New System.Drawing.Size(272, 23)
        Me.txtJiShokenNo.TabIndex = 45
        '
        'lblJiShokenNo
        '
        Me.lblJiShokenNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblJiShokenNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJiShokenNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJiShokenNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJiShokenNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblJiShokenNo.Location = New System.Drawing.Point(132, 390)
        Me.lblJiShokenNo.Name = "lblJiShokenNo"
        Me.lblJiShokenNo.Size = New System.Drawing.Size(185, 24)
        Me.lblJiShokenNo.TabIndex = 19
        Me.lblJiShokenNo.Text = "自賠責証券番号"
        Me.lblJiShokenNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJiCompName
        '
        Me.txtJiCompName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiCompName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiCompName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtJiCompName.Location = New System.Drawing.Point(323, 364)
        Me.txtJiCompName.MaxLength = 30
        Me.txtJiCompName.Name = "txtJiCompName"
        Me.txtJiCompName.Size = New System.Drawing.Size(497, 23)
        Me.txtJiCompName.TabIndex = 40
        '
        'lblJiCompName
        '
        Me.lblJiCompName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblJiCompName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJiCompName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJiCompName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJiCompName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblJiCompName.Location = New System.Drawing.Point(132, 364)
        Me.lblJiCompName.Name = "lblJiCompName"
        Me.lblJiCompName.Size = New System.Drawing.Size(185, 24)
        Me.lblJiCompName.TabIndex = 17
        Me.lblJiCompName.Text = "自賠責保険会社名"
        Me.lblJiCompName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNiCompName
        '
        Me.txtNiCompName.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiCompName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiCompName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNiCompName.Location = New System.Drawing.Point(323, 465)
        Me.txtNiCompName.MaxLength = 30
        Me.txtNiCompName.Name = "txtNiCompName"
        Me.txtNiCompName.Size = New System.Drawing.Size(497, 23)
        Me.txtNiCompName.TabIndex = 70
        '
        'lblNiCompName
        '
        Me.lblNiCompName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNiCompName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNiCompName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNiCompName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNiCompName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNiCompName.Location = New System.Drawing.Point(132, 465)
        Me.lblNiCompName.Name = "lblNiCompName"
        Me.lblNiCompName.Size = New System.Drawing.Size(185, 24)
        Me.lblNiCompName.TabIndex = 23
        Me.lblNiCompName.Text = "任意保険会社名"
        Me.lblNiCompName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJiKikan
        '
        Me.lblJiKikan.BackColor = System.Drawing.Color.PowderBlue
        Me.lblJiKikan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJiKikan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJiKikan.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJiKikan.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblJiKikan.Location = New System.Drawing.Point(132, 416)
        Me.lblJiKikan.Name = "lblJiKikan"
        Me.lblJiKikan.Size = New System.Drawing.Size(185, 24)
        Me.lblJiKikan.TabIndex = 21
        Me.lblJiKikan.Text = "自賠責保険期間"
        Me.lblJiKikan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNiKikan
        '
        Me.lblNiKikan.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNiKikan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNiKikan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNiKikan.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNiKikan.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNiKikan.Location = New System.Drawing.Point(132, 594)
        Me.lblNiKikan.Name = "lblNiKikan"
        Me.lblNiKikan.Size = New System.Drawing.Size(185, 24)
        Me.lblNiKikan.TabIndex = 33
        Me.lblNiKikan.Text = "任意保険期間"
        Me.lblNiKikan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNiTojosha
        '
        Me.txtNiTojosha.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiTojosha.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiTojosha.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiTojosha.Location = New System.Drawing.Point(323, 568)
        Me.txtNiTojosha.MaxLength = 10
        Me.txtNiTojosha.Name = "txtNiTojosha"
        Me.txtNiTojosha.Size = New System.Drawing.Size(128, 23)
        Me.txtNiTojosha.TabIndex = 90
        Me.txtNiTojosha.Tag = "number"
        Me.txtNiTojosha.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNiTojosha
        '
        Me.lblNiTojosha.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNiTojosha.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNiTojosha.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNiTojosha.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNiTojosha.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNiTojosha.Location = New System.Drawing.Point(132, 568)
        Me.lblNiTojosha.Name = "lblNiTojosha"
        Me.lblNiTojosha.Size = New System.Drawing.Size(185, 24)
        Me.lblNiTojosha.TabIndex = 31
        Me.lblNiTojosha.Text = "任意保険搭乗者価格"
        Me.lblNiTojosha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNiTaibutsu
        '
        Me.txtNiTaibutsu.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiTaibutsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiTaibutsu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiTaibutsu.Location = New System.Drawing.Point(323, 542)
        Me.txtNiTaibutsu.MaxLength = 10
        Me.txtNiTaibutsu.Name = "txtNiTaibutsu"
        Me.txtNiTaibutsu.Size = New System.Drawing.Size(128, 23)
        Me.txtNiTaibutsu.TabIndex = 85
        Me.txtNiTaibutsu.Tag = "number"
        Me.txtNiTaibutsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNiTaibutsu
        '
        Me.lblNiTaibutsu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNiTaibutsu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNiTaibutsu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNiTaibutsu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNiTaibutsu.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNiTaibutsu.Location = New System.Drawing.Point(132, 542)
        Me.lblNiTaibutsu.Name = "lblNiTaibutsu"
        Me.lblNiTaibutsu.Size = New System.Drawing.Size(185, 24)
        Me.lblNiTaibutsu.TabIndex = 29
        Me.lblNiTaibutsu.Text = "任意保険対物価格"
        Me.lblNiTaibutsu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNiTaijin
        '
        Me.txtNiTaijin.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiTaijin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiTaijin.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiTaijin.Location = New System.Drawing.Point(323, 517)
        Me.txtNiTaijin.MaxLength = 10
        Me.txtNiTaijin.Name = "txtNiTaijin"
        Me.txtNiTaijin.Size = New System.Drawing.Size(128, 23)
        Me.txtNiTaijin.TabIndex = 80
        Me.txtNiTaijin.Tag = "number"
        Me.txtNiTaijin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNiTaijin
        '
        Me.lblNiTaijin.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNiTaijin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNiTaijin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNiTaijin.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNiTaijin.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNiTaijin.Location = New System.Drawing.Point(132, 517)
        Me.lblNiTaijin.Name = "lblNiTaijin"
        Me.lblNiTaijin.Size = New System.Drawing.Size(185, 24)
        Me.lblNiTaijin.TabIndex = 27
        Me.lblNiTaijin.Text = "任意保険対人価格"
        Me.lblNiTaijin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNiShokenNo
        '
        Me.txtNiShokenNo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiShokenNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiShokenNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiShokenNo.Location = New System.Drawing.Point(351, 491)
        Me.txtNiShokenNo.MaxLength = 20
        Me.txtNiShokenNo.Name = "txtNiShokenNo"
        Me.txtNiShokenNo.Size = New System.Drawing.Size(272, 23)
        Me.txtNiShokenNo.TabIndex = 75
        '
        'lblNiShokenNo
        '
        Me.lblNiShokenNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNiShokenNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNiShokenNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNiShokenNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNiShokenNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNiShokenNo.Location = New System.Drawing.Point(132, 491)
        Me.lblNiShokenNo.Name = "lblNiShokenNo"
        Me.lblNiShokenNo.Size = New System.Drawing.Size(185, 24)
        Me.lblNiShokenNo.TabIndex = 25
        Me.lblNiShokenNo.Text = "任意保険証券番号"
        Me.lblNiShokenNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCarNo
        '
        Me.txtCarNo.BackColor = System.Drawing.Color.LightPink
        Me.txtCarNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtCarNo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCarNo.Location = New System.Drawing.Point(322, 141)
        Me.txtCarNo.MaxLength = 20
        Me.txtCarNo.Name = "txtCarNo"
        Me.txtCarNo.Size = New System.Drawing.Size(335, 23)
        Me.txtCarNo.TabIndex = 1
        '
        'lblCarNo
        '
        Me.lblCarNo.BackColor = System.Drawing.Color.PowderBlue
        Me.lblCarNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCarNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCarNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCarNo.ForeColor = System.Drawing.Color.Black
        Me.lblCarNo.Location = New System.Drawing.Point(132, 140)
        Me.lblCarNo.Name = "lblCarNo"
        Me.lblCarNo.Size = New System.Drawing.Size(185, 24)
        Me.lblCarNo.TabIndex = 35
        Me.lblCarNo.Text = "車両番号"
        Me.lblCarNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKingak1
        '
        Me.lblKingak1.AutoSize = True
        Me.lblKingak1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKingak1.Location = New System.Drawing.Point(453, 520)
        Me.lblKingak1.Name = "lblKingak1"
        Me.lblKingak1.Size = New System.Drawing.Size(40, 16)
        Me.lblKingak1.TabIndex = 43
        Me.lblKingak1.Text = "万円"
        '
        'lblKingak2
        '
        Me.lblKingak2.AutoSize = True
        Me.lblKingak2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKingak2.Location = New System.Drawing.Point(453, 545)
        Me.lblKingak2.Name = "lblKingak2"
        Me.lblKingak2.Size = New System.Drawing.Size(40, 16)
        Me.lblKingak2.TabIndex = 45
        Me.lblKingak2.Text = "万円"
        '
        'lblKingak3
        '
        Me.lblKingak3.AutoSize = True
        Me.lblKingak3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKingak3.Location = New System.Drawing.Point(453, 571)
        Me.lblKingak3.Name = "lblKingak3"
        Me.lblKingak3.Size = New System.Drawing.Size(40, 16)
        Me.lblKingak3.TabIndex = 47
        Me.lblKingak3.Text = "万円"
        '
        'lblSyakenToHi
        '
        Me.lblSyakenToHi.AutoSize = True
        Me.lblSyakenToHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyakenToHi.Location = New System.Drawing.Point(852, 267)
        Me.lblSyakenToHi.Name = "lblSyakenToHi"
        Me.lblSyakenToHi.Size = New System.Drawing.Size(24, 16)
        Me.lblSyakenToHi.TabIndex = 298
        Me.lblSyakenToHi.Text = "日"
        '
        'txtShHiTo
        '
        Me.txtShHiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShHiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShHiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShHiTo.Location = New System.Drawing.Point(813, 264)
        Me.txtShHiTo.MaxLength = 2
        Me.txtShHiTo.Name = "txtShHiTo"
        Me.txtShHiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtShHiTo.TabIndex = 33
        Me.txtShHiTo.Tag = "ymd"
        Me.txtShHiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSyakenToTsuki
        '
        Me.lblSyakenToTsuki.AutoSize = True
        Me.lblSyakenToTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyakenToTsuki.Location = New System.Drawing.Point(787, 267)
        Me.lblSyakenToTsuki.Name = "lblSyakenToTsuki"
        Me.lblSyakenToTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblSyakenToTsuki.TabIndex = 296
        Me.lblSyakenToTsuki.Text = "月"
        '
        'txtShTsukiTo
        '
        Me.txtShTsukiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShTsukiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShTsukiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShTsukiTo.Location = New System.Drawing.Point(747, 264)
        Me.txtShTsukiTo.MaxLength = 2
        Me.txtShTsukiTo.Name = "txtShTsukiTo"
        Me.txtShTsukiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtShTsukiTo.TabIndex = 32
        Me.txtShTsukiTo.Tag = "ymd"
        Me.txtShTsukiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSyakenToNen
        '
        Me.lblSyakenToNen.AutoSize = True
        Me.lblSyakenToNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyakenToNen.Location = New System.Drawing.Point(719, 267)
        Me.lblSyakenToNen.Name = "lblSyakenToNen"
        Me.lblSyakenToNen.Size = New System.Drawing.Size(24, 16)
        Me.lblSyakenToNen.TabIndex = 294
        Me.lblSyakenToNen.Text = "年"
        '
        'cmbShNengoTo
        '
        Me.cmbShNengoTo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbShNengoTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShNengoTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbShNengoTo.FormattingEnabled = True
        Me.cmbShNengoTo.Location = New System.Drawing.Point(613, 263)
        Me.cmbShNengoTo.Name = "cmbShNengoTo"
        Me.cmbShNengoTo.Size = New System.Drawing.Size(62, 24)
        Me.cmbShNengoTo.TabIndex = 30
        Me.cmbShNengoTo.Tag = "ymd"
        '
        'txtShNenTo
        '
        Me.txtShNenTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShNenTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShNenTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShNenTo.Location = New System.Drawing.Point(681, 264)
        Me.txtShNenTo.MaxLength = 2
        Me.txtShNenTo.Name = "txtShNenTo"
        Me.txtShNenTo.Size = New System.Drawing.Size(35, 23)
        Me.txtShNenTo.TabIndex = 31
        Me.txtShNenTo.Tag = "ymd"
        Me.txtShNenTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSyakenFromHi
        '
        Me.lblSyakenFromHi.AutoSize = True
        Me.lblSyakenFromHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyakenFromHi.Location = New System.Drawing.Point(562, 267)
        Me.lblSyakenFromHi.Name = "lblSyakenFromHi"
        Me.lblSyakenFromHi.Size = New System.Drawing.Size(24, 16)
        Me.lblSyakenFromHi.TabIndex = 291
        Me.lblSyakenFromHi.Text = "日"
        '
        'txtShHiFrom
        '
        Me.txtShHiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShHiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShHiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShHiFrom.Location = New System.Drawing.Point(523, 264)
        Me.txtShHiFrom.MaxLength = 2
        Me.txtShHiFrom.Name = "txtShHiFrom"
        Me.txtShHiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtShHiFrom.TabIndex = 23
        Me.txtShHiFrom.Tag = "ymd"
        Me.txtShHiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSyakenFromTsuki
        '
        Me.lblSyakenFromTsuki.AutoSize = True
        Me.lblSyakenFromTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyakenFromTsuki.Location = New System.Drawing.Point(497, 267)
        Me.lblSyakenFromTsuki.Name = "lblSyakenFromTsuki"
        Me.lblSyakenFromTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblSyakenFromTsuki.TabIndex = 289
        Me.lblSyakenFromTsuki.Text = "月"
        '
        'txtShTsukiFrom
        '
        Me.txtShTsukiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShTsukiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShTsukiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShTsukiFrom.Location = New System.Drawing.Point(457, 264)
        Me.txtShTsukiFrom.MaxLength = 2
        Me.txtShTsukiFrom.Name = "txtShTsukiFrom"
        Me.txtShTsukiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtShTsukiFrom.TabIndex = 22
        Me.txtShTsukiFrom.Tag = "ymd"
        Me.txtShTsukiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSyakenFromNen
        '
        Me.lblSyakenFromNen.AutoSize = True
        Me.lblSyakenFromNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyakenFromNen.Location = New System.Drawing.Point(430, 267)
        Me.lblSyakenFromNen.Name = "lblSyakenFromNen"
        Me.lblSyakenFromNen.Size = New System.Drawing.Size(24, 16)
        Me.lblSyakenFromNen.TabIndex = 287
        Me.lblSyakenFromNen.Text = "年"
        '
        'cmbShNengoFrom
        '
        Me.cmbShNengoFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbShNengoFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShNengoFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbShNengoFrom.FormattingEnabled = True
        Me.cmbShNengoFrom.Location = New System.Drawing.Point(323, 263)
        Me.cmbShNengoFrom.Name = "cmbShNengoFrom"
        Me.cmbShNengoFrom.Size = New System.Drawing.Size(62, 24)
        Me.cmbShNengoFrom.TabIndex = 20
        Me.cmbShNengoFrom.Tag = "ymd"
        '
        'txtShNenFrom
        '
        Me.txtShNenFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShNenFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShNenFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShNenFrom.Location = New System.Drawing.Point(391, 264)
        Me.txtShNenFrom.MaxLength = 2
        Me.txtShNenFrom.Name = "txtShNenFrom"
        Me.txtShNenFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtShNenFrom.TabIndex = 21
        Me.txtShNenFrom.Tag = "ymd"
        Me.txtShNenFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFromTo3
        '
        Me.lblFromTo3.AutoSize = True
        Me.lblFromTo3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFromTo3.Location = New System.Drawing.Point(583, 267)
        Me.lblFromTo3.Name = "lblFromTo3"
        Me.lblFromTo3.Size = New System.Drawing.Size(24, 16)
        Me.lblFromTo3.TabIndex = 284
        Me.lblFromTo3.Text = "～"
        '
        'lblJibaiToHi
        '
        Me.lblJibaiToHi.AutoSize = True
        Me.lblJibaiToHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibaiToHi.Location = New System.Drawing.Point(852, 419)
        Me.lblJibaiToHi.Name = "lblJibaiToHi"
        Me.lblJibaiToHi.Size = New System.Drawing.Size(24, 16)
        Me.lblJibaiToHi.TabIndex = 313
        Me.lblJibaiToHi.Text = "日"
        '
        'txtJiHiTo
        '
        Me.txtJiHiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiHiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiHiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJiHiTo.Location = New System.Drawing.Point(813, 416)
        Me.txtJiHiTo.MaxLength = 2
        Me.txtJiHiTo.Name = "txtJiHiTo"
        Me.txtJiHiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtJiHiTo.TabIndex = 63
        Me.txtJiHiTo.Tag = "ymd"
        Me.txtJiHiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblJibaiToTsuki
        '
        Me.lblJibaiToTsuki.AutoSize = True
        Me.lblJibaiToTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibaiToTsuki.Location = New System.Drawing.Point(787, 419)
        Me.lblJibaiToTsuki.Name = "lblJibaiToTsuki"
        Me.lblJibaiToTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblJibaiToTsuki.TabIndex = 311
        Me.lblJibaiToTsuki.Text = "月"
        '
        'txtJiTsukiTo
        '
        Me.txtJiTsukiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiTsukiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiTsukiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJiTsukiTo.Location = New System.Drawing.Point(747, 416)
        Me.txtJiTsukiTo.MaxLength = 2
        Me.txtJiTsukiTo.Name = "txtJiTsukiTo"
        Me.txtJiTsukiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtJiTsukiTo.TabIndex = 62
        Me.txtJiTsukiTo.Tag = "ymd"
        Me.txtJiTsukiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblJibaiToNen
        '
        Me.lblJibaiToNen.AutoSize = True
        Me.lblJibaiToNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibaiToNen.Location = New System.Drawing.Point(719, 419)
        Me.lblJibaiToNen.Name = "lblJibaiToNen"
        Me.lblJibaiToNen.Size = New System.Drawing.Size(24, 16)
        Me.lblJibaiToNen.TabIndex = 309
        Me.lblJibaiToNen.Text = "年"
        '
        'cmbJiNengoTo
        '
        Me.cmbJiNengoTo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbJiNengoTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJiNengoTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbJiNengoTo.FormattingEnabled = True
        Me.cmbJiNengoTo.Location = New System.Drawing.Point(613, 415)
        Me.cmbJiNengoTo.Name = "cmbJiNengoTo"
        Me.cmbJiNengoTo.Size = New System.Drawing.Size(62, 24)
        Me.cmbJiNengoTo.TabIndex = 60
        Me.cmbJiNengoTo.Tag = "ymd"
        '
        'txtJiNenTo
        '
        Me.txtJiNenTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiNenTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiNenTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJiNenTo.Location = New System.Drawing.Point(681, 416)
        Me.txtJiNenTo.MaxLength = 2
        Me.txtJiNenTo.Name = "txtJiNenTo"
        Me.txtJiNenTo.Size = New System.Drawing.Size(35, 23)
        Me.txtJiNenTo.TabIndex = 61
        Me.txtJiNenTo.Tag = "ymd"
        Me.txtJiNenTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblJibaiFromHi
        '
        Me.lblJibaiFromHi.AutoSize = True
        Me.lblJibaiFromHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibaiFromHi.Location = New System.Drawing.Point(562, 419)
        Me.lblJibaiFromHi.Name = "lblJibaiFromHi"
        Me.lblJibaiFromHi.Size = New System.Drawing.Size(24, 16)
        Me.lblJibaiFromHi.TabIndex = 306
        Me.lblJibaiFromHi.Text = "日"
        '
        'txtJiHiFrom
        '
        Me.txtJiHiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiHiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiHiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJiHiFrom.Location = New System.Drawing.Point(523, 416)
        Me.txtJiHiFrom.MaxLength = 2
        Me.txtJiHiFrom.Name = "txtJiHiFrom"
        Me.txtJiHiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtJiHiFrom.TabIndex = 53
        Me.txtJiHiFrom.Tag = "ymd"
        Me.txtJiHiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblJibaiFromTsuki
        '
        Me.lblJibaiFromTsuki.AutoSize = True
        Me.lblJibaiFromTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibaiFromTsuki.Location = New System.Drawing.Point(497, 419)
        Me.lblJibaiFromTsuki.Name = "lblJibaiFromTsuki"
        Me.lblJibaiFromTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblJibaiFromTsuki.TabIndex = 304
        Me.lblJibaiFromTsuki.Text = "月"
        '
        'txtJiTsukiFrom
        '
        Me.txtJiTsukiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiTsukiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiTsukiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJiTsukiFrom.Location = New System.Drawing.Point(457, 416)
        Me.txtJiTsukiFrom.MaxLength = 2
        Me.txtJiTsukiFrom.Name = "txtJiTsukiFrom"
        Me.txtJiTsukiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtJiTsukiFrom.TabIndex = 52
        Me.txtJiTsukiFrom.Tag = "ymd"
        Me.txtJiTsukiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblJibaiFromNen
        '
        Me.lblJibaiFromNen.AutoSize = True
        Me.lblJibaiFromNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJibaiFromNen.Location = New System.Drawing.Point(430, 419)
        Me.lblJibaiFromNen.Name = "lblJibaiFromNen"
        Me.lblJibaiFromNen.Size = New System.Drawing.Size(24, 16)
        Me.lblJibaiFromNen.TabIndex = 302
        Me.lblJibaiFromNen.Text = "年"
        '
        'cmbJiNengoFrom
        '
        Me.cmbJiNengoFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbJiNengoFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJiNengoFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbJiNengoFrom.FormattingEnabled = True
        Me.cmbJiNengoFrom.Location = New System.Drawing.Point(323, 415)
        Me.cmbJiNengoFrom.Name = "cmbJiNengoFrom"
        Me.cmbJiNengoFrom.Size = New System.Drawing.Size(62, 24)
        Me.cmbJiNengoFrom.TabIndex = 50
        Me.cmbJiNengoFrom.Tag = "ymd"
        '
        'txtJiNenFrom
        '
        Me.txtJiNenFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtJiNenFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtJiNenFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJiNenFrom.Location = New System.Drawing.Point(391, 416)
        Me.txtJiNenFrom.MaxLength = 2
        Me.txtJiNenFrom.Name = "txtJiNenFrom"
        Me.txtJiNenFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtJiNenFrom.TabIndex = 51
        Me.txtJiNenFrom.Tag = "ymd"
        Me.txtJiNenFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(583, 419)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 299
        Me.Label21.Text = "～"
        '
        'lblNinniToHi
        '
        Me.lblNinniToHi.AutoSize = True
        Me.lblNinniToHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNinniToHi.Location = New System.Drawing.Point(852, 597)
        Me.lblNinniToHi.Name = "lblNinniToHi"
        Me.lblNinniToHi.Size = New System.Drawing.Size(24, 16)
        Me.lblNinniToHi.TabIndex = 328
        Me.lblNinniToHi.Text = "日"
        '
        'txtNiHiTo
        '
        Me.txtNiHiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiHiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiHiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiHiTo.Location = New System.Drawing.Point(813, 594)
        Me.txtNiHiTo.MaxLength = 2
        Me.txtNiHiTo.Name = "txtNiHiTo"
        Me.txtNiHiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtNiHiTo.TabIndex = 113
        Me.txtNiHiTo.Tag = "ymd"
        Me.txtNiHiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNinniToTsuki
        '
        Me.lblNinniToTsuki.AutoSize = True
        Me.lblNinniToTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNinniToTsuki.Location = New System.Drawing.Point(787, 597)
        Me.lblNinniToTsuki.Name = "lblNinniToTsuki"
        Me.lblNinniToTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblNinniToTsuki.TabIndex = 326
        Me.lblNinniToTsuki.Text = "月"
        '
        'txtNiTsukiTo
        '
        Me.txtNiTsukiTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiTsukiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiTsukiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiTsukiTo.Location = New System.Drawing.Point(747, 594)
        Me.txtNiTsukiTo.MaxLength = 2
        Me.txtNiTsukiTo.Name = "txtNiTsukiTo"
        Me.txtNiTsukiTo.Size = New System.Drawing.Size(35, 23)
        Me.txtNiTsukiTo.TabIndex = 112
        Me.txtNiTsukiTo.Tag = "ymd"
        Me.txtNiTsukiTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNinniToNen
        '
        Me.lblNinniToNen.AutoSize = True
        Me.lblNinniToNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNinniToNen.Location = New System.Drawing.Point(719, 597)
        Me.lblNinniToNen.Name = "lblNinniToNen"
        Me.lblNinniToNen.Size = New System.Drawing.Size(24, 16)
        Me.lblNinniToNen.TabIndex = 324
        Me.lblNinniToNen.Text = "年"
        '
        'cmbNiNengoTo
        '
        Me.cmbNiNengoTo.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbNiNengoTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNiNengoTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbNiNengoTo.FormattingEnabled = True
        Me.cmbNiNengoTo.Location = New System.Drawing.Point(613, 593)
        Me.cmbNiNengoTo.Name = "cmbNiNengoTo"
        Me.cmbNiNengoTo.Size = New System.Drawing.Size(62, 24)
        Me.cmbNiNengoTo.TabIndex = 110
        Me.cmbNiNengoTo.Tag = "ymd"
        '
        'txtNiNenTo
        '
        Me.txtNiNenTo.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiNenTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiNenTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiNenTo.Location = New System.Drawing.Point(681, 594)
        Me.txtNiNenTo.MaxLength = 2
        Me.txtNiNenTo.Name = "txtNiNenTo"
        Me.txtNiNenTo.Size = New System.Drawing.Size(35, 23)
        Me.txtNiNenTo.TabIndex = 111
        Me.txtNiNenTo.Tag = "ymd"
        Me.txtNiNenTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNinniFromHi
        '
        Me.lblNinniFromHi.AutoSize = True
        Me.lblNinniFromHi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNinniFromHi.Location = New System.Drawing.Point(562, 597)
        Me.lblNinniFromHi.Name = "lblNinniFromHi"
        Me.lblNinniFromHi.Size = New System.Drawing.Size(24, 16)
        Me.lblNinniFromHi.TabIndex = 321
        Me.lblNinniFromHi.Text = "日"
        '
        'txtNiHiFrom
        '
        Me.txtNiHiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiHiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiHiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiHiFrom.Location = New System.Drawing.Point(523, 594)
        Me.txtNiHiFrom.MaxLength = 2
        Me.txtNiHiFrom.Name = "txtNiHiFrom"
        Me.txtNiHiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtNiHiFrom.TabIndex = 103
        Me.txtNiHiFrom.Tag = "ymd"
        Me.txtNiHiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNinniFromTsuki
        '
        Me.lblNinniFromTsuki.AutoSize = True
        Me.lblNinniFromTsuki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNinniFromTsuki.Location = New System.Drawing.Point(497, 597)
        Me.lblNinniFromTsuki.Name = "lblNinniFromTsuki"
        Me.lblNinniFromTsuki.Size = New System.Drawing.Size(24, 16)
        Me.lblNinniFromTsuki.TabIndex = 319
        Me.lblNinniFromTsuki.Text = "月"
        '
        'txtNiTsukiFrom
        '
        Me.txtNiTsukiFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiTsukiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiTsukiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiTsukiFrom.Location = New System.Drawing.Point(457, 594)
        Me.txtNiTsukiFrom.MaxLength = 2
        Me.txtNiTsukiFrom.Name = "txtNiTsukiFrom"
        Me.txtNiTsukiFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtNiTsukiFrom.TabIndex = 102
        Me.txtNiTsukiFrom.Tag = "ymd"
        Me.txtNiTsukiFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNinniFromNen
        '
        Me.lblNinniFromNen.AutoSize = True
        Me.lblNinniFromNen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNinniFromNen.Location = New System.Drawing.Point(430, 597)
        Me.lblNinniFromNen.Name = "lblNinniFromNen"
        Me.lblNinniFromNen.Size = New System.Drawing.Size(24, 16)
        Me.lblNinniFromNen.TabIndex = 317
        Me.lblNinniFromNen.Text = "年"
        '
        'cmbNiNengoFrom
        '
        Me.cmbNiNengoFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbNiNengoFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNiNengoFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.cmbNiNengoFrom.FormattingEnabled = True
        Me.cmbNiNengoFrom.Location = New System.Drawing.Point(323, 593)
        Me.cmbNiNengoFrom.Name = "cmbNiNengoFrom"
        Me.cmbNiNengoFrom.Size = New System.Drawing.Size(62, 24)
        Me.cmbNiNengoFrom.TabIndex = 100
        Me.cmbNiNengoFrom.Tag = "ymd"
        '
        'txtNiNenFrom
        '
        Me.txtNiNenFrom.BackColor = System.Drawing.Color.GhostWhite
        Me.txtNiNenFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtNiNenFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNiNenFrom.Location = New System.Drawing.Point(391, 594)
        Me.txtNiNenFrom.MaxLength = 2
        Me.txtNiNenFrom.Name = "txtNiNenFrom"
        Me.txtNiNenFrom.Size = New System.Drawing.Size(35, 23)
        Me.txtNiNenFrom.TabIndex = 101
        Me.txtNiNenFrom.Tag = "ymd"
        Me.txtNiNenFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(583, 597)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 16)
        Me.Label28.TabIndex = 314
        Me.Label28.Text = "～"
        '
        'chkTaijin
        '
        Me.chkTaijin.AutoSize = True
        Me.chkTaijin.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkTaijin.Location = New System.Drawing.Point(521, 519)
        Me.chkTaijin.Name = "chkTaijin"
        Me.chkTaijin.Size = New System.Drawing.Size(75, 20)
        Me.chkTaijin.TabIndex = 81
        Me.chkTaijin.Text = "無制限"
        Me.chkTaijin.UseVisualStyleBackColor = True
        '
        'chkTaibutsu
        '
        Me.chkTaibutsu.AutoSize = True
        Me.chkTaibutsu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkTaibutsu.Location = New System.Drawing.Point(521, 544)
        Me.chkTaibutsu.Name = "chkTaibutsu"
        Me.chkTaibutsu.Size = New System.Drawing.Size(75, 20)
        Me.chkTaibutsu.TabIndex = 86
        Me.chkTaibutsu.Text = "無制限"
        Me.chkTaibutsu.UseVisualStyleBackColor = True
        '
        'chkToujousha
        '
        Me.chkToujousha.AutoSize = True
        Me.chkToujousha.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.chkToujousha.Location = New System.Drawing.Point(521, 570)
        Me.chkToujousha.Name = "chkToujousha"
        Me.chkToujousha.Size = New System.Drawing.Size(75, 20)
        Me.chkToujousha.TabIndex = 91
        Me.chkToujousha.Text = "無制限"
        Me.chkToujousha.UseVisualStyleBackColor = True
        '
        'lblMode
        '
        Me.lblMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMode.ForeColor = System.Drawing.Color.Blue
        Me.lblMode.Location = New System.Drawing.Point(2, 5)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(125, 15)
        Me.lblMode.TabIndex = 332
        Me.lblMode.Text = "登録モード"
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(326, 393)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 333
        Me.Label1.Text = "第"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(625, 393)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = "号"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(625, 494)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 335
        Me.Label3.Text = "号"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(326, 494)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 336
        Me.Label4.Text = "第"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(328, 272)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 16)
        Me.Label48.TabIndex = 287
        Me.Label48.Text = "年"
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlInfo.Controls.Add(Me.lblInfo1)
        Me.pnlInfo.Location = New System.Drawing.Point(148, 80)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(847, 30)
        Me.pnlInfo.TabIndex = 337
        '
        'lblInfo1
        '
        Me.lblInfo1.AutoSize = True
        Me.lblInfo1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo1.Location = New System.Drawing.Point(2, 5)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(709, 16)
        Me.lblInfo1.TabIndex = 0
        Me.lblInfo1.Text = "登録モードの場合は、新規で登録します。　修正・削除を行う場合は、一覧から車両番号を呼び出し" & _
            "てください。"
        '
        'txtColor
        '
        Me.txtColor.BackColor = System.Drawing.Color.GhostWhite
        Me.txtColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtColor.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtColor.Location = New System.Drawing.Point(322, 316)
        Me.txtColor.MaxLength = 20
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(335, 23)
        Me.txtColor.TabIndex = 36
        '
        'lblColor
        '
        Me.lblColor.BackColor = System.Drawing.Color.PowderBlue
        Me.lblColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblColor.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblColor.Location = New System.Drawing.Point(132, 316)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(185, 24)
        Me.lblColor.TabIndex = 340
        Me.lblColor.Text = "色"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtShashu
        '
        Me.txtShashu.BackColor = System.Drawing.Color.GhostWhite
        Me.txtShashu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txtShashu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShashu.Location = New System.Drawing.Point(322, 290)
        Me.txtShashu.MaxLength = 30
        Me.txtShashu.Name = "txtShashu"
        Me.txtShashu.Size = New System.Drawing.Size(497, 23)
        Me.txtShashu.TabIndex = 35
        Me.txtShashu.Tag = ""
        '
        'lblShashu
        '
        Me.lblShashu.BackColor = System.Drawing.Color.PowderBlue
        Me.lblShashu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShashu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShashu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShashu.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblShashu.Location = New System.Drawing.Point(132, 290)
        Me.lblShashu.Name = "lblShashu"
        Me.lblShashu.Size = New System.Drawing.Size(185, 24)
        Me.lblShashu.TabIndex = 338
        Me.lblShashu.Text = "車種"
        Me.lblShashu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lblFormName.Text = "車両マスタ登録"
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.LightBlue
        Me.pnlFooter.Controls.Add(Me.lblMsgCode)
        Me.pnlFooter.Controls.Add(Me.lblMsgName)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 655)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 32)
        Me.pnlFooter.TabIndex = 354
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
        Me.Panel1.TabIndex = 355
        '
        'FormMstCarInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1000, 687)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlKeisenHeader)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.txtColor)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.txtShashu)
        Me.Controls.Add(Me.lblShashu)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkToujousha)
        Me.Controls.Add(Me.chkTaibutsu)
        Me.Controls.Add(Me.chkTaijin)
        Me.Controls.Add(Me.lblNinniToHi)
        Me.Controls.Add(Me.txtNiHiTo)
        Me.Controls.Add(Me.lblNinniToTsuki)
        Me.Controls.Add(Me.txtNiTsukiTo)
        Me.Controls.Add(Me.lblNinniToNen)
        Me.Controls.Add(Me.cmbNiNengoTo)
        Me.Controls.Add(Me.txtNiNenTo)
        Me.Controls.Add(Me.lblNinniFromHi)
        Me.Controls.Add(Me.txtNiHiFrom)
        Me.Controls.Add(Me.lblNinniFromTsuki)
        Me.Controls.Add(Me.txtNiTsukiFrom)
        Me.Controls.Add(Me.lblNinniFromNen)
        Me.Controls.Add(Me.cmbNiNengoFrom)
        Me.Controls.Add(Me.txtNiNenFrom)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.lblJibaiToHi)
        Me.Controls.Add(Me.txtJiHiTo)
        Me.Controls.Add(Me.lblJibaiToTsuki)
        Me.Controls.Add(Me.txtJiTsukiTo)
        Me.Controls.Add(Me.lblJibaiToNen)
        Me.Controls.Add(Me.cmbJiNengoTo)
        Me.Controls.Add(Me.txtJiNenTo)
        Me.Controls.Add(Me.lblJibaiFromHi)
        Me.Controls.Add(Me.txtJiHiFrom)
        Me.Controls.Add(Me.lblJibaiFromTsuki)
        Me.Controls.Add(Me.txtJiTsukiFrom)
        Me.Controls.Add(Me.lblJibaiFromNen)
        Me.Controls.Add(Me.cmbJiNengoFrom)
        Me.Controls.Add(Me.txtJiNenFrom)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblSyakenToHi)
        Me.Controls.Add(Me.txtShHiTo)
        Me.Controls.Add(Me.lblSyakenToTsuki)
        Me.Controls.Add(Me.txtShTsukiTo)
        Me.Controls.Add(Me.lblSyakenToNen)
        Me.Controls.Add(Me.cmbShNengoTo)
        Me.Controls.Add(Me.txtShNenTo)
        Me.Controls.Add(Me.lblSyakenFromHi)
        Me.Controls.Add(Me.txtShHiFrom)
        Me.Controls.Add(Me.lblSyakenFromTsuki)
        Me.Controls.Add(Me.txtShTsukiFrom)
        Me.Controls.Add(Me.lblSyakenFromNen)
        Me.Controls.Add(Me.cmbShNengoFrom)
        Me.Controls.Add(Me.txtShNenFrom)
        Me.Controls.Add(Me.lblFromTo3)
        Me.Controls.Add(Me.lblKingak3)
        Me.Controls.Add(Me.lblKingak2)
        Me.Controls.Add(Me.lblKingak1)
        Me.Controls.Add(Me.txtCarNo)
        Me.Controls.Add(Me.lblCarNo)
        Me.Controls.Add(Me.lblNiKikan)
        Me.Controls.Add(Me.txtNiTojosha)
        Me.Controls.Add(Me.lblNiTojosha)
        Me.Controls.Add(Me.txtNiTaibutsu)
        Me.Controls.Add(Me.lblNiTaibutsu)
        Me.Controls.Add(Me.txtNiTaijin)
        Me.Controls.Add(Me.lblNiTaijin)
        Me.Controls.Add(Me.txtNiShokenNo)
        Me.Controls.Add(Me.lblNiShokenNo)
        Me.Controls.Add(Me.txtNiCompName)
        Me.Controls.Add(Me.lblNiCompName)
        Me.Controls.Add(Me.lblJiKikan)
        Me.Controls.Add(Me.txtJiShokenNo)
        Me.Controls.Add(Me.lblJiShokenNo)
        Me.Controls.Add(Me.txtJiCompName)
        Me.Controls.Add(Me.lblJiCompName)
        Me.Controls.Add(Me.lblShakenKikan)
        Me.Controls.Add(Me.txtKatashiki)
        Me.Controls.Add(Me.lblKatashiki)
        Me.Controls.Add(Me.txtUntenKanriName)
        Me.Controls.Add(Me.lblUntenKAnriName)
        Me.Controls.Add(Me.txtShoyushaName)
        Me.Controls.Add(Me.lblShoyushaName)
        Me.Controls.Add(Me.toolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormMstCarInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "車両マスタ登録"
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
