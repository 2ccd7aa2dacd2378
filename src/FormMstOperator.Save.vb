' Validates the operator form's fields, converts its seven era-based dates, and saves one worker
' as five rows: a master row plus four detail tables that share a six-digit code. MdbUpdate reads
' the form controls and the members l_strCompCd and l_strOpeCd. An empty l_strOpeCd means a new
' worker, who gets the next free code. Otherwise the worker's existing rows are deleted and
' reinserted, keeping their creator ID and creation time. Every failed check shows a message,
' focuses the field and returns before the database is opened, and all deletes and inserts run in
' one transaction on an AccessMdb connection.
Partial Public Class FormMstOperator
    Inherits Form

    Private Sub MdbUpdate()
        Dim strSQL_INS1 As String = ""
        Dim strSQL_SEL1 As String = ""
        Dim strSQL_SEL2 As String = ""
        Dim strSQL_DEL1 As String = ""
        Dim strSQL_DEL2 As String = ""
        Dim strSQL_DEL3 As String = ""
        Dim strSQL_DEL4 As String = ""
        Dim strSQL_DEL5 As String = ""
        Dim strSQL_INS2 As String = ""
        Dim strSQL_INS3 As String = ""
        Dim strSQL_INS4 As String = ""
        Dim strSQL_INS5 As String = ""
        Dim strYmd As String = ""
        ' The method owns this object, and the Finally block disposes it on every path. blnTrans
        ' records whether a connection is open that this method must still close.
        Dim Access As AccessMdb = New AccessMdb
        Dim blnTrans As Boolean = False
        Dim dtTable As New Data.DataTable
        Dim dtTable2 As New Data.DataTable
        Dim strDbInfo As String = ""
        ' VALUE holds the seven converted dates by index: 0 birth, 1 health check, 2 special
        ' health check, 3 hire, 4 driving licence expiry, 5 sole-proprietor accident insurance
        ' expiry, 6 health insurance expiry.
        Dim VALUE(6) As String

        ' strDt(i) is the label for VALUE(i) in error messages, so both arrays must keep the same
        ' order.
        Dim strDt(VALUE.Length) As String
        ' cdate_Blood and cdate_Delete stay empty for a new worker. On update they receive the old
        ' master row's creator ID and creation time, and every insert tests cdate_Blood to choose
        ' between these and fresh values.
        Dim cdate_Blood As String = ""
        Dim cdate_Delete As String = ""

        strDt(0) = "生年月日"
        strDt(1) = "健康診断日"
        strDt(2) = "特殊健康診断日"
        strDt(3) = "雇入年月日"
        strDt(4) = "運転免許有効期限"
        strDt(5) = "一人親方労災保険有効期限"
        strDt(6) = "健康保険有効期限"

        ' Each slot starts as an empty string, so a date left blank is stored as '' and skipped by
        ' the CheckDate8 loop.
        For i As Integer = 0 To VALUE.Length - 1
            VALUE(i) = ""
        Next

        Try
            'チェック
            If txtName.Text.Equals("") Then
                MessageBox.Show("氏名が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtName.Focus()
                Exit Sub
            ElseIf txtName.Text.Contains("'") Then

                MessageBox.Show("氏名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtName.Focus()
                Exit Sub
            End If

            If txtNameKana.Text.Equals("") Then
                MessageBox.Show("ふりがなが入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNameKana.Focus()
                Exit Sub
            ElseIf txtNameKana.Text.Contains("'") Then
                MessageBox.Show("ふりがなに禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNameKana.Focus()
                Exit Sub
            End If

            ' This pattern repeats for all seven dates. The era combo and the year box must both
            ' be filled or both be empty, and month and day are not required here. A return value
            ' of 1 from genCheck rejects the year for that era. CInt throws on a non-numeric year,
            ' and that exception goes to the Catch instead of producing this message.
            If Not cmbSeiNengo.Text.Equals("") AndAlso
               Not txtSeiNen.Text.Equals("") Then

                If SagMeiboFunc.genCheck(cmbSeiNengo.Text, CInt(txtSeiNen.Text)) = 1 Then
                    MessageBox.Show(strDt(0) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtSeiNen.Focus()
                    Exit Sub
                End If

                ' Each part is left-padded to two digits by prefixing "00" and keeping the right
                ' two characters. For example, year 5, month 3 and day 9 give the era text &
                ' "050309". A three-digit year such as 123 keeps only "23", and an empty month
                ' becomes "00" before ConvDateJp sees it.
                strYmd = cmbSeiNengo.Text & Strings.Right("00" & txtSeiNen.Text, 2) & Strings.Right("00" & txtSeiTsuki.Text, 2) & Strings.Right("00" & txtSeiHi.Text, 2)
                VALUE(0) = SagMeiboFunc.ConvDateJp(strYmd)

            Else
                ' This branch runs when the era or the year is empty. The joined text is non-empty
                ' only when exactly one of them was filled, which is an error. When both are
                ' empty, VALUE(0) stays ''.
                If Not (cmbSeiNengo.Text & txtSeiNen.Text).Equals("") Then
                    MessageBox.Show(strDt(0) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtSeiNen.Focus()
                    Exit Sub
                End If
            End If
            ' Both postal code halves must be filled or both empty; only a half-filled code is
            ' rejected here.
            If txtZip1.Text.Equals("") Then
                If Not txtZip2.Text.Equals("") Then
                    MessageBox.Show("郵便番号の入力形式に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtZip1.Focus()
                    Exit Sub
                End If
            ElseIf txtZip2.Text.Equals("") Then
                MessageBox.Show("郵便番号の入力形式に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtZip2.Focus()
                Exit Sub
            End If

            ' The digit-count check also runs when both halves are empty, so CheckNumber's
            ' handling of empty text decides whether a worker without a postal code can be saved.
            If Not SagMeiboFunc.CheckNumber(txtZip1.Text, 3) Then
                MessageBox.Show("郵便番号の桁数に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtZip1.Focus()
                Exit Sub
            ElseIf Not SagMeiboFunc.CheckNumber(txtZip2.Text, 4) Then
                MessageBox.Show("郵便番号の桁数に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtZip2.Focus()
                Exit Sub
            End If

            If txtAddress.Text.Contains("'") Then
                MessageBox.Show("住所に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAddress.Focus()
                Exit Sub
            End If

            ' Same era/year pattern as the birth date, filling VALUE(1). The later date blocks
            ' differ only in their controls and the VALUE index.
            If Not cmbKenNengo.Text.Equals("") AndAlso
             Not txtKenNen.Text.Equals("") Then

                If SagMeiboFunc.genCheck(cmbKenNengo.Text, CInt(txtKenNen.Text)) = 1 Then
                    MessageBox.Show(strDt(1) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtKenNen.Focus()
                    Exit Sub
                End If

                strYmd = cmbKenNengo.Text & Strings.Right("00" & txtKenNen.Text, 2) & Strings.Right("00" & txtKenTsuki.Text, 2) & Strings.Right("00" & txtKenHi.Text, 2)
                VALUE(1) = SagMeiboFunc.ConvDateJp(strYmd)

            Else
                If Not (cmbKenNengo.Text & txtKenNen.Text).Equals("") Then
                    MessageBox.Show(strDt(1) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtKenNen.Focus()
                    Exit Sub
                End If
            End If

            If Not cmbTKenNengo.Text.Equals("") AndAlso
             Not txtTKenNen.Text.Equals("") Then

                If SagMeiboFunc.genCheck(cmbTKenNengo.Text, CInt(txtTKenNen.Text)) = 1 Then
                    MessageBox.Show(strDt(2) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtTKenNen.Focus()
                    Exit Sub
                End If

                strYmd = cmbTKenNengo.Text & Strings.Right("00" & txtTKenNen.Text, 2) & Strings.Right("00" & txtTKenTsuki.Text, 2) & Strings.Right("00" & txtTKenHi.Text, 2)
                VALUE(2) = SagMeiboFunc.ConvDateJp(strYmd)

            Else
                If Not (cmbTKenNengo.Text & txtTKenNen.Text).Equals("") Then
                    MessageBox.Show(strDt(2) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtTKenNen.Focus()
                    Exit Sub
                End If
            End If

            If txtRenName.Text.Contains("'") Then
                MessageBox.Show("連絡先氏名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRenName.Focus()
                Exit Sub
            End If


            If txtZokugara.Text.Contains("'") Then
                MessageBox.Show("続柄に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtZokugara.Focus()
                Exit Sub
            End If

            ' Same both-or-neither rule as the home postal code, applied to the contact's postal
            ' code.
            If txtRenZip1.Text.Equals("") Then
                If Not txtRenZip2.Text.Equals("") Then
                    MessageBox.Show("連絡先郵便番号の入力形式に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtRenZip1.Focus()
                    Exit Sub
                End If
            ElseIf txtRenZip2.Text.Equals("") Then
                MessageBox.Show("連絡先郵便番号の入力形式に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRenZip2.Focus()
                Exit Sub
            End If

            If Not SagMeiboFunc.CheckNumber(txtRenZip1.Text, 3) Then
                MessageBox.Show("連絡先郵便番号の桁数に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRenZip1.Focus()
                Exit Sub
            ElseIf Not SagMeiboFunc.CheckNumber(txtRenZip2.Text, 4) Then
                MessageBox.Show("連絡先郵便番号の桁数に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRenZip2.Focus()
                Exit Sub
            End If

            ' When "same as above" is ticked, the insert stores the literal 同上 and ignores the
            ' typed contact address. The user therefore confirms before that text is dropped, and
            ' No returns to the address box without saving.
            If Not txtRenAddress.Text.Equals("") AndAlso chkRenAddress.Checked Then
                If Not (MessageBox.Show("連絡先住所を、""同上""にチェックしているため、" & vbCrLf &
                                             """同上""で登録します。よろしいですか？", "確認",
                              MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                    txtRenAddress.Focus()
                    Exit Sub
                End If

            End If

            ' This check runs even when the box is ticked, although the typed text is not stored
            ' in that case.
            If txtRenAddress.Text.Contains("'") Then
                MessageBox.Show("連絡先住所に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRenAddress.Focus()
                Exit Sub
            End If

            If Not cmbKoyoNengo.Text.Equals("") AndAlso
        Not txtKoyoNen.Text.Equals("") Then

                If SagMeiboFunc.genCheck(cmbKoyoNengo.Text, CInt(txtKoyoNen.Text)) = 1 Then
                    MessageBox.Show(strDt(3) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtKoyoNen.Focus()
                    Exit Sub
                End If

                strYmd = cmbKoyoNengo.Text & Strings.Right("00" & txtKoyoNen.Text, 2) & Strings.Right("00" & txtKoyoTsuki.Text, 2) & Strings.Right("00" & txtKoyoHi.Text, 2)
                VALUE(3) = SagMeiboFunc.ConvDateJp(strYmd)

            Else
                If Not (cmbKoyoNengo.Text & txtKoyoNen.Text).Equals("") Then
                    MessageBox.Show(strDt(3) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtKoyoNen.Focus()
                    Exit Sub
                End If
            End If


            If txtMenkyoSyurui.Text.Contains("'") Then
                MessageBox.Show("運転免許種類に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMenkyoSyurui.Focus()
                Exit Sub
            End If

            If Not cmbUnNengo.Text.Equals("") AndAlso
        Not txtUnNen.Text.Equals("") Then

                If SagMeiboFunc.genCheck(cmbUnNengo.Text, CInt(txtUnNen.Text)) = 1 Then
                    MessageBox.Show(strDt(4) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtUnNen.Focus()
                    Exit Sub
                End If

                strYmd = cmbUnNengo.Text & Strings.Right("00" & txtUnNen.Text, 2) & Strings.Right("00" & txtUnTsuki.Text, 2) & Strings.Right("00" & txtUnHi.Text, 2)
                VALUE(4) = SagMeiboFunc.ConvDateJp(strYmd)

            Else
                If Not (cmbUnNengo.Text & txtUnNen.Text).Equals("") Then
                    MessageBox.Show(strDt(4) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtUnNen.Focus()
                    Exit Sub
                End If
            End If


            If txtOyaRousaiNo.Text.Contains("'") Then
                MessageBox.Show("一人親方労災保険番号に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOyaRousaiNo.Focus()
                Exit Sub
            End If

            If txtOyaRousaiSeiriNo.Text.Contains("'") Then
                MessageBox.Show("一人親方労災保険整理番号に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOyaRousaiSeiriNo.Focus()
                Exit Sub
            End If

            If Not cmbOyaNengo.Text.Equals("") AndAlso
    Not txtOyaNen.Text.Equals("") Then

                If SagMeiboFunc.genCheck(cmbOyaNengo.Text, CInt(txtOyaNen.Text)) = 1 Then
                    MessageBox.Show(strDt(5) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtOyaNen.Focus()
                    Exit Sub
                End If

                strYmd = cmbOyaNengo.Text & Strings.Right("00" & txtOyaNen.Text, 2) & Strings.Right("00" & txtOyaTsuki.Text, 2) & Strings.Right("00" & txtOyaHi.Text, 2)
                VALUE(5) = SagMeiboFunc.ConvDateJp(strYmd)

            Else
                If Not (cmbOyaNengo.Text & txtOyaNen.Text).Equals("") Then
                    MessageBox.Show(strDt(5) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtOyaNen.Focus()
                    Exit Sub
                End If
            End If


            If Not cmbKenkoKigenNengo.Text.Equals("") AndAlso
                Not txtKenkoKigenNen.Text.Equals("") Then

                If SagMeiboFunc.genCheck(cmbKenkoKigenNengo.Text, CInt(txtKenkoKigenNen.Text)) = 1 Then
                    MessageBox.Show(strDt(6) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtKenkoKigenNen.Focus()
                    Exit Sub
                End If

                strYmd = cmbKenkoKigenNengo.Text & Strings.Right("00" & txtKenkoKigenNen.Text, 2) & Strings.Right("00" & txtKenkoKigenTsuki.Text, 2) & Strings.Right("00" & txtKenkoKigenHi.Text, 2)
                VALUE(6) = SagMeiboFunc.ConvDateJp(strYmd)

            Else
                If Not (cmbKenkoKigenNengo.Text & txtKenkoKigenNen.Text).Equals("") Then
                    MessageBox.Show(strDt(6) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtKenkoKigenNen.Focus()
                    Exit Sub
                End If
            End If

            ' In this second pass, each non-empty value in VALUE goes through CheckDate8. A result
            ' of "Error" is reported with the label strDt(i). Empty slots are skipped because a
            ' blank date is allowed.
            For i As Integer = 0 To VALUE.Length - 1
                If VALUE(i).Equals("") Then
                Else
                    strYmd = SagMeiboFunc.CheckDate8(VALUE(i))

                    If strYmd.Equals("Error") Then
                        MessageBox.Show(strDt(i) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Maps the index back to the year box of the same date, in the order VALUE
                        ' was filled.
                        If i = 0 Then
                            txtSeiNen.Focus()
                        ElseIf i = 1 Then
                            txtKenNen.Focus()
                        ElseIf i = 2 Then
                            txtTKenNen.Focus()
                        ElseIf i = 3 Then
                            txtKoyoNen.Focus()
                        ElseIf i = 4 Then
                            txtUnNen.Focus()
                        ElseIf i = 5 Then
                            txtOyaNen.Focus()
                        ElseIf i = 6 Then
                            txtKenkoKigenNen.Focus()
                        End If

                        Exit Sub
                    End If

                End If
            Next


            ' The connection opens only after every field check has passed. blnTrans becomes True
            ' here, so if the method exits early after this point, for example on a No at a
            ' confirmation, the Finally block still closes the connection.
            strDbInfo = SagMeiboConst.DbPath & SagMeiboConst.DbName
            Access.Connect(strDbInfo, -1)
            blnTrans = True

            ' A duplicate search runs only in registration mode (label text 登録モード). It looks for
            ' the same name, the same company and the same converted birth date. With no birth
            ' date entered, VALUE(0) is '', so the query matches rows stored with an empty birth
            ' date.
            If lblMode.Text.Equals("登録モード") Then
                strSQL_SEL2 = "select * from 作業員マスタ"
                strSQL_SEL2 &= " where 氏名 = '" & txtName.Text & "'"
                strSQL_SEL2 &= " and 所属会社コード = '" & l_strCompCd & "'"
                strSQL_SEL2 &= " and 生年月日 = '" & VALUE(0) & "'"
                dtTable2 = Access.ExecuteSql(strSQL_SEL2, -1)

                ' A match only warns; answering Yes continues with the insert anyway.
                If dtTable2.Rows.Count >= 1 Then
                    If Not (MessageBox.Show("同姓同名、同生年月日の方が、同じ会社に存在します。" & vbCrLf &
                                          "それでも登録しますか？", "確認",
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                        Exit Sub
                    End If
                End If
            End If


            ' Answering No at this final confirmation leaves the tables unchanged, because only
            ' SELECT statements have run so far.
            If Not (MessageBox.Show("登録します。よろしいですか？", "確認",
                             MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                Exit Sub
            End If

            ' An empty l_strOpeCd means a new worker. The new code is the highest existing code
            ' plus one, formatted to six digits. For example, a MAX of 41 gives "000042", and an
            ' empty table yields DBNull and the first code "000001".
            If l_strOpeCd.Equals("") Then
                '新規追加
                strSQL_SEL1 = "select MAX(作業員コード) as コード from 作業員マスタ"
                dtTable = Access.ExecuteSql(strSQL_SEL1, -1)

                If dtTable.Rows(0)("コード") Is DBNull.Value Then
                    l_strOpeCd = "000001"
                Else
                    ' CInt needs the stored codes to be numeric text. For example, "000999"
                    ' becomes 999, and adding one gives "001000".
                    l_strOpeCd = (CInt(dtTable.Rows(0)("コード")) + 1).ToString("000000")
                End If

            Else
                '更新
                strSQL_SEL1 = "select * from 作業員マスタ where 作業員コード = '" & l_strOpeCd & "'"
                ' Rows(0) assumes the code still matches a row. If no row matches, the indexer
                ' throws and the Catch handles the error.
                dtTable = Access.ExecuteSql(strSQL_SEL1, -1)
                ' Reads the original creator ID and creation time so the reinsert below does not
                ' reset them; only the updater columns get new values.
                cdate_Blood = dtTable.Rows(0)("作成者ID").ToString
                cdate_Delete = dtTable.Rows(0)("作成日時").ToString

                ' An update is a delete followed by an insert in all five tables. These statements
                ' are only built here and run later inside the transaction. For a new worker they
                ' stay empty and are skipped.
                strSQL_DEL1 = "delete from 作業員マスタ where 作業員コード = '" & l_strOpeCd & "';"
                strSQL_DEL2 = "delete from 作業員詳細テーブル１ where 作業員コード = '" & l_strOpeCd & "';"
                strSQL_DEL3 = "delete from 作業員詳細テーブル２ where 作業員コード = '" & l_strOpeCd & "';"
                strSQL_DEL4 = "delete from 作業員詳細テーブル３ where 作業員コード = '" & l_strOpeCd & "';"
                strSQL_DEL5 = "delete from 作業員詳細テーブル４ where 作業員コード = '" & l_strOpeCd & "';"
            End If

            'Insert作成：作業員マスタ
            strSQL_INS1 = "insert into 作業員マスタ ("
            strSQL_INS1 &= "作業員コード, "
            strSQL_INS1 &= "氏名, "
            strSQL_INS1 &= "氏名カナ, "
            strSQL_INS1 &= "所属会社コード, "
            strSQL_INS1 &= "生年月日, "
            strSQL_INS1 &= "就労年齢, "

            strSQL_INS1 &= "作成者ID, "
            strSQL_INS1 &= "作成日時, "
            strSQL_INS1 &= "更新者ID, "
            strSQL_INS1 &= "更新日時) values ("

            ' The name and kana are inserted as typed, and the apostrophe checks above keep these
            ' literals well formed. VALUE(0) is the converted birth date, or '' when none was
            ' entered.
            strSQL_INS1 &= "'" & l_strOpeCd & "'"
            strSQL_INS1 &= ", '" & txtName.Text & "'"
            strSQL_INS1 &= ", '" & txtNameKana.Text & "'"
            strSQL_INS1 &= ", '" & l_strCompCd & "'"
            strSQL_INS1 &= ", '" & VALUE(0) & "'"

            ' An empty working-age box stores '0'.
            If Not txtShurouNenrei.Text.Equals("") Then
                strSQL_INS1 &= ", '" & SqlText(txtShurouNenrei.Text) & "'"
            Else
                strSQL_INS1 &= ", '" & CInt(0) & "'"
            End If


            ' For a new worker (empty cdate_Blood), the creator columns record the machine name
            ' and the current time. An update reuses the values read from the old row. An old row
            ' whose creator ID was itself empty also takes the first branch.
            If cdate_Blood = "" Then
                strSQL_INS1 &= ", '" & SagMeiboConst.P_MachineName & "'"
                ' Date.Now is turned into text using the current culture's default format, so the
                ' stored form depends on the machine's regional settings.
                strSQL_INS1 &= ", '" & Date.Now & "'"
            Else
                strSQL_INS1 &= ", '" & SqlText(cdate_Blood) & "'"
                strSQL_INS1 &= ", '" & SqlText(cdate_Delete) & "'"
            End If

            ' The updater ID and time are always the current machine name and time, for both new
            ' and updated workers.
            strSQL_INS1 &= ", '" & SagMeiboConst.P_MachineName & "'"
            strSQL_INS1 &= ", '" & Date.Now & "');"


            '作業員詳細テーブル１
            strSQL_INS2 = "insert into 作業員詳細テーブル１ ("

            strSQL_INS2 &= "作業員コード, "
            strSQL_INS2 &= "職種, "
            strSQL_INS2 &= "雇入年月日, "
            strSQL_INS2 &= "郵便番号, "
            strSQL_INS2 &= "現住所, "
            strSQL_INS2 &= "電話番号, "
            strSQL_INS2 &= "連絡先郵便番号, "
            strSQL_INS2 &= "連絡先住所, "
            strSQL_INS2 &= "続柄, "
            strSQL_INS2 &= "連絡先氏名, "
            strSQL_INS2 &= "連絡先電話番号, "
            strSQL_INS2 &= "健康診断日, "
            strSQL_INS2 &= "血圧, "
            strSQL_INS2 &= "血液型, "
            strSQL_INS2 &= "特殊健康診断日, "
            strSQL_INS2 &= "種類, "
            strSQL_INS2 &= "健康保険名称, "
            strSQL_INS2 &= "健康保険下四桁番号, "
            strSQL_INS2 &= "健康保険有効期限, "
            strSQL_INS2 &= "年金保険, "
            strSQL_INS2 &= "年金保険番号, "
            strSQL_INS2 &= "雇用保険名称, "
            strSQL_INS2 &= "雇用保険下四桁番号, "
            strSQL_INS2 &= "運転免許種類, "
            strSQL_INS2 &= "運転免許証番号, "
            strSQL_INS2 &= "運転免許有効期限, "
            strSQL_INS2 &= "一人親方労災保険番号, "
            strSQL_INS2 &= "一人親方労災保険整理番号, "
            strSQL_INS2 &= "一人親方労災保険有効期限, "
            strSQL_INS2 &= "作成者ID, "
            strSQL_INS2 &= "作成日時, "
            strSQL_INS2 &= "更新者ID, "
            strSQL_INS2 &= "更新日時) values ("

            strSQL_INS2 &= "'" & l_strOpeCd & "'"
            strSQL_INS2 &= ", '" & SqlText(cmbShokushu.Text) & "'"
            strSQL_INS2 &= ", '" & VALUE(3) & "'"
            ' The halves are joined with a hyphen even when both are empty, so a worker with no
            ' postal code stores "-".
            strSQL_INS2 &= ", '" & SqlText(txtZip1.Text) & "-" & SqlText(txtZip2.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtAddress.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtTelNo.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtRenZip1.Text) & "-" & SqlText(txtRenZip2.Text) & "'"

            If Not chkRenAddress.Checked Then
                strSQL_INS2 &= ", '" & SqlText(txtRenAddress.Text) & "'"
            Else
                strSQL_INS2 &= ", '同上'"
            End If

            strSQL_INS2 &= ", '" & SqlText(txtZokugara.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtRenName.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtRenTelNo.Text) & "'"
            strSQL_INS2 &= ", '" & VALUE(1) & "'"
            ' Blood pressure is stored as the two boxes joined with a hyphen: 120 and 80 give
            ' "120-80", and two empty boxes give "-".
            strSQL_INS2 &= ", '" & SqlText(txtKetsuatsu1.Text) & "-" & SqlText(txtKetsuatsu2.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(cmbBloodType.Text) & "'"
            strSQL_INS2 &= ", '" & VALUE(2) & "'"
            strSQL_INS2 &= ", '" & SqlText(cmbTKenShurui.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(cmbKenkoName.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtKenkoNo.Text) & "'"
            strSQL_INS2 &= ", '" & VALUE(6) & "'"
            strSQL_INS2 &= ", '" & SqlText(cmbNenkin.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtNenkinNo.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(cmbKoyoName.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtKoyoNo.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtMenkyoSyurui.Text) & "'"

            ' An empty licence number stores '' explicitly; SqlText of an empty string would
            ' produce the same literal.
            If Not txtMenkyoNo.Text.Equals("") Then
                strSQL_INS2 &= ", '" & SqlText(txtMenkyoNo.Text) & "'"
            Else
                strSQL_INS2 &= ", ''"
            End If

            strSQL_INS2 &= ", '" & VALUE(4) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtOyaRousaiNo.Text) & "'"
            strSQL_INS2 &= ", '" & SqlText(txtOyaRousaiSeiriNo.Text) & "'"
            strSQL_INS2 &= ", '" & VALUE(5) & "'"


            ' The same creator/updater rule as the master row, so all five rows of a worker carry
            ' matching creator values. Date.Now is read separately for each row, so the stored
            ' times can differ slightly.
            If cdate_Blood = "" Then
                strSQL_INS2 &= ", '" & SagMeiboConst.P_MachineName & "'"
                strSQL_INS2 &= ", '" & Date.Now & "'"
            Else
                strSQL_INS2 &= ", '" & SqlText(cdate_Blood) & "'"
                strSQL_INS2 &= ", '" & SqlText(cdate_Delete) & "'"
            End If

            strSQL_INS2 &= ", '" & SagMeiboConst.P_MachineName & "'"
            strSQL_INS2 &= ", '" & Date.Now & "');"


            '作業員詳細テーブル２
            strSQL_INS3 = "insert into 作業員詳細テーブル２ ("
            strSQL_INS3 &= "作業員コード, "
            strSQL_INS3 &= "特別教育１, "
            strSQL_INS3 &= "特別教育２, "
            strSQL_INS3 &= "特別教育３, "
            strSQL_INS3 &= "特別教育４, "
            strSQL_INS3 &= "特別教育５, "
            strSQL_INS3 &= "特別教育６, "
            strSQL_INS3 &= "作成者ID, "
            strSQL_INS3 &= "作成日時, "
            strSQL_INS3 &= "更新者ID, "
            strSQL_INS3 &= "更新日時) values ("

            ' Detail tables 2 to 4 each take five combo values and one free-text box in slots 1 to
            ' 6, all escaped with SqlText.
            strSQL_INS3 &= "'" & l_strOpeCd & "'"
            strSQL_INS3 &= ", '" & SqlText(cmbYatoi01.Text) & "'"
            strSQL_INS3 &= ", '" & SqlText(cmbYatoi02.Text) & "'"
            strSQL_INS3 &= ", '" & SqlText(cmbYatoi03.Text) & "'"
            strSQL_INS3 &= ", '" & SqlText(cmbYatoi04.Text) & "'"
            strSQL_INS3 &= ", '" & SqlText(cmbYatoi05.Text) & "'"
            strSQL_INS3 &= ", '" & SqlText(txtYatoi06.Text) & "'"

            If cdate_Blood = "" Then
                strSQL_INS3 &= ", '" & SagMeiboConst.P_MachineName & "'"
                strSQL_INS3 &= ", '" & Date.Now & "'"
            Else
                strSQL_INS3 &= ", '" & SqlText(cdate_Blood) & "'"
                strSQL_INS3 &= ", '" & SqlText(cdate_Delete) & "'"
            End If

            strSQL_INS3 &= ", '" & SagMeiboConst.P_MachineName & "'"
            strSQL_INS3 &= ", '" & Date.Now & "');"

            '作業員詳細テーブル３
            strSQL_INS4 = "insert into 作業員詳細テーブル３ ("
            strSQL_INS4 &= "作業員コード, "
            strSQL_INS4 &= "技能講習１, "
            strSQL_INS4 &= "技能講習２, "
            strSQL_INS4 &= "技能講習３, "
            strSQL_INS4 &= "技能講習４, "
            strSQL_INS4 &= "技能講習５, "
            strSQL_INS4 &= "技能講習６, "
            strSQL_INS4 &= "作成者ID, "
            strSQL_INS4 &= "作成日時, "
            strSQL_INS4 &= "更新者ID, "
            strSQL_INS4 &= "更新日時) values ("

            strSQL_INS4 &= "'" & l_strOpeCd & "'"
            strSQL_INS4 &= ", '" & SqlText(cmbGinou01.Text) & "'"
            strSQL_INS4 &= ", '" & SqlText(cmbGinou02.Text) & "'"
            strSQL_INS4 &= ", '" & SqlText(cmbGinou03.Text) & "'"
            strSQL_INS4 &= ", '" & SqlText(cmbGinou04.Text) & "'"
            strSQL_INS4 &= ", '" & SqlText(cmbGinou05.Text) & "'"
            strSQL_INS4 &= ", '" & SqlText(txtGinou06.Text) & "'"

            If cdate_Blood = "" Then
                strSQL_INS4 &= ", '" & SagMeiboConst.P_MachineName & "'"
                strSQL_INS4 &= ", '" & Date.Now & "'"
            Else
                strSQL_INS4 &= ", '" & SqlText(cdate_Blood) & "'"
                strSQL_INS4 &= ", '" & SqlText(cdate_Delete) & "'"
            End If

            strSQL_INS4 &= ", '" & SagMeiboConst.P_MachineName & "'"
            strSQL_INS4 &= ", '" & Date.Now & "');"

            '作業員詳細テーブル４
            strSQL_INS5 = "insert into 作業員詳細テーブル４ ("
            strSQL_INS5 &= "作業員コード, "
            strSQL_INS5 &= "免許１, "
            strSQL_INS5 &= "免許２, "
            strSQL_INS5 &= "免許３, "
            strSQL_INS5 &= "免許４, "
            strSQL_INS5 &= "免許５, "
            strSQL_INS5 &= "免許６, "
            strSQL_INS5 &= "作成者ID, "
            strSQL_INS5 &= "作成日時, "
            strSQL_INS5 &= "更新者ID, "
            strSQL_INS5 &= "更新日時) values ("

            strSQL_INS5 &= "'" & l_strOpeCd & "'"
            strSQL_INS5 &= ", '" & SqlText(cmbMenkyo01.Text) & "'"
            strSQL_INS5 &= ", '" & SqlText(cmbMenkyo02.Text) & "'"
            strSQL_INS5 &= ", '" & SqlText(cmbMenkyo03.Text) & "'"
            strSQL_INS5 &= ", '" & SqlText(cmbMenkyo04.Text) & "'"
            strSQL_INS5 &= ", '" & SqlText(cmbMenkyo05.Text) & "'"
            strSQL_INS5 &= ", '" & SqlText(txtMenkyo06.Text) & "'"

            If cdate_Blood = "" Then
                strSQL_INS5 &= ", '" & SagMeiboConst.P_MachineName & "'"
                strSQL_INS5 &= ", '" & Date.Now & "'"
            Else
                strSQL_INS5 &= ", '" & SqlText(cdate_Blood) & "'"
                strSQL_INS5 &= ", '" & SqlText(cdate_Delete) & "'"
            End If

            strSQL_INS5 &= ", '" & SagMeiboConst.P_MachineName & "'"
            strSQL_INS5 &= ", '" & Date.Now & "');"


            '★トランザクション開始
            Access.BeginTransaction()

            ' The deletes run before the inserts so the old rows for this code are replaced rather
            ' than added to. For a new worker the strings are empty and nothing is deleted.
            If Not strSQL_DEL1.Equals("") Then
                Access.ExecuteSql(strSQL_DEL1, -1)
            End If

            If Not strSQL_DEL2.Equals("") Then
                Access.ExecuteSql(strSQL_DEL2, -1)
            End If
            If Not strSQL_DEL3.Equals("") Then
                Access.ExecuteSql(strSQL_DEL3, -1)
            End If
            If Not strSQL_DEL4.Equals("") Then
                Access.ExecuteSql(strSQL_DEL4, -1)
            End If
            If Not strSQL_DEL5.Equals("") Then
                Access.ExecuteSql(strSQL_DEL5, -1)
            End If
            ' The inserts run in a fixed order, master row first. If any statement fails, the
            ' exception leaves the Try, and the Catch rolls back the whole transaction, including
            ' the deletes above.
            Access.ExecuteSql(strSQL_INS1, -1)
            Access.ExecuteSql(strSQL_INS2, -1)
            Access.ExecuteSql(strSQL_INS3, -1)
            Access.ExecuteSql(strSQL_INS4, -1)
            Access.ExecuteSql(strSQL_INS5, -1)

            '★コミット
            Access.CommitTransaction()

            'クリア(マスク、エラーラベルを初期化)
            allClear()

            'メッセージ
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00001
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00001

            '切断
            Access.Disconnect()
            ' The flag is cleared after disconnecting so the Finally block does not close the
            ' connection a second time.
            blnTrans = False


        Catch ex As Exception

            '★エラー時のトランザクション状態をチェックし必要に応じてロールバック
            If blnTrans Then
                ' The rollback undoes any deletes and inserts already run. The connection is then
                ' closed and the flag cleared, so Finally does not disconnect again.
                Access.RollbackTransaction()
                Access.Disconnect()          'コネクション閉じる
                blnTrans = False
            End If
            ' A new worker that was not saved keeps no code, so the next save is again a new one.
            If lblMode.Text.Equals("登録モード") Then l_strOpeCd = ""

            ' The failure is shown on the form and in a message box, logged, and then rethrown, so
            ' the caller also sees it.
            txtName.Focus()
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00002
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00002
            MsgBox(ex.Message)

            L_log.Error(ex.Message)
            ' Throw without an argument keeps the original stack trace, and the Finally block
            ' still runs before the exception leaves.
            Throw

        Finally
            ' blnTrans is still True here only when the method left early after connecting, such
            ' as a No at a confirmation; the success and Catch paths have already disconnected.
            If blnTrans Then
                Access.Disconnect()
            End If
            ' Disposal happens on every path, including validation exits that never connected.
            Access.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a '...' SQL literal: "a'b" becomes
    ''' "a''b". Nothing becomes an empty string, which the inserts store as ''.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function

End Class
