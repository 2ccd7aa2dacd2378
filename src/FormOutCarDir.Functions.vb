' Handles the focus, keystroke and function-key logic of a form that builds a vehicle
' notification. control_Enter records the focused control in l_cCtrl, highlights text boxes and
' saves their old color in l_BeforeBackColor, which control_Leave later restores. F3 is switched
' on only while one of four lookup fields has focus. F3 runs dataSet, which passes that field to
' SagMeiboFunc.dataSet and then copies the chosen row from the shared SagMeiboConst.p_DtKogamen
' back into the field, l_dt or l_CompCd. iniForm and F11 reset every field and the l_dt slots
' through allClear before cmbSet refills the combo boxes.
Imports log4net

Partial Public Class FormOutCarDir
    Inherits System.Windows.Forms.Form

    '宣言

    Private Sub control_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJigyoshoName.Leave,
    txtShochoName.Leave, txtShiHiTo.Leave, txtShiTsukiTo.Leave, txtShiNenTo.Leave, txtShiHiFrom.Leave,
    txtShiTsukiFrom.Leave, txtShiNenFrom.Leave, txtUnkoKeiroJi.Leave, txtUnkoKeiroKeiyu1.Leave,
    txtUnkoKeiroKeiyu2.Leave, txtUnkoKeiroItaru.Leave, txtSekininName.Leave, txtKojiName.Leave, txtUntenName.Leave,
    txtCarNo.Leave, txtTeishutsuHi.Leave, txtTeishutsuTsuki.Leave, txtTeishutsuNen.Leave

        Try
            '☆メッセージの消去
            lblMsgCode.Text = String.Empty
            lblMsgName.Text = String.Empty

            ' Leaving any field turns F3 off, and only control_Enter on a lookup field turns it
            ' back on, so F3 is usable only while a lookup field has focus.
            tspFunc3.Enabled = False

            ' The Is GetType test matches the exact type only, so subclasses fall through every
            ' branch. sender is Object, so BackColor is resolved late, at run time. Controls wired
            ' through initializeControl get the fixed colors set here.
            If sender.GetType() Is GetType(System.Windows.Forms.CheckBox) Then
                sender.BackColor = Color.Honeydew
            ElseIf sender.GetType() Is GetType(System.Windows.Forms.ComboBox) Then
                sender.BackColor = Color.GhostWhite
            ElseIf sender.GetType() Is GetType(System.Windows.Forms.RadioButton) Then
                sender.BackColor = Color.Honeydew
            ElseIf sender.GetType() Is GetType(System.Windows.Forms.Panel) Then
                sender.BackColor = Color.Honeydew
            ElseIf sender.GetType() Is GetType(System.Windows.Forms.ToolStrip) Then
                sender.BackColor = Color.LightBlue
            ElseIf sender.GetType() Is GetType(System.Windows.Forms.TextBox) Then
                ' The color restored here is the one control_Enter saved, so a text box must have
                ' raised Enter before Leave for its own color to come back.
                sender.BackColor = l_BeforeBackColor
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

    Private Sub control_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtJigyoshoName.Enter,
    txtShochoName.Enter, txtShiHiTo.Enter, txtShiTsukiTo.Enter, txtShiNenTo.Enter, txtShiHiFrom.Enter,
    txtShiTsukiFrom.Enter, txtShiNenFrom.Enter, txtUnkoKeiroJi.Enter, txtUnkoKeiroKeiyu1.Enter,
    txtUnkoKeiroKeiyu2.Enter, txtUnkoKeiroItaru.Enter, txtSekininName.Enter, txtKojiName.Enter, txtUntenName.Enter,
    txtCarNo.Enter, txtTeishutsuHi.Enter, txtTeishutsuTsuki.Enter, txtTeishutsuNen.Enter

        Try
            ' DirectCast throws if sender is not a Control, and the Catch below reports that
            ' error.
            Dim Ctrl As Control = DirectCast(sender, Control)
            ' l_cCtrl keeps the last entered control after focus moves to the tool strip, and
            ' dataSet uses it to pick which lookup to run.
            l_cCtrl = DirectCast(sender, Control)

            ' The color is saved before the highlight is applied, so control_Leave can put back
            ' the color the control had before.
            l_BeforeBackColor = Ctrl.BackColor

            If (Ctrl.GetType() Is GetType(System.Windows.Forms.TextBox)) Then
                Ctrl.BackColor = Color.LightSkyBlue
                SagMeiboFunc.selectText(sender)
            End If

            ' These four names match the branches of dataSet, so F3 is offered only where a lookup
            ' exists.
            If Ctrl.Name.Equals("txtCarNo") OrElse Ctrl.Name.Equals("txtKojiName") OrElse
               Ctrl.Name.Equals("txtSekininName") OrElse Ctrl.Name.Equals("txtUntenName") Then
                tspFunc3.Enabled = True
            End If

            ' Joining "" with Tag turns a Nothing Tag into an empty string, so Equals is never
            ' called on Nothing. The tags "readOnly" and "ymd" choose which footer hint to show.
            If ("" & Ctrl.Tag).Equals("readOnly") Then
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00101
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00101
            ElseIf ("" & Ctrl.Tag).Equals("ymd") Then
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00102
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00102
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

    Private Sub control_Text(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtShiHiTo.KeyPress,
    txtShiTsukiTo.KeyPress, txtShiNenTo.KeyPress, txtShiHiFrom.KeyPress, txtShiTsukiFrom.KeyPress,
    txtShiNenFrom.KeyPress, txtSekininName.KeyPress, txtKojiName.KeyPress, txtUntenName.KeyPress, txtCarNo.KeyPress,
    txtTeishutsuHi.KeyPress, txtTeishutsuTsuki.KeyPress, txtTeishutsuNen.KeyPress

        Try
            Dim Ctrl As Control = DirectCast(sender, Control)
            ' textControl sees the key event before the Backspace check below.
            SagMeiboFunc.textControl(Ctrl, e)

            ' Here Tag.ToString is called directly, so every control in this Handles list needs a
            ' Tag. Pressing Backspace in a readOnly field clears the whole text rather than one
            ' character.
            If Ctrl.Tag.ToString.Equals("readOnly") AndAlso e.KeyChar = ChrW(Keys.Back) Then
                Ctrl.Text = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

    '
    '☆ホームページへ移動
    '
    Private Sub lblJalsaren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SagMeiboFunc.jumpIBHP(sender, e)
    End Sub

    '---------------------------------------------------------------------------
    '
    '　各FunctionKeyの設定・定義を行う
    '
    '---------------------------------------------------------------------------
    '
    '☆終了ボタン押下処理（F1）
    '
    Protected Overridable Sub func1()
        ' The form closes only on Yes. On No, nothing changes.
        Dim rslt As DialogResult = MessageBox.Show("終了します。よろしいですか？",
                                                   "確認",
                                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rslt = Windows.Forms.DialogResult.Yes Then
            Try
                '☆ロギング
                L_log.Info("end 車輌届作成画面")
                '☆フォームを閉じる
                Close()
            Catch
                Throw
            End Try
        End If
    End Sub

    Protected Overridable Sub func2()
    End Sub
    '
    '☆照会（F3）
    '
    Protected Overridable Sub func3(ByVal activeControl As Control)
        '車輌届情報取得
        dataSet()
    End Sub
    Protected Overridable Sub func4()
    End Sub
    Protected Overridable Sub func5()
    End Sub
    Protected Overridable Sub func6()
    End Sub
    Protected Overridable Sub func7()
    End Sub
    '
    '☆車輌届作成（F8）
    '
    Protected Overridable Sub func8()
        '車輌票作成
        carOutput()

    End Sub

    '
    '☆（F9）
    '
    Protected Overridable Sub func9()


    End Sub

    '
    '☆（F10）
    '
    Protected Overridable Sub func10()

    End Sub
    '
    '☆クリア（F11）
    '
    Protected Overridable Sub func11()

        ' The clear runs only on Yes, so answering No keeps every entry and stored lookup result.
        Dim rslt As DialogResult = MessageBox.Show("クリアします。よろしいですか？",
                                                  "確認",
                                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If rslt = Windows.Forms.DialogResult.Yes Then

            ' cmbSet runs after allClear, so the combo boxes are filled again after allClear sets
            ' their index to -1.
            Try
                '☆タイトルの設定
                clearHeader()
                '☆フッタメッセージの表示
                clearFooter()
                '全エリアクリア
                allClear()
                'コンボボックス設定
                cmbSet()
            Catch
                Throw
            End Try
        End If

    End Sub

    '
    '☆その他処理（F12）
    '
    Protected Overridable Sub func12()
    End Sub

    '
    '☆ヘッダー項目の初期化
    '
    Protected Overridable Sub clearHeader()
        Try
            'フォームテキスト
            Text = l_Title_FormName
            ' The assembly file's last write time is shown in the title as the build stamp,
            ' formatted yyyy.MM.dd.
            Dim t_updt As Date = IO.File.GetLastWriteTime(Me.GetType().Assembly.Location)
            ' Text and Me.Text are the same property, so this line adds the version and stamp to
            ' the title just set from l_Title_FormName.
            Me.Text = Text & "   " & SagMeiboConst.Version & "  -  " & t_updt.ToString("yyyy.MM.dd")
            'フォーム名称
            lblFormName.Text = l_Title_FormName
            '現在年月日
            lblDate.Text = DateTime.Now.ToString("yyyy/MM/dd")
            '現在時刻
            lblTime.Text = DateTime.Now.ToString("HH:mm")
        Catch
            Throw
        End Try
    End Sub

    '
    '☆フッタメッセージの表示
    '
    Protected Overridable Sub clearFooter()
        Try
            lblMsgCode.Text = String.Empty
            lblMsgName.Text = String.Empty

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first and attaches control_Leave to each control and its
    ''' descendants. Each call adds another subscription, so wiring the same tree twice makes
    ''' control_Leave run twice per Leave.
    ''' </summary>
    Protected Sub initializeControl(ByVal control As Control)
        Try
            AddHandler control.Leave, AddressOf control_Leave
            If control.HasChildren Then
                Dim c As Control
                For Each c In control.Controls
                    Call initializeControl(c)
                Next
            End If
        Catch
            Throw
        End Try
    End Sub
    '
    '☆初期表示
    '
    Private Sub iniForm()

        ' Order matters: allClear empties fields and combo selections, cmbSet fills the combo
        ' boxes, then iniSet applies the starting values. Errors are shown, logged and rethrown to
        ' the caller.
        Try
            '☆ロギング
            L_log.Info("start 車輌届作成画面")

            '全エリアクリア
            allClear()

            'コンボボックス設定
            cmbSet()

            '初期設定
            iniSet()

        Catch ex As Exception

            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Picks the lookup mode from l_cCtrl, not from func3's activeControl argument. txtKojiName
    ''' passes "0","0", txtCarNo passes "0","2", and any other control passes "0","1", which
    ''' normally means txtSekininName or txtUntenName.
    ''' </summary>
    Private Sub dataSet()
        Try
            If l_cCtrl.Name.Equals("txtKojiName") Then

                SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "0")

                'データセット
                If IsNothing(SagMeiboConst.p_DtKogamen) Then
                    Exit Sub
                Else
                    ' The first row is copied only when p_IsEndFlg is False and p_IsExistsFlg is
                    ' True. Otherwise the field keeps its current text.
                    If (SagMeiboConst.p_IsEndFlg = False) Then
                        If (SagMeiboConst.p_IsExistsFlg = True) Then
                            l_cCtrl.Text = SagMeiboConst.p_DtKogamen.Rows(0)("会社名")
                            ' The company code is kept apart from the displayed name, so other
                            ' code can use the code.
                            l_CompCd = SagMeiboConst.p_DtKogamen.Rows(0)("会社コード")
                        End If
                    End If
                End If

            ElseIf l_cCtrl.Name.Equals("txtCarNo") Then

                SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "2")

                'データセット
                If IsNothing(SagMeiboConst.p_DtKogamen) Then
                    Exit Sub
                Else
                    If (SagMeiboConst.p_IsEndFlg = False) Then
                        If (SagMeiboConst.p_IsExistsFlg = True) Then
                            l_cCtrl.Text = SagMeiboConst.p_DtKogamen.Rows(0)("車輌番号")
                            ' Slot 2 of l_dt keeps the whole vehicle result, not only the number
                            ' shown.
                            l_dt(2) = SagMeiboConst.p_DtKogamen
                        End If
                    End If
                End If

            Else
                SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "1")

                'データセット
                If IsNothing(SagMeiboConst.p_DtKogamen) Then
                    Exit Sub
                Else
                    If (SagMeiboConst.p_IsEndFlg = False) Then
                        If (SagMeiboConst.p_IsExistsFlg = True) Then

                            l_cCtrl.Text = SagMeiboConst.p_DtKogamen.Rows(0)("氏名")

                            ' Slot 0 is for the responsible person and slot 1 for the driver. Only
                            ' slot 0 also sets l_IsTableExists. Any other control gets its text
                            ' set but no slot.
                            If l_cCtrl.Name.Equals("txtSekininName") Then
                                l_dt(0) = SagMeiboConst.p_DtKogamen
                                l_IsTableExists = True
                            ElseIf l_cCtrl.Name.Equals("txtUntenName") Then
                                l_dt(1) = SagMeiboConst.p_DtKogamen
                            End If
                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

    '
    '☆全エリアクリア
    '
    Private Sub allClear()
        Dim i As Integer
        Try
            txtCarNo.Text = ""
            txtJigyoshoName.Text = ""
            txtKojiName.Text = ""
            txtSekininName.Text = ""
            txtShiHiFrom.Text = ""
            txtShiHiTo.Text = ""
            txtShiNenFrom.Text = ""
            txtShiNenTo.Text = ""
            txtShiTsukiFrom.Text = ""
            txtShiTsukiTo.Text = ""
            txtShochoName.Text = ""
            txtTeishutsuNen.Text = ""
            txtTeishutsuTsuki.Text = ""
            txtTeishutsuHi.Text = ""
            txtUnkoKeiroItaru.Text = ""
            txtUnkoKeiroJi.Text = ""
            txtUnkoKeiroKeiyu1.Text = ""
            txtUnkoKeiroKeiyu2.Text = ""
            txtUntenName.Text = ""
            ' An index of -1 leaves the combo box with no selection.
            cmbShiNengoFrom.SelectedIndex = -1
            cmbShiNengoTo.SelectedIndex = -1
            cmbTeishutsuNengo.SelectedIndex = -1

            ' The flag and all three l_dt slots (0 to 2, as used by dataSet) are reset, so results
            ' from an earlier lookup don't carry over into the next entry.
            l_IsTableExists = False
            For i = 0 To 2
                l_dt(i) = Nothing
            Next

            ' F3 starts off. Focus goes to txtJigyoshoName, which is not a lookup field, so
            ' control_Enter leaves F3 off.
            tspFunc3.Enabled = False
            txtJigyoshoName.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub
End Class
