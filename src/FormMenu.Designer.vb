<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenu
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMenu))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.btnCompInfo = New System.Windows.Forms.Button()
        Me.btnCompMst = New System.Windows.Forms.Button()
        Me.btnOperatorMst = New System.Windows.Forms.Button()
        Me.btnCarMst = New System.Windows.Forms.Button()
        Me.btnCarOut = New System.Windows.Forms.Button()
        Me.btnOpeOut = New System.Windows.Forms.Button()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.lblInfo4 = New System.Windows.Forms.Label()
        Me.lblInfo3 = New System.Windows.Forms.Label()
        Me.lblInfo6 = New System.Windows.Forms.Label()
        Me.lblInfo5 = New System.Windows.Forms.Label()
        Me.drvInfo = New System.Windows.Forms.DataGridView()
        Me.rowInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rowName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rowYmd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rowBikou = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kbn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblInfo7 = New System.Windows.Forms.Label()
        Me.btnMotoukeMst = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblFormName = New System.Windows.Forms.Label()
        Me.lblShiyouKikan = New System.Windows.Forms.Label()
        Me.pnlKeisenHeader = New System.Windows.Forms.Panel()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.lblMsgCode = New System.Windows.Forms.Label()
        Me.lblMsgName = New System.Windows.Forms.Label()
        Me.lblInfo0 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.toolStrip.SuspendLayout()
        CType(Me.drvInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolStrip
        '
        Me.toolStrip.AutoSize = False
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
        Me.tspFunc1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tspFunc1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc1.Name = "tspFunc1"
        Me.tspFunc1.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc1.Text = " 終了 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F1)"
        Me.tspFunc1.ToolTipText = " 終了 (F1)"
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
        Me.tspFunc5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc5.Image = CType(resources.GetObject("tspFunc5.Image"), System.Drawing.Image)
        Me.tspFunc5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tspFunc5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc5.Name = "tspFunc5"
        Me.tspFunc5.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc5.Text = " CSV " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.tspFunc5.ToolTipText = " CSV (F5)"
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
        Me.tspFunc8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tspFunc8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc8.Name = "tspFunc8"
        Me.tspFunc8.Size = New System.Drawing.Size(76, 36)
        Me.tspFunc8.Text = " 警告 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.tspFunc8.ToolTipText = " 警告 (F8)"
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
        Me.tspFunc12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tspFunc12.Enabled = False
        Me.tspFunc12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.tspFunc12.Image = CType(resources.GetObject("tspFunc12.Image"), System.Drawing.Image)
        Me.tspFunc12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspFunc12.Name = "tspFunc12"
        Me.tspFunc12.Size = New System.Drawing.Size(76, 36)
        '
        'btnCompInfo
        '
        Me.btnCompInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCompInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompInfo.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCompInfo.Location = New System.Drawing.Point(22, 36)
        Me.btnCompInfo.Name = "btnCompInfo"
        Me.btnCompInfo.Size = New System.Drawing.Size(200, 50)
        Me.btnCompInfo.TabIndex = 20
        Me.btnCompInfo.Text = "会社情報マスタ登録"
        Me.btnCompInfo.UseVisualStyleBackColor = False
        '
        'btnCompMst
        '
        Me.btnCompMst.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCompMst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompMst.Enabled = False
        Me.btnCompMst.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCompMst.Location = New System.Drawing.Point(22, 100)
        Me.btnCompMst.Name = "btnCompMst"
        Me.btnCompMst.Size = New System.Drawing.Size(200, 50)
        Me.btnCompMst.TabIndex = 21
        Me.btnCompMst.Text = "二次会社マスタ登録"
        Me.btnCompMst.UseVisualStyleBackColor = False
        '
        'btnOperatorMst
        '
        Me.btnOperatorMst.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOperatorMst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOperatorMst.Enabled = False
        Me.btnOperatorMst.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOperatorMst.Location = New System.Drawing.Point(482, 36)
        Me.btnOperatorMst.Name = "btnOperatorMst"
        Me.btnOperatorMst.Size = New System.Drawing.Size(200, 50)
        Me.btnOperatorMst.TabIndex = 22
        Me.btnOperatorMst.Text = "作業員マスタ登録"
        Me.btnOperatorMst.UseVisualStyleBackColor = False
        '
        'btnCarMst
        '
        Me.btnCarMst.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCarMst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCarMst.Enabled = False
        Me.btnCarMst.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCarMst.Location = New System.Drawing.Point(482, 100)
        Me.btnCarMst.Name = "btnCarMst"
        Me.btnCarMst.Size = New System.Drawing.Size(200, 50)
        Me.btnCarMst.TabIndex = 23
        Me.btnCarMst.Text = "車両マスタ登録"
        Me.btnCarMst.UseVisualStyleBackColor = False
        '
        'btnCarOut
        '
        Me.btnCarOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCarOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCarOut.Enabled = False
        Me.btnCarOut.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCarOut.Location = New System.Drawing.Point(482, 35)
        Me.btnCarOut.Name = "btnCarOut"
        Me.btnCarOut.Size = New System.Drawing.Size(200, 50)
        Me.btnCarOut.TabIndex = 11
        Me.btnCarOut.Text = "工事用車両届出力"
        Me.btnCarOut.UseVisualStyleBackColor = False
        '
        'btnOpeOut
        '
        Me.btnOpeOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOpeOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpeOut.Enabled = False
        Me.btnOpeOut.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOpeOut.Location = New System.Drawing.Point(22, 35)
        Me.btnOpeOut.Name = "btnOpeOut"
        Me.btnOpeOut.Size = New System.Drawing.Size(200, 50)
        Me.btnOpeOut.TabIndex = 10
        Me.btnOpeOut.Text = "作業員名簿出力"
        Me.btnOpeOut.UseVisualStyleBackColor = False
        '
        'lblInfo1
        '
        Me.lblInfo1.AutoSize = True
        Me.lblInfo1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo1.Location = New System.Drawing.Point(228, 55)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(147, 13)
        Me.lblInfo1.TabIndex = 0
        Me.lblInfo1.Text = "作業員名簿を出力します。"
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo2.Location = New System.Drawing.Point(688, 55)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(160, 13)
        Me.lblInfo2.TabIndex = 0
        Me.lblInfo2.Text = "工事用車輌届を出力します。"
        '
        'lblInfo4
        '
        Me.lblInfo4.AutoSize = True
        Me.lblInfo4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo4.Location = New System.Drawing.Point(229, 119)
        Me.lblInfo4.Name = "lblInfo4"
        Me.lblInfo4.Size = New System.Drawing.Size(163, 13)
        Me.lblInfo4.TabIndex = 0
        Me.lblInfo4.Text = "二次会社マスタを登録します。"
        '
        'lblInfo3
        '
        Me.lblInfo3.AutoSize = True
        Me.lblInfo3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo3.Location = New System.Drawing.Point(229, 55)
        Me.lblInfo3.Name = "lblInfo3"
        Me.lblInfo3.Size = New System.Drawing.Size(163, 13)
        Me.lblInfo3.TabIndex = 0
        Me.lblInfo3.Text = "会社情報マスタを登録します。"
        '
        'lblInfo6
        '
        Me.lblInfo6.AutoSize = True
        Me.lblInfo6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo6.Location = New System.Drawing.Point(689, 119)
        Me.lblInfo6.Name = "lblInfo6"
        Me.lblInfo6.Size = New System.Drawing.Size(137, 13)
        Me.lblInfo6.TabIndex = 0
        Me.lblInfo6.Text = "車両マスタを登録します。"
        '
        'lblInfo5
        '
        Me.lblInfo5.AutoSize = True
        Me.lblInfo5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo5.Location = New System.Drawing.Point(689, 55)
        Me.lblInfo5.Name = "lblInfo5"
        Me.lblInfo5.Size = New System.Drawing.Size(150, 13)
        Me.lblInfo5.TabIndex = 0
        Me.lblInfo5.Text = "作業員マスタを登録します。"
        '
        'drvInfo
        '
        Me.drvInfo.AllowUserToAddRows = False
        Me.drvInfo.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.drvInfo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.drvInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.drvInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.rowInfo, Me.rowName, Me.rowYmd, Me.rowBikou, Me.code, Me.kbn})
        Me.drvInfo.Location = New System.Drawing.Point(41, 400)
        Me.drvInfo.Name = "drvInfo"
        Me.drvInfo.ReadOnly = True
        Me.drvInfo.RowHeadersVisible = False
        Me.drvInfo.RowTemplate.Height = 21
        Me.drvInfo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.drvInfo.Size = New System.Drawing.Size(920, 263)
        Me.drvInfo.TabIndex = 98
        '
        'rowInfo
        '
        Me.rowInfo.HeaderText = "事由"
        Me.rowInfo.Name = "rowInfo"
        Me.rowInfo.ReadOnly = True
        Me.rowInfo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rowInfo.Width = 360
        '
        'rowName
        '
        Me.rowName.HeaderText = "名前"
        Me.rowName.Name = "rowName"
        Me.rowName.ReadOnly = True
        Me.rowName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rowName.Width = 150
        '
        'rowYmd
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rowYmd.DefaultCellStyle = DataGridViewCellStyle2
        Me.rowYmd.HeaderText = "期限"
        Me.rowYmd.Name = "rowYmd"
        Me.rowYmd.ReadOnly = True
        Me.rowYmd.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rowYmd.Width = 150
        '
        'rowBikou
        '
        Me.rowBikou.HeaderText = "備考"
        Me.rowBikou.Name = "rowBikou"
        Me.rowBikou.ReadOnly = True
        Me.rowBikou.Width = 239
        '
        'code
        '
        Me.code.HeaderText = "コード"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        Me.code.Visible = False
        '
        'kbn
        '
        Me.kbn.HeaderText = "区分"
        Me.kbn.Name = "kbn"
        Me.kbn.ReadOnly = True
        Me.kbn.Visible = False
        '
        'lblInfo7
        '
        Me.lblInfo7.AutoSize = True
        Me.lblInfo7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblInfo7.Location = New System.Drawing.Point(735, 489)
        Me.lblInfo7.Name = "lblInfo7"
        Me.lblInfo7.Size = New System.Drawing.Size(148, 12)
        Me.lblInfo7.TabIndex = 99
        Me.lblInfo7.Text = "元請会社マスタを登録します。"
        Me.lblInfo7.Visible = False
        '
        'btnMotoukeMst
        '
        Me.btnMotoukeMst.Enabled = False
        Me.btnMotoukeMst.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMotoukeMst.Location = New System.Drawing.Point(725, 432)
        Me.btnMotoukeMst.Name = "btnMotoukeMst"
        Me.btnMotoukeMst.Size = New System.Drawing.Size(170, 45)
        Me.btnMotoukeMst.TabIndex = 100
        Me.btnMotoukeMst.Text = "元請会社マスタ登録"
        Me.btnMotoukeMst.UseVisualStyleBackColor = True
        Me.btnMotoukeMst.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.CadetBlue
        Me.Panel1.Controls.Add(Me.lblTime)
        Me.Panel1.Controls.Add(Me.lblDate)
        Me.Panel1.Controls.Add(Me.lblFormName)
        Me.Panel1.Controls.Add(Me.lblShiyouKikan)
        Me.Panel1.Location = New System.Drawing.Point(0, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1001, 35)
        Me.Panel1.TabIndex = 101
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblTime.ForeColor = System.Drawing.Color.MintCream
        Me.lblTime.Location = New System.Drawing.Point(951, 10)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(45, 23)
        Me.lblTime.TabIndex = 15
        Me.lblTime.Text = "12:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblDate.ForeColor = System.Drawing.Color.MintCream
        Me.lblDate.Location = New System.Drawing.Point(871, 10)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(80, 23)
        Me.lblDate.TabIndex = 14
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
        Me.lblFormName.TabIndex = 13
        Me.lblFormName.Text = "メインメニュー"
        '
        'lblShiyouKikan
        '
        Me.lblShiyouKikan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblShiyouKikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblShiyouKikan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblShiyouKikan.Location = New System.Drawing.Point(517, 10)
        Me.lblShiyouKikan.Name = "lblShiyouKikan"
        Me.lblShiyouKikan.Size = New System.Drawing.Size(298, 23)
        Me.lblShiyouKikan.TabIndex = 12
        Me.lblShiyouKikan.Text = "ご利用期限：平成28年11月19日まで"
        Me.lblShiyouKikan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKeisenHeader
        '
        Me.pnlKeisenHeader.BackColor = System.Drawing.Color.Black
        Me.pnlKeisenHeader.Location = New System.Drawing.Point(0, 74)
        Me.pnlKeisenHeader.Name = "pnlKeisenHeader"
        Me.pnlKeisenHeader.Size = New System.Drawing.Size(1001, 1)
        Me.pnlKeisenHeader.TabIndex = 103
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.LightBlue
        Me.pnlFooter.Controls.Add(Me.lblMsgCode)
        Me.pnlFooter.Controls.Add(Me.lblMsgName)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 655)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 32)
        Me.pnlFooter.TabIndex = 351
        Me.pnlFooter.Visible = False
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
        Me.lblMsgCode.Visible = False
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
        Me.lblMsgName.Visible = False
        '
        'lblInfo0
        '
        Me.lblInfo0.Font = New System.Drawing.Font("Meiryo UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo0.ForeColor = System.Drawing.Color.Red
        Me.lblInfo0.Location = New System.Drawing.Point(227, 39)
        Me.lblInfo0.Name = "lblInfo0"
        Me.lblInfo0.Size = New System.Drawing.Size(247, 60)
        Me.lblInfo0.TabIndex = 352
        Me.lblInfo0.Text = "←まずは会社情報マスタの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 登録から行ってください。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCarOut)
        Me.GroupBox1.Controls.Add(Me.btnOpeOut)
        Me.GroupBox1.Controls.Add(Me.lblInfo2)
        Me.GroupBox1.Controls.Add(Me.lblInfo1)
        Me.GroupBox1.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(41, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(920, 106)
        Me.GroupBox1.TabIndex = 353
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "帳票出力"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCompInfo)
        Me.GroupBox2.Controls.Add(Me.lblInfo3)
        Me.GroupBox2.Controls.Add(Me.lblInfo0)
        Me.GroupBox2.Controls.Add(Me.btnCompMst)
        Me.GroupBox2.Controls.Add(Me.btnOperatorMst)
        Me.GroupBox2.Controls.Add(Me.btnCarMst)
        Me.GroupBox2.Controls.Add(Me.lblInfo4)
        Me.GroupBox2.Controls.Add(Me.lblInfo5)
        Me.GroupBox2.Controls.Add(Me.lblInfo6)
        Me.GroupBox2.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(41, 206)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(920, 174)
        Me.GroupBox2.TabIndex = 354
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "マスタ登録"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(908, 81)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(69, 12)
        Me.LinkLabel1.TabIndex = 355
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "お問い合わせ"
        '
        'FormMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1000, 687)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblInfo7)
        Me.Controls.Add(Me.btnMotoukeMst)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.drvInfo)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlKeisenHeader)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.toolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メインメニュー"
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        CType(Me.drvInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents toolStrip As System.Windows.Forms.ToolStrip
    Protected WithEvents tspFunc2 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc3 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc5 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc6 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc10 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator4 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator5 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator6 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator7 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator8 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator9 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator10 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspSeparator11 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents tspFunc1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCompInfo As System.Windows.Forms.Button
    Friend WithEvents btnCompMst As System.Windows.Forms.Button
    Friend WithEvents btnOperatorMst As System.Windows.Forms.Button
    Friend WithEvents btnCarMst As System.Windows.Forms.Button
    Friend WithEvents btnCarOut As System.Windows.Forms.Button
    Friend WithEvents btnOpeOut As System.Windows.Forms.Button
    Protected WithEvents tspFunc4 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc7 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc8 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc9 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc11 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents lblInfo6 As System.Windows.Forms.Label
    Friend WithEvents lblInfo5 As System.Windows.Forms.Label
    Friend WithEvents drvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents lblInfo7 As System.Windows.Forms.Label
    Friend WithEvents btnMotoukeMst As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents lblShiyouKikan As System.Windows.Forms.Label
    Friend WithEvents pnlKeisenHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblMsgCode As System.Windows.Forms.Label
    Friend WithEvents lblMsgName As System.Windows.Forms.Label
    Friend WithEvents lblInfo0 As System.Windows.Forms.Label
    Friend WithEvents rowInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rowName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rowYmd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rowBikou As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kbn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
