Option Strict Off
Option Explicit On

Imports log4net

Partial Public Class FormMstCompInfo
    Inherits System.Windows.Forms.Form

#Region " マスタ更新処理 "

    ''' <summary>
    ''' マスタ更新処理
    ''' </summary>
    ''' <returns>正常時=True</returns>
    ''' <remarks></remarks>
    ''' 'INSERTに失敗したため、大幅な入力チェックの追加 20081208
    Private Function MdbUpdate() As Boolean
        ' Filled by the select on 会社情報マスタ inside the Try. Its row count later decides whether the
        ' delete of that table runs, and its first row supplies the creator ID and creation time
        ' that are written back into both inserts.
        Dim bisDataTable As DataTable   'add 20081203 for [#0000835]
        ' Result of the select on the 000000 row of 二次会社マスタ. Only its row count is used, to decide
        ' whether that row is deleted before the new one is inserted; its column values are never
        ' read.
        Dim smhisDataTable As DataTable 'add 20081203 for [#0000835]
        ' Assigned only after every check and the final confirmation have passed. The Finally
        ' block disposes it, so it has to be assigned before the Try is entered.
        Dim hMdb As AccessMdb
        ' Guards the Catch block. It is set only after Connect returns, so rollback and disconnect
        ' are tried only on an open connection.
        Dim IsDB_Connect As Boolean
        ' cmA_DeleteSql and cmA_DeleteSqlSmh receive the two delete statements inside the Try. The
        ' variables ending in Bis and BisSmh receive the two insert statements.
        Dim cmA_DeleteSql As String
        Dim cmA_DeleteSqlSmh As String
        ' Hold the select texts for the two tables; they are assigned inside the Try just before
        ' use.
        Dim bisSql As String = ""      'add 20081203 for [#0000835]
        Dim bisSqlSmh As String = ""   'add 20081203 for [#0000835]
        ' The two insert statements are appended piece by piece with &=, so starting from an empty
        ' string is what makes each one begin with its "insert into" text.
        Dim cmA_DeleteSqlBis As String = ""      'add 20081203 for [#0000835]
        Dim cmA_DeleteSqlBisSmh As String = ""   'add 20081203 for [#0000835]

        ' Copied from the existing 会社情報マスタ row so that a resave keeps the first creator. It is
        ' left empty when that table has no rows, and then both inserts write the machine name and
        ' the current time instead.
        Dim CREATOR_ID As String                                '作成者ID
        Dim CREATER_DATE As String                              '作成日時
        ' Four slots, 0 to 3, in the same order as DESCRIPttION: permit date upper row, permit
        ' date lower row, regular health checkup, special health checkup. They start empty so that
        ' a blank date is inserted as ''.
        Dim n_YMD(3) As String                                  '登録用年月日
        ' Display names for the four dates, indexed the same way as n_YMD, so the check loop can
        ' build its message from the index k alone.
        Dim DESCRIPttION(3) As String                           '項目説明

        ' i is used only to clear n_YMD; k drives the later date check loop.
        Dim i As Integer     '//add 20130520
        ' Receives the result of CheckDate8. Only the exact text "Error" stops the save; any other
        ' return lets the loop go on.
        Dim checkret As String     '//add 20130520

#Region "文字数承認チェック"

        ' Add 2008/04/26
        Dim k As Integer

        ' Add End

#End Region

        ' The delete texts are reset here and assigned again inside the Try before they are
        ' executed.
        cmA_DeleteSql = ""
        cmA_DeleteSqlSmh = ""
        ' Each date error message is this label followed by the same fixed suffix, so the user can
        ' tell which of the four date fields failed.
        DESCRIPttION(0) = "許可年月日(上段)"                                     ' Add 2008/08/18
        DESCRIPttION(1) = "許可年月日(下段)"                                     ' Add 2008/08/18
        DESCRIPttION(2) = "定期健康診断受信日"                                     ' Add 2008/08/18
        DESCRIPttION(3) = "特殊健康診断受信日"                                     ' Add 2008/08/18

        ' A String array starts with Nothing in each slot. Without this loop, n_YMD(k).Equals in
        ' the check loop would throw for any date left blank, and a blank slot could not be
        ' written as ''.
        For i = 0 To n_YMD.Length - 1
            n_YMD(i) = ""
        Next

        ' Every Exit Function before the commit returns False. A database failure does not return
        ' False; it is rethrown from the Catch.
        MdbUpdate = False

        '会社名が入力されているか
        If txtCompName.Text.Equals("") = True Then
            ' Equals("") matches only a truly empty box, so a name made only of spaces passes this
            ' check and is saved.
            MessageBox.Show("会社名が入力されていません。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Every failed check below follows the same pattern: a message, focus on the field to
            ' correct, and Exit Function with the False set above. Later checks do not run, so
            ' only the first problem is reported on each attempt.
            txtCompName.Focus()
            Exit Function
        End If

        '会社名に「'」が入っていないか
        If txtCompName.Text.Contains("'") = True Then
            ' Apostrophes are refused only in the fields that have such a check. Fields without
            ' one, such as telephone and fax, still have their apostrophes doubled by EscapeQuote
            ' when the SQL is built.
            MessageBox.Show("会社名に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCompName.Focus()
            Exit Function
        End If

        '会社名カナが入力されているか
        If txtCompNameKana.Text.Equals("") = True Then
            ' The kana name is the second required field. All other text fields may be left empty.
            MessageBox.Show("会社名カナが入力されていません。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCompNameKana.Focus()
            Exit Function
        End If

        '会社名カナに「'」が入っていないか
        If txtCompNameKana.Text.Contains("'") = True Then
            MessageBox.Show("会社名カナに禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCompNameKana.Focus()
            Exit Function
        End If

        '代表者名に「'」が入っていないか
        If txtDaihyoName.Text.Contains("'") = True Then
            ' The representative's name may be empty; only the apostrophe is tested.
            MessageBox.Show("代表者氏名に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDaihyoName.Focus()
            Exit Function
        End If

        '郵便番号の桁数
        'ハイフンの後の入力チェック
        If txtZip1.Text.Equals("") = True Then
            ' Both halves must be filled or both left empty. When exactly one half is filled,
            ' focus goes to the empty half: txtZip1 here, txtZip2 in the Else branch.
            If txtZip2.Text.Equals("") = False Then
                MessageBox.Show("郵便番号の入力形式に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtZip1.Focus()
                Exit Function
            End If
        Else
            If txtZip2.Text.Equals("") = True Then
                MessageBox.Show("郵便番号の入力形式に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtZip2.Focus()
                Exit Function
            End If
        End If

        ' 前段
        If SagMeiboFunc.CheckNumber(txtZip1.Text, 3) = False Then
            ' エラー
            MessageBox.Show("郵便番号の桁数に誤りがあります。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The first half is passed to CheckNumber with 3 and the second half with 4. A False
            ' result for either half stops the save with the digit-count message.
            txtZip1.Focus()
            Exit Function
        End If

        ' 後段
        If SagMeiboFunc.CheckNumber(txtZip2.Text, 4) = False Then
            ' エラー
            MessageBox.Show("郵便番号の桁数に誤りがあります。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtZip2.Focus()
            Exit Function
        End If

        '住所に「'」が入っていないか
        If txtAddress.Text.Contains("'") = True Then
            ' The address is free text; apart from the apostrophe, nothing about it is checked.
            MessageBox.Show("住所に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAddress.Focus()
            Exit Function
        End If

        'メールアドレスに「'」が入っていないか
        If txtMailAddress.Text.Contains("'") = True Then
            ' Only the apostrophe is checked in the mail address; its format is not validated
            ' here.
            MessageBox.Show("メールアドレスに禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMailAddress.Focus()
            Exit Function
        End If


        '許可番号１に「'」が入っていないか
        If txtKyokaNo1.Text.Contains("'") = True Then
            ' Permit numbers are free text apart from the apostrophe rule; the lower number has
            ' the same check.
            MessageBox.Show("許可番号１に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtKyokaNo1.Focus()
            Exit Function
        End If

        '許可番号２に「'」が入っていないか
        If txtKyokaNo2.Text.Contains("'") = True Then
            MessageBox.Show("許可番号２に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtKyokaNo2.Focus()
            Exit Function
        End If

        '許可年月日１のチェック
        If cmbKyokaNengo1.Text.Equals("") = False AndAlso txtKyokaNen1.Text.Equals("") = False Then
            ' A result of 1 is treated as an invalid era and year pair, and the save stops.
            If SagMeiboFunc.genCheck(cmbKyokaNengo1.Text, txtKyokaNen1.Text) = 1 Then
                ' genCheck receives only the era and the year. Month and day are not looked at
                ' until the converted value goes through CheckDate8 in the loop below.
                MessageBox.Show(DESCRIPttION(0) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Focus goes to the year box because the era and year pair is what genCheck
                ' judged.
                txtKyokaNen1.Focus()
                Exit Function
            End If

            ' 20131004 ７行目追加
            ' 文字列結合して西暦に変換 DATE(8)
            Dim Kyoka_YMD1 As String
            ' Only era and year are required to reach this point. Each numeric part is padded or
            ' cut to two digits. For example, year 5, month 4 and day 1 give "050401" after the
            ' era text. An empty month or day gives "00", and "123" keeps only "23".
            Kyoka_YMD1 = cmbKyokaNengo1.Text & Strings.Right("00" & txtKyokaNen1.Text, 2) & Strings.Right("00" & txtKyokaTsuki1.Text, 2) & Strings.Right("00" & txtKyokaHi1.Text, 2)
            ' DB登録用に変換(YYYYMMDD)
            n_YMD(0) = SagMeiboFunc.ConvDateJp(Kyoka_YMD1)
        Else
            '上段の入力欄が空の場合、どれか一つでも入力があればエラー
            If (cmbKyokaNengo1.Text & txtKyokaNen1.Text).Equals("") = False Then
                ' An era picked with no year, or a year typed with no era, lands here. Month and
                ' day typed while both era and year are blank are never tested and are dropped, so
                ' n_YMD(0) stays empty.
                MessageBox.Show(DESCRIPttION(0) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKyokaNen1.Focus()
                Exit Function
            End If
        End If

        '許可年月日２のチェック
        If cmbKyokaNengo2.Text.Equals("") = False AndAlso txtKyokaNen2.Text.Equals("") = False Then
            ' Same rule as the upper permit date: era and year are required together, and a result
            ' of 1 from genCheck stops the save.
            If SagMeiboFunc.genCheck(cmbKyokaNengo2.Text, txtKyokaNen2.Text) = 1 Then
                MessageBox.Show(DESCRIPttION(1) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKyokaNen2.Focus()
                Exit Function
            End If

            ' Same construction as the upper permit date: era text followed by two-digit year,
            ' month and day.
            Dim Kyoka_YMD2 As String = (cmbKyokaNengo2.Text & Strings.Right("00" & txtKyokaNen2.Text, 2) & Strings.Right("00" & txtKyokaTsuki2.Text, 2) & Strings.Right("00" & txtKyokaHi2.Text, 2))
            ' Slot 1 feeds 許可年月日２ in both inserts. An empty slot from the Else branch is written
            ' as ''.
            n_YMD(1) = SagMeiboFunc.ConvDateJp(Kyoka_YMD2)
        Else
            '下段の入力欄が空の場合、どれか一つでも入力があればエラー
            If (cmbKyokaNengo2.Text & txtKyokaNen2.Text).Equals("") = False Then
                ' Same partial-entry rule as the upper date: an era without a year, or a year
                ' without an era, is refused.
                MessageBox.Show(DESCRIPttION(1) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKyokaNen2.Focus()
                Exit Function
            End If
        End If

        '健康保険整理記号等の「'」
        If txtKenpoKigou.Text.Contains("'") = True Then
            ' The three insurance code fields are checked even when their insurance is set to
            ' "no", although in that case their text is not saved.
            MessageBox.Show("健康保険事業所整理記号等に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtKenpoKigou.Focus()
            Exit Function
        End If

        '厚生年金整理記号等の「'」
        If txtKouseiKigou.Text.Contains("'") = True Then
            MessageBox.Show("厚生年金事業所整理記号等に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtKouseiKigou.Focus()
            Exit Function
        End If

        '雇用整理記号等の「'」
        If txtKoyoKigou.Text.Contains("'") = True Then
            MessageBox.Show("雇用保険事業所整理記号等に禁止文字「'」が入力されています。", "エラー", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtKoyoKigou.Focus()
            Exit Function
        End If

        '定期健康診断年月日のチェック  //add 20130519
        If cmbKenkoNengo.Text.Equals("") = False AndAlso txtKenkoNen.Text.Equals("") = False Then
            ' The regular health checkup date uses the same era and year test as the permit dates
            ' and fills slot 2.
            If SagMeiboFunc.genCheck(cmbKenkoNengo.Text, txtKenkoNen.Text) = 1 Then
                MessageBox.Show(DESCRIPttION(2) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenkoNen.Focus()
                Exit Function
            End If

            ' 20131004 ７行目からAdd
            ' 文字列結合して西暦に変換 DATE(8)
            Dim Kyotei_YMD As String
            ' Built the same way as the permit dates, for example era text then 05, 04 and 01 for
            ' year 5, month 4 and day 1, before ConvDateJp turns it into the stored form.
            Kyotei_YMD = cmbKenkoNengo.Text & Strings.Right("00" & txtKenkoNen.Text, 2) & Strings.Right("00" & txtKenkoTsuki.Text, 2) & Strings.Right("00" & txtKenkoHi.Text, 2)
            ' DB登録用に変換(YYYYMMDD)
            n_YMD(2) = SagMeiboFunc.ConvDateJp(Kyotei_YMD)
        Else
            '定期の入力欄が空の場合、どれか一つでも入力があればエラー
            If (cmbKenkoNengo.Text & txtKenkoNen.Text).Equals("") = False Then
                ' An era or year entered alone is refused here as well, so slot 2 is filled only
                ' from a complete era and year pair.
                MessageBox.Show(DESCRIPttION(2) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenkoNen.Focus()
                Exit Function
            End If
        End If

        '特殊健康診断年月日のチェック  //add 20130519
        If cmbTokushuNengo.Text.Equals("") = False AndAlso txtTokushuNen.Text.Equals("") = False Then
            ' The special health checkup date follows the same steps and fills slot 3.
            If SagMeiboFunc.genCheck(cmbTokushuNengo.Text, txtTokushuNen.Text) = 1 Then
                MessageBox.Show(DESCRIPttION(3) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTokushuNen.Focus()
                Exit Function
            End If

            ' 20131004 ７行目追加
            ' 文字列結合して西暦に変換 DATE(8)
            Dim Tokusyu_YMD As String
            ' Same construction as the other dates; an empty month or day becomes 00 before
            ' conversion.
            Tokusyu_YMD = cmbTokushuNengo.Text & Strings.Right("00" & txtTokushuNen.Text, 2) & Strings.Right("00" & txtTokushuTsuki.Text, 2) & Strings.Right("00" & txtTokushuHi.Text, 2)
            ' DB登録用の配列に入れる(YYYYMMDD)
            n_YMD(3) = SagMeiboFunc.ConvDateJp(Tokusyu_YMD)
        Else
            '特殊の入力欄が空の場合、どれか一つでも入力があればエラー
            If (cmbTokushuNengo.Text & txtTokushuNen.Text).Equals("") = False Then
                ' Partial entry is refused in the same way as for the other three dates.
                MessageBox.Show(DESCRIPttION(3) & "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTokushuNen.Focus()
                Exit Function
            End If
        End If

        '//add 20130520 START

        For k = 0 To n_YMD.Length - 1
            ' Blank slots skip CheckDate8 and are later written as ''. Only dates the user
            ' actually entered are checked.
            If n_YMD(k).Equals("") = True Then Continue For ' Add 2008/08/18
            ' The slots are checked in order 0 to 3, and the first failure ends the save. A later
            ' bad date is reported only after the earlier one has been corrected.
            checkret = SagMeiboFunc.CheckDate8(n_YMD(k))
            If checkret.Equals("Error") Then
                ' The message comes from DESCRIPttION(k), so it names the same date whose year box
                ' gets focus below.
                MessageBox.Show(DESCRIPttION(k) + "の日付に誤りがあります。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Add 2008/08/18
                If k = 0 Then
                    ' The index matches the DESCRIPttION order: 0 and 1 are the permit years, 2
                    ' the regular checkup year and 3 the special checkup year.
                    txtKyokaNen1.Focus()
                ElseIf k = 1 Then
                    txtKyokaNen2.Focus()
                ElseIf k = 2 Then
                    txtKenkoNen.Focus()
                ElseIf k = 3 Then
                    txtTokushuNen.Focus()
                End If
                ' Add End
                Exit Function
            Else
                If k = 5 AndAlso n_YMD(k - 1).Equals("") = False AndAlso n_YMD(k).Equals("") = False Then
                    If n_YMD(k - 1).CompareTo(n_YMD(k)) > 0 Then
                        MessageBox.Show(DESCRIPttION(k) + "の日付が、" + DESCRIPttION(k - 1) + "以前になっています。", _
                                        "エラー", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function
                    End If
                End If
            End If
            ' Add End
        Next

        '//定期健康診断通知
        If txtKenshinTsuchi.Text.Equals("") = False AndAlso chkKenshinTsuchi.Checked = False Then
            ' The numeric test comes first so that CInt below only sees text it can convert.
            If IsNumeric(txtKenshinTsuchi.Text) = False Then
                ' IsNumeric runs first so that the CInt calls below only see text that can be
                ' converted.
                MessageBox.Show("定期健康診断通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenshinTsuchi.Focus()
                Exit Function
            End If

            ' The empty Then branch is the accepted case. A value that converts to 0, or to 13 or
            ' more, is rejected. CInt rounds a decimal entry before the test, so "1.5" is checked
            ' as 2.
            If CInt(txtKenshinTsuchi.Text) < 13 AndAlso CInt(txtKenshinTsuchi.Text) <> 0 Then
            Else

                ' Focus returns to the month box so the value can be corrected right away.
                MessageBox.Show("定期健康診断通知は、1ヶ月以上、12ヶ月以下で設定してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenshinTsuchi.Focus()
                Exit Function
            End If
        Else
            ' Each notice field has four cases. Text with the box unchecked is range-checked;
            ' empty with the box unchecked is refused here; text with the box checked asks for
            ' confirmation; empty with the box checked passes silently and stores ''.
            If txtKenshinTsuchi.Text.Equals("") AndAlso chkKenshinTsuchi.Checked = False Then

                MessageBox.Show("定期健康診断通知の、月数を入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenshinTsuchi.Focus()
                Exit Function
            Else
                ' Months typed while the box is checked are discarded on save, so the user is
                ' asked first. Declining puts focus back on the month field and returns False.
                If txtKenshinTsuchi.Text.Equals("") = False AndAlso chkKenshinTsuchi.Checked = True Then
                    ' Answering Yes lets the save go on, and the typed month is then written as ''
                    ' by the insert further down.
                    If MessageBox.Show("定期健康診断通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtKenshinTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If

        '//tokutsuchi
        If txtTokuKenTsuchi.Text.Equals("") = False AndAlso chkTokuKenTsuchi.Checked = False Then
            ' From here on, each notice field repeats the same four-case pattern as the regular
            ' checkup notice, each with its own text box and check box.
            If IsNumeric(txtTokuKenTsuchi.Text) = False Then
                MessageBox.Show("特殊健康診断通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTokuKenTsuchi.Focus()
                Exit Function
            End If

            If CInt(txtTokuKenTsuchi.Text) < 7 AndAlso CInt(txtTokuKenTsuchi.Text) <> 0 Then
            Else

                MessageBox.Show("特殊健康診断通知は、1ヶ月以上、12ヶ月以下で設定してください。", _
                                "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTokuKenTsuchi.Focus()
                Exit Function
            End If
        Else
            If txtTokuKenTsuchi.Text.Equals("") AndAlso chkTokuKenTsuchi.Checked = False Then

                ' A blank month with "do not notify" unchecked is refused, as for every other
                ' notice.
                MessageBox.Show("特殊健康診断通知の、月数を入力してください。", _
                                "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTokuKenTsuchi.Focus()
                Exit Function
            Else
                If txtTokuKenTsuchi.Text.Equals("") = False AndAlso chkTokuKenTsuchi.Checked = True Then
                    ' Confirmation before the typed months are dropped, as for the regular checkup
                    ' notice.
                    If MessageBox.Show("特殊健康診断通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtTokuKenTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If

        '//UNTEN tsuchi
        If txtUntenTsuchi.Text.Equals("") = False AndAlso chkUntenTsuchi.Checked = False Then
            ' Driver's licence notice: the same numeric test, then the same range test with 13 as
            ' the upper bound.
            If IsNumeric(txtUntenTsuchi.Text) = False Then
                MessageBox.Show("運転免許通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtUntenTsuchi.Focus()
                Exit Function
            End If

            ' The empty Then branch is again the accepted case; 0 and values of 13 or more fall to
            ' the Else.
            If CInt(txtUntenTsuchi.Text) < 13 AndAlso CInt(txtUntenTsuchi.Text) <> 0 Then
            Else

                MessageBox.Show("運転免許通知は、1ヶ月以上、12ヶ月以下で設定してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtUntenTsuchi.Focus()
                Exit Function
            End If
        Else
            If txtUntenTsuchi.Text.Equals("") AndAlso chkUntenTsuchi.Checked = False Then

                MessageBox.Show("運転免許通知の、月数を入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtUntenTsuchi.Focus()
                Exit Function
            Else
                If txtUntenTsuchi.Text.Equals("") = False AndAlso chkUntenTsuchi.Checked = True Then
                    ' Yes keeps the save going, with the licence notice stored as ''.
                    If MessageBox.Show("運転免許通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtUntenTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If
        '//健康保険通知
        If txtKenkoTsuchi.Text.Equals("") = False AndAlso chkKenkoTsuchi.Checked = False Then
            ' Health insurance notice, checked with the same steps and bounds as the regular
            ' checkup notice.
            If IsNumeric(txtKenkoTsuchi.Text) = False Then
                MessageBox.Show("健康保険通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenkoTsuchi.Focus()
                Exit Function
            End If

            If CInt(txtKenkoTsuchi.Text) < 13 AndAlso CInt(txtKenkoTsuchi.Text) <> 0 Then
            Else

                MessageBox.Show("健康保険通知は、1ヶ月以上、12ヶ月以下で設定してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenkoTsuchi.Focus()
                Exit Function
            End If
        Else
            If txtKenkoTsuchi.Text.Equals("") AndAlso chkKenkoTsuchi.Checked = False Then

                MessageBox.Show("健康保険通知の、月数を入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtKenkoTsuchi.Focus()
                Exit Function
            Else
                If txtKenkoTsuchi.Text.Equals("") = False AndAlso chkKenkoTsuchi.Checked = True Then
                    If MessageBox.Show("健康保険通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtKenkoTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If
        '//一人親方労災通知
        If txtOyakataTsuchi.Text.Equals("") = False AndAlso chkOyakataTsuchi.Checked = False Then
            ' Notice for the sole-proprietor accident insurance, with the same steps and bounds.
            If IsNumeric(txtOyakataTsuchi.Text) = False Then
                MessageBox.Show("一人親方労災通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOyakataTsuchi.Focus()
                Exit Function
            End If

            If CInt(txtOyakataTsuchi.Text) < 13 AndAlso CInt(txtOyakataTsuchi.Text) <> 0 Then
            Else

                MessageBox.Show("一人親方労災通知は、1ヶ月以上、12ヶ月以下で設定してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOyakataTsuchi.Focus()
                Exit Function
            End If
        Else
            If txtOyakataTsuchi.Text.Equals("") AndAlso chkOyakataTsuchi.Checked = False Then

                MessageBox.Show("一人親方労災通知の、月数を入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOyakataTsuchi.Focus()
                Exit Function
            Else
                If txtOyakataTsuchi.Text.Equals("") = False AndAlso chkOyakataTsuchi.Checked = True Then
                    If MessageBox.Show("一人親方労災通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtOyakataTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If

        End If
        '//車検通知
        If txtShakenTsuchi.Text.Equals("") = False AndAlso chkShakenTsuchi.Checked = False Then
            ' Vehicle inspection notice, with the same steps and bounds.
            If IsNumeric(txtShakenTsuchi.Text) = False Then
                MessageBox.Show("車検通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShakenTsuchi.Focus()
                Exit Function
            End If

            If CInt(txtShakenTsuchi.Text) < 13 AndAlso CInt(txtShakenTsuchi.Text) <> 0 Then
            Else

                MessageBox.Show("車検通知は、1ヶ月以上、12ヶ月以下で設定してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShakenTsuchi.Focus()
                Exit Function
            End If
        Else
            If txtShakenTsuchi.Text.Equals("") AndAlso chkShakenTsuchi.Checked = False Then

                MessageBox.Show("車検通知の、月数を入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShakenTsuchi.Focus()
                Exit Function
            Else
                If txtShakenTsuchi.Text.Equals("") = False AndAlso chkShakenTsuchi.Checked = True Then
                    If MessageBox.Show("車検通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtShakenTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If
        '//自賠責保険通知
        If txtJibaiTsuchi.Text.Equals("") = False AndAlso chkJibaiTsuchi.Checked = False Then
            ' Compulsory insurance notice, with the same steps and bounds.
            If IsNumeric(txtJibaiTsuchi.Text) = False Then
                MessageBox.Show("自賠責保険通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtJibaiTsuchi.Focus()
                Exit Function
            End If

            If CInt(txtJibaiTsuchi.Text) < 13 AndAlso CInt(txtJibaiTsuchi.Text) <> 0 Then
            Else

                MessageBox.Show("自賠責保険通知は、1ヶ月以上、12ヶ月以下で設定してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtJibaiTsuchi.Focus()
                Exit Function
            End If
        Else
            If txtJibaiTsuchi.Text.Equals("") AndAlso chkJibaiTsuchi.Checked = False Then

                MessageBox.Show("自賠責保険通知の、月数を入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtJibaiTsuchi.Focus()
                Exit Function
            Else
                If txtJibaiTsuchi.Text.Equals("") = False AndAlso chkJibaiTsuchi.Checked = True Then
                    If MessageBox.Show("自賠責保険通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtJibaiTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If
        '//任意保険通知
        If txtNinniTsuchi.Text.Equals("") = False AndAlso chkNinniTsuchi.Checked = False Then
            ' Voluntary insurance notice, the last of the eight notice fields stored in 会社情報マスタ.
            If IsNumeric(txtNinniTsuchi.Text) = False Then
                MessageBox.Show("任意保険通知は、数字で入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNinniTsuchi.Focus()
                Exit Function
            End If

            If CInt(txtNinniTsuchi.Text) < 13 AndAlso CInt(txtNinniTsuchi.Text) <> 0 Then
            Else

                MessageBox.Show("任意保険通知は、1ヶ月以上、12ヶ月以下で設定してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNinniTsuchi.Focus()
                Exit Function
            End If
        Else
            If txtNinniTsuchi.Text.Equals("") AndAlso chkNinniTsuchi.Checked = False Then

                MessageBox.Show("任意保険通知の、月数を入力してください。", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNinniTsuchi.Focus()
                Exit Function
            Else
                If txtNinniTsuchi.Text.Equals("") = False AndAlso chkNinniTsuchi.Checked = True Then
                    If MessageBox.Show("任意保険通知を、""通知しない""にチェックしているため、" & ControlChars.NewLine & _
                                       """通知しない""で登録します。よろしいですか？", "確認", _
                                       MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        txtNinniTsuchi.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If
        '//add 20130520 END


#Region "文字数承認チェック"
        ' 登録確認
        ' Add 2008/04/26

        If MessageBox.Show("登録します。よろしいですか？", "確認", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            ' Answering No returns False with nothing written. The form keeps all its input, and
            ' no database object has been created yet.
            Exit Function
        End If


#End Region

        ' The database object is created only after every check and the final confirmation, so a
        ' cancelled save never opens the file.
        hMdb = New AccessMdb

        ' Reset here so that the Catch sees False if Connect itself throws.
        IsDB_Connect = False

        ' Stay empty when the select finds no row, which sends both inserts down the machine-name
        ' branch.
        CREATOR_ID = ""
        CREATER_DATE = ""

        Try
            ' Built from two constants on every call, so a change to either one takes effect on
            ' the next save.
            Dim connectString As String _
                    = SagMeiboConst.DbPath & SagMeiboConst.DbName
            ' The path and the file name are joined as they stand, without adding a separator.
            hMdb.Connect(connectString, -1)

            ' From this point a failure leads to rollback and disconnect in the Catch.
            IsDB_Connect = True

#Region "削除処理"
            'delete文 SELECT分 add 20081203 for [#0000835]
            bisSql = "select * from 会社情報マスタ"
            ' Only the firm's own row, code 000000, is touched in 二次会社マスタ. Other rows in that
            ' table are left alone by both this select and the matching delete.
            bisSqlSmh = "select * from 二次会社マスタ where 会社コード = '000000'"

            'SELECT実行 add 20081203 for [#0000835]
            bisDataTable = hMdb.ExecuteSql(bisSql, -1)
            ' The same 000000 code is used in the delete and in the insert, so the select, the
            ' delete and the insert all refer to one row.
            smhisDataTable = hMdb.ExecuteSql(bisSqlSmh, -1)

            '更新時の作成者IDを取得し、INSERT用に置き換える add 20081203 for [#0000835]
            If bisDataTable.Rows.Count > 0 Then
                ' Only the first row is read. The delete below has no WHERE clause, so every row
                ' of 会社情報マスタ is removed and replaced by a single row with code 000000.
                CREATOR_ID = bisDataTable.Rows(0).Item("作成者ID").ToString     '作成者ID
                ' ToString turns the stored value into text, and that text is written back inside
                ' quotes in both inserts.
                CREATER_DATE = bisDataTable.Rows(0).Item("作成日時").ToString  '作成日時
            End If

            ' No WHERE clause: the whole table is cleared inside the transaction before the new
            ' row is inserted.
            cmA_DeleteSql = "delete from 会社情報マスタ"
            ' Matches the select above, so it removes only the row that select counted.
            cmA_DeleteSqlSmh = "delete from 二次会社マスタ where 会社コード = '000000'"
#End Region

#Region "登録処理"

            '二次会社マスタの登録
            cmA_DeleteSqlBisSmh &= "insert into 二次会社マスタ "
            ' This list has 42 columns, and the values part below has 42 entries, starting with
            ' the fixed code 000000 and ending with the update time.
            cmA_DeleteSqlBisSmh &= " (会社コード, "
            cmA_DeleteSqlBisSmh &= "会社名, "
            cmA_DeleteSqlBisSmh &= "会社名カナ, "
            cmA_DeleteSqlBisSmh &= "代表者名, "
            cmA_DeleteSqlBisSmh &= "郵便番号, "
            cmA_DeleteSqlBisSmh &= "住所, "
            cmA_DeleteSqlBisSmh &= "電話番号, "
            cmA_DeleteSqlBisSmh &= "FAX, "
            cmA_DeleteSqlBisSmh &= "メールアドレス, "
            cmA_DeleteSqlBisSmh &= "取引業種１, "
            cmA_DeleteSqlBisSmh &= "建設業許可１, "
            cmA_DeleteSqlBisSmh &= "許可区分１, "
            cmA_DeleteSqlBisSmh &= "許可番号１, "
            cmA_DeleteSqlBisSmh &= "許可年月日１, "
            cmA_DeleteSqlBisSmh &= "取引業種２, "
            cmA_DeleteSqlBisSmh &= "建設業許可２, "
            cmA_DeleteSqlBisSmh &= "許可区分２, "
            cmA_DeleteSqlBisSmh &= "許可番号２, "
            cmA_DeleteSqlBisSmh &= "許可年月日２, "
            cmA_DeleteSqlBisSmh &= "組織種別, "
            cmA_DeleteSqlBisSmh &= "会員種別, "
            cmA_DeleteSqlBisSmh &= "労災加入有無, "
            cmA_DeleteSqlBisSmh &= "特別労災加入有無, "
            cmA_DeleteSqlBisSmh &= "健康保険加入有無, "
            cmA_DeleteSqlBisSmh &= "健康保険事業所整理記号等, "
            cmA_DeleteSqlBisSmh &= "健康保険種別, "
            cmA_DeleteSqlBisSmh &= "厚生年金保険加入有無, "
            cmA_DeleteSqlBisSmh &= "厚生年金事業所整理記号等, "
            cmA_DeleteSqlBisSmh &= "年金種別, "
            cmA_DeleteSqlBisSmh &= "雇用保険加入有無, "
            cmA_DeleteSqlBisSmh &= "雇用保険事業所整理記号等, "
            cmA_DeleteSqlBisSmh &= "雇用保険種別, "
            cmA_DeleteSqlBisSmh &= "定期健康診断受診, "
            cmA_DeleteSqlBisSmh &= "特殊健康診断受診, "
            cmA_DeleteSqlBisSmh &= "役員数, "
            cmA_DeleteSqlBisSmh &= "事務員数, "
            cmA_DeleteSqlBisSmh &= "技術員数, "
            cmA_DeleteSqlBisSmh &= "作業員数, "
            cmA_DeleteSqlBisSmh &= "作成者ID, "
            cmA_DeleteSqlBisSmh &= "作成日時, "
            cmA_DeleteSqlBisSmh &= "更新者ID, "
            cmA_DeleteSqlBisSmh &= "更新日時"
            ' Values must follow the column list above one for one. Adding or moving a column
            ' means changing both parts. The same holds for the 会社情報マスタ insert, which has eight
            ' more columns for the notice months.
            cmA_DeleteSqlBisSmh &= ") values ('000000'"
            ' Every text value goes through EscapeQuote and sits inside single quotes, so a
            ' doubled apostrophe is read back as one by the database.
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtCompName.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtCompNameKana.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtDaihyoName.Text) & "'"
            ' The two halves are joined with a hyphen, so 123 and 4567 are stored as 123-4567.
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtZip1.Text) & "-" & EscapeQuote(txtZip2.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtAddress.Text) & "'"
            ' Telephone and fax have no checks before this point; whatever was typed is stored
            ' after quoting.
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtTelNo.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtFaxNo.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtMailAddress.Text) & "'"
            ' Combo boxes are stored by their displayed text, not by an index, so an empty combo
            ' stores ''.
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbToriGyoshu1.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKenKyoka1.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKyokaKbn1.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtKyokaNo1.Text) & "'"
            ' An empty slot gives '', and a filled slot gives the ConvDateJp result that passed
            ' CheckDate8.
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(n_YMD(0)) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbToriGyoshu2.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKenKyoka2.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKyokaKbn2.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtKyokaNo2.Text) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(n_YMD(1)) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbSoskiSbt.Text) & "'"         '//組織種別
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKaiSbt.Text) & "'"           '//会員種別
            ' Only the yes button gives 有. Any other state, including neither button checked,
            ' gives 無.
            If rdoRousaiYes.Checked Then                       '//労災加入有無
                cmA_DeleteSqlBisSmh &= ", '有'"
            Else
                cmA_DeleteSqlBisSmh &= ", '無'"
            End If

            If rdoTokuRousaiYes.Checked Then                    '//特別労災加入有無
                cmA_DeleteSqlBisSmh &= ", '有'"
            Else
                cmA_DeleteSqlBisSmh &= ", '無'"
            End If

            ' With health insurance set to yes, the code and the type come straight from the form
            ' after quoting.
            If rdoKenpoYes.Checked Then                         '// 健康保険加入有無
                cmA_DeleteSqlBisSmh &= ", '有'"
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtKenpoKigou.Text) & "'"     '// 健康保険事業所整理記号等
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKenpoName.Text) & "'"      '// 健康保険種別
            Else
                cmA_DeleteSqlBisSmh &= ", '無'"
                ' With health insurance set to "no", the code and type are stored empty whatever
                ' the text boxes still hold. The apostrophe check above still ran on that text.
                cmA_DeleteSqlBisSmh &= ", ''"                          '// 健康保険事業所整理記号等
                cmA_DeleteSqlBisSmh &= ", ''"                  '// 健康保険種別
            End If

            ' Pension uses the same yes or no rule as health insurance, with the code and type
            ' stored only for yes.
            If rdoKouseiYes.Checked Then                        '//  厚生年金保険加入有無
                cmA_DeleteSqlBisSmh &= ", '有'"
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtKouseiKigou.Text) & "'"    '//  厚生年金事業所整理記号等
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKouseiName.Text) & "'"     '//  年金種別

            Else
                cmA_DeleteSqlBisSmh &= ", '無'"
                ' As with health insurance, "no" stores empty code and type.
                cmA_DeleteSqlBisSmh &= ", ''"             '// 厚生年金事業所整理記号等
                cmA_DeleteSqlBisSmh &= ", ''"     '//  年金種別
            End If

            ' Employment insurance uses the same rule, which keeps the column count fixed at three
            ' values in either branch.
            If rdoKoyoYes.Checked Then                         '//  雇用保険加入有無
                cmA_DeleteSqlBisSmh &= ", '有'"
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtKoyoKigou.Text) & "'"     '// 雇用保険事業所整理記号等
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(cmbKoyoName.Text) & "'"      '//  雇用保険種別
            Else
                cmA_DeleteSqlBisSmh &= ", '無'"
                ' As with health insurance, "no" stores empty code and type.
                cmA_DeleteSqlBisSmh &= ", ''"                      '// 雇用保険事業所整理記号等
                cmA_DeleteSqlBisSmh &= ", ''"              '//  雇用保険種別
            End If
            ' Empty when the checkup date was left blank; otherwise the converted value checked
            ' above.
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(n_YMD(2)) & "'"                 '//  定期健康診断受診   add 20130520
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(n_YMD(3)) & "'"              '//  特殊健康診断受診   add 20130520

            '//役員数
            If txtYakuinSu.Text.Equals("") = False Then
                ' A filled count is stored as quoted text as typed, and a blank count as an
                ' unquoted 0. None of the four counts is checked as a number before this point.
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtYakuinSu.Text) & "'"
            Else
                cmA_DeleteSqlBisSmh &= ", 0"
            End If

            ' Office staff count, with the same text or 0 rule as the officer count.
            If txtJimuinSu.Text.Equals("") = False Then
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtJimuinSu.Text) & "'"
            Else
                cmA_DeleteSqlBisSmh &= ", 0"
            End If
            ' Technical staff count, same rule.
            If txtGijutsuinSu.Text.Equals("") = False Then
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtGijutsuinSu.Text) & "'"
            Else
                cmA_DeleteSqlBisSmh &= ", 0"
            End If
            ' Worker count, same rule.
            If txtSagyoinSu.Text.Equals("") = False Then
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(txtSagyoinSu.Text) & "'"
            Else
                cmA_DeleteSqlBisSmh &= ", 0"
            End If
            ' With no earlier creator ID, this save counts as the creation. The machine name and
            ' the current time fill both the creator and the updater columns.
            If CREATOR_ID = "" Then  ' 2010/11/12
                ' First save with no earlier row: the machine name from SagMeiboConst becomes the
                ' creator as well as the updater.
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(SagMeiboConst.P_MachineName) & "'"
                ' Now is turned into text with the current culture's date format before it is
                ' placed inside the literal.
                cmA_DeleteSqlBisSmh &= ", '" & Now & "'"
            Else
                ' The creator taken from 会社情報マスタ is also used for this 二次会社マスタ row; the creator in
                ' the row's own previous version is not read.
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(CREATOR_ID) & "'"
                cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(CREATER_DATE) & "'"
            End If
            ' The updater is always the machine name and the current time, whether or not the row
            ' existed before.
            cmA_DeleteSqlBisSmh &= ", '" & EscapeQuote(SagMeiboConst.P_MachineName) & "'"
            cmA_DeleteSqlBisSmh &= ", '" & Now & "')"            '//更新日時

            ' 会社情報マスタの登録
            cmA_DeleteSqlBis &= "insert into 会社情報マスタ ("
            ' The main insert has the same 42 columns as the secondary one, plus eight notice
            ' month columns placed before the creator columns, 50 in all.
            cmA_DeleteSqlBis &= "会社コード, "
            cmA_DeleteSqlBis &= "会社名, "
            cmA_DeleteSqlBis &= "会社名カナ, "
            cmA_DeleteSqlBis &= "代表者名, "
            cmA_DeleteSqlBis &= "郵便番号, "
            cmA_DeleteSqlBis &= "住所, "
            cmA_DeleteSqlBis &= "電話番号, "
            cmA_DeleteSqlBis &= "FAX, "
            cmA_DeleteSqlBis &= "メールアドレス, "
            cmA_DeleteSqlBis &= "取引業種１, "
            cmA_DeleteSqlBis &= "建設業許可１, "
            cmA_DeleteSqlBis &= "許可区分１, "
            cmA_DeleteSqlBis &= "許可番号１, "
            cmA_DeleteSqlBis &= "許可年月日１, "
            cmA_DeleteSqlBis &= "取引業種２, "
            cmA_DeleteSqlBis &= "建設業許可２, "
            cmA_DeleteSqlBis &= "許可区分２, "
            cmA_DeleteSqlBis &= "許可番号２, "
            cmA_DeleteSqlBis &= "許可年月日２, "
            cmA_DeleteSqlBis &= "組織種別, "
            cmA_DeleteSqlBis &= "会員種別, "
            cmA_DeleteSqlBis &= "労災加入有無, "
            cmA_DeleteSqlBis &= "特別労災加入有無, "
            cmA_DeleteSqlBis &= "健康保険加入有無, "
            cmA_DeleteSqlBis &= "健康保険事業所整理記号等, "
            cmA_DeleteSqlBis &= "健康保険種別, "
            cmA_DeleteSqlBis &= "厚生年金保険加入有無, "
            cmA_DeleteSqlBis &= "厚生年金事業所整理記号等, "
            cmA_DeleteSqlBis &= "年金種別, "
            cmA_DeleteSqlBis &= "雇用保険加入有無, "
            cmA_DeleteSqlBis &= "雇用保険事業所整理記号等, "
            cmA_DeleteSqlBis &= "雇用保険種別, "
            cmA_DeleteSqlBis &= "定期健康診断受診, "
            cmA_DeleteSqlBis &= "特殊健康診断受診, "
            cmA_DeleteSqlBis &= "役員数, "
            cmA_DeleteSqlBis &= "事務員数, "
            cmA_DeleteSqlBis &= "技術員数, "
            cmA_DeleteSqlBis &= "作業員数, "
            cmA_DeleteSqlBis &= "定期健康診断通知, "
            cmA_DeleteSqlBis &= "特殊健康診断通知, "
            cmA_DeleteSqlBis &= "運転免許通知, "
            cmA_DeleteSqlBis &= "健康保険通知, "
            cmA_DeleteSqlBis &= "一人親方労災通知, "
            cmA_DeleteSqlBis &= "車検通知, "
            cmA_DeleteSqlBis &= "自賠責保険通知, "
            cmA_DeleteSqlBis &= "任意保険通知, "
            cmA_DeleteSqlBis &= "作成者ID, "
            cmA_DeleteSqlBis &= "作成日時, "
            cmA_DeleteSqlBis &= "更新者ID, "
            ' Same code 000000 as the secondary row, so both tables describe the same firm.
            cmA_DeleteSqlBis &= "更新日時) values ('000000'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtCompName.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtCompNameKana.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtDaihyoName.Text) & "'"
            ' Same zip format as the secondary row, for example 123-4567.
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtZip1.Text) & "-" & EscapeQuote(txtZip2.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtAddress.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtTelNo.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtFaxNo.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtMailAddress.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbToriGyoshu1.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKenKyoka1.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKyokaKbn1.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtKyokaNo1.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(n_YMD(0)) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbToriGyoshu2.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKenKyoka2.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKyokaKbn2.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtKyokaNo2.Text) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(n_YMD(1)) & "'"
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbSoskiSbt.Text) & "'"         '//組織種別
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKaiSbt.Text) & "'"           '//会員種別
            ' From here up to the checkup dates, the values mirror the secondary insert exactly,
            ' so both tables receive the same firm data.
            If rdoRousaiYes.Checked Then                       '//労災加入有無
                cmA_DeleteSqlBis &= ", '有'"
            Else
                cmA_DeleteSqlBis &= ", '無'"
            End If

            If rdoTokuRousaiYes.Checked Then                    '//特別労災加入有無
                cmA_DeleteSqlBis &= ", '有'"
            Else
                cmA_DeleteSqlBis &= ", '無'"
            End If

            ' Same rule as in the secondary insert: the code and type are stored only when the yes
            ' button is checked.
            If rdoKenpoYes.Checked Then                         '// 健康保険加入有無
                cmA_DeleteSqlBis &= ", '有'"
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtKenpoKigou.Text) & "'"     '// 健康保険事業所整理記号等
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKenpoName.Text) & "'"      '// 健康保険種別
            Else
                cmA_DeleteSqlBis &= ", '無'"
                cmA_DeleteSqlBis &= ", ''"                          '// 健康保険事業所整理記号等
                cmA_DeleteSqlBis &= ", ''"                  '// 健康保険種別
            End If

            If rdoKouseiYes.Checked Then                        '//  厚生年金保険加入有無
                cmA_DeleteSqlBis &= ", '有'"
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtKouseiKigou.Text) & "'"    '//  厚生年金事業所整理記号等
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKouseiName.Text) & "'"     '//  年金種別

            Else
                cmA_DeleteSqlBis &= ", '無'"
                cmA_DeleteSqlBis &= ", ''"             '// 厚生年金事業所整理記号等
                cmA_DeleteSqlBis &= ", ''"     '//  年金種別
            End If

            If rdoKoyoYes.Checked Then                         '//  雇用保険加入有無
                cmA_DeleteSqlBis &= ", '有'"
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtKoyoKigou.Text) & "'"     '// 雇用保険事業所整理記号等
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(cmbKoyoName.Text) & "'"      '//  雇用保険種別
            Else
                cmA_DeleteSqlBis &= ", '無'"
                cmA_DeleteSqlBis &= ", ''"                      '// 雇用保険事業所整理記号等
                cmA_DeleteSqlBis &= ", ''"              '//  雇用保険種別
            End If
            ' The same checkup date slots as in the secondary insert.
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(n_YMD(2)) & "'"                 '//  定期健康診断受診    add 20130520
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(n_YMD(3)) & "'"              '//  特殊健康診断受診    add 20130520

            '//役員数
            If txtYakuinSu.Text.Equals("") = False Then
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtYakuinSu.Text) & "'"
            Else
                cmA_DeleteSqlBis &= ", 0"
            End If

            If txtJimuinSu.Text.Equals("") = False Then
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtJimuinSu.Text) & "'"
            Else
                cmA_DeleteSqlBis &= ", 0"
            End If
            If txtGijutsuinSu.Text.Equals("") = False Then
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtGijutsuinSu.Text) & "'"
            Else
                cmA_DeleteSqlBis &= ", 0"
            End If
            If txtSagyoinSu.Text.Equals("") = False Then
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtSagyoinSu.Text) & "'"
            Else
                cmA_DeleteSqlBis &= ", 0"
            End If

            '//定期検診通知
            If chkKenshinTsuchi.Checked = True OrElse txtKenshinTsuchi.Text.Equals("") Then   ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                ' Stored as the typed text, so 03 stays 03 and is not turned into 3.
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtKenshinTsuchi.Text) & "'"
            End If

            '//tokusyu katsuchi
            If chkTokuKenTsuchi.Checked = True OrElse txtTokuKenTsuchi.Text.Equals("") Then    ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtTokuKenTsuchi.Text) & "'"
            End If

            '//unten katsuchi
            If chkUntenTsuchi.Checked = True OrElse txtUntenTsuchi.Text.Equals("") Then  ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtUntenTsuchi.Text) & "'"
            End If

            '//kenko tsuchi
            If chkKenkoTsuchi.Checked = True OrElse txtKenkoTsuchi.Text.Equals("") Then    ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtKenkoTsuchi.Text) & "'"
            End If

            '// 一人親方労災通知
            If chkOyakataTsuchi.Checked = True OrElse txtOyakataTsuchi.Text.Equals("") Then    ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtOyakataTsuchi.Text) & "'"
            End If

            '車検通知
            If chkShakenTsuchi.Checked = True OrElse txtShakenTsuchi.Text.Equals("") Then  ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtShakenTsuchi.Text) & "'"
            End If

            '自賠責保険通知
            If chkJibaiTsuchi.Checked = True OrElse txtJibaiTsuchi.Text.Equals("") Then   ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtJibaiTsuchi.Text) & "'"
            End If

            '任意保険通知
            If chkNinniTsuchi.Checked = True OrElse txtNinniTsuchi.Text.Equals("") Then    ' 2010/11/12
                cmA_DeleteSqlBis &= ", ''"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(txtNinniTsuchi.Text) & "'"
            End If

            ' Same creator choice as the secondary insert, so the two rows carry identical creator
            ' values.
            If CREATOR_ID = "" Then  ' 2010/11/12
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(SagMeiboConst.P_MachineName) & "'"
                cmA_DeleteSqlBis &= ", '" & Now & "'"
            Else
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(CREATOR_ID) & "'"
                cmA_DeleteSqlBis &= ", '" & EscapeQuote(CREATER_DATE) & "'"
            End If
            ' Updater columns, the same as in the secondary insert.
            cmA_DeleteSqlBis &= ", '" & EscapeQuote(SagMeiboConst.P_MachineName) & "'"
            ' The closing parenthesis ends the values list. Creator and updater values follow the
            ' same rules as in the secondary insert.
            cmA_DeleteSqlBis &= ", '" & Now & "')"            '//更新日時


            '各マスタの登録実行
            hMdb.BeginTransaction()

            '更新前にDELETE add 20081203 for [#0000835]
            If bisDataTable.Rows.Count <> 0 Then
                ' Skipped when the table was empty, so the first save only inserts.
                hMdb.ExecuteSql(cmA_DeleteSql, -1)
            End If
            ' The 000000 row in 二次会社マスタ is deleted only if the earlier select found it. Otherwise
            ' the insert below simply adds it.
            If smhisDataTable.Rows.Count <> 0 Then
                hMdb.ExecuteSql(cmA_DeleteSqlSmh, -1)
            End If

            ' The company record is inserted before the secondary-company row. Both inserts and
            ' the deletes above run after BeginTransaction, so CommitTransaction is reached only
            ' if none of them threw. Any throw lands in the Catch, which rolls back.
            hMdb.ExecuteSql(cmA_DeleteSqlBis, -1) 'Mod 20081202 for [#0000835]
            hMdb.ExecuteSql(cmA_DeleteSqlBisSmh, -1) 'Mod 20081202 for [#0000835]

            ' Both deletes and both inserts become permanent together here.
            hMdb.CommitTransaction()

            ' The connection is closed before the form is reset, so iniSet runs with no open
            ' connection.
            hMdb.Disconnect()
#End Region

            ' 初期化する。
            Call iniSet()

            ' The success code and text come from SagMeiboConst and replace any earlier error
            ' shown in these labels.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00001
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00001
            ' Set only after the commit; every earlier Exit Function leaves the False set at the
            ' start.
            MdbUpdate = True

            ' Cleared only after the commit and the reset have succeeded. On failure it keeps its
            ' earlier value.
            lv_UpdateFlg = False '//add 20170428

            ' With the name selected, the user can type over it right away after a successful
            ' save.
            txtCompName.SelectAll()

        Catch exp As Exception
            ' IsDB_Connect becomes True only after Connect returns, so a failure while connecting
            ' skips rollback and disconnect.
            If IsDB_Connect Then
                ' Undoes any delete or insert already executed, then closes the connection.
                hMdb.RollbackTransaction()
                hMdb.Disconnect()
            End If

            ' Focus returns to the company name so the user can retry.
            txtCompName.Focus()

            ' The failure is shown in the status labels and also in a message box with the
            ' exception text before it is logged.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00002        '//EDIT  00002
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00002      '//EDIT  更新処理時にエラーが発生しました。
            ' Shows the raw exception message to the user in addition to the status labels.
            MsgBox(exp.Message)

            ' Writes the same message to the log4net logger, without the stack trace.
            L_log.Error(exp.Message)
            ' The exception is rethrown after the message box and the log entry, so the caller
            ' must handle it. The Finally block still disposes the connection object.
            Throw

        Finally
            ' Runs on both success and failure, after Disconnect on either path.
            hMdb.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its SQL string literal. For example,
    ''' ab'c becomes ab''c. Nothing becomes an empty string, giving ''.
    ''' </summary>
    Private Shared Function EscapeQuote(ByVal value As String) As String
        ' Guards the Replace call below, which would otherwise be called on Nothing and throw.
        If value Is Nothing Then Return ""
        ' Replace works on every occurrence, so a run of two apostrophes becomes four.
        Return value.Replace("'", "''")
    End Function

#End Region

End Class
