' Imports a comma-separated company list into the 二次会社マスタ table in two passes. The whole file at
' l_FilePath is first read into memory as Shift_JIS fields. Every row's 37 columns are then
' checked for length, byte count, code and date validity, and each problem is collected as one
' line in l_CsvErr; any error stops the import before the database is opened. Only a fully valid
' file reaches the second pass. That pass opens the database, may clear existing rows, and for
' each row reuses the code of a company with the same name or assigns the next free code before
' deleting and reinserting the record. All writes share one transaction, which is committed at the
' end or rolled back when an exception is raised.
Imports log4net
Imports System.Collections

Partial Public Class FormCsv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs validation and import in one method with no return value: results reach the user
    ''' through lblErrMes and l_CsvErr, and unexpected exceptions are shown, logged and then
    ''' rethrown to the caller.
    ''' </summary>
    Private Sub csvProc23()

        ' The database wrapper is used only in the import pass, but it is created up front so that
        ' Finally can always dispose it, even when Connect was never reached.
        Dim sagDb As New AccessMdb()
        ' Set to True just after Connect and back to False once Disconnect has run. Catch uses it
        ' to decide whether a rollback is owed, and Finally uses it to decide whether a disconnect
        ' is still owed.
        Dim bTran As Boolean = False

        ' dtKaisha receives the existing rows that match the current company name; dtSel receives
        ' the single-row MAX(会社コード) result.
        Dim dtKaisha As New DataTable
        Dim dtSel As New DataTable

        Dim DbFileName As String

        Dim SQLstring As String
        Dim iDataCnt As Integer

        DbFileName = ""
        SQLstring = ""


        Try
            ' 作成処理

            Dim csvRows As New ArrayList()
            ' Every record is read before any checking, so validation can report all rows and the
            ' database pass can walk the same list again. Code page 932 is Shift_JIS, and Using
            ' closes the file before any database work starts.
            Using tfp As New Microsoft.VisualBasic.FileIO.TextFieldParser( _
                      l_FilePath, System.Text.Encoding.GetEncoding(932))
                'フィールドが文字で区切られているとする
                tfp.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                'フィールドを区切る文字を,とする
                tfp.Delimiters = New String() {","}
                ' Quoted fields may contain commas without being split.
                tfp.HasFieldsEnclosedInQuotes = True
                ' Leading and trailing spaces are removed from each field, so the length and byte
                ' checks below, and the values stored later, all see trimmed text.
                tfp.TrimWhiteSpace = True
                'フィールドを読み込み
                While Not tfp.EndOfData
                    Dim str As String() = tfp.ReadFields()
                    ' Each entry is the String() of one record. No header line is skipped, so the
                    ' first line of the file is validated and imported like any other.
                    csvRows.Add(str)
                End While
            End Using


            Dim i As Integer
            Dim j As Integer
            Dim k As Integer


            ' iDataCnt counts errors, not rows: one row can add several errors. The same count
            ' drives both the 99-error cutoff and the final go/no-go check.
            iDataCnt = 0
            l_CsvErr = ""

            i = 0
            j = 0
            k = 0

            ' i is the 1-based record number and becomes the first column of every error line.
            For Each line As String() In csvRows
                i += 1

                ' A row with fewer than 37 fields is reported once with its field count, e.g.
                ' "5,12,項目数が不足しています", and is skipped so the per-column checks never index past its
                ' end. Continue For bypasses the 99-error check, which is reached only from the
                ' column loop. Fields beyond the 37th are ignored by the Select Case.
                If line.Length < 37 Then
                    l_CsvErr += i & "," & line.Length.ToString & ",項目数が不足しています" & vbCrLf
                    iDataCnt += 1
                    Continue For
                End If

                ' CSVデータＮＧ検証チェック

                For j = 0 To line.Length - 1
                    ' k turns the 0-based index into the 1-based column number used by the Case
                    ' labels, so Case 1 checks line(0) and Case 37 checks line(36).
                    k = j + 1

                    Select Case k
                        Case 1
                            ' 　会社
                            If line(j).Equals("") Then
                                l_CsvErr += i & "," & line(j) & ",会社名が入力されていません" & vbCrLf
                                iDataCnt += 1
                            End If
                            ' Length counts characters, not bytes, so 30 full-width characters
                            ' pass here. The byte-count checks on other columns treat each
                            ' full-width character as two bytes.
                            If line(j).Length > 30 Then
                                l_CsvErr += i & "," & line(j) & ",会社名が文字数オーバー（３０文字）" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 2
                            '会社カナ
                            If line(j).Equals("") Then
                                l_CsvErr += i & "," & line(j) & ",会社名カナが入力されていません" & vbCrLf
                                iDataCnt += 1
                            End If
                            If line(j).Length > 60 Then
                                l_CsvErr += i & "," & line(j) & ",会社名カナが文字数オーバー（６０文字）" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 3
                            '_"代表者名"],
                            If line(j).Length > 30 Then
                                l_CsvErr += i & "," & line(j) & ",代表者名が文字数オーバー（３０文字）" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 4
                            ' _"郵便番号"],
                            If Not line(j).Equals("") Then

                                ' Hyphens are stripped before the Shift_JIS bytes are counted, so
                                ' "123-4567" and "1234567" both give 7. Full-width digits count
                                ' two bytes each, so seven of them give 14 and fall to the Else
                                ' branch. A value made only of hyphens, such as "---", is empty
                                ' after stripping and is accepted there; the insert pass stores it
                                ' as "-".
                                If System.[Text].Encoding.GetEncoding("shift-jis").GetByteCount(line(j).Replace("-", "")) = 7 Then
                                    ' 桁数OK

                                    If Not IsNumeric(line(j).Replace("-", "")) Then
                                        l_CsvErr += i & "," & line(j) & ",郵便番号に誤りがあります" & vbCrLf
                                        iDataCnt += 1
                                    End If
                                Else
                                    ' 桁数NG

                                    If Not line(j).Replace("-", "").Equals("") Then
                                        l_CsvErr += i & "," & line(j) & ",郵便番号に誤りがあります" & vbCrLf
                                        iDataCnt += 1
                                    End If
                                End If

                            End If

                        Case 5
                            ' _"住所"],
                            If line(j).Length > 50 Then
                                l_CsvErr += i & "," & line(j) & ",住所が文字数オーバー（５０文字）" & vbCrLf
                                iDataCnt += 1
                            End If

                        ' Phone and FAX are limited by Shift_JIS byte count rather than by
                        ' characters. "03-1234-5678" is 12 bytes and passes, while ten full-width
                        ' digits make 20 bytes and are reported.
                        Case 6
                            '  _"電話番号"],
                            If System.[Text].Encoding.GetEncoding("shift-jis").GetByteCount(line(j)) > 15 Then
                                l_CsvErr += i & "," & line(j) & ",電話番号に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 7
                            ' _"ＦＡＸ"],
                            If System.[Text].Encoding.GetEncoding("shift-jis").GetByteCount(line(j)) > 15 Then
                                l_CsvErr += i & "," & line(j) & ",ＦＡＸに誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        ' The mail address limit is also in Shift_JIS bytes: 50 single-byte
                        ' characters pass, but 26 full-width characters (52 bytes) do not.
                        Case 8
                            ' _"メールアドレス"],
                            If System.[Text].Encoding.GetEncoding("shift-jis").GetByteCount(line(j)) > 50 Then
                                l_CsvErr += i & "," & line(j) & ",メールアドレスが桁数オーバー（５０桁）" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 9
                            ' CheckKubun returns "#nothing" for a value it does not accept under
                            ' the given category. The insert pass calls it again with the same
                            ' arguments and stores whatever it returns, so this check guards that
                            ' later call.
                            If CheckKubun("TR", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",取引業種１（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 10
                            If CheckKubun("KN", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",建設業許可１（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 11
                            If CheckKubun("KK", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",許可区分１（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        ' Permit numbers are capped at 7 Shift_JIS bytes, so "1234567" passes and
                        ' "12345678" is reported.
                        Case 12
                            '  _"許可番号１"],  
                            If System.[Text].Encoding.GetEncoding("shift-jis").GetByteCount(line(j)) > 7 Then
                                l_CsvErr += i & "," & line(j) & ",許可番号１が桁数オーバー（７桁）" & vbCrLf
                                iDataCnt += 1
                            End If
                        ' CheckDate8 returns "Error" for a value it rejects. The insert pass
                        ' stores CheckDate8's return value for this same field, so only accepted
                        ' values get that far.
                        Case 13
                            ' _"許可年月日１"],
                            If CheckDate8(line(j)).Equals("Error") Then
                                l_CsvErr += i & "," & line(j) & ",許可年月日１に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 14
                            If CheckKubun("TR", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",取引業種２（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 15
                            If CheckKubun("KN", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",建設業許可２（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 16
                            If CheckKubun("KK", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",許可区分２（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 17
                            '  _"許可番号２"],  
                            If System.[Text].Encoding.GetEncoding("shift-jis").GetByteCount(line(j)) > 7 Then
                                l_CsvErr += i & "," & line(j) & ",許可番号２が桁数オーバー（７桁）" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 18
                            ' _"許可年月日２"],
                            If CheckDate8(line(j)).Equals("Error") Then
                                l_CsvErr += i & "," & line(j) & ",許可年月日２に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 19
                            If CheckKubun("SO", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",組織種別（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 20
                            If CheckKubun("KA", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",会員種別（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If
                        ' The flag columns accept exactly "0", "1", "有" or "無", with no blank
                        ' allowed. The insert pass turns "0" into "無" and "1" into "有" and passes
                        ' the other two through, so the table receives only the two kanji values.
                        Case 21
                            ' _"労災加入有無"],
                            Select Case line(j)
                                Case "0", "1", "有", "無" '0 OR 1 OR 有 OR 無
                                    Exit Select
                                Case Else
                                    l_CsvErr += i & "," & line(j) & ",労災加入有無に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                    Exit Select
                            End Select

                        Case 22
                            ' _"特別労災加入有無"],
                            Select Case line(j)
                                Case "0", "1", "有", "無" '0 OR 1 OR 有 OR 無
                                    Exit Select
                                Case Else
                                    l_CsvErr += i & "," & line(j) & ",特別労災加入有無に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                    Exit Select
                            End Select
                        Case 23
                            ' _"健康保険加入有無"],
                            Select Case line(j)
                                Case "0", "1", "有", "無" '0 OR 1 OR 有 OR 無
                                    Exit Select
                                Case Else
                                    l_CsvErr += i & "," & line(j) & ",健康保険加入有無に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                    Exit Select
                            End Select

                        ' The office reference symbols are limited by character count (20), unlike
                        ' the byte-based phone and permit-number checks.
                        Case 24
                            ' _"健康保険事業所整理記号等"],
                            If line(j).Length > 20 Then
                                l_CsvErr += i & "," & line(j) & ",健康保険事業所整理記号が文字数オーバー（２０文字）" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 25
                            ' _"健康保険種別"],
                            If CheckKubun("KH", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",健康保険種別（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 26
                            ' _"厚生年金保険加入有無"],
                            Select Case line(j)
                                Case "0", "1", "有", "無" '0 OR 1 OR 有 OR 無
                                    Exit Select
                                Case Else
                                    l_CsvErr += i & "," & line(j) & ",厚生年金保険加入有無に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                    Exit Select
                            End Select

                        Case 27
                            ' _"厚生年金事業所整理記号等"],
                            If line(j).Length > 20 Then
                                l_CsvErr += i & "," & line(j) & ",厚生年金事業所整理記号が文字数オーバー（２０文字）" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 28
                            ' _"年金種別"],
                            If CheckKubun("KO", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",年金種別（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 29
                            ' _"雇用保険加入有無"],
                            Select Case line(j)
                                Case "0", "1", "有", "無" '0 OR 1 OR 有 OR 無
                                    Exit Select
                                Case Else
                                    l_CsvErr += i & "," & line(j) & ",雇用保険加入有無に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                    Exit Select
                            End Select

                        Case 30
                            ' _"雇用保険事業所整理記号等"],
                            If line(j).Length > 20 Then
                                l_CsvErr += i & "," & line(j) & ",雇用保険事業所整理記号が文字数オーバー（２０文字）" & vbCrLf
                                iDataCnt += 1
                            End If
                        Case 31
                            ' _"雇用保険種別"],
                            If CheckKubun("KY", line(j)).Equals("#nothing") Then
                                l_CsvErr += i & "," & line(j) & ",雇用保険種別（コード）に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 32
                            ' _"定期健康診断受診"],
                            If CheckDate8(line(j)).Equals("Error") Then
                                l_CsvErr += i & "," & line(j) & ",定期健康診断受信日に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        Case 33
                            ' _"特殊健康診断受診"],
                            If CheckDate8(line(j)).Equals("Error") Then
                                l_CsvErr += i & "," & line(j) & ",特殊健康診断受信日に誤りがあります" & vbCrLf
                                iDataCnt += 1
                            End If

                        ' Head counts may be left blank; a blank is later stored as "0".
                        Case 34
                            ' _"役員数"],

                            If Not line(j).Equals("") Then

                                ' 数値チェック
                                If IsNumeric(line(j)) Then
                                    ' Decimal.Compare relies on an implicit string-to-Decimal
                                    ' conversion of text that IsNumeric has already accepted.
                                    ' "9999" passes, while "10000" is reported as too large.
                                    If Decimal.Compare(line(j), 9999) > 0 Then
                                        '  エラー
                                        l_CsvErr += i & "," & line(j) & ",役員数が桁数オーバー" & vbCrLf
                                        iDataCnt += 1
                                    End If
                                Else
                                    ' エラー
                                    l_CsvErr += i & "," & line(j) & ",役員数に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                End If

                            End If

                        Case 35
                            ' _"事務員数"],

                            If Not line(j).Equals("") Then

                                ' 数値チェック
                                If IsNumeric(line(j)) Then
                                    If Decimal.Compare(line(j), 9999) > 0 Then
                                        '  エラー
                                        l_CsvErr += i & "," & line(j) & ",事務員数が桁数オーバー" & vbCrLf
                                        iDataCnt += 1
                                    End If
                                Else
                                    ' エラー
                                    l_CsvErr += i & "," & line(j) & ",事務員数に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                End If

                            End If

                        Case 36
                            ' _"技術員数"],

                            If Not line(j).Equals("") Then

                                ' 数値チェック
                                If IsNumeric(line(j)) Then
                                    If Decimal.Compare(line(j), 9999) > 0 Then
                                        '  エラー
                                        l_CsvErr += i & "," & line(j) & ",技術員数が桁数オーバー" & vbCrLf
                                        iDataCnt += 1
                                    End If
                                Else
                                    ' エラー
                                    l_CsvErr += i & "," & line(j) & ",技術員数に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                End If

                            End If

                        Case 37
                            ' _"作業員数"

                            If Not line(j).Equals("") Then

                                ' 数値チェック
                                If IsNumeric(line(j)) Then
                                    If Decimal.Compare(line(j), 9999) > 0 Then
                                        '  エラー
                                        l_CsvErr += i & "," & line(j) & ",作業員数が桁数オーバー" & vbCrLf
                                        iDataCnt += 1
                                    End If
                                Else
                                    ' エラー
                                    l_CsvErr += i & "," & line(j) & ",作業員数に誤りがあります" & vbCrLf
                                    iDataCnt += 1
                                End If

                            End If

                    End Select

                    ' Tested after every column, so the run stops as soon as the error count
                    ' reaches 100 and an abort note is appended to l_CsvErr. This Return leaves
                    ' lblErrMes unchanged, and the database is never opened.
                    If iDataCnt > 99 Then
                        '******************************************************
                        ' エラー件数が９９件を超えたら、処理を中断する。
                        '******************************************************
                        l_CsvErr += ",," & "※※※　エラー件数が９９件を超えましたので、処理を中断しました。" & vbCrLf
                        Return
                    End If


                Next
            Next

            ' Reached only after every row was checked. A single error anywhere blocks the whole
            ' import, so the table is never partly loaded from an invalid file.
            If iDataCnt > 0 Then
                ' エラーデータあり
                lblErrMes.Text = "取込データにエラーがありましたので、処理を中断しました。"
                Return
            End If


            ' *************************************************************************
            '   データベース処理（Insert)
            ' *************************************************************************

            '   二次会社マスタテーブル　一旦全データを削除する。

            DbFileName = SagMeiboConst.DbPath & SagMeiboConst.DbName

            ' bTran is raised before BeginTransaction, so a failure while starting the transaction
            ' still sends Catch into its rollback branch.
            sagDb.Connect(DbFileName)
            bTran = True
            sagDb.BeginTransaction()

            ' When l_SelProc is "33", every company except code "000000" is deleted first. This
            ' happens inside the same transaction, so a later failure undoes the deletion too.
            ' Otherwise existing rows are kept, and only those whose name matches an imported row
            ' are replaced.
            If l_SelProc = "33" Then
                SQLstring = "delete from 二次会社マスタ where 会社コード <> '000000'"
                sagDb.ExecuteSql(SQLstring)
            End If

            ' 会社コードのMAX化
            Dim si_KaishaCode As String = ""
            ' The creator fields default to this machine and the current time for a new company.
            ' They are overwritten with the stored values when a company of the same name exists,
            ' so a replaced record keeps its original creation data.
            Dim si_MakeID As String
            Dim si_MakeDate As String
            si_MakeID = ""
            si_MakeDate = ""


            For Each line As String() In csvRows

                si_MakeID = SagMeiboConst.P_MachineName
                ' si_MakeDate is a String, so DateTime.Now is converted using the current
                ' culture's date format. The update timestamp at the end of the insert is
                ' converted the same way.
                si_MakeDate = DateTime.Now


                'データを取得
                SQLstring = "select * from 二次会社マスタ"
                ' Matching is by exact company name, and code "000000" is excluded. Single quotes
                ' are doubled so a quote inside the name stays within the SQL literal. Earlier
                ' rows of this loop have already been written through the same sagDb, so a name
                ' repeated in the file matches the row just inserted, and the later line replaces
                ' it.
                SQLstring += " where 会社コード <> '000000' and 会社名 = '" + line(0).Replace("'", "''") + "' order by 会社コード"
                dtKaisha = sagDb.ExecuteSql(SQLstring)

                ' 前処理

                If dtKaisha.Rows.Count = 0 Then

                    ' MAX also covers the "000000" row, which the other statements exclude. With
                    ' only that row present, the first new code therefore becomes "000001".
                    SQLstring = "select MAX(会社コード) as 最大コード from 二次会社マスタ"
                    dtSel = sagDb.ExecuteSql(SQLstring)
                    ' An empty table gives a NULL maximum, so numbering starts at "000001".
                    If dtSel.Rows(0)("最大コード") Is DBNull.Value Then
                        si_KaishaCode = "000001"
                    Else
                        ' Codes have six digits: a maximum of "000041" gives 42, formatted as
                        ' "000042". A maximum of 999999 ends the import because the next code
                        ' would need seven digits. This Return skips CommitTransaction, and
                        ' Finally then disconnects because bTran is still True.
                        If CInt(dtSel.Rows(0)("最大コード")) >= 999999 Then
                            lblErrMes.Text = "会社コード（内部コード）がオーバーしましたので、処理を中断しました。"
                            Return
                        End If
                        si_KaishaCode = (CInt(dtSel.Rows(0)("最大コード")) + 1).ToString("000000")
                    End If
                Else
                    ' データあり
                    si_KaishaCode = dtKaisha.Rows(0)("会社コード").ToString()
                    ' When several rows share the name, ORDER BY makes the lowest code the one
                    ' reused and replaced; the others stay in the table.
                    si_MakeID = dtKaisha.Rows(0)("作成者ID").ToString()
                    si_MakeDate = dtKaisha.Rows(0)("作成日時").ToString()

                    ' An update is done as a delete followed by the insert below under the same
                    ' code, both within the open transaction.
                    SQLstring = "delete from 二次会社マスタ where 会社コード = '" & si_KaishaCode & "';"

                    sagDb.ExecuteSql(SQLstring)

                End If

                ' The column order here must match the order of the values appended below: one
                ' value per CSV field from line(0) to line(36), then the creator and updater
                ' pairs.
                SQLstring = "insert into 二次会社マスタ ("
                SQLstring += "会社コード, "
                SQLstring += "会社名, "
                SQLstring += "会社名カナ, "
                SQLstring += "代表者名, "
                SQLstring += "郵便番号, "
                SQLstring += "住所, "
                SQLstring += "電話番号, "
                SQLstring += "FAX, "
                SQLstring += "メールアドレス, "
                SQLstring += "取引業種１, "
                SQLstring += "建設業許可１, "
                SQLstring += "許可区分１, "
                SQLstring += "許可番号１, "
                SQLstring += "許可年月日１, "
                SQLstring += "取引業種２, "
                SQLstring += "建設業許可２, "
                SQLstring += "許可区分２, "
                SQLstring += "許可番号２, "
                SQLstring += "許可年月日２, "
                SQLstring += "組織種別, "
                SQLstring += "会員種別, "
                SQLstring += "労災加入有無, "
                SQLstring += "特別労災加入有無, "
                SQLstring += "健康保険加入有無, "
                SQLstring += "健康保険事業所整理記号等, "
                SQLstring += "健康保険種別, "
                SQLstring += "厚生年金保険加入有無, "
                SQLstring += "厚生年金事業所整理記号等, "
                SQLstring += "年金種別, "
                SQLstring += "雇用保険加入有無, "
                SQLstring += "雇用保険事業所整理記号等, "
                SQLstring += "雇用保険種別, "
                SQLstring += "定期健康診断受診, "
                SQLstring += "特殊健康診断受診, "
                SQLstring += "役員数, "
                SQLstring += "事務員数, "
                SQLstring += "技術員数, "
                SQLstring += "作業員数, "
                SQLstring += "作成者ID, "
                SQLstring += "作成日時, "
                SQLstring += "更新者ID, "
                SQLstring += "更新日時) values ("


                'INSERT文
                SQLstring += "'" & si_KaishaCode & "'"

                SQLstring += ", '" + line(0).Replace("'", "''") + "'"

                ' _"会社名カナ"],
                SQLstring += ", '" + line(1).Replace("'", "''") + "'"

                ' _"代表者名"],
                SQLstring += ", '" + line(2).Replace("'", "''") + "'"

                ' _"郵便番号"],
                If line(3).Replace("-", "") = "" Then
                    ' A blank postal code, or one made only of hyphens, is stored as "-" rather
                    ' than as an empty string.
                    SQLstring += ", '-'"
                Else
                    ' With no hyphen, the first three characters and the rest form the two parts,
                    ' so "1234567" is stored as "123-4567". The parts after the first are joined,
                    ' so "123-45-67" is stored as "123-4567".
                    Dim ss_Zip As String() = line(3).Split("-"c)
                    If ss_Zip.Length < 2 Then
                        ss_Zip = New String() {line(3).Substring(0, 3), line(3).Substring(3)}
                    End If
                    SQLstring += ", '" + ss_Zip(0) + "-" + String.Join("", ss_Zip, 1, ss_Zip.Length - 1) + "'"
                End If

                ' _"住所"],
                SQLstring += ", '" + line(4).Replace("'", "''") + "'"

                ' _"電話番号"],
                SQLstring += ", '" + line(5).Replace("'", "''") + "'"

                ' _"ＦＡＸ"],
                SQLstring += ", '" + line(6).Replace("'", "''") + "'"

                ' _"メールアドレス"],
                SQLstring += ", '" + line(7).Replace("'", "''") + "'"

                ' ******************************************************************
                ' 　　　マスタアップロードの共通活用
                ' ******************************************************************

                ' _"取引業種１"],
                SQLstring += ", '" + CheckKubun("TR", line(8)) + "'"

                ' _"建設業許可１"],
                SQLstring += ", '" + CheckKubun("KN", line(9)) + "'"

                ' _"許可区分１"],
                SQLstring += ", '" + CheckKubun("KK", line(10)) + "'"

                ' _"許可番号１"],
                SQLstring += ", '" + line(11).Replace("'", "''") + "'"

                ' _"許可年月日１"],
                SQLstring += ", '" + CheckDate8(line(12)) + "'"

                ' _"取引業種２"],
                SQLstring += ", '" + CheckKubun("TR", line(13)) + "'"


                ' _"建設業許可２"],
                SQLstring += ", '" + CheckKubun("KN", line(14)) + "'"

                ' _"許可区分２"],
                SQLstring += ", '" + CheckKubun("KK", line(15)) + "'"

                ' _"許可番号２"],
                SQLstring += ", '" + line(16).Replace("'", "''") + "'"

                ' _"許可年月日２"],
                SQLstring += ", '" + CheckDate8(line(17)) + "'"

                ' _"組織種別"],
                SQLstring += ", '" + CheckKubun("SO", line(18)) + "'"

                ' _"会員種別"],
                SQLstring += ", '" + CheckKubun("KA", line(19)) + "'"

                ' _"労災加入有無"],
                Select Case line(20)
                    Case "0"
                        SQLstring += ", '無'"
                    Case "1"
                        SQLstring += ", '有'"
                    Case Else
                        SQLstring += ", '" + line(20) + "'"
                End Select

                ' _"特別労災加入有無"],
                Select Case line(21)
                    Case "0"
                        SQLstring += ", '無'"
                    Case "1"
                        SQLstring += ", '有'"
                    Case Else
                        SQLstring += ", '" + line(21) + "'"
                End Select

                ' _"健康保険加入有無"],
                Select Case line(22)
                    Case "0"
                        SQLstring += ", '無'"
                    Case "1"
                        SQLstring += ", '有'"
                    Case Else
                        SQLstring += ", '" + line(22) + "'"
                End Select

                ' _"健康保険事業所整理記号等"],
                SQLstring += ", '" + line(23).Replace("'", "''") + "'"

                ' _"健康保険種別"],
                SQLstring += ", '" + CheckKubun("KH", line(24)) + "'"

                ' _"厚生年金保険加入有無"],
                Select Case line(25)
                    Case "0"
                        SQLstring += ", '無'"
                    Case "1"
                        SQLstring += ", '有'"
                    Case Else
                        SQLstring += ", '" + line(25) + "'"
                End Select

                ' _"厚生年金事業所整理記号等"],
                SQLstring += ", '" + line(26).Replace("'", "''") + "'"

                ' _"年金種別"],
                SQLstring += ", '" + CheckKubun("KO", line(27)) + "'"

                ' _"雇用保険加入有無"],
                Select Case line(28)
                    Case "0"
                        SQLstring += ", '無'"
                    Case "1"
                        SQLstring += ", '有'"
                    Case Else
                        SQLstring += ", '" + line(28) + "'"
                End Select

                ' _"雇用保険事業所整理記号等"],
                SQLstring += ", '" + line(29).Replace("'", "''") + "'"

                ' _"雇用保険種別"],
                SQLstring += ", '" + CheckKubun("KY", line(30)) + "'"

                ' _"定期健康診断受診"], "',"
                SQLstring += ", '" + CheckDate8(line(31)) + "'"

                ' _"特殊健康診断受診"], "',"
                SQLstring += ", '" + CheckDate8(line(32)) + "'"

                ' _"役員数"],
                If line(33).Equals("") Then
                    ' A blank count is stored as "0". Otherwise CDec normalises the text that
                    ' validation accepted, so "007" is stored as "7".
                    SQLstring += ", '0'"
                Else
                    SQLstring += ", '" & CDec(line(33)) & "'"
                End If

                ' _"事務員数"],
                If line(34).Equals("") Then
                    SQLstring += ", '0'"
                Else
                    SQLstring += ", '" & CDec(line(34)) & "'"
                End If

                ' _"技術員数"],
                If line(35).Equals("") Then
                    SQLstring += ", '0'"
                Else
                    SQLstring += ", '" & CDec(line(35)) & "'"
                End If

                ' _"作業員数"]
                If line(36).Equals("") Then
                    SQLstring += ", '0'"
                Else
                    SQLstring += ", '" & CDec(line(36)) & "'"
                End If


                ' _"作成者ID"]',"
                SQLstring += ", '" + si_MakeID + "'"

                ' _"作成日時"]',"
                SQLstring += ", '" + si_MakeDate + "'"

                ' The updater is always this machine and the current time, even when the creator
                ' fields were kept from an existing record.
                SQLstring += ", '" + SagMeiboConst.P_MachineName + "'"
                SQLstring += ", '" & DateTime.Now & "');"


                '登録実行
                sagDb.ExecuteSql(SQLstring)

            Next

            ' Commit runs only after every row has been deleted and reinserted without an
            ' exception, so the import is applied all at once or not at all.
            sagDb.CommitTransaction()

            lblErrMes.Text = "二次会社データの取り込みが、完了しました。"

            sagDb.Disconnect()
            ' Clearing the flag after Disconnect stops Finally from disconnecting a second time.
            bTran = False

        Catch ex As System.Exception


            ' The rollback runs only when the database was opened. Exceptions raised while reading
            ' or validating the file skip this branch and only report the failure.
            If bTran Then
                sagDb.RollbackTransaction()
                sagDb.Disconnect()
                bTran = False
            End If

            txtFileName.Focus()
            lblErrMes.Text = "二次会社データの取り込みが、できませんでした。"

            ' The message is shown and logged before Throw rethrows the original exception with
            ' its stack trace, so the caller still sees the failure.
            MsgBox(ex.Message)

            L_log.Error(ex.Message)

            Throw
        Finally
            ' Disconnects only when a path left the connection open without passing through the
            ' success or Catch cleanup, such as the code-overflow Return.
            If bTran Then sagDb.Disconnect()

            ' Dispose runs on every path, including the early Returns during validation, when
            ' Connect was never called.
            sagDb.Dispose()
        End Try

    End Sub

End Class
