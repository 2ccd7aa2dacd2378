' Runs the vehicle master entry screen: focus and key handlers, the F1–F12 actions, loading a
' looked-up record into the controls, and deleting it. When a text box gains focus, control_Enter
' highlights it, removes thousands separators from "number" fields, records it in l_cCtrl and
' shows a guidance message. F3 then calls miniGamenCall, which passes l_cCtrl to
' SagMeiboFunc.dataSet and reads back p_DtKogamen, p_IsEndFlg and p_IsExistsFlg; the result either
' fills the manager name or loads a whole record through dataSet. dataSet stores l_strCarCd, which
' dataDelete needs; allClear empties it and returns the screen to register mode.
Imports System.IO

Partial Public Class FormMstCarInfo
    Inherits System.Windows.Forms.Form

    Private Sub control_Enter(sender As Object, e As EventArgs) Handles Me.Enter, txtJiCompName.Enter, txtJiHiFrom.Enter _
        , txtJiHiTo.Enter, txtJiNenFrom.Enter, txtJiNenTo.Enter, txtJiShokenNo.Enter, txtJiTsukiFrom.Enter, txtJiTsukiTo.Enter _
        , txtKatashiki.Enter, txtNiCompName.Enter, txtNiHiFrom.Enter, txtNiHiTo.Enter, txtNiNenFrom.Enter, txtNiNenTo.Enter _
        , txtNiShokenNo.Enter, txtNiTaibutsu.Enter, txtNiTaijin.Enter, txtNiTojosha.Enter, txtNiTsukiFrom.Enter, txtNiTsukiTo.Enter _
        , txtShashu.Enter, txtShHiFrom.Enter, txtShHiTo.Enter, txtShNenFrom.Enter, txtShNenTo.Enter, txtShoyushaName.Enter, txtShTsukiFrom.Enter _
        , txtShTsukiTo.Enter, txtUntenKanriName.Enter, txtCarNo.Enter, txtColor.Enter
        Try
            ' The cast throws InvalidCastException if a handler is ever wired to a non-Control
            ' sender; the Catch below shows and logs the message.
            Dim ctrl As Control = DirectCast(sender, Control)

            '変更前のBackColorを保存
            l_BeforeBackColor = ctrl.BackColor

            'テキストボックスの場合 対象の背景色を変更
            If ctrl.[GetType]() Is GetType(TextBox) Then
                ctrl.BackColor = Color.LightSkyBlue
                ' Only text boxes are stored here, so l_cCtrl always refers to the last text box
                ' entered, and miniGamenCall decides what to look up from its Name.
                l_cCtrl = DirectCast(sender, Control)

                If Not IsNothing(ctrl.Tag) Then
                    If ctrl.Tag.ToString() = "number" Then
                        If ctrl.Text <> "" Then
                            ' Text of three characters or fewer cannot contain a thousands group,
                            ' so only longer values are reparsed.
                            If ctrl.Text.Length > 3 Then
                                ' Strips the separators for editing: "1,234,567" parses to 1234567
                                ' and goes back into the box as "1234567"; text that is not a
                                ' number throws and reaches the Catch.
                                ctrl.Text = Decimal.Parse(ctrl.Text, Globalization.NumberStyles.AllowThousands)
                            End If
                        End If
                    End If
                End If

                selectText(sender)
            End If

            ' F3 is enabled only for the two fields that have a lookup sub-screen, and nothing in
            ' this method disables it again.
            If ctrl.Name.Equals("txtCarNo") OrElse ctrl.Name.Equals("txtUntenKanriName") Then
                tspFunc3.Enabled = True
            End If

            ' The car number field gets message 00100, a field tagged "readOnly" gets 00101 and
            ' one tagged "ymd" gets 00102; any other field leaves the previous message in place.
            ' Prefixing "" makes a missing Tag compare as an empty string instead of throwing.
            If ctrl.Name.Equals("txtCarNo") Then
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100
            Else
                If ("" & ctrl.Tag).Equals("readOnly") Then
                    lblMsgCode.Text = SagMeiboConst.message.L_MessageId00101
                    lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00101
                Else
                    If ("" & ctrl.Tag).Equals("ymd") Then
                        lblMsgCode.Text = SagMeiboConst.message.L_MessageId00102
                        lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00102
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    Private Sub Got_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJiNengoFrom.Enter _
        , cmbJiNengoTo.Enter, cmbNiNengoFrom.Enter, cmbNiNengoTo.Enter, cmbShNengoFrom.Enter, cmbShNengoTo.Enter


        ' Same tag-based message choice as control_Enter, for the era combo boxes, which get no
        ' highlight and do not change l_cCtrl.
        Dim ctrl As Control = DirectCast(sender, Control)
        If ctrl.Name.Equals("txtName") Then
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100
        Else
            If ("" & ctrl.Tag).Equals("readOnly") Then
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00101
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00101
            Else
                If ("" & ctrl.Tag).Equals("ymd") Then
                    lblMsgCode.Text = SagMeiboConst.message.L_MessageId00102
                    lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00102
                End If
            End If
        End If
    End Sub


    Private Sub control_Text(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtShoyushaName.KeyPress, txtUntenKanriName.KeyPress, txtNiTojosha.KeyPress, txtNiTaibutsu.KeyPress, txtNiTaijin.KeyPress, txtShHiTo.KeyPress, txtShTsukiTo.KeyPress, txtShNenTo.KeyPress, txtShHiFrom.KeyPress, txtShTsukiFrom.KeyPress, txtShNenFrom.KeyPress, txtJiHiTo.KeyPress, txtJiTsukiTo.KeyPress, txtJiNenTo.KeyPress, txtJiHiFrom.KeyPress, txtJiTsukiFrom.KeyPress, txtJiNenFrom.KeyPress, txtNiHiTo.KeyPress, txtNiTsukiTo.KeyPress, txtNiNenTo.KeyPress, txtNiHiFrom.KeyPress, txtNiTsukiFrom.KeyPress, txtNiNenFrom.KeyPress
        Try
            Dim ctrl As Control = DirectCast(sender, Control)
            ' The shared key filter runs first; its effect on e is unknown here, but the Backspace
            ' test below reads e.KeyChar afterwards.
            textControl(ctrl, e)

            ' A "readOnly" field cannot be edited character by character; Backspace (ChrW(8))
            ' clears it completely. Unlike the other handlers, this reads Tag without a null
            ' guard, so every control wired here needs a Tag.
            If ctrl.Tag.ToString().Equals("readOnly") AndAlso e.KeyChar = ChrW(8) Then
                ctrl.Text = ""
                If ctrl.Name.Equals("txtUntenKanriName") Then
                    ' Clearing the manager name also discards the worker code that was picked with
                    ' it, so the code and the name that is shown stay consistent.
                    l_strKanriOpeCd = ""
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    Private Sub lblJalsaren_Click(sender As Object, e As EventArgs)
        ' Forwards the click unchanged to jumpIBHP.
        jumpIBHP(sender, e)
    End Sub


    ''' <summary>
    ''' [F1]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func1()
        ' Closes the form only after the user confirms; answering No leaves everything as it is.
        If MessageBox.Show("終了します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                L_log.Info("end 車輌マスタ登録画面")
                Me.Close()

            Catch
                ' Rethrows with the original stack trace; the handler adds nothing.
                Throw
            End Try
        End If
    End Sub

    ''' <summary>
    ''' [F2]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func2()
    End Sub

    ''' <summary>
    ''' [F3]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func3(ByVal activeControl As Control)
        '小画面呼び出し
        miniGamenCall()
    End Sub

    ''' <summary>
    ''' [F4]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func4()
    End Sub

    ''' <summary>
    ''' [F5]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func5()
    End Sub

    ''' <summary>
    ''' [F6]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func6()
    End Sub

    ''' <summary>
    ''' [F7]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func7()
    End Sub

    ''' <summary>
    ''' [F8]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func8()
    End Sub

    ''' <summary>
    ''' [F9]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func9()
        ' Anything other than Yes cancels, so closing the message box also cancels.
        If MsgBox("削除します。よろしいですか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Return
        End If
        ' When dataDelete throws, the exception is rethrown and allClear is skipped; when no
        ' record is loaded, dataDelete only shows a message and allClear still runs.
        dataDelete()
        allClear()
    End Sub

    ''' <summary>
    ''' [F10]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func10()
    End Sub

    ''' <summary>
    ''' [F11]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func11()
        ' Resets the whole screen in order: title and clock, then message line, then input fields,
        ' then cmbSet for the combo boxes.
        If MessageBox.Show("クリアします。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                'クリア処理
                clearHeader()
                clearFooter()
                allClear()
                cmbSet()

            Catch
                Throw
            End Try
        End If
    End Sub

    ''' <summary>
    ''' [F12]実行処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub func12()

        ' F12 does nothing but call MdbUpdate.
        MdbUpdate()

    End Sub

    ''' <summary>
    ''' ヘッダークリア処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub clearHeader()
        Try

            '画面名称タイトル設定
            Me.Text = l_Title_FormName

            ' Uses the last-write time of the running assembly's file as a build date shown in the
            ' title bar.
            Dim timestamp As DateTime = System.IO.File.GetLastWriteTime(Me.[GetType]().Assembly.Location)

            ' The title becomes the screen name, three spaces, SagMeiboConst.Version, "  -  " and
            ' that date formatted yyyy.MM.dd.
            Me.Text = Me.Text & "   " & SagMeiboConst.Version & "  -  " & timestamp.ToString("yyyy.MM.dd")

            lblFormName.Text = l_Title_FormName

            '日付設定
            lblDate.Text = Date.Now.ToString("yyyy/MM/dd")

            '時間設定
            lblTime.Text = Date.Now.ToString("HH:mm")

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' フッタークリア処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub clearFooter()
        Try
            'メッセージコード
            lblMsgCode.Text = String.Empty
            'メッセージ内容
            lblMsgName.Text = String.Empty

        Catch
            Throw
        End Try
    End Sub

    '''
    ''' <summary>
    ''' コントロールを初期化する。
    ''' </summary>
    ''' <param name="control"></param>
    ''' <remarks></remarks>
    Protected Sub initializeControl(ByVal control As Control)
        Try
            ' Each call adds another handler, so running this twice over the same tree makes
            ' control_Leave fire twice for every Leave.
            AddHandler control.Leave, New System.EventHandler(AddressOf control_Leave)

            If control.HasChildren Then
                For Each childControl As Control In control.Controls
                    ' Recurses depth-first, so controls nested inside panels or group boxes at any
                    ' depth get the Leave handler too.
                    initializeControl(childControl)
                Next
            End If

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 初期処理を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub iniForm()

        Try
            ' Start is logged before any controls are reset, so a failure during setup still
            ' leaves a start entry in the log.
            L_log.Info("start 車輌マスタ登録画面")

            allClear()
            'コンボボックス使用不可設定
            cmbSet()
            'メッセージコード
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100
            'メッセージ内容
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            ' Unlike the event handlers, this rethrows after showing the error, so a failed
            ' start-up reaches the caller.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' すべてのコントロールを初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub allClear()

        Try
            ' Every input text box is emptied, including the read-only name fields filled by the
            ' lookup screens.
            txtCarNo.Text = ""
            txtColor.Text = ""
            txtJiCompName.Text = ""
            txtJiHiFrom.Text = ""
            txtJiHiTo.Text = ""
            txtJiNenFrom.Text = ""
            txtJiNenTo.Text = ""
            txtJiShokenNo.Text = ""
            txtJiTsukiFrom.Text = ""
            txtJiTsukiTo.Text = ""
            txtKatashiki.Text = ""
            txtNiCompName.Text = ""
            txtNiHiFrom.Text = ""
            txtNiHiTo.Text = ""
            txtNiNenFrom.Text = ""
            txtNiNenTo.Text = ""
            txtNiShokenNo.Text = ""
            txtNiTaibutsu.Text = ""
            txtNiTaijin.Text = ""
            txtNiTojosha.Text = ""
            txtNiTsukiFrom.Text = ""
            txtNiTsukiTo.Text = ""
            txtShashu.Text = ""
            txtShHiFrom.Text = ""
            txtShHiTo.Text = ""
            txtShNenFrom.Text = ""
            txtShNenTo.Text = ""
            txtShoyushaName.Text = ""
            txtShTsukiFrom.Text = ""
            txtShTsukiTo.Text = ""
            txtUntenKanriName.Text = ""

            ' -1 leaves each era combo box with no selection, so dataSet can tell the period is
            ' unset.
            cmbJiNengoFrom.SelectedIndex = -1
            cmbJiNengoTo.SelectedIndex = -1
            cmbNiNengoFrom.SelectedIndex = -1
            cmbNiNengoTo.SelectedIndex = -1
            cmbShNengoFrom.SelectedIndex = -1
            cmbShNengoTo.SelectedIndex = -1

            chkTaijin.Checked = False
            chkTaibutsu.Checked = False
            chkToujousha.Checked = False

            ' Empty l_strCarCd means no record is loaded; dataDelete refuses to delete in that
            ' state.
            l_strCarCd = ""         '定期財産台帳コード　→　車輌コード
            l_strKanriOpeCd = ""    '管理者コード(作業員マスタより)
            l_strShoyuOpeCd = ""    '所有者コード(作業員マスタより) MdbUpdateのSQLには記載ない

            ' Delete (F9) is available only after a record has been loaded by miniGamenCall or
            ' dataSet.
            tspFunc9.Enabled = False

            lblMode.Text = "登録モード"
            lblMode.ForeColor = Color.Blue

            'カーソル設定
            txtJiCompName.Focus()
            ' Called last, so input focus ends on the car number field.
            txtCarNo.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 所有者マスタならば所有者検索小画面呼び出し 管理者なら管理者検索小画面呼び出し
    ''' </summary>
    Private Sub miniGamenCall()
        Try

            ' Resetting to Nothing stops a result left over from an earlier lookup from being
            ' mistaken for a new one when the sub-screen returns nothing.
            p_DtKogamen = Nothing
            If l_cCtrl.Name.Equals("txtUntenKanriName") Then
                ' The manager lookup and the vehicle lookup pass different final arguments ("1"
                ' and "2") to the same helper.
                SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "1")
                ' Nothing in p_DtKogamen means the sub-screen produced no result, and the field is
                ' left unchanged.
                If IsNothing(p_DtKogamen) Then
                    Return
                End If

                'breakをしていない||DBの開閉時にエラー
                If Not p_IsEndFlg Then

                    If p_IsExistsFlg Then
                        ' Only the first row of the result is used, for both the displayed name
                        ' and the worker code.
                        l_cCtrl.Text = p_DtKogamen.Rows(0).Item("氏名")
                        If l_cCtrl.Name.Equals("txtUntenKanriName") Then
                            l_strKanriOpeCd = "" & p_DtKogamen.Rows(0).Item("作業員マスタ.作業員コード")
                        End If
                    Else
                        'データ無し
                        Return
                    End If
                End If
            Else

                ' Any text box other than the manager name, including the car number, opens the
                ' vehicle lookup.
                SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "2")
                If IsNothing(p_DtKogamen) Then
                    Return
                End If

                If Not p_IsEndFlg Then

                    If p_IsExistsFlg Then
                        ' Clears the screen before loading so fields the new record leaves empty
                        ' do not keep values from the previous record; dataSet clears again
                        ' itself.
                        allClear()
                        dataSet()
                        lblMode.Text = "修正・削除モード"
                        lblMode.ForeColor = Color.Red

                        ' Loading a record switches the screen to modify/delete mode and turns on
                        ' F9, the reverse of allClear.
                        tspFunc9.Enabled = True

                        txtCarNo.Focus()
                        selectText(txtCarNo)

                    Else
                        'データ無し
                        Return
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' コントロールにデータセット
    ''' </summary>
    Private Sub dataSet()
        Const TEXTLENGTH As Integer = 6
        Dim str As String
        Dim indexFrom As Integer
        Dim shYmdFrom(5) As String
        ' Each array has shYmdFrom.Length + 1 = 7 elements; only indices 0 to 5 are filled and
        ' read.
        Dim shYmdTo(shYmdFrom.Length), shNengoFrom(shYmdFrom.Length), shNenFrom(shYmdFrom.Length), shTsukiFrom(shYmdFrom.Length), shHiFrom(shYmdFrom.Length) As String
        Dim i, jiNengoFrom, jiNengoTo, niNengoFrom, niNengoTo, shNengoTo As Integer

        Try
            ' Resets every control and code before loading, so a DBNull column leaves its field
            ' empty and does not keep the old value.
            allClear()

            ' The six periods always sit in this slot order: inspection from/to, compulsory
            ' insurance from/to, voluntary insurance from/to; the loops and combo boxes below
            ' index by that order.
            shYmdFrom(0) = ConvDate(("" & p_DtKogamen.Rows(0).Item("車検期間　自")), False)
            shYmdFrom(1) = ConvDate(("" & p_DtKogamen.Rows(0).Item("車検期間　至")), False)
            shYmdFrom(2) = ConvDate(("" & p_DtKogamen.Rows(0).Item("自賠責保険期間　自")), False)
            shYmdFrom(3) = ConvDate(("" & p_DtKogamen.Rows(0).Item("自賠責保険期間　至")), False)
            shYmdFrom(4) = ConvDate(("" & p_DtKogamen.Rows(0).Item("任意保険保険期間　自")), False)
            shYmdFrom(5) = ConvDate(("" & p_DtKogamen.Rows(0).Item("任意保険保険期間　至")), False)

            ''分割
            For i = 0 To shYmdFrom.Length - 1
                '年号＋年月日
                str = ""
                ' The last six characters are read as YYMMDD and anything before them as the era:
                ' for "H050412", the era is "H", the year "05", the month "04" and the day "12".
                str = Microsoft.VisualBasic.Right(shYmdFrom(i), TEXTLENGTH)
                If Not str.Equals("") Then
                    ' The era is whatever comes before the six digits, whatever its length; an
                    ' empty date gives empty parts in all four arrays.
                    indexFrom = shYmdFrom(i).Length - TEXTLENGTH
                    '年号
                    shNengoFrom(i) = Microsoft.VisualBasic.Left(shYmdFrom(i), indexFrom)
                    '2桁年
                    shNenFrom(i) = Mid(str, 1, 2)
                    'ツキ
                    shTsukiFrom(i) = Mid(str, 3, 2)
                    'ヒ
                    shHiFrom(i) = Mid(str, 5, 2)
                Else
                    '年号
                    shNengoFrom(i) = ""
                    '2桁年
                    shNenFrom(i) = ""
                    'ツキ
                    shTsukiFrom(i) = ""
                    'ヒ
                    shHiFrom(i) = ""
                End If
            Next
            ' Stored for dataDelete, which deletes by this code.
            l_strCarCd = "" & p_DtKogamen.Rows(0).Item("車輌コード")

            ' The worker code is copied only when present; otherwise it stays as allClear left it,
            ' empty.
            If Not p_DtKogamen.Rows(0).Item("作業員コード") Is System.DBNull.Value Then
                l_strKanriOpeCd = "" & p_DtKogamen.Rows(0).Item("作業員コード")
            End If

            txtCarNo.Text = "" & p_DtKogamen.Rows(0).Item("車輌番号")
            If Not p_DtKogamen.Rows(0).Item("所有者氏名") Is System.DBNull.Value Then
                txtShoyushaName.Text = "" & p_DtKogamen.Rows(0).Item("所有者氏名")
            End If
            If Not p_DtKogamen.Rows(0).Item("氏名") Is System.DBNull.Value Then
                txtUntenKanriName.Text = "" & p_DtKogamen.Rows(0).Item("氏名")
            End If

            txtKatashiki.Text = "" & p_DtKogamen.Rows(0).Item("型式")
            txtShashu.Text = "" & p_DtKogamen.Rows(0).Item("車種")
            txtColor.Text = "" & p_DtKogamen.Rows(0).Item("色")
            'コンボボックスに設定

            If Not shYmdFrom(0).Equals("") Then
                '年号と2桁年から年月日へ

                '車検
                For jiNengoFrom = 0 To Me.cmbShNengoFrom.Items.Count - 1
                    ' Tries each item in turn until the combo text equals the era; if no item
                    ' matches, the last item stays selected.
                    Me.cmbShNengoFrom.SelectedIndex = jiNengoFrom
                    If cmbShNengoFrom.Text.Equals(shNengoFrom(0)) Then
                        Exit For
                    End If
                Next
            End If

            ' The text boxes are filled even when the date is empty, and an empty date puts empty
            ' strings into them.
            txtShNenFrom.Text = shNenFrom(0)
            txtShTsukiFrom.Text = shTsukiFrom(0)
            txtShHiFrom.Text = shHiFrom(0)

            If Not shYmdFrom(1).Equals("") Then
                '年号設定
                For shNengoTo = 0 To Me.cmbShNengoTo.Items.Count - 1
                    Me.cmbShNengoTo.SelectedIndex = shNengoTo
                    If cmbShNengoTo.Text.Equals(shNengoFrom(1)) Then
                        Exit For
                    End If
                Next
            End If

            txtShNenTo.Text = shNenFrom(1)
            txtShTsukiTo.Text = shTsukiFrom(1)
            txtShHiTo.Text = shHiFrom(1)

            'ji 自賠責保険
            txtJiCompName.Text = "" & p_DtKogamen.Rows(0).Item("自賠責保険会社名")
            txtJiShokenNo.Text = "" & p_DtKogamen.Rows(0).Item("自賠責証券番号")

            If Not shYmdFrom(2).Equals("") Then
                '年号設定
                For jiNengoFrom = 0 To Me.cmbJiNengoFrom.Items.Count - 1
                    Me.cmbJiNengoFrom.SelectedIndex = jiNengoFrom
                    If cmbJiNengoFrom.Text.Equals(shNengoFrom(2)) Then
                        Exit For
                    End If
                Next
            End If

            txtJiNenFrom.Text = shNenFrom(2)
            txtJiTsukiFrom.Text = shTsukiFrom(2)
            txtJiHiFrom.Text = shHiFrom(2)


            If Not shYmdFrom(3).Equals("") Then
                '年号設定
                For jiNengoTo = 0 To Me.cmbJiNengoTo.Items.Count - 1
                    Me.cmbJiNengoTo.SelectedIndex = jiNengoTo
                    If cmbJiNengoTo.Text.Equals(shNengoFrom(3)) Then
                        Exit For
                    End If
                Next
            End If
            txtJiNenTo.Text = shNenFrom(3)
            txtJiTsukiTo.Text = shTsukiFrom(3)
            txtJiHiTo.Text = shHiFrom(3)

            'ni 任意保険
            txtNiCompName.Text = "" & p_DtKogamen.Rows(0).Item("任意保険会社名")
            txtNiShokenNo.Text = "" & p_DtKogamen.Rows(0).Item("任意保険証券番号")


            '対人
            If "" & p_DtKogamen.Rows(0).Item("任意保険対人価格").Equals("99999999999") = True Then
                chkTaijin.Checked = True
            Else
                chkTaijin.Checked = False '02000/12/12は9扱い

                ' A DBNull or zero price leaves the field empty; any other value is shown with
                ' separators, so 1500000 becomes "1,500,000".
                If Not p_DtKogamen.Rows(0).Item("任意保険対人価格") Is System.DBNull.Value Then
                    If p_DtKogamen.Rows(0).Item("任意保険対人価格") <> 0 Then
                        txtNiTaijin.Text = CDec(p_DtKogamen.Rows(0).Item("任意保険対人価格")).ToString("#,0")
                    End If
                End If
            End If

            '対物
            If "" & p_DtKogamen.Rows(0).Item("任意保険対物価格").Equals("99999999999") = True Then
                chkTaibutsu.Checked = True
            Else
                chkTaibutsu.Checked = False '02000/12/12は9扱い
                If Not p_DtKogamen.Rows(0).Item("任意保険対物価格") Is System.DBNull.Value Then
                    If p_DtKogamen.Rows(0).Item("任意保険対物価格") <> 0 Then
                        txtNiTaibutsu.Text = CDec(p_DtKogamen.Rows(0).Item("任意保険対物価格")).ToString("#,0")
                    End If
                End If
            End If

            '搭乗者
            If "" & p_DtKogamen.Rows(0).Item("任意保険搭乗者価格").Equals("99999999999") = True Then
                chkToujousha.Checked = True
            Else
                chkToujousha.Checked = False '02000/12/12は9扱い
                If Not p_DtKogamen.Rows(0).Item("任意保険搭乗者価格") Is System.DBNull.Value Then
                    If p_DtKogamen.Rows(0).Item("任意保険搭乗者価格") <> 0 Then
                        txtNiTojosha.Text = CDec(p_DtKogamen.Rows(0).Item("任意保険搭乗者価格")).ToString("#,0")
                    End If
                End If

            End If

            ' Voluntary insurance periods use slots 4 and 5 and the Ni era combo boxes, matched in
            ' the same way as the inspection period.
            If Not shYmdFrom(4).Equals("") Then
                '年号設定
                For niNengoFrom = 0 To Me.cmbNiNengoFrom.Items.Count - 1
                    Me.cmbNiNengoFrom.SelectedIndex = niNengoFrom
                    If cmbNiNengoFrom.Text.Equals(shNengoFrom(4)) Then
                        Exit For
                    End If
                Next
            End If
            txtNiNenFrom.Text = shNenFrom(4)
            txtNiTsukiFrom.Text = shTsukiFrom(4)
            txtNiHiFrom.Text = shHiFrom(4)

            If Not shYmdFrom(5).Equals("") Then
                '年号設定
                For niNengoTo = 0 To Me.cmbNiNengoTo.Items.Count - 1
                    Me.cmbNiNengoTo.SelectedIndex = niNengoTo
                    If cmbNiNengoTo.Text.Equals(shNengoFrom(5)) Then
                        Exit For
                    End If
                Next
            End If
            txtNiNenTo.Text = shNenFrom(5)
            txtNiTsukiTo.Text = shTsukiFrom(5)
            txtNiHiTo.Text = shHiFrom(5)

            ' Repeats the mode switch done by miniGamenCall, so calling dataSet directly also
            ' leaves the screen in modify/delete mode.
            lblMode.Text = "修正・削除モード"
            lblMode.ForeColor = Color.Red

            tspFunc9.Enabled = True

            txtCarNo.Focus()
            ' Selects the car number text, so typing replaces it.
            selectText(txtCarNo)

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データ削除
    ''' </summary>
    Private Sub dataDelete()

        Dim sql As String = ""
        Dim mdb As New AccessMdb
        Dim transbegin As Boolean = False

        Try
            ' With no loaded record there is nothing to identify the row, so only a message is
            ' shown and no connection is opened.
            If l_strCarCd.Equals("") Then
                MsgBox("一覧から検索後、削除を行ってください")
            Else

                'データベースに接続
                Dim dbpathname As String = SagMeiboConst.DbPath & SagMeiboConst.DbName
                ' Connects to the database file at SagMeiboConst.DbPath followed by
                ' SagMeiboConst.DbName.
                mdb.Connect(dbpathname, -1)
                ' Set as soon as the connection succeeds and before BeginTransaction, so a failure
                ' in Connect causes no rollback, while any later failure does roll back.
                transbegin = True
                ' Single quotes in the code are doubled so the value stays inside the SQL string
                ' literal.
                sql = "delete from 車輌マスタ where 車輌コード = '" & l_strCarCd.Replace("'", "''") & "'"
                mdb.BeginTransaction()
                mdb.ExecuteSql(sql, -1)
                mdb.CommitTransaction()
                ' On success the form returns to register mode before the completion message 00003
                ' is shown.
                allClear()
                lblMsgCode.Text = SagMeiboConst.message.L_MessageId00003
                lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00003

                mdb.Disconnect()
            End If

        Catch oExcept As Exception
            ' The rollback runs only when the connection was opened; otherwise the method goes
            ' straight to the error message 00004.
            If transbegin Then
                mdb.RollbackTransaction()
                mdb.Disconnect()
            End If
            'エラーメッセージ
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00004
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00004
            MsgBox(oExcept.Message)
            L_log.Error(oExcept.Message)
            Throw
        Finally
            ' Runs on every path, so the AccessMdb object is disposed whether the delete succeeds,
            ' fails or is skipped.
            mdb.Dispose()
        End Try
    End Sub

End Class
