' Builds a vehicle notification from the form's inputs, stores it in an Access table and writes it
' to a new Excel workbook copied from a template. carOutput runs in fixed stages: it validates the
' text boxes and the era-based dates, asks for confirmation, then deletes and re-inserts a single
' record under a fixed key. It then closes the database, copies the template to a timestamped
' file, and fills the "設定シート" sheet one row per item. Vehicle, site-agent and driver details come
' from the first row of the form-level tables l_dt(2), l_dt(0) and l_dt(1), so those rows must
' already be loaded. On success Excel stays open and visible; on any exception the connection is
' closed, the error is shown and logged, and the exception is rethrown.
Imports System.IO

Partial Public Class FormOutCarDir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 車両届出力
    ''' </summary>
    Private Function carOutput() As Boolean
        ' Scratch value reused for each date: first the era-based string built from the text
        ' boxes, later the result of CheckDate8.
        Dim wkYMD As String = ""
        Dim objBooks As Object = Nothing
        Dim objData As Object = Nothing
        Dim objSheet As Object = Nothing
        Dim objExcel As Object = Nothing
        Dim ret As Boolean = False
        Dim accFlg As Boolean = False
        Dim accessDb As New AccessMdb()
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim sqlstr As String = ""
        Dim sql1 As String = ""
        Dim sql2 As String = ""
        Dim dtFile As New DataTable
        Dim path As String = ""
        ' Holds the submission, period-start and period-end dates as yyyymmdd strings; an empty
        ' string means that date was left blank and is skipped by every later check and output.
        Dim aryYMD(2) As String
        Dim aryYMDLabel(2) As String
        Dim i As Integer
        Dim sql3 As String = ""
        Dim sql9 As String = ""

        For i = 0 To aryYMD.Length - 1
            aryYMD(i) = ""
        Next
        ' Labels share their index with aryYMD so error messages can name the date that failed.
        aryYMDLabel(0) = "提出年月日"
        aryYMDLabel(1) = "使用期間　自"
        aryYMDLabel(2) = "使用期間　至"

        ' 事業所の名称
        If txtJigyoshoName.Text.Equals("") Then
            MessageBox.Show("事業所の名称が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtJigyoshoName.Focus()
            Exit Function
        End If
        ' A single quote is rejected here because this text is later placed inside a quoted SQL
        ' literal without escaping.
        If txtJigyoshoName.Text.Contains("'") Then
            MessageBox.Show("事業所の名称に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtJigyoshoName.Focus()
            Exit Function
        End If

        ' 所長名
        If txtShochoName.Text.Equals("") Then
            MessageBox.Show("所長名が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtShochoName.Focus()
            Exit Function
        End If
        If txtShochoName.Text.Contains("'") Then
            MessageBox.Show("所長名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtShochoName.Focus()
            Exit Function
        End If

        ' 車両番号
        If txtCarNo.Text.Equals("") Then
            MessageBox.Show("車両番号が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCarNo.Focus()
            Exit Function
        End If

        ' 運転手
        If txtUntenName.Text.Equals("") Then
            MessageBox.Show("運転手が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUntenName.Focus()
            Exit Function
        End If

        ' 提出年月日
        If cmbTeishutsuNengo.Text.Equals("") OrElse _
           txtTeishutsuNen.Text.Equals("") Then
            ' A date is optional: if the era and the year are both empty it stays blank, but if
            ' only one of them is filled the date is rejected. Month and day are not looked at to
            ' make this choice.
            If Not (cmbTeishutsuNengo.Text & txtTeishutsuNen.Text).Equals("") Then
                MessageBox.Show("提出年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTeishutsuNen.Focus()
                Exit Function
            End If
        Else
            ' Each part is left-padded to two digits, so an era with year "5", month "4" and day
            ' "1" becomes the era text followed by "050401". ConvDateJp turns this into a
            ' Gregorian yyyymmdd string, and a genCheck result of 1 rejects the era and year pair.
            wkYMD = cmbTeishutsuNengo.Text & Strings.Right("00" & txtTeishutsuNen.Text, 2) & _
                    Strings.Right("00" & txtTeishutsuTsuki.Text, 2) & Strings.Right("00" & txtTeishutsuHi.Text, 2)
            'Systemの使用できるyyyymmdd（西暦）に変換
            aryYMD(0) = ConvDateJp(wkYMD)
            'Systemの使用できる和暦yymmddの日付が正しいかチェック
            If genCheck(cmbTeishutsuNengo.Text, txtTeishutsuNen.Text) = 1 Then
                MessageBox.Show("提出年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTeishutsuNen.Focus()
                Exit Function
            End If
        End If

        ' 使用期間　自
        If cmbShiNengoFrom.Text.Equals("") OrElse _
           txtShiNenFrom.Text.Equals("") Then
            ' Same blank-or-complete rule as the submission date, applied to the start of the
            ' usage period.
            If Not (cmbShiNengoFrom.Text & txtShiNenFrom.Text).Equals("") Then
                MessageBox.Show("使用期間　自の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShiNenFrom.Focus()
                Exit Function
            End If
        Else
            wkYMD = cmbShiNengoFrom.Text & Strings.Right("00" & txtShiNenFrom.Text, 2) & _
                    Strings.Right("00" & txtShiTsukiFrom.Text, 2) & Strings.Right("00" & txtShiHiFrom.Text, 2)
            'Systemの使用できるyyyymmdd（西暦）に変換
            aryYMD(1) = ConvDateJp(wkYMD)
            'Systemの使用できる和暦yymmddの日付が正しいかチェック
            If genCheck(cmbShiNengoFrom.Text, txtShiNenFrom.Text) = 1 Then
                MessageBox.Show("使用期間　自の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShiNenFrom.Focus()
                Exit Function
            End If
        End If

        ' 使用期間　至
        If cmbShiNengoTo.Text.Equals("") OrElse _
           txtShiNenTo.Text.Equals("") Then
            ' Same rule for the end of the usage period.
            If Not (cmbShiNengoTo.Text & txtShiNenTo.Text).Equals("") Then
                MessageBox.Show("使用期間　至の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShiNenTo.Focus()
                Exit Function
            End If
        Else
            wkYMD = cmbShiNengoTo.Text & Strings.Right("00" & txtShiNenTo.Text, 2) & _
                    Strings.Right("00" & txtShiTsukiTo.Text, 2) & Strings.Right("00" & txtShiHiTo.Text, 2)
            'Systemの使用できるyyyymmdd（西暦）に変換
            aryYMD(2) = ConvDateJp(wkYMD)
            'Systemの使用できる和暦yymmddの日付が正しいかチェック
            If genCheck(cmbShiNengoTo.Text, txtShiNenTo.Text) = 1 Then
                MessageBox.Show("使用期間　至の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtShiNenTo.Focus()
                Exit Function
            End If
        End If

        ' 年月日チェック
        For i = 0 To aryYMD.Length - 1
            ' Blank dates are allowed and take part in no further check.
            If aryYMD(i).Equals("") Then
                Continue For
            End If
            ' 妥当性チェック
            wkYMD = CheckDate8(aryYMD(i))
            ' CheckDate8 reports an invalid calendar date by returning the literal "Error".
            If wkYMD.Equals("Error") Then
                MessageBox.Show(aryYMDLabel(i) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If i = 0 Then
                    txtTeishutsuNen.Focus()
                ElseIf i = 1 Then
                    txtShiNenFrom.Focus()
                ElseIf i = 2 Then
                    txtShiNenTo.Focus()
                End If
                Exit Function
            End If
            ' 前後関係チェック
            If i = 2 AndAlso _
               (Not aryYMD(i - 1).Equals("")) AndAlso _
               (Not aryYMD(i).Equals("")) Then
                ' Plain string comparison is valid because both values are eight-digit yyyymmdd
                ' strings, so "20240331" sorts before "20240401". Only the start and end of the
                ' usage period are compared; the submission date is not ordered against them.
                If aryYMD(i - 1).CompareTo(aryYMD(i)) > 0 Then
                    MessageBox.Show(aryYMDLabel(i) & "の日付が、" & aryYMDLabel(i - 1) & "以前になっています。", _
                                    "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If i = 0 Then
                        txtTeishutsuNen.Focus()
                    ElseIf i = 1 Then
                        txtShiNenFrom.Focus()
                    ElseIf i = 2 Then
                        txtShiNenTo.Focus()
                    End If
                    Exit Function
                End If
            End If
        Next

        ' 運行経路（自）
        If txtUnkoKeiroJi.Text.Contains("'") Then
            MessageBox.Show("運行経路（自）に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUnkoKeiroJi.Focus()
            Exit Function
        End If

        ' 運行経路（至）
        If txtUnkoKeiroItaru.Text.Contains("'") Then
            MessageBox.Show("運行経路（至）に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUnkoKeiroItaru.Focus()
            Exit Function
        End If

        '運行経路（経由１）
        If txtUnkoKeiroKeiyu1.Text.Contains("'") Then
            MessageBox.Show("運行経路（経由１）に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUnkoKeiroKeiyu1.Focus()
            Exit Function
        End If

        '運行経路（経由２）
        If txtUnkoKeiroKeiyu2.Text.Contains("'") Then
            MessageBox.Show("運行経路（経由２）に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUnkoKeiroKeiyu2.Focus()
            Exit Function
        End If

        ' 確認メッセージ
        If MessageBox.Show("EXCEL出力します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Function
        End If

        Try
            ' DB接続文字列 
            sqlstr = DbPath & DbName

            ' コネクション接続
            accessDb.Connect(sqlstr, -1)
            ' The flag tells the Catch block whether a connection is open and still has to be
            ' closed.
            accFlg = True

            '二次会社マスタより会社名を取得する
            sql1 = "select 会社名 as 会社名 from 二次会社マスタ where 会社コード = '000000'"
            ' The company name is read now, but it is only used later as the "会社名" row on the
            ' sheet, where its first row is required.
            dt = accessDb.ExecuteSql(sql1, -1)

            '車輌届出力テーブルに同レコードがあるか確認する
            sql9 = "select * from 車輌届出力テーブル where 工事番号 = '00000000'"
            ' The table keeps a single record under this fixed key, so any existing one is deleted
            ' before the insert rather than updated.
            dt2 = accessDb.ExecuteSql(sql9, -1)
            If Not dt2.Rows.Count = 0 Then
                '既にデータが存在する時は、レコードを削除する
                sql3 = "delete from 車輌届出力テーブル where 工事番号 = '00000000'"
                accessDb.ExecuteSql(sql3, -1)
            End If

            ' The order of the column list must match the order of the values appended below.
            sql2 = "insert into 車輌届出力テーブル ("
            sql2 += "工事番号"
            sql2 += ", 事業所の名称"
            sql2 += ", 所長名"
            sql2 += ", 工事名"
            sql2 += ", 使用車輌番号"
            sql2 += ", 現場代理人"
            sql2 += ", 運転手"
            sql2 += ", 提出年月日"
            sql2 += ", 使用期間　自"
            sql2 += ", 使用期間　至"
            sql2 += ", 運行経路１"
            sql2 += ", 運行経路２"
            sql2 += ", 運行経路３"
            sql2 += ", 運行経路４"
            sql2 += ", 作成者ID"
            sql2 += ", 作成日時"
            sql2 += ", 更新者ID"
            sql2 += ", 更新日時) values"
            sql2 += " ('00000000'"
            sql2 += ", '" & txtJigyoshoName.Text & "'"
            sql2 += ", '" & txtShochoName.Text & "'"
            ' The construction name is the only free text that is escaped by doubling quotes,
            ' because it was not screened for apostrophes.
            sql2 += ", '" & Replace(txtKojiName.Text, "'", "''") & "'"
            ' The vehicle code comes from the first row of l_dt(2). An empty table throws here,
            ' and the Catch block reports it.
            sql2 = sql2 & ", '" & "" & l_dt(2).Rows(0)("車輌コード") & "'"
            If Not txtSekininName.Text.Equals("") Then
                ' The site agent and driver codes are taken only when their name boxes are filled;
                ' otherwise an empty string is stored.
                sql2 = sql2 & ", '" & "" & l_dt(0).Rows(0)("作業員マスタ.作業員コード") & "'"
            Else
                sql2 += ", ''"
            End If
            If Not txtUntenName.Text.Equals("") Then
                sql2 = sql2 & ", '" & "" & l_dt(1).Rows(0)("作業員マスタ.作業員コード") & "'"
            Else
                sql2 += ", ''"
            End If
            ' Blank dates are stored as empty strings, and entered dates in the yyyymmdd form
            ' produced above.
            sql2 += ", '" & aryYMD(0) & "'"
            sql2 += ", '" & aryYMD(1) & "'"
            sql2 += ", '" & aryYMD(2) & "'"
            ' Route columns 1 to 4 receive the start, via 1, via 2 and end, in that order. The
            ' sheet rows use the same order further down.
            sql2 += ", '" & txtUnkoKeiroJi.Text & "'"
            sql2 += ", '" & txtUnkoKeiroKeiyu1.Text & "'"
            sql2 += ", '" & txtUnkoKeiroKeiyu2.Text & "'"
            sql2 += ", '" & txtUnkoKeiroItaru.Text & "'"
            sql2 += ", '" & P_MachineName & "'"
            ' The timestamp is inserted as its default string form, so its text follows the
            ' current culture.
            sql2 += ", '" & Date.Now & "'"
            sql2 += ", '" & P_MachineName & "'"
            sql2 += ", '" & Date.Now & "')"
            accessDb.ExecuteSql(sql2, -1)

            ' The database is closed before Excel work starts, and accFlg is cleared so a later
            ' Excel failure does not try to close it again.
            accessDb.Disconnect()
            accFlg = False
            accessDb.Dispose()

            ' The file name carries a timestamp down to the second, so each run normally gets a
            ' new workbook path.
            path = Lv_OutputTemplate & Lv_SharyouOutput & "_" & Date.Now.ToString("yyyyMMddHHmmss") & ".xlsx"
            Try
                '既にファイルが存在している場合は、一度その作成予定のファイルを削除し更新する
                If OpenCheck(Lv_OutputTemplate, Lv_SharyouOutput & "_" & Date.Now.ToString("yyyyMMddHHmmss") & ".xlsx", "工事用車輌届") <> 0 Then
                    ' Exit Function inside the Try still runs Finally. Excel has not been created
                    ' yet, so nothing there is quit.
                    MessageBox.Show("「工事用車両届」のブックは使用中のため、処理を中断しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
                ' Failures from the delete are swallowed here; a locked file shows up later when
                ' the workbook is saved.
                File.Delete(path)
            Catch ex As Exception
                '削除できないが、保存時にエラーとするので、エラーは無視する
            End Try

            ' The template is copied to the output path, and every later write goes into this
            ' copy.
            FileCopy(Lv_TemplateFilePath & Lv_SharyouTemplate & ".xlsx", path)

            'Excel実行オブジェクトの生成
            objExcel = CreateObject("Excel.Application")

            'ワークブックの取り出し
            objBooks = objExcel.Workbooks
            objData = objBooks.Open(path)

            'ワークシート操作
            dtFile.Columns.Add("ファイル名", GetType(System.String))
            ' The output path is kept so the workbook can be reopened after saving.
            dtFile.Rows.Add(path)

            ' Excel events are switched off while cells are written and switched back on before
            ' the book is shown.
            objExcel.EnableEvents = False
            Dim intRowCount As Integer = 0
            ' Column A holds the item label, column B the value and column C a value taken from
            ' ExcelSheet. intRowCount moves down one row per item, starting at row 1.
            Dim Y = "A"
            Dim A = "B"
            Dim C = "C"

            objSheet = objData.Worksheets("設定シート")

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "提出年月日"
            If Not aryYMD(0).Equals("") Then
                ' A yyyymmdd string becomes a real date: "20240401" goes through CDbl and Format
                ' as "2024/04/01" and then through CDate, so Excel stores a date and not text.
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(aryYMD(0)), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_TEISHUTSUYMD

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "事業所の名称"
            objSheet.Range(A & intRowCount).Value = txtJigyoshoName.Text
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_JIGYOSHONAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "所長名"
            objSheet.Range(A & intRowCount).Value = txtShochoName.Text
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_SHOCHONAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "会社名"
            objSheet.Range(A & intRowCount).Value = "" & dt.Rows(0)("会社名")
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_COMPNAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "現場代理人(現場責任者)"
            ' The site agent's name is written only if the table flag is set, the box is filled
            ' and the looked-up 氏名 is not null. The value written is the text box content, not the
            ' database value.
            If l_IsTableExists = True AndAlso Not txtSekininName.Text.Equals("") Then
                If Not l_dt(0).Rows(0)("氏名") Is DBNull.Value Then
                    objSheet.Range(A & intRowCount).Value = txtSekininName.Text
                End If
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_GENBADAIRININ

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "二次会社名"
            ' The row labelled 二次会社名 is filled from the construction name box.
            objSheet.Range(A & intRowCount).Value = txtKojiName.Text
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_KOJINAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "使用期間(自)"
            If Not aryYMD(1).Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(aryYMD(1)), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_SIYOUYMDFROM

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "使用期間(至)"
            If Not aryYMD(2).Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(aryYMD(2)), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_SIYOUYMDTO

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "所有者氏名"
            ' The owner and safety manager names are written only when not null, so a null leaves
            ' column B as it was in the template.
            If Not l_dt(2).Rows(0)("所有者氏名") Is DBNull.Value Then
                objSheet.Range(A & intRowCount).Value = l_dt(2).Rows(0)("所有者氏名")
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_SHOYUSHANAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "安全運転管理者氏名"
            If Not l_dt(2).Rows(0)("氏名") Is DBNull.Value Then
                objSheet.Range(A & intRowCount).Value = l_dt(2).Rows(0)("氏名")
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_ANZENKANRISHANAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "車両：型式"
            ' Prefixing "" turns a DBNull field into an empty string instead of failing the
            ' assignment.
            objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("型式")
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_KATASHIKI

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "車両：車両番号"
            objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("車輌番号")
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_SHARYONUM

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "車両：車検期間(自)"
            ' Inspection dates are stored as yyyymmdd text in the table and converted to dates in
            ' the same way as the form dates; null or empty gives a blank cell.
            If Not ("" & l_dt(2).Rows(0)("車検期間　自")).Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(l_dt(2).Rows(0)("車検期間　自")), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_SHAKENYMDFROM

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "車両：車検期間(至)"
            If Not ("" & l_dt(2).Rows(0)("車検期間　至")).Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(l_dt(2).Rows(0)("車検期間　至")), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_SHAKENYMDTO

            '運転手情報がある時は追加する
            If Not l_dt(1).Rows(0)("氏名") Is DBNull.Value Then
                ' A driver row with a name writes five filled rows. The Else branch writes the
                ' same five labels with no values, so every row after this block keeps the same
                ' position either way.
                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：氏名"
                objSheet.Range(A & intRowCount).Value = l_dt(1).Rows(0)("氏名")
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUNAME

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：生年月日"
                If Not ("" & l_dt(1).Rows(0)("生年月日")).Equals("") Then
                    objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(l_dt(1).Rows(0)("生年月日")), "0000\/00\/00"))
                Else
                    objSheet.Range(A & intRowCount).Value = ""
                End If
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUBIRTH

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：住所"
                objSheet.Range(A & intRowCount).Value = "" & l_dt(1).Rows(0)("現住所")
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUADDRESS

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：免許の種類"
                objSheet.Range(A & intRowCount).Value = "" & l_dt(1).Rows(0)("運転免許種類")
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUMENSHURUI

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：免許の免許番号"
                If Not l_dt(1).Rows(0)("運転免許証番号") Is DBNull.Value Then
                    ' A licence number is written only if it is longer than two characters;
                    ' shorter values leave the cell untouched.
                    If Len(l_dt(1).Rows(0)("運転免許証番号")) > 2 Then
                        objSheet.Range(A & intRowCount).Value = "" & l_dt(1).Rows(0)("運転免許証番号")
                    End If
                End If
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUMENNUM
            Else
                ' No driver name: the labels and column C are written but column B is left empty.
                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：氏名"
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUNAME

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：生年月日"
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUBIRTH

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：住所"
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUADDRESS

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：免許の種類"
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUMENSHURUI

                intRowCount = intRowCount + 1
                objSheet.Range(Y & intRowCount).Value = "運転手：免許の免許番号"
                objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNTENSHUMENNUM
            End If

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "自賠責保険：保険会社名"
            objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("自賠責保険会社名")
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_JIHOKENCOMPNAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "自賠責保険：証券番号"
            objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("自賠責証券番号")
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_JIHOKENSHOKENNUM

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "自賠責保険：保険期間(自)"
            ' Each insurance period date is converted only when it is neither DBNull nor empty,
            ' and the DBNull test is evaluated first.
            If Not l_dt(2).Rows(0)("自賠責保険期間　自") Is DBNull.Value AndAlso _
               Not l_dt(2).Rows(0)("自賠責保険期間　自").Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(l_dt(2).Rows(0)("自賠責保険期間　自")), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_JIHOKENYMDFROM

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "自賠責保険：保険期間(至)"
            If Not l_dt(2).Rows(0)("自賠責保険期間　至") Is DBNull.Value AndAlso _
               Not l_dt(2).Rows(0)("自賠責保険期間　至").Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(l_dt(2).Rows(0)("自賠責保険期間　至")), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_JIHOKENYMDTO

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "任意保険：保険会社名"
            objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("任意保険会社名")
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_NIHOKENCOMPNAME

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "任意保険：証券番号"
            objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("任意保険証券番号")
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_NIHOKENSHOKENNUM

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "任意保険：対人価格"
            If ("" & l_dt(2).Rows(0)("任意保険対人価格")).Equals("99999999999") Then
                objSheet.Range(A & intRowCount).Value = "無制限"
            Else
                objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("任意保険対人価格") & "　万円"
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_NIHOKENTAIJIN

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "任意保険：対物価格"
            If ("" & l_dt(2).Rows(0)("任意保険対物価格")).Equals("99999999999") Then
                objSheet.Range(A & intRowCount).Value = "無制限"
            Else
                objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("任意保険対物価格") & "　万円"
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_NIHOKENTAIBUTSU

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "任意保険：搭乗者価格"
            If ("" & l_dt(2).Rows(0)("任意保険搭乗者価格")).Equals("99999999999") Then
                objSheet.Range(A & intRowCount).Value = "無制限"
            Else
                objSheet.Range(A & intRowCount).Value = "" & l_dt(2).Rows(0)("任意保険搭乗者価格") & "　万円"
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_NIHOKENTOJOSHA

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "任意保険：保険期間(自)"
            If Not l_dt(2).Rows(0)("任意保険保険期間　自") Is DBNull.Value AndAlso _
               Not l_dt(2).Rows(0)("任意保険保険期間　自").Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(l_dt(2).Rows(0)("任意保険保険期間　自")), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_NIHOKENYMDFROM

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "任意保険：保険期間(至)"
            If Not l_dt(2).Rows(0)("任意保険保険期間　至") Is DBNull.Value AndAlso _
               Not l_dt(2).Rows(0)("任意保険保険期間　至").Equals("") Then
                objSheet.Range(A & intRowCount).Value = CDate(Format(CDbl(l_dt(2).Rows(0)("任意保険保険期間　至")), "0000\/00\/00"))
            Else
                objSheet.Range(A & intRowCount).Value = ""
            End If
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_NIHOKENYMDTO

            ' These four rows close the sheet, making 34 rows in all whichever driver branch ran.
            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "運行経路：自"
            objSheet.Range(A & intRowCount).Value = txtUnkoKeiroJi.Text
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNKOKEIRO1

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "運行経路：経由１(上段)"
            objSheet.Range(A & intRowCount).Value = txtUnkoKeiroKeiyu1.Text
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNKOKEIRO2

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "運行経路：経由２(下段)"
            objSheet.Range(A & intRowCount).Value = txtUnkoKeiroKeiyu2.Text
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNKOKEIRO3

            intRowCount = intRowCount + 1
            objSheet.Range(Y & intRowCount).Value = "運行経路：至"
            objSheet.Range(A & intRowCount).Value = txtUnkoKeiroItaru.Text
            objSheet.Range(C & intRowCount).Value = ExcelSheet.L_S03_UNKOKEIRO4

            ' Alerts are turned off so SaveAs can write over the file that is already open at the
            ' same path without a prompt.
            objExcel.DisplayAlerts = False
            objData.SaveAs(path)

            txtJigyoshoName.Focus()
            ' The status labels show the success message only after the save has returned.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00005
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00005

            objExcel.EnableEvents = True
            ' The book is opened again through the path kept in dtFile before Excel is made
            ' visible.
            objBooks.Open(dtFile.Rows(0)("ファイル名").ToString())
            objExcel.Visible = True
            ' Setting ret keeps the Finally block from quitting Excel, so the user is left with
            ' the finished workbook.
            ret = True
        Catch ex As Exception
            Try
                '異常終了時処理
                If accFlg Then
                    ' The connection is closed only if it was still open when the exception
                    ' occurred, and errors raised while closing it are ignored.
                    accessDb.Disconnect()
                    accessDb.Dispose()
                End If
            Catch ex2 As Exception
                'Exceptionは無視する
            End Try
            ' The failure is shown in the status labels and in a message box, logged, and then
            ' rethrown to the caller.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00006
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00006
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            '呼び出し元にExceptionスロー
            Throw
        Finally
            ' Excel is quit only when the output did not finish and Excel was started. A
            ' successful run leaves it running with the book open.
            Try
                If Not ret = True AndAlso objExcel IsNot Nothing Then
                    objExcel.Quit()
                End If
            Catch ex As Exception
                'Exceptionは無視する
            End Try
            Try
                ' Each COM reference is released so the Excel process is not held by .NET. Errors
                ' are ignored, and the first one stops the remaining releases in this block.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(objBooks)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(objSheet)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(objData)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            Catch ex As Exception
                'Exceptionは無視する
            End Try
        End Try

    End Function

End Class
