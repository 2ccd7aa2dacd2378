Partial Public Class FormMstNijiComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub InheritsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not Me.DesignMode Then
                ' The size at load time becomes the minimum size, so the user can enlarge the form
                ' but never shrink it below its laid-out size. This step is skipped in the
                ' designer.
                Me.MinimumSize = Me.Size
            End If

            '全てのコントロールのイベント処理を追加する。
            For Each control As Control In Me.Controls
                ' Only the form's direct children are looped over here. initializeControl recurses
                ' into their children, so controls nested in panels and group boxes also get the
                ' Leave handler.
                initializeControl(control)
            Next

            '見出し、フッター部表示初期化
            clearHeader()
            ' clearHeader fills the title bar and header labels, and clearFooter empties the two
            ' message labels.
            clearFooter()

        Catch ex As Exception
            ' A failure during load is shown and logged but not rethrown, so the form still opens.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' キー押下時のイベント
    ''' </summary>
    Protected Sub InheritsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    ' A function key runs its action only when the matching tool strip button is
                    ' visible and enabled, so disabling a button also disables its key. e.Handled
                    ' is set either way, so the key is consumed even when nothing runs.
                    If tspFunc1.Visible And tspFunc1.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc1.Select()
                        func1()
                    End If
                    e.Handled = True
                Case Keys.F3
                    If tspFunc3.Visible And tspFunc3.Enabled Then
                        Me.Cursor = Cursors.WaitCursor
                        Me.toolStrip.Focus()
                        Me.tspFunc3.Select()
                        func3()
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

                ' The last three arguments limit the move to tab stops, include nested controls
                ' and wrap from the last control back to the first.
                Case Keys.Enter
                    ' Enter works like Tab and Shift reverses the direction.
                    Me.SelectNextControl(Me.ActiveControl, Not e.Shift, True, True, True)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            ' The cursor is reset here for every key, including keys that matched no case and
            ' actions that threw.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ファンクションボタンクリック
    ''' </summary>
    Private Sub tspFunc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        tspFunc1.Click, tspFunc3.Click, tspFunc9.Click, tspFunc11.Click, tspFunc12.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' All five buttons share this handler, and the sender's identity picks the action,
            ' just as the function keys do in KeyDown.
            If sender.Equals(tspFunc1) Then
                func1()
            ElseIf sender.Equals(tspFunc3) Then
                func3()
            ElseIf sender.Equals(tspFunc9) Then
                func9()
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
    ''' 入力項目に入った時：背景色、人数のカンマ外し、メッセージ
    ''' </summary>
    Private Sub control_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtCompName.Enter, txtCompNameKana.Enter, txtGijutsuinSu.Enter, txtJimuinSu.Enter, txtKenkoHi.Enter, txtKenkoNen.Enter _
        , txtKenkoTsuki.Enter, txtKenpoKigou.Enter, txtKouseiKigou.Enter, txtKoyoKigou.Enter, txtKyokaHi1.Enter, txtKyokaHi2.Enter _
        , txtKyokaNen1.Enter, txtKyokaNen2.Enter, txtKyokaNo1.Enter, txtKyokaNo2.Enter, txtKyokaTsuki1.Enter, txtKyokaTsuki2.Enter _
        , txtSagyoinSu.Enter, txtTokushuHi.Enter, txtTokushuNen.Enter, txtTokushuTsuki.Enter, txtYakuinSu.Enter
        Try
            Dim control As Control = DirectCast(sender, Control)
            ' One form field holds the previous color, so it always holds the color of the box
            ' most recently entered. control_Leave restores it only for TextBox controls.
            l_BeforeBackColor = control.BackColor
            control.BackColor = Color.LightSkyBlue
            ' For boxes tagged "number", the thousands separator added on Leave is removed so the
            ' user edits a plain value, for example "12,345" becomes 12345. Texts of three
            ' characters or fewer cannot hold a separator. Non-numeric text makes Parse throw, and
            ' the Catch below shows and logs that error.
            If ("" & control.Tag).Equals("number") AndAlso control.Text.Length > 3 Then
                control.Text = Integer.Parse(control.Text, Globalization.NumberStyles.AllowThousands)
            End If
            SagMeiboFunc.selectText(sender)

            ' The list (F3) is called up from the company name.
            If control Is txtCompName Then
                tspFunc3.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 項目を離れた時：背景色を戻し、人数は "#,0" で表示（Load で全コントロールに付ける）
    ''' </summary>
    Private Sub control_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim control As Control = DirectCast(sender, Control)
            tspFunc3.Enabled = False
            lblMsgCode.Text = String.Empty
            lblMsgName.Text = String.Empty
            ' These checks compare exact types, so a subclass of any of these controls matches no
            ' branch and keeps its current color.
            If control.GetType Is GetType(CheckBox) OrElse control.GetType Is GetType(RadioButton) OrElse control.GetType Is GetType(Panel) Then
                control.BackColor = Color.Honeydew
            ElseIf control.GetType Is GetType(ComboBox) Then
                control.BackColor = Color.GhostWhite
            ElseIf control.GetType Is GetType(ToolStrip) Then
                control.BackColor = Color.LightBlue
            ElseIf control.GetType Is GetType(TextBox) Then
                control.BackColor = l_BeforeBackColor
                ' This mirrors the parse in control_Enter. For example, 12345 is shown as
                ' "12,345".
                If ("" & control.Tag).Equals("number") AndAlso control.Text.Length > 3 Then
                    control.Text = CInt(control.Text).ToString("#,0")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Key presses in the staff-count boxes and the date-part boxes are handed with their event
    ''' args to SagMeiboFunc.textControl.
    ''' </summary>
    Private Sub control_Text(sender As Object, e As KeyPressEventArgs) Handles _
        txtGijutsuinSu.KeyPress, txtJimuinSu.KeyPress, txtKenkoHi.KeyPress, txtKenkoNen.KeyPress, txtKenkoTsuki.KeyPress, txtKyokaHi1.KeyPress _
        , txtKyokaHi2.KeyPress, txtKyokaNen1.KeyPress, txtKyokaNen2.KeyPress, txtKyokaTsuki1.KeyPress, txtKyokaTsuki2.KeyPress, txtSagyoinSu.KeyPress _
        , txtTokushuHi.KeyPress, txtTokushuNen.KeyPress, txtTokushuTsuki.KeyPress, txtYakuinSu.KeyPress
        Try
            SagMeiboFunc.textControl(DirectCast(sender, Control), e)
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' [F1]終了
    ''' </summary>
    Private Sub func1()
        ' The close is logged only after the user answers Yes, and the close itself comes last.
        If MessageBox.Show("終了します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            L_log.Info("end " & l_Title_FormName & "画面")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' [F3]一覧
    ''' </summary>
    Private Sub func3()
        dataSet()
    End Sub

    ''' <summary>
    ''' [F9]削除
    ''' </summary>
    Private Sub func9()
        ' dataDelete runs only after a Yes answer. Answering No leaves the screen unchanged.
        If MsgBox("削除します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            dataDelete()
        End If
    End Sub

    ''' <summary>
    ''' [F11]クリア
    ''' </summary>
    Private Sub func11()
        ' After Yes, the header is rebuilt first, so the date and time labels show the moment of
        ' clearing. allClear and cmbSet then run in that order.
        If MessageBox.Show("クリアします。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            clearHeader()
            clearFooter()
            allClear()
            cmbSet()
        End If
    End Sub

    ''' <summary>
    ''' [F12]登録
    ''' </summary>
    Private Sub func12()
        ' The Boolean result is ignored. A database error that MdbUpdate rethrows reaches the
        ' Catch of the key or click handler that called this.
        MdbUpdate()
    End Sub

    Private Sub clearHeader()
        ' The caption joins the screen name, the version and the last write date of the running
        ' assembly file, formatted as yyyy.MM.dd.
        Me.Text = l_Title_FormName & "   " & SagMeiboConst.Version & "  -  " & IO.File.GetLastWriteTime(Me.GetType().Assembly.Location).ToString("yyyy.MM.dd")
        lblFormName.Text = l_Title_FormName
        ' These labels are set only here, so they show the time of load or clear and do not keep
        ' running.
        lblDate.Text = Date.Now.ToString("yyyy/MM/dd")
        lblTime.Text = Date.Now.ToString("HH:mm")
    End Sub

    Private Sub clearFooter()
        lblMsgCode.Text = String.Empty
        lblMsgName.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The recursion attaches control_Leave at every depth. AddHandler adds one more handler on
    ''' each call, so running this twice on a control would make its Leave handler run twice.
    ''' </summary>
    Private Sub initializeControl(ByVal control As Control)
        AddHandler control.Leave, AddressOf control_Leave
        For Each childControl As Control In control.Controls
            initializeControl(childControl)
        Next
    End Sub

End Class
