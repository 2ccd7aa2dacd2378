Imports System.Data.OleDb
Imports log4net

Partial Public Class FormMstCarInfo
    Inherits System.Windows.Forms.Form


#Region "メンバー変数"
#End Region

#Region "コントロール"
#End Region

#Region "MDB更新処理"
    ''******************************************************************************
    ''機能：MDB更新処理関数
    ''引数：なし
    ''戻値：なし
    ''機能説明：画面項目にて入力したデータをMDBへ書き込む
    ''備考：なし
    ''******************************************************************************
    Private Sub MdbUpdate()

        'データベース処理クラスインスタンス生成
        Dim l_AccessMdb As New AccessMdb

        'トランザクションフラグ初期化
        Dim l_bolBeginTran As Boolean = False

        ' Holds the SELECT text. It is reused for the MAX lookup on a new vehicle and for the read
        ' of the existing row on an existing one.
        Dim l_strSQL As String = ""
        Dim l_strDeleteSQL As String = ""
        Dim l_strInsertSQL As String = ""
        ' Receives either the one-row MAX result or the existing vehicle row, depending on whether
        ' l_strCarCd is empty.
        Dim l_dtResult As DataTable

        l_dtResult = New DataTable

        'コネクションの設定
        Dim l_strConnect As String = ""

        ' Scratch value for the built era date text, and later for the result of CheckDate8. Each
        ' period overwrites it in turn.
        Dim l_strDate As String = ""
        ' One converted date per period, in the same slot order as l_strItem: 0 and 1 are
        ' inspection, 2 and 3 compulsory insurance, 4 and 5 voluntary insurance, each as from and
        ' to.
        Dim l_strDateKikan(5) As String
        Dim l_strItem(5) As String
        ' Creator ID and time read from the existing row, so an update keeps them through the
        ' delete and re-insert. They stay empty for a new vehicle.
        Dim l_strAuth_Id As String = ""
        Dim l_strAuth_Time As String = ""
        l_strItem(0) = "車検期間　自"
        l_strItem(1) = "車検期間　至"
        l_strItem(2) = "自賠責保険期間　自"
        l_strItem(3) = "自賠責保険期間　至"
        l_strItem(4) = "任意保険保険期間　自"
        l_strItem(5) = "任意保険保険期間　至"
        Dim l_int_cnt As Integer
        For l_int_cnt = 0 To l_strDateKikan.Length - 1
            l_strDateKikan(l_int_cnt) = ""
        Next


        ' Each validation failure shows a message, focuses the field and exits before any
        ' connection is opened, so nothing is written.
        Try
            'NULL値チェック
            If txtCarNo.Text.Equals("") Then
                ' The vehicle number is the only field that must be filled in. Every other field
                ' may be saved empty.
                MessageBox.Show("車両番号が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCarNo.Focus()
                Exit Sub
            End If

            '禁止文字チェック
            If txtCarNo.Text.Contains("'") Then
                ' Field text is placed inside single-quoted SQL literals as typed, so a quote here
                ' is rejected before the statement is built.
                MessageBox.Show("車両番号に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCarNo.Focus()
                Exit Sub
            End If

            If txtShoyushaName.Text.Contains("'") Then
                MessageBox.Show("所有者氏名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShoyushaName.Focus()
                Exit Sub
            End If
            If txtKatashiki.Text.Contains("'") Then
                MessageBox.Show("型式に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKatashiki.Focus()
                Exit Sub
            End If
            ' Era and two-digit year must both be present to build a date. With both blank the
            ' period stays empty, and with only one filled the else branch reports an error. CInt
            ' on a non-numeric year throws and ends in the Catch.
            If Not cmbShNengoFrom.Text.Equals("") AndAlso Not txtShNenFrom.Text.Equals("") Then
                ' A return value of 1 from genCheck is taken as an invalid year for the chosen
                ' era.
                If SagMeiboFunc.genCheck(cmbShNengoFrom.Text, CInt(txtShNenFrom.Text)) = 1 Then
                    MessageBox.Show(l_strItem(0) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtShNenFrom.Focus()
                    Exit Sub
                End If
                ' Year, month and day are each padded to two digits, so "5", "4" and "12" become
                ' "05", "04" and "12" after the era text. An empty month gives "00", which is left
                ' for CheckDate8 to judge.
                l_strDate = cmbShNengoFrom.Text & Strings.Right("00" & txtShNenFrom.Text, 2) & Strings.Right("00" & txtShTsukiFrom.Text, 2) & Strings.Right("00" & txtShHiFrom.Text, 2)
                ' The padded era date is turned into the stored form that the CheckDate8 loop and
                ' the from/to comparison work on.
                l_strDateKikan(0) = SagMeiboFunc.ConvDateJp(l_strDate)
            Else
                ' Reached when era or year is blank. Concatenating both texts is empty only when
                ' both are blank, so a lone era or a lone year is an error.
                If Not (cmbShNengoFrom.Text & txtShNenFrom.Text).Equals("") Then
                    MessageBox.Show(l_strItem(0) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtShNenFrom.Focus()
                    Exit Sub
                End If
            End If

            ' The same era-and-year rule as the inspection start, applied to the inspection end in
            ' slot 1.
            If Not cmbShNengoTo.Text.Equals("") AndAlso Not txtShNenTo.Text.Equals("") Then
                If SagMeiboFunc.genCheck(cmbShNengoTo.Text, CInt(txtShNenTo.Text)) = 1 Then
                    MessageBox.Show(l_strItem(1) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtShNenTo.Focus()
                    Exit Sub
                End If
                l_strDate = cmbShNengoTo.Text & Strings.Right("00" & txtShNenTo.Text, 2) & Strings.Right("00" & txtShTsukiTo.Text, 2) & Strings.Right("00" & txtShHiTo.Text, 2)
                l_strDateKikan(1) = SagMeiboFunc.ConvDateJp(l_strDate)
            Else
                If Not (cmbShNengoTo.Text & txtShNenTo.Text).Equals("") Then
                    MessageBox.Show(l_strItem(1) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtShNenTo.Focus()
                    Exit Sub
                End If
            End If

            If txtShashu.Text.Contains("'") Then
                MessageBox.Show("車種に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShashu.Focus()
                Exit Sub
            End If
            If txtColor.Text.Contains("'") Then
                MessageBox.Show("色に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtColor.Focus()
                Exit Sub
            End If

            If txtJiCompName.Text.Contains("'") Then
                MessageBox.Show("自賠責保険会社名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtJiCompName.Focus()
                Exit Sub
            End If

            If txtJiShokenNo.Text.Contains("'") Then
                MessageBox.Show("自賠責証券番号に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtJiShokenNo.Focus()
                Exit Sub
            End If

            ' The compulsory insurance start goes into slot 2, following the same pattern as the
            ' inspection dates.
            If Not cmbJiNengoFrom.Text.Equals("") AndAlso Not txtJiNenFrom.Text.Equals("") Then
                If SagMeiboFunc.genCheck(cmbJiNengoFrom.Text, CInt(txtJiNenFrom.Text)) = 1 Then
                    MessageBox.Show(l_strItem(2) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtJiNenFrom.Focus()
                    Exit Sub
                End If
                l_strDate = cmbJiNengoFrom.Text & Strings.Right("00" & txtJiNenFrom.Text, 2) & Strings.Right("00" & txtJiTsukiFrom.Text, 2) & Strings.Right("00" & txtJiHiFrom.Text, 2)
                l_strDateKikan(2) = SagMeiboFunc.ConvDateJp(l_strDate)
            Else
                If Not (cmbJiNengoFrom.Text & txtJiNenFrom.Text).Equals("") Then
                    MessageBox.Show(l_strItem(2) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtJiNenFrom.Focus()
                    Exit Sub
                End If
            End If
            ' The compulsory insurance end goes into slot 3.
            If Not cmbJiNengoTo.Text.Equals("") AndAlso Not txtJiNenTo.Text.Equals("") Then
                If SagMeiboFunc.genCheck(cmbJiNengoTo.Text, CInt(txtJiNenTo.Text)) = 1 Then
                    MessageBox.Show(l_strItem(3) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtJiNenTo.Focus()
                    Exit Sub
                End If
                l_strDate = cmbJiNengoTo.Text & Strings.Right("00" & txtJiNenTo.Text, 2) & Strings.Right("00" & txtJiTsukiTo.Text, 2) & Strings.Right("00" & txtJiHiTo.Text, 2)
                l_strDateKikan(3) = SagMeiboFunc.ConvDateJp(l_strDate)
            Else
                If Not (cmbJiNengoTo.Text & txtJiNenTo.Text).Equals("") Then
                    MessageBox.Show(l_strItem(3) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtJiNenTo.Focus()
                    Exit Sub
                End If
            End If

            If txtNiCompName.Text.Contains("'") Then
                MessageBox.Show("任意保険会社名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNiCompName.Focus()
                Exit Sub
            End If

            If txtNiShokenNo.Text.Contains("'") Then
                MessageBox.Show("任意保険証券番号に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNiShokenNo.Focus()
                Exit Sub
            End If
            ' The voluntary insurance start goes into slot 4.
            If Not cmbNiNengoFrom.Text.Equals("") AndAlso Not txtNiNenFrom.Text.Equals("") Then
                If SagMeiboFunc.genCheck(cmbNiNengoFrom.Text, CInt(txtNiNenFrom.Text)) = 1 Then
                    MessageBox.Show(l_strItem(4) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtNiNenFrom.Focus()
                    Exit Sub
                End If
                l_strDate = cmbNiNengoFrom.Text & Strings.Right("00" & txtNiNenFrom.Text, 2) & Strings.Right("00" & txtNiTsukiFrom.Text, 2) & Strings.Right("00" & txtNiHiFrom.Text, 2)
                l_strDateKikan(4) = SagMeiboFunc.ConvDateJp(l_strDate)
            Else
                If Not (cmbNiNengoFrom.Text & txtNiNenFrom.Text).Equals("") Then
                    MessageBox.Show(l_strItem(4) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtNiNenFrom.Focus()
                    Exit Sub
                End If
            End If
            ' The voluntary insurance end goes into slot 5.
            If Not cmbNiNengoTo.Text.Equals("") AndAlso Not txtNiNenTo.Text.Equals("") Then
                If SagMeiboFunc.genCheck(cmbNiNengoTo.Text, CInt(txtNiNenTo.Text)) = 1 Then
                    MessageBox.Show(l_strItem(5) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtNiNenTo.Focus()
                    Exit Sub
                End If
                l_strDate = cmbNiNengoTo.Text & Strings.Right("00" & txtNiNenTo.Text, 2) & Strings.Right("00" & txtNiTsukiTo.Text, 2) & Strings.Right("00" & txtNiHiTo.Text, 2)
                l_strDateKikan(5) = SagMeiboFunc.ConvDateJp(l_strDate)
            Else
                If Not (cmbNiNengoTo.Text & txtNiNenTo.Text).Equals("") Then
                    MessageBox.Show(l_strItem(5) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtNiNenTo.Focus()
                    Exit Sub
                End If
            End If
            ' This second pass runs only after all six periods were built. Each filled slot is
            ' checked by CheckDate8, and each end date is compared with its start.
            For l_int_cnt = 0 To l_strDateKikan.Length - 1
                If l_strDateKikan(l_int_cnt).Equals("") Then
                    '何もしない
                Else
                    ' CheckDate8 signals a bad date with the text "Error". Any other result is not
                    ' used further, and the slot keeps its converted value.
                    l_strDate = SagMeiboFunc.CheckDate8(l_strDateKikan(l_int_cnt))
                    If l_strDate.Equals("Error") Then
                        MessageBox.Show(l_strItem(l_int_cnt) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Maps the slot index back to its year text box, following the same order
                        ' as l_strItem.
                        If l_int_cnt = 0 Then
                            txtShNenFrom.Focus()
                        ElseIf l_int_cnt = 1 Then
                            txtShNenTo.Focus()
                        ElseIf l_int_cnt = 2 Then
                            txtJiNenFrom.Focus()
                        ElseIf l_int_cnt = 3 Then
                            txtJiNenTo.Focus()
                        ElseIf l_int_cnt = 4 Then
                            txtNiNenFrom.Focus()
                        ElseIf l_int_cnt = 5 Then
                            txtNiNenTo.Focus()
                        End If
                        Exit Sub
                    End If
                    ' Only odd slots, which are the end dates, are compared, and only when both
                    ' ends of the pair are filled. For index 3, slot 2 is compared against slot 3.
                    If l_int_cnt Mod 2 = 1 AndAlso l_strDateKikan(l_int_cnt - 1).Equals("") = False AndAlso l_strDateKikan(l_int_cnt).Equals("") = False Then
                        ' This is a string comparison, so it orders the dates correctly only while
                        ' both values share the same fixed digit layout. A start later than its
                        ' end is refused.
                        If l_strDateKikan(l_int_cnt - 1).CompareTo(l_strDateKikan(l_int_cnt)) > 0 Then
                            MessageBox.Show(l_strItem(l_int_cnt) & "の日付が、" & l_strItem(l_int_cnt - 1) & "以前になっています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            If l_int_cnt = 0 Then
                                txtShNenFrom.Focus()
                            ElseIf l_int_cnt = 1 Then
                                txtShNenTo.Focus()
                            ElseIf l_int_cnt = 2 Then
                                txtJiNenFrom.Focus()
                            ElseIf l_int_cnt = 3 Then
                                txtJiNenTo.Focus()
                            ElseIf l_int_cnt = 4 Then
                                txtNiNenFrom.Focus()
                            ElseIf l_int_cnt = 5 Then
                                txtNiNenTo.Focus()
                            End If
                            Exit Sub
                        End If
                    End If
                End If
            Next

            'ユーザーに登録していいか確認する
            '登録しますか？
            If MessageBox.Show("登録します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                ' A No answer leaves the database and l_strCarCd untouched.
                Exit Sub
            End If

            'データベースへ接続
            l_strConnect = SagMeiboConst.DbPath & SagMeiboConst.DbName
            ' From here on the connection is open. The flag set next tells the Catch that Rollback
            ' and Disconnect are needed.
            l_AccessMdb.Connect(l_strConnect, -1)
            l_bolBeginTran = True

            ' An empty code means register mode. Otherwise the loaded vehicle is replaced by
            ' deleting and re-inserting it.
            If l_strCarCd.Equals("") Then
                l_strSQL = "select MAX(車輌コード) as コード from 車輌マスタ"
                l_dtResult = l_AccessMdb.ExecuteSql(l_strSQL, -1)
                ' MAX over an empty table still returns one row, with DBNull, which is why the
                ' first code is set directly.
                If l_dtResult.Rows(0).Item("コード") Is DBNull.Value Then
                    ' Codes are six-digit, zero-padded text, for example a highest code "000123"
                    ' gives CInt 123, plus 1 is 124, which becomes "000124".
                    l_strCarCd = "000001" 'DBにデータがない場合は初期値としてコードに000001をセット
                Else
                    'コードをDBのものより1大きなものとする
                    l_strCarCd = (CInt(l_dtResult.Rows(0).Item("コード")) + 1).ToString("000000")
                End If
            Else
                'UPDATE前に元データを検索
                l_strSQL = "select * from 車輌マスタ where 車輌コード = '" & l_strCarCd & "'"
                ' If the row no longer exists, Rows(0) throws and the Catch handles it.
                l_dtResult = l_AccessMdb.ExecuteSql(l_strSQL, -1)
                l_strAuth_Id = l_dtResult.Rows(0)("作成者ID").ToString
                l_strAuth_Time = l_dtResult.Rows(0)("作成日時").ToString
                ' Only built here. It runs inside the same transaction as the insert, so a failed
                ' insert leaves the old row in place after rollback.
                l_strDeleteSQL = "delete from 車輌マスタ where 車輌コード = '" & l_strCarCd & "'"

            End If

            '車輌マスタ挿入SQL作成
            l_strInsertSQL = "insert into 車輌マスタ ("
            l_strInsertSQL = l_strInsertSQL & "車輌コード, "
            l_strInsertSQL = l_strInsertSQL & "所有者氏名, "
            l_strInsertSQL = l_strInsertSQL & "安全運転管理者コード, "
            l_strInsertSQL = l_strInsertSQL & "型式, "
            l_strInsertSQL = l_strInsertSQL & "車輌番号, "
            l_strInsertSQL = l_strInsertSQL & "車種, "
            l_strInsertSQL = l_strInsertSQL & "色, "
            l_strInsertSQL = l_strInsertSQL & "車検期間　自, "
            l_strInsertSQL = l_strInsertSQL & "車検期間　至, "
            l_strInsertSQL = l_strInsertSQL & "自賠責保険会社名, "
            l_strInsertSQL = l_strInsertSQL & "自賠責証券番号, "
            l_strInsertSQL = l_strInsertSQL & "自賠責保険期間　自, "
            l_strInsertSQL = l_strInsertSQL & "自賠責保険期間　至, "
            l_strInsertSQL = l_strInsertSQL & "任意保険会社名, "
            l_strInsertSQL = l_strInsertSQL & "任意保険証券番号, "
            l_strInsertSQL = l_strInsertSQL & "任意保険対人価格, "
            l_strInsertSQL = l_strInsertSQL & "任意保険対物価格, "
            l_strInsertSQL = l_strInsertSQL & "任意保険搭乗者価格, "
            l_strInsertSQL = l_strInsertSQL & "任意保険保険期間　自, "
            l_strInsertSQL = l_strInsertSQL & "任意保険保険期間　至, "
            l_strInsertSQL = l_strInsertSQL & "作成者ID, "
            l_strInsertSQL = l_strInsertSQL & "作成日時, "
            l_strInsertSQL = l_strInsertSQL & "更新者ID, "
            l_strInsertSQL = l_strInsertSQL & "更新日時) values ("

            ' The values follow the column list above position by position. Adding or moving a
            ' column needs the same change in both lists.
            l_strInsertSQL = l_strInsertSQL & "'" & l_strCarCd & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtShoyushaName.Text & "'"
            ' The manager code comes from the manager search or from the loaded row. It is cleared
            ' when the manager name is blanked with Backspace.
            l_strInsertSQL = l_strInsertSQL & ", '" & l_strKanriOpeCd & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtKatashiki.Text & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtCarNo.Text & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtShashu.Text & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtColor.Text & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & l_strDateKikan(0) & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & l_strDateKikan(1) & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtJiCompName.Text & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtJiShokenNo.Text & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & l_strDateKikan(2) & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & l_strDateKikan(3) & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtNiCompName.Text & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & txtNiShokenNo.Text & "'"
            If chkTaijin.Checked Then
                ' A checked box stores the marker 99999999999, which dataSet reads back to
                ' re-check the box.
                l_strInsertSQL = l_strInsertSQL & ", '99999999999'"
            Else
                If txtNiTaijin.Text.Equals("") Then
                    ' An empty amount is stored as 0, and dataSet shows a zero amount as an empty
                    ' box again.
                    l_strInsertSQL = l_strInsertSQL & ", '0'"
                Else
                    ' Thousands separators added for display are removed before storing, so
                    ' "20,000,000" is saved as 20000000.
                    l_strInsertSQL = l_strInsertSQL & ", '" & txtNiTaijin.Text.Replace(",", "").Replace("'", "''") & "'"
                End If
            End If
            If chkTaibutsu.Checked Then
                l_strInsertSQL = l_strInsertSQL & ", '99999999999'"
            Else
                If txtNiTaibutsu.Text.Equals("") Then
                    l_strInsertSQL = l_strInsertSQL & ", '0'"
                Else
                    l_strInsertSQL = l_strInsertSQL & ", '" & txtNiTaibutsu.Text.Replace(",", "").Replace("'", "''") & "'"
                End If
            End If
            If chkToujousha.Checked Then
                l_strInsertSQL = l_strInsertSQL & ", '99999999999'"
            Else
                If txtNiTojosha.Text.Equals("") Then
                    l_strInsertSQL = l_strInsertSQL & ", '0'"
                Else
                    l_strInsertSQL = l_strInsertSQL & ", '" & txtNiTojosha.Text.Replace(",", "").Replace("'", "''") & "'"
                End If
            End If
            l_strInsertSQL = l_strInsertSQL & ", '" & l_strDateKikan(4) & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & l_strDateKikan(5) & "'"
            ' A new vehicle, or an old row with no creator, gets this machine's name and the
            ' current time as creator.
            If l_strAuth_Id = "" Then
                l_strInsertSQL = l_strInsertSQL & ", '" & SagMeiboConst.P_MachineName & "'"
                ' Date.Now is turned to text by the current culture's default format.
                l_strInsertSQL = l_strInsertSQL & ", '" & Date.Now & "'"
            Else
                l_strInsertSQL = l_strInsertSQL & ", '" & l_strAuth_Id & "'"
                l_strInsertSQL = l_strInsertSQL & ", '" & l_strAuth_Time & "'"
            End If
            ' The updater fields are always this machine and now, on both insert and update.
            l_strInsertSQL = l_strInsertSQL & ", '" & SagMeiboConst.P_MachineName & "'"
            l_strInsertSQL = l_strInsertSQL & ", '" & Date.Now & "')"


            ' The transaction covers only the delete and the insert. The earlier SELECTs run
            ' outside it.
            l_AccessMdb.BeginTransaction()

            If l_strDeleteSQL.Equals("") = False Then
                l_AccessMdb.ExecuteSql(l_strDeleteSQL, -1) '車輌マスタ削除SQL発行
            End If
            l_AccessMdb.ExecuteSql(l_strInsertSQL, -1) '車輌マスタ登録SQL発行

            ' allClear runs only after the commit, so a failed save keeps the entered data on
            ' screen.
            l_AccessMdb.CommitTransaction()

            'コントロールクリア処理
            allClear()

            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00001
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00001


            'データベース接続切断
            l_AccessMdb.Disconnect()

        Catch ex As Exception
            'データべース接続が成功していればDB接続切断実施
            If l_bolBeginTran = True Then
                'データベース切断・後処理
                l_AccessMdb.RollbackTransaction()
                ' A connection is closed here only if Connect returned. Dispose in Finally runs on
                ' every path.
                l_AccessMdb.Disconnect()
            End If
            ' A new vehicle that was not saved keeps no code, so the next save is again a new one.
            If lblMode.Text.Equals("登録モード") Then l_strCarCd = ""

            ' The focus moves back to the vehicle number after any failure, whichever field caused
            ' it.
            txtCarNo.Focus()

            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00002
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00002

            MsgBox(ex.Message)
            L_log.Error(ex.Message)

            ' Rethrown after the message, so func12 and its caller see the failure too.
            Throw
        Finally
            l_AccessMdb.Dispose()

        End Try

    End Sub
#End Region


#Region "コンボボックス設定処理"
    ''******************************************************************************
    ''機能：コンボボックス設定処理関数
    ''引数：なし
    ''戻値：なし
    ''機能説明：年号コンボボックスの設定処理
    ''備考：なし
    ''******************************************************************************
    Private Sub cmbSet()

        'データベース処理クラスインスタンス生成
        Dim l_AccessMdb As New AccessMdb

        'トランザクションフラグ初期化
        Dim l_bolBeginTran As Boolean = False

        ' Each of the six era combo boxes is filled from the same single query result.
        Dim l_strSQL As String = ""
        Dim l_dtResult As DataTable = New DataTable
        ' The empty table is replaced by Nothing here and then by the query result. If ExecuteSql
        ' throws, the table is never used.
        l_dtResult = Nothing

        'コネクションの設定
        Dim l_strConnect As String = SagMeiboConst.DbPath & SagMeiboConst.DbName
        Dim l_int_cnt As Integer

        ' Any failure leaves the combos partly filled and reaches the caller, iniForm or func11,
        ' through the rethrow below.
        Try
            'SQL生成
            l_strSQL = "select * from 区分名称マスタ where 名称区分 = 'G1' order by 区分コード"

            'データベースへ接続
            l_AccessMdb.Connect(l_strConnect, -1)
            ' No transaction is started in this method. The flag only records that Connect
            ' returned, so Disconnect is needed.
            l_bolBeginTran = True


            'SQL実行
            l_dtResult = l_AccessMdb.ExecuteSql(l_strSQL, -1)

            'コンボボックスクリア
            cmbShNengoFrom.Items.Clear()
            ' Items are cleared before BeginUpdate, and the new list is added between BeginUpdate
            ' and EndUpdate.
            cmbShNengoFrom.BeginUpdate()

            '先頭行に空をセット
            cmbShNengoFrom.Items.Add("")

            ' With no rows, the combo holds only the blank first item added just above.
            If (l_dtResult.Rows.Count > 0) Then

                '検索結果をコンボボックスへ設定
                For l_int_cnt = 0 To l_dtResult.Rows.Count - 1
                    ' The era names come from 区分名称, in 区分コード order. This is the text that dataSet
                    ' matches against the era prefix of a stored date.
                    cmbShNengoFrom.Items.Add(l_dtResult.Rows(l_int_cnt).Item("区分名称"))
                Next
            End If

            cmbShNengoFrom.EndUpdate()
            ' No era is selected after filling, which matches what allClear sets. The blank item
            ' is still there for the user to choose.
            cmbShNengoFrom.SelectedIndex = -1

            'コンボボックスクリア
            cmbShNengoTo.Items.Clear()
            cmbShNengoTo.BeginUpdate()

            '先頭行に空をセット
            cmbShNengoTo.Items.Add("")

            If (l_dtResult.Rows.Count > 0) Then

                '検索結果をコンボボックスへ設定
                For l_int_cnt = 0 To l_dtResult.Rows.Count - 1
                    cmbShNengoTo.Items.Add(l_dtResult.Rows(l_int_cnt).Item("区分名称"))
                Next
            End If

            cmbShNengoTo.EndUpdate()
            ' The inspection end combo gets the same blank item plus the era list as the start
            ' combo.
            cmbShNengoTo.SelectedIndex = -1

            'コンボボックスクリア
            cmbJiNengoFrom.Items.Clear()
            cmbJiNengoFrom.BeginUpdate()

            '先頭行に空をセット
            cmbJiNengoFrom.Items.Add("")

            If (l_dtResult.Rows.Count > 0) Then

                '検索結果をコンボボックスへ設定
                For l_int_cnt = 0 To l_dtResult.Rows.Count - 1
                    cmbJiNengoFrom.Items.Add(l_dtResult.Rows(l_int_cnt).Item("区分名称"))
                Next
            End If

            cmbJiNengoFrom.EndUpdate()
            ' The compulsory insurance start combo is filled in the same way.
            cmbJiNengoFrom.SelectedIndex = -1

            'コンボボックスクリア
            cmbJiNengoTo.Items.Clear()
            cmbJiNengoTo.BeginUpdate()

            '先頭行に空をセット
            cmbJiNengoTo.Items.Add("")

            If (l_dtResult.Rows.Count > 0) Then

                '検索結果をコンボボックスへ設定
                For l_int_cnt = 0 To l_dtResult.Rows.Count - 1
                    cmbJiNengoTo.Items.Add(l_dtResult.Rows(l_int_cnt).Item("区分名称"))
                Next
            End If

            cmbJiNengoTo.EndUpdate()
            ' The compulsory insurance end combo is filled in the same way.
            cmbJiNengoTo.SelectedIndex = -1

            'コンボボックスクリア
            cmbNiNengoFrom.Items.Clear()
            cmbNiNengoFrom.BeginUpdate()

            '先頭行に空をセット
            cmbNiNengoFrom.Items.Add("")

            If (l_dtResult.Rows.Count > 0) Then

                '検索結果をコンボボックスへ設定
                For l_int_cnt = 0 To l_dtResult.Rows.Count - 1
                    cmbNiNengoFrom.Items.Add(l_dtResult.Rows(l_int_cnt).Item("区分名称"))
                Next
            End If

            cmbNiNengoFrom.EndUpdate()
            ' The voluntary insurance start combo is filled in the same way.
            cmbNiNengoFrom.SelectedIndex = -1

            'コンボボックスクリア
            cmbNiNengoTo.Items.Clear()
            cmbNiNengoTo.BeginUpdate()

            '先頭行に空をセット
            cmbNiNengoTo.Items.Add("")

            If (l_dtResult.Rows.Count > 0) Then

                '検索結果をコンボボックスへ設定
                For l_int_cnt = 0 To l_dtResult.Rows.Count - 1
                    cmbNiNengoTo.Items.Add(l_dtResult.Rows(l_int_cnt).Item("区分名称"))
                Next
            End If

            cmbNiNengoTo.EndUpdate()
            ' The last of the six combo boxes. All of them now hold identical items.
            cmbNiNengoTo.SelectedIndex = -1

            'データベース接続切断
            l_AccessMdb.Disconnect()


        Catch ex As Exception
            'データべース接続が成功していればDB接続切断実施
            If l_bolBeginTran = True Then
                'データベース切断・後処理
                l_AccessMdb.Disconnect()
            End If
            ' Rethrown without a message or log entry, leaving those to the caller.
            Throw
        Finally
            ' Dispose runs whether filling succeeded or failed.
            l_AccessMdb.Dispose()
        End Try

    End Sub
#End Region


End Class
