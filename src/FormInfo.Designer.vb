<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInfo))
        Me.lblMes1 = New System.Windows.Forms.Label()
        Me.lblMes4 = New System.Windows.Forms.Label()
        Me.lblMes2 = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblMes5 = New System.Windows.Forms.Label()
        Me.lblMes3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblMes1
        '
        Me.lblMes1.AutoSize = True
        Me.lblMes1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMes1.Location = New System.Drawing.Point(63, 30)
        Me.lblMes1.Name = "lblMes1"
        Me.lblMes1.Size = New System.Drawing.Size(280, 16)
        Me.lblMes1.TabIndex = 3
        Me.lblMes1.Text = "ライセンスコードが確認できました。"
        '
        'lblMes4
        '
        Me.lblMes4.AutoSize = True
        Me.lblMes4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMes4.Location = New System.Drawing.Point(49, 130)
        Me.lblMes4.Name = "lblMes4"
        Me.lblMes4.Size = New System.Drawing.Size(88, 16)
        Me.lblMes4.TabIndex = 4
        Me.lblMes4.Text = "今後とも、"
        '
        'lblMes2
        '
        Me.lblMes2.AutoSize = True
        Me.lblMes2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMes2.Location = New System.Drawing.Point(49, 70)
        Me.lblMes2.Name = "lblMes2"
        Me.lblMes2.Size = New System.Drawing.Size(152, 16)
        Me.lblMes2.TabIndex = 8
        Me.lblMes2.Text = "をご購入いただき、"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Gold
        Me.btnNext.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNext.Location = New System.Drawing.Point(130, 189)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(150, 40)
        Me.btnNext.TabIndex = 12
        Me.btnNext.Text = "メニュー画面へ"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'lblMes5
        '
        Me.lblMes5.AutoSize = True
        Me.lblMes5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMes5.Location = New System.Drawing.Point(49, 150)
        Me.lblMes5.Name = "lblMes5"
        Me.lblMes5.Size = New System.Drawing.Size(344, 16)
        Me.lblMes5.TabIndex = 13
        Me.lblMes5.Text = "サンプル商会をよろしくお願いいたします。"
        '
        'lblMes3
        '
        Me.lblMes3.AutoSize = True
        Me.lblMes3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMes3.Location = New System.Drawing.Point(49, 90)
        Me.lblMes3.Name = "lblMes3"
        Me.lblMes3.Size = New System.Drawing.Size(216, 16)
        Me.lblMes3.TabIndex = 14
        Me.lblMes3.Text = "誠にありがとうございます。"
        '
        'FormInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleGreen
        Me.ClientSize = New System.Drawing.Size(407, 244)
        Me.Controls.Add(Me.lblMes3)
        Me.Controls.Add(Me.lblMes5)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.lblMes2)
        Me.Controls.Add(Me.lblMes4)
        Me.Controls.Add(Me.lblMes1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ライセンスコード確認OK！"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMes1 As System.Windows.Forms.Label
    Friend WithEvents lblMes4 As System.Windows.Forms.Label
    Friend WithEvents lblMes2 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblMes5 As System.Windows.Forms.Label
    Friend WithEvents lblMes3 As System.Windows.Forms.Label

End Class
