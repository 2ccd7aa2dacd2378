' Drives the company-information entry screen: it empties and fills the input fields, recolours
' and reformats fields as focus moves, and sends the F1–F12 keys and tool-strip buttons to
' overridable funcN hooks. Construction runs InitializeComponent, then iniForm (log start,
' allClear, cmbSet, start message), then iniFuncSet and iniSet; the Load handler then attaches
' control_Leave to every nested control and resets the header and footer. control_Enter and
' control_Leave share l_BeforeBackColor and the footer labels lblMsgCode and lblMsgName: Enter
' saves the colour and may post a hint, and Leave restores the colour and clears the hint. Of the
' hooks, func1 and func11 ask for confirmation before closing or clearing, and func12 calls
' MdbUpdate.
Partial Public Class FormMstCompInfo
    Inherits System.Windows.Forms.Form

#Region "初期処理"

    ''' <summary>
    ''' Logger named after the declaring type; it records the start and end entries and every error
    ''' caught in this form.
    ''' </summary>
    Private L_log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private l_Title_SystemName As String = String.Empty
    Private l_Title_FormID As String = String.Empty
    ''' <summary>
    ''' Title text that clearHeader puts into both the window caption and lblFormName.
    ''' </summary>
    Private l_Title_FormName As String = "会社情報登録"
    Private lv_UpdateFlg As Boolean = False

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        MyBase.New()

        Try
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
            lblFormName.BorderStyle = BorderStyle.None
            lblDate.BorderStyle = BorderStyle.None
            lblTime.BorderStyle = BorderStyle.None

            ' フォーム初期化処理
            iniForm()

            ' 処理設定の初期化
            iniFuncSet()

            ' 初期設定
            iniSet()

        Catch ex As Exception
            ' Rethrown so that a form whose setup failed is not handed back to the caller; iniForm
            ' has already shown and logged its own errors before rethrowing them.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' フォーム初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InheritsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Outside the designer, the size the form opens at becomes its minimum, so the user
            ' can enlarge the layout but not shrink it.
            If Not Me.DesignMode Then
                Me.MinimumSize = Me.Size
            End If

            '全てのコントロールのイベント処理を追加する。
            For Each control As Control In Me.Controls
                ' initializeControl recurses into containers, so every nested control gets the
                ' Leave handler, not only the text boxes named in control_Leave's Handles clause;
                ' this is what resets the colours of checkboxes, combo boxes and panels.
                initializeControl(control)
            Next

            '見出し、フッター部表示初期化
            clearHeader()
            ' These run after iniForm, so the start message that iniForm placed in the footer is
            ' cleared when the form loads, and the caption date and clock show the load time.
            clearFooter()

        Catch ex As Exception
            ' Load errors are shown and logged but not rethrown, so the form still opens; any
            ' steps after the failing one are skipped.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' CS_NOCLOSE is the Win32 window-class style that disables the window's close button
            ' and the Close item of its system menu, so the user leaves through F1 (func1), which
            ' asks for confirmation.
            Const CS_NOCLOSE As Integer = 512
            Dim cp As CreateParams = MyBase.CreateParams
            ' The Or keeps every class style the base form already requested.
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property

    '共通処理クラス
    Private SMFunc As New SagMeiboFunc

#End Region

#Region "共通コントロールイベント"

    ''' <summary>
    ''' キー押下時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub InheritsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Each function key runs its hook only while its tool-strip button is visible and
            ' enabled, but e.Handled is set either way, so a disabled key still never reaches the
            ' focused control. Focus moves to the tool strip before the hook, which raises Leave
            ' on the field being edited so its reformatting and colour reset happen before the
            ' hook reads it.
            Select Case e.KeyCode
                Case Keys.F1
                    If tspFunc1.Visible And tspFunc1.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc1.Select()
                        func1()
                    End If
                    e.Handled = True

                Case Keys.F2
                    If tspFunc2.Visible And tspFunc2.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc2.Select()
                        func2()
                    End If
                    e.Handled = True

                Case Keys.F3
                    If tspFunc3.Visible And tspFunc3.Enabled Then
                        Dim acticeControl As Control
                        Me.Cursor = Cursors.WaitCursor
                        ' The target must be captured before focus moves to the tool strip,
                        ' because that move changes ActiveControl. When one of the two FarPoint
                        ' editor types has focus, the control two parent levels above the editor
                        ' is taken instead.
                        If Not Me.ActiveControl Is Nothing AndAlso _
                             (Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.InputTextBox") Or _
                              Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                            acticeControl = Me.ActiveControl.Parent.Parent
                        Else
                            If Not Me.ActiveControl Is Nothing Then
                                acticeControl = Me.ActiveControl
                            Else
                                acticeControl = Nothing
                            End If
                        End If

                        Me.toolStrip.Focus()
                        Me.tspFunc3.Select()
                        func3(acticeControl)
                        ' Unlike the other keys, F3 gives focus back to the captured control after
                        ' its hook; the other keys leave focus on the tool strip.
                        If Not acticeControl Is Nothing Then acticeControl.Focus()
                    End If
                    e.Handled = True

                Case Keys.F4
                    If tspFunc4.Visible And tspFunc4.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc4.Select()
                        func4()
                    End If
                    e.Handled = True

                Case Keys.F5
                    If tspFunc5.Visible And tspFunc5.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc5.Select()

                        func5()
                    End If
                    e.Handled = True

                Case Keys.F6
                    If tspFunc6.Visible And tspFunc6.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc6.Select()
                        func6()
                    End If
                    e.Handled = True

                Case Keys.F7
                    If tspFunc7.Visible And tspFunc7.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc7.Select()
                        func7()
                    End If
                    e.Handled = True

                Case Keys.F8
                    If tspFunc8.Visible And tspFunc8.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc8.Select()
                        func8()
                    End If
                    e.Handled = True

                Case Keys.F9
                    If tspFunc9.Visible And tspFunc9.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc9.Select()
                        func9()
                    End If
                    e.Handled = True

                Case Keys.F10
                    If tspFunc10.Visible And tspFunc10.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc10.Select()
                        func10()
                    End If
                    e.Handled = True

                Case Keys.F11
                    If tspFunc11.Visible And tspFunc11.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc11.Select()
                        func11()
                    End If
                    e.Handled = True

                Case Keys.F12
                    If tspFunc12.Visible And tspFunc12.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc12.Select()
                        func12()
                    End If
                    e.Handled = True

                ' Enter moves through the tab stops like Tab: forward, or backward with Shift,
                ' including nested controls and wrapping at the ends. e.Handled stays False here,
                ' so the focused control also receives the key.
                Case Keys.Enter
                    If e.Shift = False Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
                Case Keys.Tab
                    If e.Shift = False Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
            End Select

        Catch ex As Exception
            ' Errors from any hook end here as a message box and an error log entry, so the form
            ' stays open.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            ' The cursor is reset on every path, including when a hook throws or the key is not a
            ' function key.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ファンクションキー押下時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tspFunc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspFunc1.Click, _
                                                                                                  tspFunc2.Click, _
                                                                                                  tspFunc4.Click, _
                                                                                                  tspFunc5.Click, _
                                                                                                  tspFunc6.Click, _
                                                                                                  tspFunc7.Click, _
                                                                                                  tspFunc10.Click, _
                                                                                                  tspFunc12.Click
        Try
            Dim actveControl As Control
            Me.Cursor = Cursors.WaitCursor
            ' The target is captured before the tool strip takes focus, using the same
            ' FarPoint-editor rule as F3 in InheritsForm_KeyDown.
            If Not Me.ActiveControl Is Nothing AndAlso _
                 (Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.InputTextBox") Or _
                  Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                actveControl = Me.ActiveControl.Parent.Parent
            Else
                If Not Me.ActiveControl Is Nothing Then
                    actveControl = Me.ActiveControl
                Else
                    actveControl = Nothing
                End If
            End If

            Me.toolStrip.Focus()
            ' The hook is chosen by comparing sender with each button in turn, in the same order
            ' as the key handler.
            If sender.Equals(tspFunc1) Then
                func1()
            ElseIf sender.Equals(tspFunc2) Then
                func2()
            ElseIf sender.Equals(tspFunc3) Then
                func3(actveControl)
                If Not actveControl Is Nothing Then actveControl.Focus()
            ElseIf sender.Equals(tspFunc4) Then
                func4()
            ElseIf sender.Equals(tspFunc5) Then
                func5()
            ElseIf sender.Equals(tspFunc6) Then
                func6()
            ElseIf sender.Equals(tspFunc7) Then
                func7()
            ElseIf sender.Equals(tspFunc8) Then
                func8()
            ElseIf sender.Equals(tspFunc9) Then
                func9()
            ElseIf sender.Equals(tspFunc10) Then
                func10()
            ElseIf sender.Equals(tspFunc11) Then
                func11()
            ElseIf sender.Equals(tspFunc12) Then
                func12()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' フォーカス離した時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub control_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, _
                                                                                           txtCompName.Leave, _
                                                                                           txtCompNameKana.Leave, _
                                                                                           txtKyokaHi1.Leave, _
                                                                                           txtKyokaHi2.Leave, _
                                                                                           txtKyokaNen1.Leave, _
                                                                                           txtKyokaNen2.Leave, _
                                                                                           txtKyokaNo1.Leave, _
                                                                                           txtKyokaNo2.Leave, _
                                                                                           txtKyokaTsuki1.Leave, _
                                                                                           txtKyokaTsuki2.Leave, _
                                                                                           txtTokushuHi.Leave, _
                                                                                           txtTokushuNen.Leave, _
                                                                                           txtTokushuTsuki.Leave, _
                                                                                           txtKenkoHi.Leave, _
                                                                                           txtKenkoNen.Leave, _
                                                                                           txtKenkoTsuki.Leave, _
                                                                                           txtKoyoKigou.Leave, _
                                                                                           txtKouseiKigou.Leave, _
                                                                                           txtKenpoKigou.Leave, _
                                                                                           txtSagyoinSu.Leave, _
                                                                                           txtGijutsuinSu.Leave, _
                                                                                           txtJimuinSu.Leave, _
                                                                                           txtYakuinSu.Leave, _
                                                                                           txtAddress.Leave, _
                                                                                           txtFaxNo.Leave, _
                                                                                           txtTelNo.Leave, _
                                                                                           txtDaihyoName.Leave, _
                                                                                           txtKenshinTsuchi.Leave, _
                                                                                           txtJibaiTsuchi.Leave, _
                                                                                           txtNinniTsuchi.Leave, _
                                                                                           txtOyakataTsuchi.Leave, _
                                                                                           txtShakenTsuchi.Leave, _
                                                                                           txtTokuKenTsuchi.Leave, _
                                                                                           txtUntenTsuchi.Leave

        Try
            ' The handler is also wired to the form's own Leave and, through initializeControl, to
            ' every control; the sender is cast to Control, so it must be one.
            Dim control As Control = DirectCast(sender, Control)
            ' Leave clears the footer hint, and control_Enter of the next control may set a new
            ' one, because WinForms raises Leave on the old control before Enter on the new one.
            lblMsgCode.Text = String.Empty
            lblMsgName.Text = String.Empty
            Dim numstr As Integer
            ' GetType Is compares exact types, so subclasses of these controls get no colour
            ' change.
            If control.GetType Is GetType(CheckBox) Then
                control.BackColor = Color.Honeydew
            ElseIf control.GetType Is GetType(ComboBox) Then
                control.BackColor = Color.GhostWhite
            ElseIf control.GetType Is GetType(RadioButton) Then
                control.BackColor = Color.Honeydew
            ElseIf control.GetType Is GetType(Panel) Then
                control.BackColor = Color.Honeydew
            ElseIf control.GetType Is GetType(ToolStrip) Then
                control.BackColor = Color.LightBlue
            ElseIf control.GetType Is GetType(TextBox) Then
                ' Restores the colour that control_Enter saved in l_BeforeBackColor before it
                ' painted the box LightSkyBlue.
                control.BackColor = l_BeforeBackColor
                ' Only boxes tagged number whose text is longer than three characters are
                ' reformatted, since three digits need no separator; for example "12345" becomes
                ' "12,345". Text that CInt cannot convert throws, the Catch below reports it, and
                ' the text stays as typed.
                If Not IsNothing(control.Tag) AndAlso _
                   control.Tag.ToString = "number" AndAlso _
                   Not control.Text = "" AndAlso _
                   control.Text.Length > 3 Then
                    '数字フォーマット
                    numstr = CInt(control.Text)
                    ' The #,0 format also drops leading zeros: "01234" becomes "1,234".
                    control.Text = numstr.ToString("#,0")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' フォーカス受けた時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub control_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter, _
                                                                                           txtAddress.Enter, _
                                                                                           txtCompName.Enter, _
                                                                                           txtCompNameKana.Enter, _
                                                                                           txtDaihyoName.Enter, _
                                                                                           txtFaxNo.Enter, _
                                                                                           txtGijutsuinSu.Enter, _
                                                                                           txtJimuinSu.Enter, _
                                                                                           txtKenkoHi.Enter, _
                                                                                           txtKenkoNen.Enter, _
                                                                                           txtKenkoTsuki.Enter, _
                                                                                           txtKenpoKigou.Enter, _
                                                                                           txtKouseiKigou.Enter, _
                                                                                           txtKoyoKigou.Enter, _
                                                                                           txtKyokaHi1.Enter, _
                                                                                           txtKyokaHi2.Enter, _
                                                                                           txtKyokaNen1.Enter, _
                                                                                           txtKyokaNen2.Enter, _
                                                                                           txtKyokaNo1.Enter, _
                                                                                           txtKyokaNo2.Enter, _
                                                                                           txtKyokaTsuki1.Enter, _
                                                                                           txtKyokaTsuki2.Enter, _
                                                                                           txtTokushuHi.Enter, _
                                                                                           txtTokushuNen.Enter, _
                                                                                           txtTokushuTsuki.Enter, _
                                                                                           txtSagyoinSu.Enter, _
                                                                                           txtTelNo.Enter, _
                                                                                           txtYakuinSu.Enter, _
                                                                                           txtKenshinTsuchi.Enter, _
                                                                                           txtJibaiTsuchi.Enter, _
                                                                                           txtNinniTsuchi.Enter, _
                                                                                           txtOyakataTsuchi.Enter, _
                                                                                           txtShakenTsuchi.Enter, _
                                                                                           txtTokuKenTsuchi.Enter, _
                                                                                           txtUntenTsuchi.Enter

        Try
            Dim control As Control = DirectCast(sender, Control)
            ' Saved before any recolouring so control_Leave can restore this exact colour; being a
            ' single field, it only holds the colour of the most recently entered control.
            l_BeforeBackColor = control.BackColor

            'テキストボックスいろ
            If control.GetType Is GetType(TextBox) Then
                control.BackColor = Color.LightSkyBlue
                ' Reverses control_Leave's formatting so the user edits bare digits: "12,345"
                ' parses to 12345 and is written back as "12345". Values of three characters or
                ' fewer are left alone.
                If Not IsNothing(control.Tag) AndAlso _
                    control.Tag.ToString = "number" AndAlso _
                    Not control.Text = "" AndAlso _
                    control.Text.Length > 3 Then
                    'カンマを削除
                    control.Text = Integer.Parse(control.Text, Globalization.NumberStyles.AllowThousands)
                End If
                '全選択
                SagMeiboFunc.selectText(sender)
            End If

            'エラーメッセージMSG
            If ("" & control.Tag).Equals("readOnly") Then
                '制約エラーMSG
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00101
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00101
            ElseIf ("" & control.Tag).Equals("ymd") Then
                '入力エラーMSG
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00102
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00102
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' テキスト関連イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub control_Text(sender As Object, e As KeyPressEventArgs) Handles txtSagyoinSu.KeyPress, txtKenkoHi.KeyPress, txtKenkoNen.KeyPress, txtKenkoTsuki.KeyPress, txtKyokaHi1.KeyPress, txtKyokaHi2.KeyPress, txtKyokaNen1.KeyPress, txtKyokaNen2.KeyPress, txtKyokaTsuki1.KeyPress, txtKyokaTsuki2.KeyPress, txtFaxNo.KeyPress, txtTelNo.KeyPress, txtJimuinSu.KeyPress, txtTokushuHi.KeyPress, txtTokushuNen.KeyPress, txtTokushuTsuki.KeyPress, txtGijutsuinSu.KeyPress, txtYakuinSu.KeyPress, txtZip1.KeyPress, txtZip2.KeyPress, txtKenshinTsuchi.KeyPress, txtUntenTsuchi.KeyPress, txtTokuKenTsuchi.KeyPress, txtOyakataTsuchi.KeyPress, txtShakenTsuchi.KeyPress, txtJibaiTsuchi.KeyPress, txtNinniTsuchi.KeyPress, txtKenkoTsuchi.KeyPress
        Try
            Dim control As Control = DirectCast(sender, Control)
            ' Every listed box routes its keystrokes through SagMeiboFunc.textControl with the
            ' same event args, including txtZip1, txtZip2 and txtKenkoTsuchi, which have no Enter
            ' or Leave handling here.
            SagMeiboFunc.textControl(control, e)
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub
    Private Sub lblJalsaren_Click(sender As Object, e As EventArgs)
        SagMeiboFunc.jumpIBHP(sender, e)
    End Sub


#End Region

#Region "ファンクション処理"

    ''' <summary>
    ''' Asks before closing; on Yes it writes the end log entry that pairs with iniForm's start
    ''' entry, then closes. The Catch only rethrows, so errors surface in the key or click handler.
    ''' </summary>
    Protected Overridable Sub func1()
        Dim result As DialogResult = MessageBox.Show("終了します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Try
                '終了のログ出力
                L_log.Info("end 会社情報登録画面")
                Me.Close()
            Catch ex As Exception
                Throw
            End Try
        End If
    End Sub

    ''' <summary>
    ''' func2 through func10 are empty overridable hooks; overriding one supplies that key's and
    ''' button's behaviour without changing the dispatch code.
    ''' </summary>
    Protected Overridable Sub func2()
    End Sub

    ''' <summary>
    ''' Receives the control that had focus before the tool strip took it, or Nothing;
    ''' InheritsForm_KeyDown gives it focus again after this returns.
    ''' </summary>
    Protected Overridable Sub func3(ByVal activeControl As Control)
    End Sub

    Protected Overridable Sub func4()
    End Sub

    Protected Overridable Sub func5()

    End Sub

    Protected Overridable Sub func6()

    End Sub

    Protected Overridable Sub func7()

    End Sub

    Protected Overridable Sub func8()
    End Sub

    Protected Overridable Sub func9()


    End Sub

    Protected Overridable Sub func10()
    End Sub

    ''' <summary>
    ''' After confirmation, resets the header, the footer and all input fields, and allClear also
    ''' moves focus to txtCompName. An error inside allClear is shown and logged there, then
    ''' rethrown to the calling handler, which shows and logs it again.
    ''' </summary>
    Protected Overridable Sub func11()
        Dim result As DialogResult = MessageBox.Show("クリアします。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Try
                clearHeader()
                clearFooter()
                allClear()
            Catch ex As Exception
                Throw
            End Try
        End If
    End Sub

    Protected Overridable Sub func12()
        ' Saving is delegated to MdbUpdate, with no confirmation prompt here.
        MdbUpdate()
    End Sub

#End Region

#Region "見出し、フッター部クリア関数"
    '見出し部クリア関数
    Protected Overridable Sub clearHeader()
        Try
            ' The caption is the form name, the SagMeiboConst.Version value and the last write
            ' time of the assembly file that contains this form, formatted as year.month.day.
            ' lblDate and lblTime keep the time of this call and are not refreshed here.
            Me.Text = l_Title_FormName
            Dim updateDate As DateTime = System.IO.File.GetLastWriteTime(Me.GetType().Assembly.Location)
            Me.Text = Me.Text & "   " & SagMeiboConst.Version & "  -  " & updateDate.ToString("yyyy.MM.dd")
            lblFormName.Text = l_Title_FormName
            lblDate.Text = DateTime.Now.ToString("yyyy/MM/dd")
            lblTime.Text = DateTime.Now.ToString("HH:mm")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    'フッター部クリア関数
    Protected Overridable Sub clearFooter()
        Try
            lblMsgCode.Text = String.Empty
            lblMsgName.Text = String.Empty
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "イベント追加"
    ''' <summary>
    ''' Attaches control_Leave to the control and then, depth first, to every descendant. It does
    ''' not check for an existing subscription, so each call adds one more.
    ''' </summary>
    Protected Sub initializeControl(ByVal control As Control)

        Try
            'コントロールイベント追加
            AddHandler control.Leave, AddressOf control_Leave

            '子コントロールがある場合は再帰処理
            If control.HasChildren Then
                For Each childControl As Control In control.Controls
                    initializeControl(childControl)
                Next
            End If
        Catch ex As Exception

            Throw

        End Try

    End Sub
#End Region

#Region "起動処理"

    ''' <summary>
    ''' Runs from the constructor before the form is shown: it logs the start, empties the inputs,
    ''' calls cmbSet and puts start message 00100 in the footer (the Load handler clears it). Errors
    ''' are shown and logged here, then rethrown to abort construction.
    ''' </summary>
    Private Sub iniForm()
        Try
            '開始のログ出力
            L_log.Info("start 会社情報登録画面")

            '入力項目をクリア
            allClear()


            cmbSet()
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

#End Region

#Region "クリア処理"
    ''' <summary>
    ''' Returns the form to its blank-entry state: text boxes empty, every chk…Tsuchi checkbox
    ''' ticked, every combo box with no selection and the rdo…Yes buttons checked.
    ''' </summary>
    Private Sub allClear()
        Try
            ''データクリア
            txtAddress.Text = ""
            txtCompName.Text = ""
            txtCompNameKana.Text = ""
            txtDaihyoName.Text = ""
            txtFaxNo.Text = ""
            txtGijutsuinSu.Text = ""
            txtJimuinSu.Text = ""
            txtKenkoHi.Text = ""
            txtKenkoNen.Text = ""
            txtKenkoTsuki.Text = ""
            txtKenpoKigou.Text = ""
            txtKouseiKigou.Text = ""
            txtKoyoKigou.Text = ""
            txtKyokaHi1.Text = ""
            txtKyokaHi2.Text = ""
            txtKyokaNen1.Text = ""
            txtKyokaNen2.Text = ""
            txtKyokaNo1.Text = ""
            txtKyokaNo2.Text = ""
            txtKyokaTsuki1.Text = ""
            txtKyokaTsuki2.Text = ""
            txtMailAddress.Text = ""
            txtSagyoinSu.Text = ""
            txtTelNo.Text = ""
            txtTokushuHi.Text = ""
            txtTokushuNen.Text = ""
            txtTokushuTsuki.Text = ""
            txtYakuinSu.Text = ""
            txtZip1.Text = ""
            txtZip2.Text = ""
            txtKenkoTsuchi.Text = ""
            txtKenshinTsuchi.Text = ""
            txtJibaiTsuchi.Text = ""
            txtNinniTsuchi.Text = ""
            txtOyakataTsuchi.Text = ""
            txtShakenTsuchi.Text = ""
            txtTokuKenTsuchi.Text = ""
            txtUntenTsuchi.Text = ""
            chkJibaiTsuchi.Checked = True
            chkKenkoTsuchi.Checked = True
            chkKenshinTsuchi.Checked = True
            chkNinniTsuchi.Checked = True
            chkOyakataTsuchi.Checked = True
            chkShakenTsuchi.Checked = True
            chkTokuKenTsuchi.Checked = True
            chkUntenTsuchi.Checked = True
            ' SelectedIndex -1 leaves each combo box with no selection, so a value must be chosen
            ' again.
            cmbKaiSbt.SelectedIndex = -1
            cmbKenkoNengo.SelectedIndex = -1
            cmbKenKyoka1.SelectedIndex = -1
            cmbKenKyoka2.SelectedIndex = -1
            cmbKenpoName.SelectedIndex = -1
            cmbKouseiName.SelectedIndex = -1
            cmbKoyoName.SelectedIndex = -1
            cmbKyokaKbn1.SelectedIndex = -1
            cmbKyokaKbn2.SelectedIndex = -1
            cmbKyokaNengo1.SelectedIndex = -1
            cmbKyokaNengo2.SelectedIndex = -1
            cmbSoskiSbt.SelectedIndex = -1
            cmbTokushuNengo.SelectedIndex = -1
            cmbToriGyoshu1.SelectedIndex = -1
            cmbToriGyoshu2.SelectedIndex = -1
            rdoKenpoYes.Checked = True
            rdoRousaiYes.Checked = True
            rdoKouseiNo.Checked = False
            rdoKouseiYes.Checked = True
            rdoKoyoNo.Checked = False
            rdoKoyoYes.Checked = True
            rdoRousaiNo.Checked = False
            rdoRousaiYes.Checked = True
            rdoTokuRousaiNo.Checked = False
            rdoTokuRousaiYes.Checked = True

            ' フォーカスを当てられるDummyボタンを表示
            btnDummy.Visible = True
            btnDummy.Focus()
            txtCompName.Focus()

            ' フォーカスを当てた後は非表示に戻しておく
            btnDummy.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

#End Region

End Class
