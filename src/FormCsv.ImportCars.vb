' Imports vehicle records from a CSV file into the 車輌マスタ table of an Access database, in two
' passes over one in-memory list of parsed records. The first pass only validates fields and
' appends "record,value,message" lines to l_CsvErr. Any error stops the method before a connection
' is opened. The second pass runs inside one transaction. For each record it either reuses the
' code of the existing row with the same vehicle number, deleting and reinserting that row, or
' allocates the next six-digit code. When l_SelProc is "32" the table is emptied first, so the
' file replaces all rows instead of being merged.
Imports System.Text
Imports log4net
Imports log4net.Config

Partial Public Class FormCsv
    Inherits System.Windows.Forms.Form

    Private Sub csvProc22()
        ' Created up front so that Finally can dispose it on every exit path, including the early
        ' returns that never connect.
        Dim accessDb As New AccessMdb
        ' Set once Connect has succeeded. Catch uses it to decide on a rollback, and Finally uses
        ' it to avoid a second Disconnect after the normal path has already disconnected.
        Dim sqlConnect As Boolean = False
        Dim table As New DataTable()
        Dim tableMax As New DataTable
        Dim sqlstmt As String
        Dim access_path As String = ""
        sqlstmt = ""
        Try
            ' All records are read before any checking, because the import pass walks this same
            ' list again and may only start once every record has passed validation.
            Dim mylist As New System.Collections.ArrayList()
            ' Code page 932 is the Japanese Shift-JIS encoding, so the file is decoded with it
            ' whatever the system default is. Every record is treated as data, so a header row
            ' would be validated and imported like any other.
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(l_FilePath, System.Text.Encoding.GetEncoding(932))
                parser.TextFieldType = FileIO.FieldType.Delimited
                parser.Delimiters = New String() {","}
                ' Quoted fields may contain commas. The parser strips the quotes and, with
                ' TrimWhiteSpace, the surrounding spaces, so the length checks below see the
                ' trimmed text.
                parser.HasFieldsEnclosedInQuotes = True
                parser.TrimWhiteSpace = True
                Do While Not parser.EndOfData
                    Dim values As String()
                    values = parser.ReadFields()
                    mylist.Add(values)
                Loop
            End Using
            ' errCnt counts failed checks, not failed records, so one record can add several
            ' errors. l_CsvErr is cleared here so that it holds only this run's messages.
            Dim errCnt As Integer = 0
            l_CsvErr = ""
            ' lineCnt counts parsed records from 1, so a quoted field spanning several lines makes
            ' it differ from the physical line number in the file.
            Dim lineCnt As Integer = 0
            Dim itemCnt As Integer = 0
            Dim itemNo As Integer = 0
            For Each values As String() In mylist
                Dim value As String()
                value = values
                lineCnt = lineCnt + 1
                ' A record with fewer than 19 fields is reported once, with its field count, and
                ' skips every column check. The import loop indexes value(0) through value(18),
                ' and this check is what keeps those indexes in range. Fields beyond the 19th
                ' match no Case and are ignored.
                If value.Length < 19 Then
                    l_CsvErr = l_CsvErr & lineCnt & "," & value.Length.ToString & "," & "項目数が不足しています" & vbCrLf
                    errCnt = errCnt + 1
                Else
                    For itemCnt = 0 To value.Length - 1
                        itemNo = itemCnt + 1
                        ' itemNo is the 1-based column position. Each Case checks one fixed
                        ' column, and this order must match the value(n) positions used by the
                        ' insert below.
                        Select Case itemNo
                            Case 1
                                ' 所有者氏名
                                If value(itemCnt).Length > 30 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "所有者氏名が文字数オーバー（３０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 2
                                ' 安全運転管理者コード
                                If value(itemCnt).Length > 30 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "安全運転管理者が文字数オーバー（３０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                                ' A manager code is rejected when CheckOper returns "#nothing".
                                ' The insert later stores CheckOper's result, not the raw field.
                                If SagMeiboFunc.CheckOper(value(itemCnt)).Equals("#nothing") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "安全運転管理者が登録されていません" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 3
                                ' 型式
                                If value(itemCnt).Length > 20 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "型式が文字数オーバー（２０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            ' The vehicle number is the key the import pass uses to find an
                            ' existing row, so it must not be empty.
                            Case 4
                                ' 車両番号
                                If value(itemCnt).Equals("") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "車両番号が入力されていません" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                                If value(itemCnt).Length > 20 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "車両番号が文字数オーバー（２０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 5
                                ' 車種
                                If value(itemCnt).Length > 30 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "車種文字数オーバー（３０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 6
                                ' 色
                                If value(itemCnt).Length > 10 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "色が文字数オーバー（１０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            ' Date columns are rejected only when CheckDate8 returns "Error". The
                            ' insert later stores CheckDate8's return value rather than the CSV
                            ' text.
                            Case 7
                                ' 車検期間　自
                                If SagMeiboFunc.CheckDate8(value(itemCnt)).Equals("Error") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "検期間（自）に誤りがあります" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 8
                                ' 車検期間　至
                                If SagMeiboFunc.CheckDate8(value(itemCnt)).Equals("Error") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "車検期間（至）に誤りがあります" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 9
                                ' 自賠責保険会社名
                                If value(itemCnt).Length > 30 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "自賠責保険会社名が文字数オーバー（３０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 10
                                ' 自賠責証券番号
                                If value(itemCnt).Length > 20 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "自賠責証券番号が文字数オーバー（２０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 11
                                ' 自賠責保険期間　自
                                If SagMeiboFunc.CheckDate8(value(itemCnt)).Equals("Error") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "自賠責保険期間（自）に誤りがあります" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 12
                                ' 自賠責保険期間　至
                                If SagMeiboFunc.CheckDate8(value(itemCnt)).Equals("Error") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "自賠責保険期間（至）に誤りがあります" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 13
                                ' 任意保険会社名
                                If value(itemCnt).Length > 30 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険会社名が文字数オーバー（３０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 14
                                ' 任意保険証券番号
                                If value(itemCnt).Length > 20 Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険証券番号が文字数オーバー（２０文字）" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 15
                                ' 任意保険対人価格
                                If Not value(itemCnt).Equals("") Then
                                    ' An empty amount is accepted here and later stored as 0. A
                                    ' non-empty amount must pass IsNumeric before CDec is tried,
                                    ' so text that IsNumeric rejects is reported instead of being
                                    ' converted.
                                    If IsNumeric(value(itemCnt)) Then
                                        ' The limit is eleven nines: "99999999999" passes and
                                        ' "100000000000" is reported as too many digits. Negative
                                        ' values are not limited here. Columns 16 and 17 repeat
                                        ' the same pattern.
                                        If CDec(value(itemCnt)) > 99999999999 Then
                                            l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険対人価格が桁数オーバー" & vbCrLf
                                            errCnt = errCnt + 1
                                        End If
                                    Else
                                        l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険対人価格に誤りがあります" & vbCrLf
                                        errCnt = errCnt + 1
                                    End If
                                End If
                            Case 16
                                ' 任意保険対物価格
                                If Not value(itemCnt).Equals("") Then
                                    If IsNumeric(value(itemCnt)) Then
                                        If CDec(value(itemCnt)) > 99999999999 Then
                                            l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険対物価格が桁数オーバー" & vbCrLf
                                            errCnt = errCnt + 1
                                        End If
                                    Else
                                        l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険対物価格に誤りがあります" & vbCrLf
                                        errCnt = errCnt + 1
                                    End If
                                End If
                            Case 17
                                ' 任意保険搭乗者価格
                                If Not value(itemCnt).Equals("") Then
                                    If IsNumeric(value(itemCnt)) Then
                                        If CDec(value(itemCnt)) > 99999999999 Then
                                            l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険搭乗者価格が桁数オーバー" & vbCrLf
                                            errCnt = errCnt + 1
                                        End If
                                    Else
                                        l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険搭乗者価格に誤りがあります" & vbCrLf
                                        errCnt = errCnt + 1
                                    End If
                                End If
                            Case 18
                                ' 任意保険期間　自
                                If SagMeiboFunc.CheckDate8(value(itemCnt)).Equals("Error") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険期間（自）に誤りがあります" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                            Case 19
                                ' 任意保険期間　至
                                If SagMeiboFunc.CheckDate8(value(itemCnt)).Equals("Error") Then
                                    l_CsvErr = l_CsvErr & lineCnt & "," & value(itemCnt) & "," & "任意保険期間（至）に誤りがあります" & vbCrLf
                                    errCnt = errCnt + 1
                                End If
                        End Select
                        ' The limit is checked after each field, so the run can stop partway
                        ' through a record once errCnt reaches 100. A closing marker line is
                        ' appended and the method returns with l_CsvErr as the only report,
                        ' leaving lblErrMes unchanged. Short records add errors without reaching
                        ' this check.
                        If errCnt > 99 Then
                            l_CsvErr = l_CsvErr & ",," & "※※※　エラー件数が９９件を超えましたので、処理を中断しました。" & vbCrLf
                            Exit Sub
                        End If
                    Next
                End If
            Next
            ' Any validation error ends the method here, before the database is opened, so nothing
            ' from a file that failed validation is imported.
            If errCnt > 0 Then
                lblErrMes.Text = "取込データにエラーがありましたので、処理を中断しました。"
                Exit Sub
            End If

            ' The connection opens only after validation. sqlConnect is set right after Connect,
            ' so any later exception leads to a rollback in Catch.
            access_path = SagMeiboConst.DbPath & SagMeiboConst.DbName
            accessDb.Connect(access_path, -1)
            sqlConnect = True
            accessDb.BeginTransaction()

            ' With l_SelProc "32", every existing vehicle row is deleted inside the transaction,
            ' so a failure that reaches Catch restores them through the rollback.
            If l_SelProc = "32" Then
                ' 車輌テーブル　削除
                sqlstmt = "delete from 車輌マスタ"
                accessDb.ExecuteSql(sqlstmt, -1)
            End If

            ' These hold the code, creator ID and creation time for the row about to be inserted,
            ' and they are set again for each record.
            Dim max As String = ""
            Dim id As String = ""
            Dim ds As String = ""
            For Each values As String() In mylist
                Dim value As String()
                value = values
                ' New rows record this machine name and the current time as their creator.
                ' Existing rows overwrite both below with their stored values. ds is DateTime.Now
                ' converted to a string, so its format follows the current culture.
                id = SagMeiboConst.P_MachineName
                ds = System.DateTime.Now

                ' Lookup is by vehicle number, the fourth column, ordered by code, so when several
                ' rows match only the first in 車輌コード order is replaced and the others stay. A
                ' number repeated within the CSV finds the row inserted earlier in this loop and
                ' replaces it.
                sqlstmt = "select * from 車輌マスタ"
                sqlstmt = sqlstmt + " where 車輌番号 = '" & value(3).Replace("'", "''") & "' order by 車輌コード"
                table = accessDb.ExecuteSql(sqlstmt, -1)

                If table.Rows.Count = 0 Then
                    sqlstmt = "select MAX(車輌コード) as 最大コード from 車輌マスタ"
                    tableMax = accessDb.ExecuteSql(sqlstmt, -1)
                    ' MAX is NULL on an empty table, so the first code is "000001". MAX is queried
                    ' again for each new record, so rows inserted earlier in the loop raise it and
                    ' new vehicles get consecutive codes.
                    If tableMax.Rows(0)("最大コード") Is DBNull.Value Then
                        max = "000001"
                    Else
                        ' At 999999 no six-digit code is left. The method returns without
                        ' CommitTransaction or RollbackTransaction, and Finally then disconnects.
                        If CInt(tableMax.Rows(0)("最大コード")) >= 999999 Then
                            lblErrMes.Text = "車輌コード（内部コード）がオーバーしましたので、処理を中断しました。"
                            Exit Sub
                        End If
                        ' Example: a stored maximum "000041" becomes 41, then 42, and is written
                        ' as "000042". The zero padding keeps every code six characters wide,
                        ' matching the quoted form used by the insert and the delete.
                        max = (CInt(tableMax.Rows(0)("最大コード")) + 1).ToString("000000")
                    End If
                Else
                    ' An existing row keeps its code, its creator ID and its creation time, and
                    ' only the updater fields get new values.
                    max = table.Rows(0)("車輌コード").ToString
                    id = table.Rows(0)("作成者ID").ToString
                    ds = table.Rows(0)("作成日時").ToString
                    ' 既存データを削除
                    sqlstmt = "delete from 車輌マスタ where 車輌コード = '" & max & "';"
                    accessDb.ExecuteSql(sqlstmt, -1)
                End If

                ' 車輌テーブル　insert
                sqlstmt = "insert into 車輌マスタ ("
                sqlstmt += "車輌コード, "
                sqlstmt += "所有者氏名, "
                sqlstmt += "安全運転管理者コード, "
                sqlstmt += "型式, "
                sqlstmt += "車輌番号, "
                sqlstmt += "車種, "
                sqlstmt += "色, "
                sqlstmt += "車検期間　自, "
                sqlstmt += "車検期間　至, "
                sqlstmt += "自賠責保険会社名, "
                sqlstmt += "自賠責証券番号, "
                sqlstmt += "自賠責保険期間　自, "
                sqlstmt += "自賠責保険期間　至, "
                sqlstmt += "任意保険会社名, "
                sqlstmt += "任意保険証券番号, "
                sqlstmt += "任意保険対人価格, "
                sqlstmt += "任意保険対物価格, "
                sqlstmt += "任意保険搭乗者価格, "
                sqlstmt += "任意保険保険期間　自, "
                sqlstmt += "任意保険保険期間　至, "
                sqlstmt += "作成者ID, "
                sqlstmt += "作成日時, "
                sqlstmt += "更新者ID, "
                sqlstmt += "更新日時) values ("
                sqlstmt += "'" & max & "'"
                ' Text fields are written as single-quoted literals with each ' doubled, which is
                ' how Access SQL keeps an apostrophe inside a literal.
                sqlstmt += ", '" & value(0).Replace("'", "''") & "'"
                ' Stores CheckOper's result for the manager code, the value that validation
                ' required to differ from "#nothing".
                sqlstmt += ", '" & SagMeiboFunc.CheckOper(value(1)) & "'"
                sqlstmt += ", '" & value(2).Replace("'", "''") & "'"
                sqlstmt += ", '" & value(3).Replace("'", "''") & "'"
                sqlstmt += ", '" & value(4).Replace("'", "''") & "'"
                sqlstmt += ", '" & value(5).Replace("'", "''") & "'"
                ' Date columns store CheckDate8's output, which validation has already confirmed
                ' is not "Error".
                sqlstmt += ", '" & SagMeiboFunc.CheckDate8(value(6)) & "'"
                sqlstmt += ", '" & SagMeiboFunc.CheckDate8(value(7)) & "'"
                sqlstmt += ", '" & value(8).Replace("'", "''") & "'"
                sqlstmt += ", '" & value(9).Replace("'", "''") & "'"
                sqlstmt += ", '" & SagMeiboFunc.CheckDate8(value(10)) & "'"
                sqlstmt += ", '" & SagMeiboFunc.CheckDate8(value(11)) & "'"
                sqlstmt += ", '" & value(12).Replace("'", "''") & "'"
                sqlstmt += ", '" & value(13).Replace("'", "''") & "'"
                ' Amounts go through CDec instead of quote doubling, so the text is a converted
                ' Decimal, not the CSV text; an empty amount is stored as 0.
                sqlstmt += ", '" & If(value(14).Equals(""), "0", CDec(value(14))) & "'"
                sqlstmt += ", '" & If(value(15).Equals(""), "0", CDec(value(15))) & "'"
                sqlstmt += ", '" & If(value(16).Equals(""), "0", CDec(value(16))) & "'"
                sqlstmt += ", '" & SagMeiboFunc.CheckDate8(value(17)) & "'"
                sqlstmt += ", '" & SagMeiboFunc.CheckDate8(value(18)) & "'"
                ' For a replaced row, id and ds hold the values read from it. For a new row, they
                ' hold this machine name and the time taken at the start of this record.
                sqlstmt += ", '" & id & "'"
                sqlstmt += ", '" & ds & "'"
                sqlstmt += ", '" & SagMeiboConst.P_MachineName & "'"
                ' 更新日時 takes a fresh DateTime.Now, so for a new row it can differ slightly from
                ' 作成日時.
                sqlstmt += ", '" & System.DateTime.Now & "');"
                accessDb.ExecuteSql(sqlstmt, -1)
            Next
            ' The optional full delete and every per-record delete and insert become permanent
            ' together here.
            accessDb.CommitTransaction()
            lblErrMes.Text = "車輌データの取り込みが、完了しました。"
            accessDb.Disconnect()
            ' Cleared after the normal disconnect so that Finally does not disconnect again.
            sqlConnect = False
        Catch ex As Exception
            ' The rollback undoes the optional full delete and every change made so far, and it
            ' runs only if Connect had completed.
            If sqlConnect Then
                accessDb.RollbackTransaction()
                accessDb.Disconnect()
                sqlConnect = False
            End If
            txtFileName.Focus()
            lblErrMes.Text = "車輌データの取り込みが、できませんでした。"
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            ' Rethrows the same exception after the user has seen the message and it has been
            ' logged. Finally still runs.
            Throw
        Finally
            If sqlConnect Then
                accessDb.Disconnect()
            End If
            ' Dispose runs on every path, including the early returns before any connection was
            ' made.
            accessDb.Dispose()
        End Try

    End Sub

End Class
