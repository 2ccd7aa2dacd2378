Imports log4net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormCsv
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to these controls as soon as
    ''' InitializeComponent assigns them. The radio buttons in GroupBox2 pick the data set, and
    ''' those in GroupBox1 pick output or one of the two import modes.
    ''' </summary>
    Friend WithEvents lblMes As System.Windows.Forms.Label
    Friend WithEvents lblErrMes As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtDelIns As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOutput As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtNijicorp As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCar As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOperator As System.Windows.Forms.RadioButton
    Friend WithEvents btnFile As System.Windows.Forms.Button

#Region "定数"

    '対象ファイル名
    Private Const L_OPE_CSV As String = "\作業員データ.csv"
    ''' <summary>
    ''' Each name starts with a backslash because it is appended straight to GetDirectoryName
    ''' output, which has no trailing separator.
    ''' </summary>
    Private Const L_CAR_CSV As String = "\車両データ.csv"
    ''' <summary>
    ''' Chosen when rbtNijicorp is checked. Like the other two names, it replaces only the file part
    ''' of the path typed in txtFileName.
    ''' </summary>
    Private Const L_COP_CSV As String = "\二次会社データ.csv"

    'エラー出力ファイル名
    Private Const L_ERR_TXT As String = "\取込エラー.txt"

#End Region

#Region "変数"

    '**************************************************
    ' パラメータ
    '**************************************************
    'ログ出力用
    Private L_log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    '選択した処理
    Private l_SelProc As Integer = 0

    'ファイルパス
    Private l_FilePath As String = ""

    'エラーフラグ
    Private l_CsvErr As String = ""

    '実行フラグ
    Private l_RunFlg As Boolean = False

#End Region

#Region " Windows フォーム デザイナで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so the designer components are
        ' left alone and only the base class runs.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCsv))
        Me.lblMes = New System.Windows.Forms.Label
        Me.lblErrMes = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtDelIns = New System.Windows.Forms.RadioButton
        Me.rbtUpdate = New System.Windows.Forms.RadioButton
        Me.rbtOutput = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtNijicorp = New System.Windows.Forms.RadioButton
        Me.rbtCar = New System.Windows.Forms.RadioButton
        Me.rbtOperator = New System.Windows.Forms.RadioButton
        Me.btnFile = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMes
        '
        Me.lblMes.AutoSize = True
        Me.lblMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMes.Location = New System.Drawing.Point(30, 30)
        Me.lblMes.Name = "lblMes"
        Me.lblMes.Size = New System.Drawing.Size(472, 16)
        Me.lblMes.TabIndex = 31
        Me.lblMes.Text = "対象データと対象処理、およびファイル名を指定してください。"
        '
        'lblErrMes
        '
        Me.lblErrMes.AutoSize = True
        Me.lblErrMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblErrMes.ForeColor = System.Drawing.Color.Red
        Me.lblErrMes.Location = New System.Drawing.Point(58, 248)
        Me.lblErrMes.Name = "lblErrMes"
        Me.lblErrMes.Size = New System.Drawing.Size(136, 16)
        Me.lblErrMes.TabIndex = 32
        Me.lblErrMes.Text = "エラーメッセージ"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnNext.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNext.Location = New System.Drawing.Point(355, 279)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(110, 38)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "出　力"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(162, 279)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 38)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "閉じる"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'txtFileName
        '
        Me.txtFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFileName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtFileName.Location = New System.Drawing.Point(53, 211)
        Me.txtFileName.MaxLength = 200
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(425, 23)
        Me.txtFileName.TabIndex = 1
        Me.txtFileName.Tag = ""
        Me.txtFileName.Text = "作業員データ.csv"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtDelIns)
        Me.GroupBox1.Controls.Add(Me.rbtUpdate)
        Me.GroupBox1.Controls.Add(Me.rbtOutput)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(314, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 120)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "対象処理"
        '
        'rbtDelIns
        '
        Me.rbtDelIns.AutoSize = True
        Me.rbtDelIns.Location = New System.Drawing.Point(25, 80)
        Me.rbtDelIns.Name = "rbtDelIns"
        Me.rbtDelIns.Size = New System.Drawing.Size(194, 20)
        Me.rbtDelIns.TabIndex = 23
        Me.rbtDelIns.Text = "CSV取込（総入れ替え）"
        Me.rbtDelIns.UseVisualStyleBackColor = True
        '
        'rbtUpdate
        '
        Me.rbtUpdate.AutoSize = True
        Me.rbtUpdate.Location = New System.Drawing.Point(25, 55)
        Me.rbtUpdate.Name = "rbtUpdate"
        Me.rbtUpdate.Size = New System.Drawing.Size(194, 20)
        Me.rbtUpdate.TabIndex = 22
        Me.rbtUpdate.Text = "CSV取込（上書き更新）"
        Me.rbtUpdate.UseVisualStyleBackColor = True
        '
        'rbtOutput
        '
        Me.rbtOutput.AutoSize = True
        Me.rbtOutput.Checked = True
        Me.rbtOutput.Location = New System.Drawing.Point(25, 30)
        Me.rbtOutput.Name = "rbtOutput"
        Me.rbtOutput.Size = New System.Drawing.Size(82, 20)
        Me.rbtOutput.TabIndex = 21
        Me.rbtOutput.TabStop = True
        Me.rbtOutput.Text = "CSV出力"
        Me.rbtOutput.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtNijicorp)
        Me.GroupBox2.Controls.Add(Me.rbtCar)
        Me.GroupBox2.Controls.Add(Me.rbtOperator)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(50, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 120)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "対象データ"
        '
        'rbtNijicorp
        '
        Me.rbtNijicorp.AutoSize = True
        Me.rbtNijicorp.Location = New System.Drawing.Point(25, 30)
        Me.rbtNijicorp.Name = "rbtNijicorp"
        Me.rbtNijicorp.Size = New System.Drawing.Size(138, 20)
        Me.rbtNijicorp.TabIndex = 13
        Me.rbtNijicorp.Text = "二次会社データ"
        Me.rbtNijicorp.UseVisualStyleBackColor = True
        '
        'rbtCar
        '
        Me.rbtCar.AutoSize = True
        Me.rbtCar.Location = New System.Drawing.Point(25, 80)
        Me.rbtCar.Name = "rbtCar"
        Me.rbtCar.Size = New System.Drawing.Size(106, 20)
        Me.rbtCar.TabIndex = 12
        Me.rbtCar.Text = "車両データ"
        Me.rbtCar.UseVisualStyleBackColor = True
        '
        'rbtOperator
        '
        Me.rbtOperator.AutoSize = True
        Me.rbtOperator.Checked = True
        Me.rbtOperator.Location = New System.Drawing.Point(25, 55)
        Me.rbtOperator.Name = "rbtOperator"
        Me.rbtOperator.Size = New System.Drawing.Size(122, 20)
        Me.rbtOperator.TabIndex = 11
        Me.rbtOperator.TabStop = True
        Me.rbtOperator.Text = "作業員データ"
        Me.rbtOperator.UseVisualStyleBackColor = True
        '
        'btnFile
        '
        Me.btnFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFile.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFile.Location = New System.Drawing.Point(484, 209)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Size = New System.Drawing.Size(100, 26)
        Me.btnFile.TabIndex = 2
        Me.btnFile.Text = "ファイル指定"
        Me.btnFile.UseVisualStyleBackColor = False
        '
        'FormCsv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(639, 347)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnFile)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblErrMes)
        Me.Controls.Add(Me.lblMes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormCsv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CSVデータ連携"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' WinForms reads CreateParams each time the window handle is created, so the extra class style
    ''' also holds if the handle is recreated.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Adds the Win32 CS_NOCLOSE class style (0x200), which disables the title-bar close
            ' button, so closing goes through btnCancel and its Yes/No confirmation.
            cp.ClassStyle = cp.ClassStyle Or 512
            Return cp
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        Try
            InitializeComponent()
        Catch ex As Exception
            ' Only the message text is logged. Throw rethrows the same exception with its original
            ' stack, so the caller never receives a half-built form.
            L_log.Error(ex.Message)
            Throw
        End Try

    End Sub
#End Region

#Region "フォームロード"

    ''' <summary>
    ''' Load fires once, before the form is first shown, and all start-up work is kept in iniForm.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles MyBase.Load

        '初期処理
        iniForm()

    End Sub

    ''' <summary>
    ''' Only writes the start entry to the log. The controls keep the values InitializeComponent
    ''' gave them.
    ''' </summary>
    Private Sub iniForm()

        '開始のログ出力
        L_log.Info("start CSVデータ連携画面")

    End Sub

#End Region 'フォームロード

#Region "キー操作"

    Protected Sub InheritsForm_KeyDown( _
       ByVal sender As System.Object, _
       ByVal e As System.Windows.Forms.KeyEventArgs) _
       Handles MyBase.KeyDown

        Try

            ' KeyPreview is True, so the form sees these keys before the focused control. Enter
            ' behaves like Tab, and Shift reverses the direction.
            Select Case (e.KeyCode)

                Case Keys.Enter
                    If e.Shift = False Then
                        ' The arguments are forward, tab stops only, nested controls and wrap
                        ' around.
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        ' Shift+Enter walks the tab order backwards, mirroring Shift+Tab below.
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If

                ' Tab gets the same handling as Enter, so both keys move focus through identical
                ' SelectNextControl calls.
                Case Keys.Tab
                    If e.Shift = False Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If

            End Select

        Catch ex As Exception

            ' A failure while moving focus is shown to the user, and only its message is logged.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally

            ' The cursor is reset even when focus movement fails.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' It has no Handles clause, so it runs only for controls whose KeyPress event is attached to
    ''' it with AddHandler. The input control itself is delegated to SagMeiboFunc.textControl.
    ''' </summary>
    Private Sub control_Text(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Try

            ' If sender is not a Control the cast throws, and the Catch below reports and logs it
            ' instead of letting it escape the key event.
            Dim ctl As Control = CType(sender, Control)

            '入力制御
            SagMeiboFunc.textControl(ctl, e)

        Catch ex As Exception

            ' Reported the same way as in the KeyDown handler: a message box for the user and the
            ' message text in the log.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

#End Region 'キー操作'

#Region "共通イベント"

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Holds the DialogResult as its underlying Integer value, which is then compared with
        ' DialogResult.Yes.
        Dim middle_ret As Integer

        middle_ret = MessageBox.Show("CSVデータ連携画面を閉じます。" + vbCrLf + "よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Any answer other than Yes leaves the form open.
        If middle_ret = Windows.Forms.DialogResult.Yes Then
            '画面を閉じる
            Me.Close()
        Else
            ' Nothing follows the If, so this Exit Sub has the same effect as falling through.
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all six buttons. CheckedChanged fires for the button being unchecked and
    ''' for the one being checked, so this runs twice per click. It only derives state from the
    ''' current selection, so the second run gives the same result.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles rbtDelIns.CheckedChanged, rbtUpdate.CheckedChanged, rbtOutput.CheckedChanged, _
               rbtOperator.CheckedChanged, rbtCar.CheckedChanged, rbtNijicorp.CheckedChanged


        '***************************************************************************
        'ファイル名変更
        '***************************************************************************
        If Trim(txtFileName.Text) <> "" Then
            ' A bare file name such as the default "作業員データ.csv" has an empty directory part, which
            ' Directory.Exists rejects, so the name is only swapped once the text holds an
            ' existing folder.
            If Trim(txtFileName.Text).IndexOfAny(System.IO.Path.GetInvalidPathChars()) < 0 AndAlso _
               System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(Trim(txtFileName.Text))) Then

                ' Takes the first checked case. Each group box allows only one checked button, so
                ' exactly one case matches per group.
                Select Case True
                    Case rbtOperator.Checked
                        ' Example: with txtFileName holding C:\data\車両データ.csv, GetDirectoryName
                        ' gives C:\data and the text becomes C:\data\作業員データ.csv.
                        txtFileName.Text = System.IO.Path.GetDirectoryName(txtFileName.Text) & L_OPE_CSV
                    Case rbtCar.Checked
                        ' Only the file name changes, and the folder the user typed is kept as it
                        ' was.
                        txtFileName.Text = System.IO.Path.GetDirectoryName(txtFileName.Text) & L_CAR_CSV
                    Case rbtNijicorp.Checked
                        txtFileName.Text = System.IO.Path.GetDirectoryName(txtFileName.Text) & L_COP_CSV
                End Select

            End If
        End If

        '***************************************************************************
        '処理名の変更
        '***************************************************************************
        Select Case True
            ' The guidance goes into the red lblErrMes label, not lblMes.
            Case rbtOutput.Checked
                ' InitializeComponent sets rbtOutput.Checked after lblErrMes and txtFileName
                ' exist, so this handler already runs during construction. lblErrMes therefore
                ' starts with this output guidance rather than its designer text, and the rename
                ' step is skipped because the default name has no folder.
                lblErrMes.Text = "指定された場所にCSVファイルを出力します。"
                btnNext.Text = "出　力"
            Case rbtUpdate.Checked
                lblErrMes.Text = "取込データの内容で上書き更新（なければ追加）します。"
                btnNext.Text = "取　込"
            Case rbtDelIns.Checked
                lblErrMes.Text = "現在登録のデータをすべて削除し、取込データで入れ替えます。"
                btnNext.Text = "取　込"
        End Select

    End Sub
#End Region '共通イベント

End Class
