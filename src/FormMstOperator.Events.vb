Partial Public Class FormMstOperator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub InheritsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load fixes the designer size as the smallest allowed size, attaches control_Leave to
        ' every control, then sets the header and footer. Each step runs only if the steps before
        ' it did not throw.
        Try
            If Not Me.DesignMode Then
                '最小フォームサイズはデフォルトのフォームサイズとする
                Me.MinimumSize = Me.Size
            End If

            'イベント処理の設定
            For Each p_control As Control In Me.Controls
                ' initializeControl recurses into child controls, so inputs inside panels also get
                ' control_Leave. Enter and KeyPress are attached by Handles clauses instead.
                initializeControl(p_control)
            Next

            Call clearHeader() 'ヘッダーのクリア
            Call clearFooter() 'フッターのクリア
            ' This is the same message pair that control_Enter shows for txtName. It is set after
            ' clearFooter because clearFooter blanks both labels.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100

        Catch ex As Exception
            ' The error is shown and logged but not rethrown, so the form still opens even if some
            ' setup steps were skipped.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' ファンクションキーイベント
    ''' </summary>
    Protected Sub InheritsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Each function key acts only while its toolbar button is both visible and enabled, so
            ' disabling a button also disables its key. e.Handled is set either way, so the key
            ' does not reach the focused control.
            Select Case e.KeyCode
                Case Keys.F1
                    If tspFunc1.Visible = True And tspFunc1.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        ' Moving focus to the toolbar raises Leave on the active input first. That
                        ' resets its colour, clears the footer and disables F3 before the function
                        ' runs.
                        Call toolStrip.Focus()
                        Call tspFunc1.Select()
                        Call func1()
                    End If
                    e.Handled = True
                Case Keys.F3
                    If tspFunc3.Visible = True And tspFunc3.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        ' ActiveControl is read before focus moves, because toolStrip.Focus
                        ' changes it. Refocusing it afterwards raises control_Enter again, which
                        ' restores the highlight and re-enables F3 on the name or company box.
                        Dim p_ctlSelect As Control = Me.ActiveControl
                        Call toolStrip.Focus()
                        Call tspFunc3.Select()
                        Call func3()
                        If p_ctlSelect IsNot Nothing Then
                            p_ctlSelect.Focus()
                        End If
                    End If
                    e.Handled = True
                Case Keys.F9
                    If tspFunc9.Visible = True And tspFunc9.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc9.Select()
                        Call func9()
                    End If
                    e.Handled = True
                Case Keys.F11
                    If tspFunc11.Visible = True And tspFunc11.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc11.Select()
                        Call func11()
                    End If
                    e.Handled = True
                Case Keys.F12
                    If tspFunc12.Visible = True And tspFunc12.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc12.Select()
                        Call func12()
                    End If
                    e.Handled = True

                ' The last three True arguments keep to tab stops, include nested controls, and
                ' wrap from the last control back to the first. e.Handled is not set here.
                Case Keys.Enter, Keys.Tab
                    ' Enter and Tab both move to the next tab stop, and Shift reverses the direction.
                    SelectNextControl(Me.ActiveControl, Not e.Shift, True, True, True)
                Case Keys.Delete
                    ' Delete empties the read-only company box, and the company code with it.
                    If Me.ActiveControl Is txtSyozokuComp Then
                        txtSyozokuComp.Text = ""
                        l_strCompCd = ""
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)

        Finally
            ' Runs on every path, including when a key was ignored, so the wait cursor never
            ' outlives the handler.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ファンクションボタンクリック
    ''' </summary>
    Private Sub tspFunc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    tspFunc1.Click, tspFunc3.Click, tspFunc9.Click, tspFunc11.Click, tspFunc12.Click

        ' Unlike KeyDown, this handler makes no Visible or Enabled check and does not call Select
        ' on the button. Like KeyDown, it focuses the toolbar first and restores focus only after
        ' F3.
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim p_ctlSelect As Control = Me.ActiveControl

            'ファンクションボタンにフォーカス
            Call toolStrip.Focus()

            If (sender.Equals(tspFunc1)) Then
                Call func1()
            ElseIf (sender.Equals(tspFunc3)) Then
                Call func3()
                If p_ctlSelect IsNot Nothing Then
                    p_ctlSelect.Focus()
                End If
            ElseIf (sender.Equals(tspFunc9)) Then
                Call func9()
            ElseIf (sender.Equals(tspFunc11)) Then
                Call func11()
            ElseIf (sender.Equals(tspFunc12)) Then
                Call func12()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 入力項目に入った時：背景色とメッセージ
    ''' </summary>
    Private Sub control_Enter(sender As Object, e As EventArgs) Handles _
        txtAddress.Enter, txtKenHi.Enter, txtKenNen.Enter, txtKenTsuki.Enter, txtKenkoNo.Enter, txtKetsuatsu1.Enter _
        , txtKetsuatsu2.Enter, txtKoyoHi.Enter, txtKoyoNen.Enter, txtKoyoNo.Enter, txtKoyoTsuki.Enter, txtMenkyoNo.Enter _
        , txtMenkyoSyurui.Enter, txtName.Enter, txtNameKana.Enter, txtOyaHi.Enter, txtOyaNen.Enter, txtOyaRousaiNo.Enter _
        , txtOyaRousaiSeiriNo.Enter, txtOyaTsuki.Enter, txtRenAddress.Enter, txtRenName.Enter, txtRenTelNo.Enter, txtRenZip1.Enter _
        , txtRenZip2.Enter, txtSeiHi.Enter, txtSeiNen.Enter, txtSeiTsuki.Enter, txtSyozokuComp.Enter, txtTKenHi.Enter _
        , txtTKenNen.Enter, txtTKenTsuki.Enter, txtTelNo.Enter, txtUnHi.Enter, txtUnNen.Enter, txtUnTsuki.Enter _
        , txtZip1.Enter, txtZip2.Enter, txtZokugara.Enter, cmbKenNengo.Enter, cmbOyaNengo.Enter, cmbTKenNengo.Enter _
        , cmbUnNengo.Enter
        ' l_BeforeBackColor is one field shared by every control. It is overwritten on each Enter,
        ' including combo boxes, and control_Leave writes it back onto text boxes only.
        Try
            Dim ctrl As Control = DirectCast(sender, Control)

            '変更前のBackColorを保存
            l_BeforeBackColor = ctrl.BackColor

            ' This is an exact type test, so only plain TextBox controls are highlighted, have
            ' their text selected and become l_cCtrl. Entering a combo box leaves l_cCtrl pointing
            ' at the last text box.
            If ctrl.[GetType]() Is GetType(TextBox) Then
                ctrl.BackColor = Color.LightSkyBlue
                ' miniGamenCall reads the last text box entered to pick the search.
                l_cCtrl = ctrl
                SagMeiboFunc.selectText(sender)
            End If

            ' F3 searches from the name (workers) and the company box (companies).
            If ctrl Is txtName OrElse ctrl Is txtSyozokuComp Then
                tspFunc3.Enabled = True
            End If

            If ctrl Is txtName Then
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100
            ElseIf ("" & ctrl.Tag).Equals("readOnly") Then
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00101
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00101
            ElseIf ("" & ctrl.Tag).Equals("ymd") Then
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00102
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00102
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' フォーカスが移った時に変更した背景色を元に戻す（Load で全コントロールに付ける）
    ''' </summary>
    Private Sub control_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim p_control As Control = CType(sender, Control)

            'メッセージクリア
            tspFunc3.Enabled = False
            lblMsgCode.Text = String.Empty
            lblMsgName.Text = String.Empty

            ' The colours are fixed per exact type. Only a TextBox gets back the colour saved on
            ' Enter; other types are left unchanged.
            If p_control.GetType Is GetType(CheckBox) OrElse p_control.GetType Is GetType(Panel) Then
                p_control.BackColor = Color.Honeydew
            ElseIf p_control.GetType Is GetType(ComboBox) Then
                p_control.BackColor = Color.GhostWhite
            ElseIf p_control.GetType Is GetType(ToolStrip) Then
                p_control.BackColor = Color.LightBlue
            ElseIf p_control.GetType Is GetType(TextBox) Then
                p_control.BackColor = l_BeforeBackColor
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' 入力制御：Backspace は読取専用の所属会社を会社コードごと消す
    ''' </summary>
    Private Sub control_Text(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
        txtKenHi.KeyPress, txtKenNen.KeyPress, txtKenTsuki.KeyPress, txtKenkoNo.KeyPress, txtKetsuatsu1.KeyPress, txtKetsuatsu2.KeyPress _
        , txtKoyoHi.KeyPress, txtKoyoNen.KeyPress, txtKoyoNo.KeyPress, txtKoyoTsuki.KeyPress, txtMenkyoNo.KeyPress, txtOyaHi.KeyPress _
        , txtOyaNen.KeyPress, txtOyaTsuki.KeyPress, txtRenTelNo.KeyPress, txtRenZip1.KeyPress, txtRenZip2.KeyPress, txtSeiHi.KeyPress _
        , txtSeiNen.KeyPress, txtSeiTsuki.KeyPress, txtSyozokuComp.KeyPress, txtTKenHi.KeyPress, txtTKenNen.KeyPress, txtTKenTsuki.KeyPress _
        , txtTelNo.KeyPress, txtUnHi.KeyPress, txtUnNen.KeyPress, txtUnTsuki.KeyPress, txtZip1.KeyPress, txtZip2.KeyPress
        Try
            Dim ctrl As Control = DirectCast(sender, Control)
            ' SagMeiboFunc.textControl sees the key first. Backspace (ChrW(8)) on the company box
            ' then empties the whole box, whatever the caret position, and the stored company code
            ' with it, matching Delete in KeyDown.
            SagMeiboFunc.textControl(ctrl, e)

            If ctrl Is txtSyozokuComp AndAlso e.KeyChar = ChrW(8) Then
                ctrl.Text = ""
                l_strCompCd = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' [F1]終了
    ''' </summary>
    Protected Overridable Sub func1()
        ' The form closes only on Yes; No leaves everything as it is.
        If MessageBox.Show("終了します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            L_log.Info("end 作業員マスタ登録画面")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' [F3]一覧
    ''' </summary>
    Protected Overridable Sub func3()
        '小画面呼び出し
        miniGamenCall()
    End Sub

    ''' <summary>
    ''' [F9]削除
    ''' </summary>
    Protected Overridable Sub func9()
        ' Only Yes proceeds. After dataDelete, allClear empties the screen; any other answer
        ' leaves both the record and the screen untouched.
        If MsgBox("削除します。よろしいですか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Return
        End If
        dataDelete()
        allClear()
    End Sub

    ''' <summary>
    ''' [F11]クリア
    ''' </summary>
    Protected Overridable Sub func11()
        ' On Yes, the header date and time are refreshed, the footer is blanked, the inputs are
        ' cleared, and cmbSet rebuilds every drop-down with no selection.
        If MessageBox.Show("クリアします。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            clearHeader()
            clearFooter()
            allClear()
            cmbSet()
        End If
    End Sub

    ''' <summary>
    ''' [F12]登録
    ''' </summary>
    Protected Overridable Sub func12()
        ' F12 saves at once, without the confirmation used by F1, F9 and F11.
        MdbUpdate()
    End Sub

    ''' <summary>
    ''' ヘッダークリア処理を行う。
    ''' </summary>
    Protected Overridable Sub clearHeader()
        ' Me.Text is reset to the title first, so repeated calls do not keep appending. The date
        ' shown is the last write time of the running assembly file, formatted with dots.
        Me.Text = l_Title_FormName
        Dim timestamp As DateTime = System.IO.File.GetLastWriteTime(Me.[GetType]().Assembly.Location)
        Me.Text = Me.Text & "   " & SagMeiboConst.Version & "  -  " & timestamp.ToString("yyyy.MM.dd")
        lblFormName.Text = l_Title_FormName
        ' The date and time labels are snapshots taken at each call and are not refreshed on their
        ' own.
        lblDate.Text = Date.Now.ToString("yyyy/MM/dd")
        lblTime.Text = Date.Now.ToString("HH:mm")
    End Sub

    ''' <summary>
    ''' フッタークリア処理を行う。
    ''' </summary>
    Protected Overridable Sub clearFooter()
        lblMsgCode.Text = String.Empty
        lblMsgName.Text = String.Empty
    End Sub

    ''' <summary>
    ''' コントロールと子コントロールに Leave の処理を付ける。
    ''' </summary>
    Protected Sub initializeControl(ByVal control As Control)
        ' Every call adds one more handler, so a control passed twice would run control_Leave
        ' twice. Load makes one pass.
        AddHandler control.Leave, New System.EventHandler(AddressOf control_Leave)
        For Each childControl As Control In control.Controls
            initializeControl(childControl)
        Next
    End Sub

    ''' <summary>
    ''' 一覧（検索子画面）：氏名からは作業員、所属会社からは二次会社
    ''' </summary>
    Private Sub miniGamenCall()
        ' p_DtKogamen is reset first so an earlier search result cannot be mistaken for this one.
        ' Nothing, a set p_IsEndFlg or a clear p_IsExistsFlg each mean no pick was made, and the
        ' screen is then left as it was.
        Try
            p_DtKogamen = Nothing
            If l_cCtrl Is txtSyozokuComp Then
                SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "0")
                If IsNothing(p_DtKogamen) OrElse p_IsEndFlg OrElse Not p_IsExistsFlg Then
                    Return
                End If
                ' Only the first row is used. The company code is kept in l_strCompCd beside the
                ' displayed name, which Delete and Backspace clear together.
                txtSyozokuComp.Text = p_DtKogamen.Rows(0).Item("会社名")
                l_strCompCd = "" & p_DtKogamen.Rows(0).Item("会社コード")
            Else
                SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "1")
                If IsNothing(p_DtKogamen) OrElse p_IsEndFlg OrElse Not p_IsExistsFlg Then
                    Return
                End If
                ' dataSet leaves untouched what the worker has not, so the screen is cleared first.
                allClear()
                dataSet()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            ' After showing and logging the error, it is rethrown, so the KeyDown or click handler
            ' that called func3 shows and logs it a second time.
            Throw
        End Try
    End Sub

End Class
