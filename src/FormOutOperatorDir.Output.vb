' Builds an Excel roster of up to ten operators from the form's inputs, after saving the same
' inputs as a fixed-key row in an Access table. opeOutput validates the text boxes and era-based
' dates, flags which operator slots are filled in l_isExists, and asks the user to confirm. It
' then replaces the fixed-key row in 作業員名簿出力テーブル with one built from the form, l_CompCd and each
' filled slot's operator code, and closes the database. Next it copies the workbook template to a
' timestamped file and writes headers, a constants row and one row per slot into 設定シート from
' l_dataTableOpe. It saves the workbook and leaves Excel open and visible; on failure it reports,
' logs and rethrows, and Excel is quit unless the run succeeded.
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class FormOutOperatorDir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses Exit Function for every validation failure or user cancel, so nothing is written to the
    ''' database or Excel in those cases. The success flag ret only steers the Finally block, which
    ''' decides whether Excel is shut down.
    ''' </summary>
    Private Function opeOutput() As Boolean
        Dim sakuseiDate As String = ""
        Dim teishutsuDate As String = ""
        Dim sdt As String = ""
        Dim ymd As String = ""
        Dim fileName As String = ""
        Dim xlApp As Object = Nothing
        Dim objBooks As Object = Nothing
        Dim objBook As Object = Nothing
        Dim objSheet As Object = Nothing
        Dim cn As New AccessMdb
        Dim isConnected As Boolean = False
        Dim dsOutput As New DataTable
        Dim cnStr As String = ""
        Dim sqlString As String = ""
        Dim sqlStringDelete As String = ""
        Dim cmd As String = ""
        Dim sqlStringInsert As String = ""
        Dim dsDelete As New DataTable
        Dim strZenu As String = ""
        Dim dsOutput2 As New DataTable
        Dim ret As Boolean = False

        ' Clears every slot flag first so flags from an earlier run cannot mark a slot whose text
        ' box is now empty.
        For i As Integer = 0 To l_isExists.Length - 1
            l_isExists(i) = False
        Next

        ' Checks run in order and stop at the first failure, focusing the offending box. The
        ' apostrophe checks exist because these two values are later placed inside single-quoted
        ' SQL literals. The first operator name is required, so slot 0 is always flagged when
        ' output proceeds.
        If txtJigyoshoName.Text.Equals("") Then
            MessageBox.Show("事業所の名称が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtJigyoshoName.Focus()
            Exit Function
        ElseIf txtJigyoshoName.Text.Contains("'") Then
            MessageBox.Show("事業所の名称に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtJigyoshoName.Focus()
            Exit Function
        ElseIf txtShochoName.Text.Equals("") Then
            MessageBox.Show("所長名が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtShochoName.Focus()
            Exit Function
        ElseIf txtShochoName.Text.Contains("'") Then
            MessageBox.Show("所長名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtShochoName.Focus()
            Exit Function
        ElseIf txtOperator1.Text.Equals("") Then
            MessageBox.Show("作業員名１が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtOperator1.Focus()
            Exit Function
        End If

        ' A creation date is built only when both the era and the year are given. If both are
        ' empty the date stays empty and its cells are skipped later; if only one is given the
        ' Else branch reports an error.
        If cmbSakuseiNengo.Text.Equals("") = False _
        AndAlso txtSakuseiNen.Text.Equals("") = False Then
            ' Each part is left-padded to two digits. For example, year "5", month "4" and day "1"
            ' become "05", "04" and "01", appended to the era text. An empty month or day pads to
            ' "00".
            sakuseiDate = cmbSakuseiNengo.Text &
                          Strings.Right("00" & txtSakuseiNen.Text, 2) &
                          Strings.Right("00" & txtSakuseiTsuki.Text, 2) &
                          Strings.Right("00" & txtSakuseiHi.Text, 2)
            ' The era-based string is converted first; genCheck then checks the era and year pair,
            ' and a result of 1 means rejection.
            sakuseiDate = SagMeiboFunc.ConvDateJp(sakuseiDate)
            If SagMeiboFunc.genCheck(cmbSakuseiNengo.Text, txtSakuseiNen.Text) = 1 Then
                MessageBox.Show("作成年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSakuseiNen.Focus()
                Exit Function
            End If
            ' CheckDate8 returns the literal "Error" on failure. Its result is used only for this
            ' test, and sakuseiDate keeps the converted value.
            ymd = SagMeiboFunc.CheckDate8(sakuseiDate)
            If ymd.Equals("Error") Then
                MessageBox.Show("作成年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSakuseiNen.Focus()
                Exit Function
            End If
            ' strZenu keeps the creation date alone. It is the reference date for the age and
            ' experience columns, so those cells stay blank when no creation date was entered.
            strZenu = sakuseiDate
        Else
            ' Reached when the era or year is missing. Joining the two texts tells apart "nothing
            ' entered", which is allowed, from "half entered", which is an error.
            If Not (cmbSakuseiNengo.Text & txtSakuseiNen.Text).Equals("") Then
                MessageBox.Show("作成年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSakuseiNen.Focus()
                Exit Function
            End If
        End If

        ' Same rules as the creation date: both era and year are needed, padding gives two digits
        ' per part, and a half-filled date is an error. This date is not used for any age
        ' calculation.
        If cmbTeishutsuNengo.Text.Equals("") = False _
        AndAlso txtTeishutsuNen.Text.Equals("") = False Then
            teishutsuDate = cmbTeishutsuNengo.Text &
                            Strings.Right("00" & txtTeishutsuNen.Text, 2) &
                            Strings.Right("00" & txtTeishutsuTsuki.Text, 2) &
                            Strings.Right("00" & txtTeishutsuHi.Text, 2)
            teishutsuDate = SagMeiboFunc.ConvDateJp(teishutsuDate)
            If SagMeiboFunc.genCheck(cmbTeishutsuNengo.Text, txtTeishutsuNen.Text) = 1 Then
                MessageBox.Show("提出年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTeishutsuNen.Focus()
                Exit Function
            End If
            ymd = SagMeiboFunc.CheckDate8(teishutsuDate)
            If ymd.Equals("Error") Then
                MessageBox.Show("提出年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTeishutsuNen.Focus()
                Exit Function
            End If
        Else
            If Not (cmbTeishutsuNengo.Text & txtTeishutsuNen.Text).Equals("") Then
                MessageBox.Show("提出年月日の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTeishutsuNen.Focus()
                Exit Function
            End If
        End If

        ' Slot i is flagged when txtOperator(i+1) has text. Later code reads
        ' l_dataTableOpe(i).Rows(0) only for flagged slots, so a flagged slot must have a loaded
        ' table with at least one row; otherwise the read throws and the Catch path runs.
        If Not txtOperator1.Text.Equals("") Then
            l_isExists(0) = True
        End If
        If Not txtOperator2.Text.Equals("") Then
            l_isExists(1) = True
        End If
        If Not txtOperator3.Text.Equals("") Then
            l_isExists(2) = True
        End If
        If Not txtOperator4.Text.Equals("") Then
            l_isExists(3) = True
        End If
        If Not txtOperator5.Text.Equals("") Then
            l_isExists(4) = True
        End If
        If Not txtOperator6.Text.Equals("") Then
            l_isExists(5) = True
        End If
        If Not txtOperator7.Text.Equals("") Then
            l_isExists(6) = True
        End If
        If Not txtOperator8.Text.Equals("") Then
            l_isExists(7) = True
        End If
        If Not txtOperator9.Text.Equals("") Then
            l_isExists(8) = True
        End If
        If Not txtOperator10.Text.Equals("") Then
            l_isExists(9) = True
        End If

        ' Any answer other than Yes ends the run before the database is touched.
        If MessageBox.Show("EXCEL出力します。よろしいですか？", "確認",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
            Windows.Forms.DialogResult.Yes Then
        Else
            Exit Function
        End If

        ' Everything from here runs under one handler. The Catch reports and rethrows, and the
        ' Finally always tries to release the Excel COM references.
        Try
            cnStr = SagMeiboConst.DbPath & SagMeiboConst.DbName
            ' isConnected is set only after Connect returns, so the Catch block disconnects only a
            ' connection that was actually opened.
            cn.Connect(cnStr, -1)
            isConnected = True
            ' The company name read here fills the 一次会社名 row on the sheet, which reads Rows(0) and
            ' so requires this query to return at least one row.
            sqlString = "select 会社名 as 会社名 from 二次会社マスタ where 会社コード = '000000'"
            dsOutput = cn.ExecuteSql(sqlString, -1)

            ' Any existing rows with the fixed key are found and deleted before the insert, so the
            ' table holds only this run's row for that key.
            sqlStringDelete = "select * from 作業員名簿出力テーブル where 工事番号 = '00000000'"
            dsDelete = cn.ExecuteSql(sqlStringDelete, -1)
            If Not dsDelete.Rows.Count = 0 Then
                cmd = "delete from 作業員名簿出力テーブル where 工事番号 = '00000000'"
                cn.ExecuteSql(cmd, -1)
            End If

            ' The column list names 20 columns: six header fields, ten operator codes and four
            ' audit fields. The value list must match it.
            sqlStringInsert = "insert into 作業員名簿出力テーブル ("
            sqlStringInsert = sqlStringInsert & "工事番号"
            sqlStringInsert = sqlStringInsert & ", 事業所の名称"
            sqlStringInsert = sqlStringInsert & ", 所長名"
            sqlStringInsert = sqlStringInsert & ", 二次会社名"
            sqlStringInsert = sqlStringInsert & ", 作成日"
            sqlStringInsert = sqlStringInsert & ", 提出日"
            sqlStringInsert = sqlStringInsert & ", 作業員コード１"
            sqlStringInsert = sqlStringInsert & ", 作業員コード２"
            sqlStringInsert = sqlStringInsert & ", 作業員コード３"
            sqlStringInsert = sqlStringInsert & ", 作業員コード４"
            sqlStringInsert = sqlStringInsert & ", 作業員コード５"
            sqlStringInsert = sqlStringInsert & ", 作業員コード６"
            sqlStringInsert = sqlStringInsert & ", 作業員コード７"
            sqlStringInsert = sqlStringInsert & ", 作業員コード８"
            sqlStringInsert = sqlStringInsert & ", 作業員コード９"
            sqlStringInsert = sqlStringInsert & ", 作業員コード１０"
            sqlStringInsert = sqlStringInsert & ", 作成者ID"
            sqlStringInsert = sqlStringInsert & ", 作成日時"
            sqlStringInsert = sqlStringInsert & ", 更新者ID"
            sqlStringInsert = sqlStringInsert & ", 更新日時) values"

            ' Values are joined as quoted literals in the same order as the column list; empty
            ' dates are stored as ''. The 二次会社名 column receives l_CompCd, not the text box value.
            sqlStringInsert = sqlStringInsert & " ('00000000'"
            sqlStringInsert = sqlStringInsert & ", '" & txtJigyoshoName.Text & "'"
            sqlStringInsert = sqlStringInsert & ", '" & txtShochoName.Text & "'"
            sqlStringInsert = sqlStringInsert & ", '" & l_CompCd & "'"
            sqlStringInsert = sqlStringInsert & ", '" & sakuseiDate & "'"
            sqlStringInsert = sqlStringInsert & ", '" & teishutsuDate & "'"

            ' Adds one value per element of l_isExists. The statement has as many values as
            ' columns only while that array has exactly ten elements. Unflagged slots get '', and
            ' flagged slots get the operator code from the first row of their table.
            For i As Integer = 0 To l_isExists.Length - 1
                If l_isExists(i) Then
                    sqlStringInsert = sqlStringInsert & ", '" & l_dataTableOpe(i).Rows(0).Item("作業員マスタ.作業員コード") & "'"
                Else
                    sqlStringInsert = sqlStringInsert & ", ''"
                End If
            Next
            ' The creator and updater fields both get the machine name. Both timestamps come from
            ' Date.Now joined as text, so they use the current culture's default date format.
            sqlStringInsert = sqlStringInsert & ", '" & SagMeiboConst.P_MachineName & "'"
            sqlStringInsert = sqlStringInsert & ", '" & Date.Now & "'"
            sqlStringInsert = sqlStringInsert & ", '" & SagMeiboConst.P_MachineName & "'"
            sqlStringInsert = sqlStringInsert & ", '" & Date.Now & "')"
            ' The insert runs before any Excel work. Its row stays in the table even if the
            ' workbook step later aborts or fails.
            cn.ExecuteSql(sqlStringInsert, -1)
            ' Once the database step ends, isConnected is cleared and the connection disposed.
            ' From here the Catch block will not call Disconnect again.
            cn.Disconnect()
            isConnected = False
            cn.Dispose()

            ' The output name joins the output folder, base name, a yyyyMMddHHmmss timestamp and
            ' ".xlsx". For example, a run at 2023-04-01 09:05:07 yields base_20230401090507.xlsx.
            fileName = SagMeiboConst.Lv_OutputTemplate & SagMeiboConst.Lv_MeiboOutput & "_" & Date.Now.ToString("yyyyMMddHHmmss") & ".xlsx"
            Try
                ' A nonzero OpenCheck result means the target workbook is in use. The run stops
                ' there, and the Finally block still runs with Excel never started.
                If Not SagMeiboFunc.OpenCheck(SagMeiboConst.Lv_OutputTemplate, SagMeiboConst.Lv_MeiboOutput & "_" & Date.Now.ToString("yyyyMMddHHmmss") & ".xlsx", "全建統一様式第５号") = 0 Then
                    MessageBox.Show("「全建統一様式第５号」のブックは使用中のため、処理を中断しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
                ' Removes any file with the same name so the template copy below can be written.
                ' The empty Catch lets OpenCheck or delete failures pass, and the run continues.
                File.Delete(fileName)
            Catch ex2 As Exception
            End Try

            ' The template is copied to the output name and that copy is filled in, so the
            ' template itself is never opened or changed.
            FileCopy(SagMeiboConst.Lv_TemplateFilePath & SagMeiboConst.Lv_MeiboTemplate & ".xlsx", fileName)
            ' Excel is started through late-bound COM, so every member used below is resolved at
            ' run time. A misspelled property fails only when that line runs.
            xlApp = CreateObject("Excel.Application")
            objBooks = xlApp.Workbooks
            objBook = objBooks.Open(fileName)
            ' The output path is saved in a one-row table and read back when the workbook is
            ' reopened at the end.
            dsOutput2.Columns.Add("ファイル名", GetType(String))
            dsOutput2.Rows.Add(fileName)
            ' Turning off Excel events stops workbook event handlers from firing while cells are
            ' written. Events are turned back on only on the success path.
            xlApp.EnableEvents = False

            Dim rowIdx As Integer = 0
            Dim colIdx As Integer = 0
            Dim wsA As String = "A"
            Dim wsB As String = "B"
            Dim wsC As String = "C"

            ' The setting rows fill rows 1 to 6: column A holds the label, column B the value and
            ' column C a constant from SagMeiboConst.ExcelSheet.
            objSheet = objBook.Worksheets("設定シート")
            rowIdx = rowIdx + 1
            objSheet.Range(wsA & rowIdx).Value = "作成年月日"
            If Not sakuseiDate.Equals("") Then
                ' The converted date is treated as an eight-digit number. For example, 20230401
                ' formatted with "0000\/00\/00" gives "2023/04/01", which CDate turns into a date.
                ' The cell is left empty when no date was entered.
                objSheet.Range(wsB & rowIdx).Value = CDate(Format(CDbl(sakuseiDate), "0000\/00\/00"))
            End If
            objSheet.Range(wsC & rowIdx).Value = SagMeiboConst.ExcelSheet.L_S00_SAKUSEIYMD
            rowIdx = rowIdx + 1
            objSheet.Range(wsA & rowIdx).Value = "提出年月日"
            If Not teishutsuDate.Equals("") Then
                objSheet.Range(wsB & rowIdx).Value = CDate(Format(CDbl(teishutsuDate), "0000\/00\/00"))
            End If
            objSheet.Range(wsC & rowIdx).Value = SagMeiboConst.ExcelSheet.L_S00_TEISHUTSUYMD
            rowIdx = rowIdx + 1
            objSheet.Range(wsA & rowIdx).Value = "事業所の名称"
            objSheet.Range(wsB & rowIdx).Value = txtJigyoshoName.Text
            objSheet.Range(wsC & rowIdx).Value = SagMeiboConst.ExcelSheet.L_S00_JIGYOSHO
            rowIdx = rowIdx + 1
            objSheet.Range(wsA & rowIdx).Value = "所長名"
            objSheet.Range(wsB & rowIdx).Value = txtShochoName.Text
            objSheet.Range(wsC & rowIdx).Value = SagMeiboConst.ExcelSheet.L_S00_SHOCHOMEI
            rowIdx = rowIdx + 1
            objSheet.Range(wsA & rowIdx).Value = "一次会社名"
            ' Convert.ToString turns a DBNull company name into an empty string instead of
            ' failing.
            objSheet.Range(wsB & rowIdx).Value = Convert.ToString(dsOutput.Rows(0).Item("会社名"))
            objSheet.Range(wsC & rowIdx).Value = SagMeiboConst.ExcelSheet.L_S00_COMPNAME1
            rowIdx = rowIdx + 1
            objSheet.Range(wsA & rowIdx).Value = "二次会社名"
            objSheet.Range(wsB & rowIdx).Value = txtNijiCompName.Text
            objSheet.Range(wsC & rowIdx).Value = SagMeiboConst.ExcelSheet.L_S00_COMPNAME2

            ' Skipping one row puts the column headers on row 8 and their constants on row 9,
            ' across 42 columns from A onward. The data loop writes in exactly this column order,
            ' so any header added or moved here must be matched there.
            colIdx = 0
            rowIdx = rowIdx + 2
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "氏名(フリガナ)"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_SHIMEI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "氏名"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_SHIMEI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "職種"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_SHOKUSHU
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇入年月日"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_KOYOYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "生年月日"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_SEINENYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "年齢"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_SEINENYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "経験年数"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_KOYOYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "現住所"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_ADDRESS
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "電話番号"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_TELNO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "家族連絡先"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_ADDRESS
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "電話番号(家族側)"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_TELNO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "最新の健康診断日"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_KENPOYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "血圧"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_KENPOYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "血液型"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_BLOODTYPE
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "特殊健康診断日"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_TKENPOYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "種類(特殊健康診断)"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_TKENPOYMD
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "健康保険"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_T_KENPOINFO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "健康保険(下4桁番号)"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_T_KENPONUM
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "年金保険番号"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_T_KENPOINFO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇用保険"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_T_KENPOINFO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇用保険(下4桁番号)"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_T_KENPONUM
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇入･職長･特別教育１"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_YATOI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇入･職長･特別教育２"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_YATOI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇入･職長･特別教育３"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_YATOI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇入･職長･特別教育４"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_YATOI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇入･職長･特別教育５"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_YATOI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "雇入･職長･特別教育６"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_YATOI
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "技能講習１"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_GINOU
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "技能講習２"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_GINOU
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "技能講習３"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_GINOU
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "技能講習４"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_GINOU
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "技能講習５"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_GINOU
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "技能講習６"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_GINOU
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "免許１"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_MENKYO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "免許２"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_MENKYO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "免許３"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_MENKYO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "免許４"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_MENKYO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "免許５"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_MENKYO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "免許６"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_MENKYO
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "一人親方労災保険(上段)"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_HITORIOYAKATANUM
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "一人親方労災保険(下段)"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_HITORIOYAKATANUM
            colIdx = colIdx + 1
            objSheet.Cells(rowIdx, colIdx).Value = "年金保険"
            objSheet.Cells(rowIdx + 1, colIdx).Value = SagMeiboConst.ExcelSheet.L_S00_T_KENPOINFO
            ' rowIdx ends on the constants row (9), and the loop advances it before each write, so
            ' slot i lands on row 10 + i.
            rowIdx = rowIdx + 1

            ''ws作業員名簿の値設定
            For i As Integer = 0 To l_isExists.Length - 1
                ' Every slot advances the row, even an empty one. Unflagged slots leave a blank
                ' row, so each slot keeps a fixed row.
                colIdx = 0
                rowIdx = rowIdx + 1
                ' Columns 1 to 3 hold kana name, name and trade. Date columns are filled only when
                ' the value is non-empty, and the stored value must be an eight-digit number for
                ' the CDbl and Format step.
                If l_isExists(i) Then
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("氏名カナ").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("氏名").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("職種").ToString
                    colIdx = colIdx + 1
                    If Not ("" & l_dataTableOpe(i).Rows(0).Item("雇入年月日")).Equals("") Then
                        objSheet.Cells(rowIdx, colIdx).Value = CDate(Format(CDbl(l_dataTableOpe(i).Rows(0).Item("雇入年月日").ToString), "0000\/00\/00"))
                    End If
                    colIdx = colIdx + 1
                    ' sdt is reset for each slot so that a birth date from the previous slot
                    ' cannot feed this slot's age.
                    sdt = ""
                    If Not ("" & l_dataTableOpe(i).Rows(0).Item("生年月日")).Equals("") Then
                        sdt = l_dataTableOpe(i).Rows(0).Item("生年月日").ToString
                        objSheet.Cells(rowIdx, colIdx).Value = _
                            CDate(Format(CDbl(l_dataTableOpe(i).Rows(0).Item("生年月日").ToString), "0000\/00\/00"))
                    End If
                    colIdx = colIdx + 1
                    ' Age goes in column 6 and experience in column 7. They need both a birth date
                    ' and the creation date, and the strings are sliced as yyyyMMdd. For example,
                    ' "19780415" becomes 1978/04/15.
                    If Not sdt.Equals("") _
                    AndAlso Not strZenu.Equals("") Then
                        Dim dtNew As Date = _
                            Date.Parse(sdt.Substring(0, 4) & "/" & sdt.Substring(4, 2) & "/" & sdt.Substring(6, 2))
                        Dim dtOld As Date = _
                            Date.Parse(strZenu.Substring(0, 4) & "/" & strZenu.Substring(4, 2) & "/" & strZenu.Substring(6, 2))
                        ' GetAge receives the birth date and the day after the creation date.
                        objSheet.Cells(rowIdx, colIdx).Value = SagMeiboFunc.GetAge(dtNew, dtOld.AddDays(1))
                        colIdx = colIdx + 1
                        ' Experience is the age minus 就労年齢, skipped when that value is empty or
                        ' "0". For example, an age of 45 with 就労年齢 20 writes "25".
                        If Not ("" & l_dataTableOpe(i).Rows(0).Item("就労年齢").ToString).Equals("") _
                        AndAlso Not ("" & l_dataTableOpe(i).Rows(0).Item("就労年齢").ToString).Equals("0") Then
                            objSheet.Cells(rowIdx, colIdx).Value = _
                                (SagMeiboFunc.GetAge(dtNew, dtOld.AddDays(1)) - l_dataTableOpe(i).Rows(0).Item("就労年齢")).ToString
                        End If
                    Else
                        ' With no age data, the index skips past the experience column, so both
                        ' branches reach column 8 at the next step.
                        colIdx = colIdx + 1
                    End If
                    colIdx = colIdx + 1
                    ' A stored postal code of "-" is left out. The cell then starts with a line
                    ' break, so the address stays on the second line as it does when a postal code
                    ' is shown.
                    If ("" & l_dataTableOpe(i).Rows(0).Item("作業員詳細テーブル１.郵便番号").ToString) = "-" Then
                        objSheet.Cells(rowIdx, colIdx).Value = vbCrLf & l_dataTableOpe(i).Rows(0).Item("現住所").ToString
                    Else
                        objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("作業員詳細テーブル１.郵便番号").ToString &
                            vbCrLf & l_dataTableOpe(i).Rows(0).Item("現住所").ToString
                    End If
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("作業員詳細テーブル１.電話番号").ToString
                    colIdx = colIdx + 1
                    ' The family contact cell follows the same rule: "-" for the postal code
                    ' writes only a line break followed by the contact address.
                    If ("" & l_dataTableOpe(i).Rows(0).Item("連絡先郵便番号").ToString) = "-" Then
                        objSheet.Cells(rowIdx, colIdx).Value = vbCrLf & l_dataTableOpe(i).Rows(0).Item("連絡先住所").ToString
                    Else
                        objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("連絡先郵便番号").ToString &
                            vbCrLf & l_dataTableOpe(i).Rows(0).Item("連絡先住所").ToString
                    End If
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("連絡先電話番号").ToString
                    colIdx = colIdx + 1
                    ' Checkup dates use the same eight-digit conversion as the other dates and
                    ' stay blank when empty.
                    If Not ("" & l_dataTableOpe(i).Rows(0).Item("健康診断日")).Equals("") Then
                        objSheet.Cells(rowIdx, colIdx).Value = _
                            CDate(Format(CDbl(l_dataTableOpe(i).Rows(0).Item("健康診断日").ToString), "0000\/00\/00"))
                    End If
                    colIdx = colIdx + 1
                    ' A blood pressure of "-" leaves the cell empty; any other value, empty
                    ' included, is written as text.
                    If Not ("" & l_dataTableOpe(i).Rows(0).Item("血圧")).Equals("-") Then
                        objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("血圧").ToString
                    End If
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("血液型").ToString
                    colIdx = colIdx + 1
                    If Not ("" & l_dataTableOpe(i).Rows(0).Item("特殊健康診断日")).Equals("") Then
                        objSheet.Cells(rowIdx, colIdx).Value = _
                            CDate(Format(CDbl(l_dataTableOpe(i).Rows(0).Item("特殊健康診断日").ToString), "0000\/00\/00"))
                    End If
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("種類").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("健康保険名称").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("健康保険下四桁番号").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("年金保険番号").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("雇用保険名称").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("雇用保険下四桁番号").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("特別教育１").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("特別教育２").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("特別教育３").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("特別教育４").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("特別教育５").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("特別教育６").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("技能講習１").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("技能講習２").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("技能講習３").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("技能講習４").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("技能講習５").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("技能講習６").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("免許１").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("免許２").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("免許３").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("免許４").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("免許５").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("免許６").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("一人親方労災保険番号").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("一人親方労災保険整理番号").ToString
                    colIdx = colIdx + 1
                    objSheet.Cells(rowIdx, colIdx).Value = "" & l_dataTableOpe(i).Rows(0).Item("年金保険").ToString
                End If
            Next

            ' Alerts are turned off so SaveAs can write over the file of the same name without a
            ' prompt.
            xlApp.DisplayAlerts = False
            ' The workbook is saved to the path it was opened from, so the filled copy replaces
            ' the template copy on disk.
            objBook.SaveAs(fileName)

            txtJigyoshoName.Focus()
            ' The status labels show the success message only after the save. The failure message
            ' pair is set in the Catch block.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00005
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00005
            xlApp.EnableEvents = True

            ' The saved path is read back from the one-row table and opened in the same Excel
            ' instance, which is then shown to the user.
            objBooks.Open(dsOutput2.Rows(0).Item("ファイル名").ToString)
            ' ret is set last, after every step has succeeded. The Finally block relies on it to
            ' leave Excel running.
            xlApp.Visible = True
            ret = True

        Catch ex As Exception
            ' Closes the database only if the failure happened before its normal disconnect. The
            ' inner empty Catch keeps a cleanup error from hiding the original exception.
            Try

                If isConnected Then
                    cn.Disconnect()
                    cn.Dispose()
                End If

            Catch ex1 As Exception

            End Try

            ' The user sees both the failure labels and the exception text. The message is logged,
            ' and the bare Throw passes the original exception on to the caller.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00006
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00006
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw

        Finally
            Try
                ' Excel is quit only when the run did not reach success and an instance was
                ' created. After success it stays open for the user.
                If Not ret AndAlso xlApp IsNot Nothing Then
                    xlApp.Quit()
                End If
            Catch ex4 As Exception

            End Try
            ' The four COM references are released in a fixed order inside one Try. If one release
            ' throws, for example for a reference never assigned, the rest are skipped and the
            ' error is discarded.
            Try
                Marshal.ReleaseComObject(objBooks)
                Marshal.ReleaseComObject(objSheet)
                Marshal.ReleaseComObject(objBook)
                Marshal.ReleaseComObject(xlApp)
            Catch ex3 As Exception

            End Try
        End Try

    End Function

End Class
