Imports System.Text
Imports System.IO.Directory
Imports Microsoft.VisualBasic.FileIO.TextFieldParser

Partial Public Class FormCsv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 作業員データをCSVから取り込みます。
    ''' </summary>
    Private Sub csvProc21()
        ' Database helper for the import pass; it is connected only after every CSV row has passed
        ' validation, and it is disposed in the Finally block on every exit path.
        Dim LPA As New AccessMdb

        ' Set just before the transaction begins and cleared once the connection is closed, so the
        ' Catch block knows whether a rollback is needed and the Finally block knows whether a
        ' disconnect is still pending.
        Dim TranStart As Boolean = False

        ' Holds the result of the name-and-kana lookup for the current CSV row, used to decide
        ' between reusing an existing worker code and allocating a new one.
        Dim dtMei As New DataTable
        ' Holds the single-row MAX result used to allocate the next worker code.
        Dim dtMax As New DataTable

        Dim SQL As String
        Dim WK_filePath As String = ""
        SQL = ""

        ' Every parsed CSV line is stored here as a String() so the same rows can be walked twice:
        ' once to validate everything, then once to write everything.
        Dim rec As ArrayList
        ' Despite its name, this counts validation errors, not rows; any value above zero blocks
        ' the database phase, and passing 99 stops validation early.
        Dim row As Integer
        Dim rownum As Integer
        Dim column As Integer
        ' 1-based column number, so the Case labels below match the CSV column positions while
        ' Okey is indexed from zero.
        Dim colnum As Integer
        Dim LR_parser As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing

        ' tmpArr1 splits blood pressure for validation, tmpArr2 and tmpArr3 reshape the two postal
        ' codes for insertion, and tmpArr4 splits blood pressure for insertion.
        Dim tmpArr1() As String
        Dim tmpArr2() As String
        Dim tmpArr3() As String

        Dim tmpArr4() As String

        Try
            rec = New System.Collections.ArrayList()         'リスト変数の生成
            ' Code page 932 is the Windows Shift_JIS code page, so the file must be saved in that
            ' encoding; the whole file is read before any checks, and the first line is treated as
            ' data because no header row is skipped.
            LR_parser = New Microsoft.VisualBasic.FileIO.TextFieldParser(Me.l_FilePath, System.Text.Encoding.GetEncoding(932)) 'CSVの読み込み

            With LR_parser
                ' Comma-delimited fields, with quoted fields allowed so an address containing a
                ' comma stays one field; trimming means " 120-80 " is validated and stored as
                ' "120-80".
                .TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited   'Delimitedは、区切り文字の設定
                .Delimiters = New String() {","}
                .HasFieldsEnclosedInQuotes = True       'クォーテーションを項目とする
                .TrimWhiteSpace = True                  '前後の空白をトリムする
            End With

            '１行ずつ読み込み、recに格納する
            Do Until LR_parser.EndOfData
                ' A line the parser cannot split raises an exception here, which reaches the Catch
                ' block before any transaction has started.
                Dim data() As String = LR_parser.ReadFields()
                rec.Add(data)
            Loop

            'CSVファイルクローズ
            LR_parser.Close()
            row = 0
            ' Each error is appended as "record number,value,message" followed by CRLF, giving a
            ' three-field listing of every problem found.
            l_CsvErr = ""

            ' 1-based record counter used only in the error lines, so the first CSV line is
            ' reported as record 1.
            Dim int_record As Integer = 0
            rownum = 0
            colnum = 0

            ' Validation pass: no database access happens until every row has been checked and no
            ' errors were found.
            For Each Okey As String() In rec                        'Okey　＝　キー

                int_record += 1                                     'レコードカウント

                ' A row needs at least 51 fields, because the insert pass reads lcsv(0) through
                ' lcsv(50); a short row logs its field count as the value and skips all per-column
                ' checks.
                If Okey.Length < 51 Then                            '項目数チェック
                    l_CsvErr = l_CsvErr & "" & int_record & "," & Okey.Length.ToString() & ",項目数が不足しています" & vbCrLf
                    row += 1                                        'エラー件数カウント
                    ' This path counts the error but does not reach the 99-error check, which runs
                    ' only inside the column loop below.
                    GoTo CONT1
                End If

                colnum = 0
                ' Fields past the 51st match no Case label and are ignored.
                For column = 0 To Okey.Length - 1

                    colnum = column + 1

                    Select Case colnum

                        Case 1  '氏名
                            ' The name is required and limited to 30 characters; Length counts
                            ' characters, so a full-width character counts as one here, unlike the
                            ' byte-count checks further down.
                            If Okey(column).Equals("") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",氏名が入力されていません" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If
                            If Okey(column).Length > 30 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",氏名が文字数オーバー（３０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 2  'ふりがな
                            If Okey(column).Equals("") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",ふりがなが入力されていません" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If
                            If Okey(column).Length > 30 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",ふりがなが文字数オーバー（３０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 3  '所属会社
                            If Okey(column).Length > 30 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",所属会社名が文字数オーバー（３０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If
                            ' Check2jiCorp returning "#nothing" is treated as an unregistered
                            ' company; the same call is made again during insertion to produce the
                            ' stored company code.
                            If SagMeiboFunc.Check2jiCorp(Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",所属会社が登録されていません" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 4  '生年月日
                            ' A "Error" result from CheckDate8 rejects the value; during insertion
                            ' the stored date is whatever CheckDate8 returns for the same text.
                            If SagMeiboFunc.CheckDate8(Okey(column)).Equals("Error") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",生年月日に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 5  '就労年齢
                            ' Working age is optional; when it is present it must be numeric and
                            ' no more than 99, so "45" passes, "100" is reported as too many
                            ' digits, and "abc" is reported as invalid.
                            If Not Okey(column).Equals("") Then
                                If IsNumeric(Okey(column)) Then
                                    If CDec(Okey(column)) > 99 Then
                                        l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",就労年齢が桁数オーバー" & vbCrLf
                                        row += 1                              'エラー件数カウント
                                    End If
                                Else
                                    l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",就労年齢に誤りがあります" & vbCrLf
                                    row += 1                              'エラー件数カウント
                                End If
                            End If

                        Case 6  '職種
                            ' CheckKubun is given a category prefix and the CSV value; a
                            ' "#nothing" result rejects the code, and the same call supplies the
                            ' stored value during insertion.
                            If SagMeiboFunc.CheckKubun("SH", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",職種（コード）に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 7  '雇用年月日
                            If SagMeiboFunc.CheckDate8(Okey(column)).Equals("Error") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇用年月日に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 8  '郵便番号
                            If Not Okey(column).Equals("") Then
                                ' Hyphens are removed and the rest must be exactly 7 Shift_JIS
                                ' bytes of numeric text: "123-4567" becomes "1234567" and passes,
                                ' while full-width "１２３４５６７" is 14 bytes and is rejected.
                                If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column).Replace("-", "")) = 7 Then
                                    If Not IsNumeric(Okey(column).Replace("-", "")) Then
                                        l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",郵便番号に誤りがあります" & vbCrLf
                                        row += 1                              'エラー件数カウント
                                    End If
                                Else
                                    ' A value made only of hyphens strips to an empty string and
                                    ' is accepted; it is later stored as "-".
                                    If Not Okey(column).Replace("-", "").Equals("") Then
                                        l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",郵便番号に誤りがあります" & vbCrLf
                                        row += 1                              'エラー件数カウント
                                    End If
                                End If
                            End If

                        Case 9  '現住所
                            ' Limited to 50 characters, counted as characters rather than bytes.
                            If Okey(column).Length > 50 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",住所が文字数オーバー（５０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 10  '電話番号
                            ' Limited to 15 Shift_JIS bytes, so "090-1234-5678" (13 bytes) passes;
                            ' an empty value passes, and the content itself is not checked.
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 15 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",電話番号に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 11  '連絡先郵便番号
                            If Not Okey(column).Equals("") Then
                                ' Same rule as the first postal code: after removing hyphens, the
                                ' value must be 7 bytes and numeric, or empty.
                                If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column).Replace("-", "")) = 7 Then
                                    If Not IsNumeric(Okey(column).Replace("-", "")) Then
                                        l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",連絡先郵便番号に誤りがあります" & vbCrLf
                                        row += 1                              'エラー件数カウント
                                    End If
                                Else
                                    If Not Okey(column).Replace("-", "").Equals("") Then
                                        l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",連絡先郵便番号に誤りがあります" & vbCrLf
                                        row += 1                              'エラー件数カウント
                                    End If
                                End If
                            End If

                        Case 12  '連絡先住所
                            If Okey(column).Length > 50 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",連絡先住所が文字数オーバー（５０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 13  '続柄
                            If Okey(column).Length > 10 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",続柄が文字数オーバー（１０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 14  '連絡先氏名
                            If Okey(column).Length > 30 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",連絡先氏名が文字数オーバー（３０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 15  '連絡先電話番号
                            ' Same 15-byte limit as the main phone number.
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 15 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",連絡先電話番号に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 16  '健康診断日
                            If SagMeiboFunc.CheckDate8(Okey(column)).Equals("Error") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",健康診断日に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 17  '血圧
                            If Not Okey(column).Equals("") Then
                                ' Blood pressure must split on "-" into exactly two parts, each
                                ' empty or numeric and at most 999: "120-80" passes, while
                                ' "120/80" (one part) and "120-80-70" (three parts) are rejected.
                                tmpArr1 = Okey(column).Split("-")
                                If tmpArr1.Length = 2 Then
                                    If Not tmpArr1(0).Equals("") Then
                                        If IsNumeric(tmpArr1(0)) Then
                                            If CDec(tmpArr1(0)) > 999 Then
                                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",血圧の入力方法に誤りがあります" & vbCrLf
                                                row += 1                              'エラー件数カウント
                                            End If
                                        Else
                                            l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",血圧の入力方法に誤りがあります" & vbCrLf
                                            row += 1                              'エラー件数カウント
                                        End If
                                    End If
                                    If Not tmpArr1(1).Equals("") Then
                                        If IsNumeric(tmpArr1(1)) Then
                                            If CDec(tmpArr1(1)) > 999 Then
                                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",血圧の入力方法に誤りがあります" & vbCrLf
                                                row += 1                              'エラー件数カウント
                                            End If
                                        Else
                                            l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",血圧の入力方法に誤りがあります" & vbCrLf
                                            row += 1                              'エラー件数カウント
                                        End If
                                    End If
                                Else
                                    l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",血圧の入力方法に誤りがあります" & vbCrLf
                                    row += 1                              'エラー件数カウント
                                End If
                            End If

                        Case 18  '血液型
                            ' Accepts an empty value or A, B, O, AB in half-width or full-width
                            ' form; the insert pass converts the half-width forms to full-width.
                            Select Case Okey(column)
                                Case "", "A", "B", "O", "AB", "Ａ", "Ｂ", "Ｏ", "ＡＢ"
                                Case Else
                                    l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",血液型に誤りがあります" & vbCrLf
                                    row += 1                              'エラー件数カウント
                            End Select

                        Case 19  '特殊診断日
                            If SagMeiboFunc.CheckDate8(Okey(column)).Equals("Error") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",特殊診断日に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 20  '種類
                            If SagMeiboFunc.CheckKubun("TK", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",特殊健康診断種類（コード）に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 21  '健康保険名称（コード）
                            If SagMeiboFunc.CheckKubun("KH", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",健康保険名称（コード）に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 22  '健康保険番号
                            ' Only the Shift_JIS byte length is limited to 4, so "1234" passes and
                            ' "12345" fails; the characters are not tested for digits.
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 4 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",健康保険番号が桁数オーバー（数字４桁）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 23  '健康保険有効期限
                            If SagMeiboFunc.CheckDate8(Okey(column)).Equals("Error") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",健康保険有効期限に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 24  '年金保険
                            If SagMeiboFunc.CheckKubun("KO", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",年金保険名称（コード）に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 25  '年金保険番号
                            ' Byte-length limit of 13, checked the same way as the other number
                            ' fields.
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 13 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",年金保険番号が桁数オーバー（数字１３桁）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 26  '雇用保険
                            If SagMeiboFunc.CheckKubun("KY", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇用保険名称（コード）に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 27  '雇用保険番号
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 4 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇用保険番号が桁数オーバー（数字４桁）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 28  '運転免許種類
                            If Okey(column).Length > 20 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",運転免許種類が文字数オーバー（２０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 29  '運転免許番号
                            ' Byte-length limit of 12 for the licence number.
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 12 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",運転免許証番号が桁数オーバー（１２桁）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 30  '運転免許有効期限
                            If SagMeiboFunc.CheckDate8(Okey(column)).Equals("Error") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",運転免許有効期限に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 31  '一人親方労災保険番号
                            ' Byte-length limit of 16, with no check on the content.
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 16 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",一人親方労災保険番号が桁数オーバー（１６桁）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 32  '一人親方労災保険整理番号
                            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Okey(column)) > 4 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",一人親方労災保険整理番号が桁数オーバー（４桁）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 33  '一人親方労災保険有効期限
                            If SagMeiboFunc.CheckDate8(Okey(column)).Equals("Error") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",人親方労災保険有効期限に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 34  '雇入・職長・特別教育１
                            ' Slots one to five of this group must be valid "KI" codes, while the
                            ' sixth slot (column 39) is free text of up to 60 characters.
                            If SagMeiboFunc.CheckKubun("KI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇入・職長・特別教育（コード）１に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 35  '雇入・職長・特別教育２
                            If SagMeiboFunc.CheckKubun("KI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇入・職長・特別教育（コード）２に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 36  '雇入・職長・特別教育３
                            If SagMeiboFunc.CheckKubun("KI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇入・職長・特別教育（コード）３に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 37  '雇入・職長・特別教育４
                            If SagMeiboFunc.CheckKubun("KI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇入・職長・特別教育（コード）４に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 38  '雇入・職長・特別教育５
                            If SagMeiboFunc.CheckKubun("KI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇入・職長・特別教育（コード）５に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 39  '雇入・職長・特別教育６
                            If Okey(column).Length > 60 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",雇入・職長・特別教育６が文字数オーバー（６０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 40  '技能講習１
                            ' Slots one to five must be valid "GI" codes; the sixth slot (column
                            ' 45) is free text of up to 60 characters.
                            If SagMeiboFunc.CheckKubun("GI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",技能講習（コード）１に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 41  '技能講習２
                            If SagMeiboFunc.CheckKubun("GI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",技能講習（コード）２に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 42  '技能講習３
                            If SagMeiboFunc.CheckKubun("GI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",技能講習（コード）３に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 43  '技能講習４
                            If SagMeiboFunc.CheckKubun("GI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",技能講習（コード）４に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 44  '技能講習５
                            If SagMeiboFunc.CheckKubun("GI", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",技能講習（コード）５に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 45  '技能講習６
                            If Okey(column).Length > 60 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",技能講習６が文字数オーバー（６０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 46  '免許１
                            ' Slots one to five must be valid "MN" codes; the sixth slot (column
                            ' 51) is free text of up to 60 characters.
                            If SagMeiboFunc.CheckKubun("MN", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",免許（コード）１に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 47  '免許２
                            If SagMeiboFunc.CheckKubun("MN", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",免許（コード）２に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 48  '免許３
                            If SagMeiboFunc.CheckKubun("MN", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",免許（コード）３に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 49  '免許４
                            If SagMeiboFunc.CheckKubun("MN", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",免許（コード）４に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 50  '免許５
                            If SagMeiboFunc.CheckKubun("MN", Okey(column)).Equals("#nothing") Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",免許（コード）５に誤りがあります" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                        Case 51  '免許６
                            If Okey(column).Length > 60 Then
                                l_CsvErr = l_CsvErr & "" & int_record & "," & Okey(column) & ",免許６が文字数オーバー（６０文字）" & vbCrLf
                                row += 1                              'エラー件数カウント
                            End If

                    End Select

                    ' Runs after each column, so validation stops as soon as the hundredth error
                    ' is counted, even in the middle of a row; the Finally block still disposes
                    ' the helper and closes the parser.
                    If row > 99 Then
                        ' The two leading empty fields keep this closing line in the same
                        ' three-field layout as the other error lines.
                        l_CsvErr = l_CsvErr & "" & "," & "" & "," & "※※※　エラー件数が９９件を超えましたので、処理を中断しました。" & vbCrLf
                        Exit Sub
                    End If
                Next

CONT1:
            Next

            ' Any error at all means nothing is written; l_CsvErr already holds the details.
            If row > 0 Then
                lblErrMes.Text = "取込データにエラーがありましたので、処理を中断しました。"
                Exit Sub
            End If

            ' Connect, then begin a transaction; every delete and insert below runs in that one
            ' transaction and is committed only at the end.
            WK_filePath = SagMeiboConst.DbPath & SagMeiboConst.DbName
            LPA.Connect(WK_filePath, -1)
            TranStart = True
            LPA.BeginTransaction()

            ' When l_SelProc is "31", all five worker tables are emptied first, so the import
            ' replaces everything and new codes restart from 000001; otherwise existing workers
            ' are matched and replaced one at a time.
            If l_SelProc = "31" Then

                SQL = "delete from 作業員マスタ"
                LPA.ExecuteSql(SQL, -1)
                SQL = "delete from 作業員詳細テーブル１"
                LPA.ExecuteSql(SQL, -1)
                SQL = "delete from 作業員詳細テーブル２"
                LPA.ExecuteSql(SQL, -1)
                SQL = "delete from 作業員詳細テーブル３"
                LPA.ExecuteSql(SQL, -1)
                SQL = "delete from 作業員詳細テーブル４"
                LPA.ExecuteSql(SQL, -1)
            End If

            ' WK_sakCd is the 6-digit worker code shared by the master row and all four detail
            ' rows written for one CSV line.
            Dim WK_sakCd As String = ""
            Dim WK_sakCode As Integer
            Dim WK_author2 As String = ""
            Dim WK_datetime2 As String = ""

            For Each lcsv As String() In rec
                ' Defaults for a new worker: the creator is this machine and the creation time is
                ' now; both are replaced below when an existing worker matches.
                WK_author2 = SagMeiboConst.P_MachineName
                WK_datetime2 = Date.Now

                SQL = "select * from 作業員マスタ"
                ' Single quotes are doubled so a name such as O'Neil stays inside the SQL string
                ' literal.
                SQL = SQL & " where 氏名 = '" & lcsv(0).Replace("'", "''") & "'"
                SQL = SQL & " and 氏名カナ = '" & lcsv(1).Replace("'", "''") & "'"
                SQL = SQL & " order by 作業員コード"
                ' Workers are matched on name plus kana; when several match, the ordering makes
                ' the lowest worker code the one that is reused.
                dtMei = LPA.ExecuteSql(SQL, -1)

                ' With no match a new code is allocated; a later CSV row with the same name and
                ' kana will find the rows written here and replace them.
                If dtMei.Rows.Count = 0 Then
                    SQL = "select MAX(作業員コード) as 最大コード from 作業員マスタ"
                    dtMax = LPA.ExecuteSql(SQL, -1)
                    ' MAX over an empty table returns one row holding NULL, which starts numbering
                    ' at "000001".
                    If dtMax.Rows(0).Item("最大コード") Is DBNull.Value Then
                        WK_sakCd = "000001"
                    Else
                        ' Codes are six digits, so no code can follow 999999; the import stops
                        ' with a message, and the Finally block disconnects because TranStart is
                        ' still set.
                        If CInt(dtMax.Rows(0).Item("最大コード")) >= 999999 Then
                            lblErrMes.Text = "作業員コード（内部コード）がオーバーしましたので、処理を中断しました。"
                            Exit Sub
                        Else
                            ' Next code is the maximum plus one, zero-padded: a maximum of 41
                            ' gives "000042".
                            WK_sakCode = CInt(dtMax.Rows(0).Item("最大コード")) + 1
                            WK_sakCd = WK_sakCode.ToString("000000")
                        End If
                    End If
                Else
                    ' An existing worker keeps its code and its original creator and creation
                    ' time, so only the updater fields show this import.
                    WK_sakCd = dtMei.Rows(0).Item("作業員コード").ToString
                    WK_author2 = dtMei.Rows(0).Item("作成者ID").ToString
                    WK_datetime2 = dtMei.Rows(0).Item("作成日時").ToString

                    ' All five rows for the matched code are deleted so the inserts below can
                    ' recreate them without key clashes.
                    SQL = "delete from 作業員マスタ where 作業員コード = '" & WK_sakCd & "';"
                    LPA.ExecuteSql(SQL, -1)
                    SQL = "delete from 作業員詳細テーブル１ where 作業員コード = '" & WK_sakCd & "';"
                    LPA.ExecuteSql(SQL, -1)
                    SQL = "delete from 作業員詳細テーブル２ where 作業員コード = '" & WK_sakCd & "';"
                    LPA.ExecuteSql(SQL, -1)
                    SQL = "delete from 作業員詳細テーブル３ where 作業員コード = '" & WK_sakCd & "';"
                    LPA.ExecuteSql(SQL, -1)
                    SQL = "delete from 作業員詳細テーブル４ where 作業員コード = '" & WK_sakCd & "';"
                    LPA.ExecuteSql(SQL, -1)
                End If

                ' The master row is inserted first, and each detail table then gets exactly one
                ' row under the same code.
                SQL = "insert into 作業員マスタ ("
                SQL = SQL & "作業員コード, "
                SQL = SQL & "氏名, "
                SQL = SQL & "氏名カナ, "
                SQL = SQL & "所属会社コード, "
                SQL = SQL & "生年月日, "
                SQL = SQL & "就労年齢, "
                SQL = SQL & "作成者ID, "
                SQL = SQL & "作成日時, "
                SQL = SQL & "更新者ID, "
                SQL = SQL & "更新日時) values ("

                SQL = SQL & "'" & WK_sakCd & "'"                                            '作業員コード
                SQL = SQL & ", '" & lcsv(0).Replace("'", "''") & "'"                        '氏名
                SQL = SQL & ", '" & lcsv(1).Replace("'", "''") & "'"                        '氏名カナ
                ' The stored company value is Check2jiCorp's result, not the raw CSV text.
                SQL = SQL & ", '" & SagMeiboFunc.Check2jiCorp(lcsv(2)) & "'"       '所属会社コード
                SQL = SQL & ", '" & SagMeiboFunc.CheckDate8(lcsv(3)) & "'"                        '生年月日

                ' An empty working age is stored as 0; a non-empty value has already passed the
                ' numeric check, so CDec cannot fail here.
                If lcsv(4).Equals("") Then
                    SQL = SQL & ", '" & 0 & "'"                                             '就労年齢
                Else
                    SQL = SQL & ", '" & CDec(lcsv(4)) & "'"                        '就労年齢
                End If

                ' Creator fields carry the preserved or default values, while updater fields
                ' always record this machine and the current time.
                SQL = SQL & ", '" & WK_author2 & "'"                                        '作成者ＩＤ
                SQL = SQL & ", '" & WK_datetime2 & "'"                                      '作成日時
                SQL = SQL & ", '" & SagMeiboConst.P_MachineName & "'"                       '更新者ＩＤ
                SQL = SQL & ", '" & Date.Now & "');"                                        '更新日時
                LPA.ExecuteSql(SQL, -1)

                SQL = "insert into 作業員詳細テーブル１ ("
                SQL = SQL & "作業員コード, "
                SQL = SQL & "職種, "
                SQL = SQL & "雇入年月日, "
                SQL = SQL & "郵便番号, "
                SQL = SQL & "現住所, "
                SQL = SQL & "電話番号, "
                SQL = SQL & "連絡先郵便番号, "
                SQL = SQL & "連絡先住所, "
                SQL = SQL & "続柄, "
                SQL = SQL & "連絡先氏名, "
                SQL = SQL & "連絡先電話番号, "
                SQL = SQL & "健康診断日, "
                SQL = SQL & "血圧, "
                SQL = SQL & "血液型, "
                SQL = SQL & "特殊健康診断日, "
                SQL = SQL & "種類, "
                SQL = SQL & "健康保険名称, "
                SQL = SQL & "健康保険下四桁番号, "
                SQL = SQL & "健康保険有効期限, "
                SQL = SQL & "年金保険, "
                SQL = SQL & "年金保険番号, "
                SQL = SQL & "雇用保険名称, "
                SQL = SQL & "雇用保険下四桁番号, "
                SQL = SQL & "運転免許種類, "
                SQL = SQL & "運転免許証番号, "
                SQL = SQL & "運転免許有効期限, "
                SQL = SQL & "一人親方労災保険番号, "
                SQL = SQL & "一人親方労災保険整理番号, "
                SQL = SQL & "一人親方労災保険有効期限, "
                SQL = SQL & "作成者ID, "
                SQL = SQL & "作成日時, "
                SQL = SQL & "更新者ID, "
                SQL = SQL & "更新日時) values ("

                SQL = SQL & "'" & WK_sakCd & "'"                                            '作業員コード
                ' Column 6 of the CSV is lcsv(5), because array indexes here are zero-based while
                ' the Case numbers above are one-based.
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("SH", lcsv(5)) & "'"   '職種
                SQL = SQL & ", '" & SagMeiboFunc.CheckDate8(lcsv(6)) & "'"                        '雇入年月日

                ' A postal code that is empty or only hyphens is stored as "-".
                If lcsv(7).Replace("-", "") = "" Then
                    SQL = SQL & ", '" & "-" & "'"                                           '郵便番号
                Else
                    ' A value with hyphens keeps the part before the first one, then joins the
                    ' remaining parts: "12-34-567" is stored as "12-34567".
                    tmpArr2 = lcsv(7).Split("-")
                    If tmpArr2.Length < 2 Then
                        ' A value without a hyphen is split after the third character, so
                        ' "1234567" becomes "123-4567"; validation guarantees 7 bytes here, so
                        ' both Substring calls are in range.
                        tmpArr2 = New String() {lcsv(7).Substring(0, 3), lcsv(7).Substring(3)}
                    End If
                    ' String.Join with a start index of 1 concatenates every part after the first
                    ' with no separator, and a single hyphen is placed in front of them.
                    SQL = SQL & ", '" & tmpArr2(0) & "-" & String.Join("", tmpArr2, 1, tmpArr2.Length - 1) & "'"                 '郵便番号
                End If
                SQL = SQL & ", '" & lcsv(8).Replace("'", "''") & "'"                        '現住所
                SQL = SQL & ", '" & lcsv(9).Replace("'", "''") & "'"                        '電話番号

                ' Same reshaping as the first postal code, applied to the contact postal code.
                If lcsv(10).Replace("-", "") = "" Then
                    SQL = SQL & ", '" & "-" & "'"                                           '連絡先郵便番号
                Else
                    tmpArr3 = lcsv(10).Split("-")
                    If tmpArr3.Length < 2 Then
                        tmpArr3 = New String() {lcsv(10).Substring(0, 3), lcsv(10).Substring(3)}
                    End If
                    SQL = SQL & ", '" & tmpArr3(0) & "-" & String.Join("", tmpArr3, 1, tmpArr3.Length - 1) & "'"                 '連絡先郵便番号
                End If
                SQL = SQL & ", '" & lcsv(11).Replace("'", "''") & "'"                       '連絡先住所
                SQL = SQL & ", '" & lcsv(12).Replace("'", "''") & "'"                       '続柄
                SQL = SQL & ", '" & lcsv(13).Replace("'", "''") & "'"                       '連絡先氏名
                SQL = SQL & ", '" & lcsv(14).Replace("'", "''") & "'"                       '連絡先電話番号
                SQL = SQL & ", '" & SagMeiboFunc.CheckDate8(lcsv(15)) & "'"                       '健康診断日

                ' An empty value is stored as "-"; otherwise validation guaranteed exactly two
                ' parts, so "120-80" is stored unchanged and "-80" stays "-80".
                If lcsv(16).Replace("-", "") = "" Then
                    SQL = SQL & ", '" & "-" & "'"                                           '血圧
                Else
                    tmpArr4 = lcsv(16).Split("-")
                    SQL = SQL & ", '" & tmpArr4(0) & "-" & tmpArr4(1) & "'"                 '血圧
                End If
                ' Normalises blood type to full-width, so "AB" and "ＡＢ" are both stored as "ＡＢ";
                ' an empty value is stored as an empty string.
                Select Case lcsv(17)
                    Case "A", "Ａ"
                        SQL = SQL & ", '" & "Ａ" & "'"                                '血液型
                    Case "B", "Ｂ"
                        SQL = SQL & ", '" & "Ｂ" & "'"                                '血液型
                    Case "O", "Ｏ"
                        SQL = SQL & ", '" & "Ｏ" & "'"                                '血液型
                    Case "AB", "ＡＢ"
                        SQL = SQL & ", '" & "ＡＢ" & "'"                                '血液型
                    Case Else
                        SQL = SQL & ", '" & "" & "'"                                    '血液型
                End Select

                SQL = SQL & ", '" & SagMeiboFunc.CheckDate8(lcsv(18)) & "'"                       '特殊診断日
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("TK", lcsv(19)) & "'"  '種類
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KH", lcsv(20)) & "'"  '健康保険名称
                ' Free-text and number fields are stored as text with quotes doubled; the code
                ' fields are stored as the CheckKubun result.
                SQL = SQL & ", '" & lcsv(21).Replace("'", "''") & "'"                       '健康保険下四桁番号
                SQL = SQL & ", '" & SagMeiboFunc.CheckDate8(lcsv(22)) & "'"                       '健康保険有効期限
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KO", lcsv(23)) & "'"  '年金保険
                SQL = SQL & ", '" & lcsv(24).Replace("'", "''") & "'"                       '年金保険番号
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KY", lcsv(25)) & "'"  '雇用保険名称
                SQL = SQL & ", '" & lcsv(26).Replace("'", "''") & "'"                       '雇用保険下四桁番号
                SQL = SQL & ", '" & lcsv(27).Replace("'", "''") & "'"                       '運転免許種類
                SQL = SQL & ", '" & lcsv(28).Replace("'", "''") & "'"                       '運転免許証番号
                SQL = SQL & ", '" & SagMeiboFunc.CheckDate8(lcsv(29)) & "'"                       '運転免許有効期限
                SQL = SQL & ", '" & lcsv(30).Replace("'", "''") & "'"                       '一人親方労災保険番号
                SQL = SQL & ", '" & lcsv(31).Replace("'", "''") & "'"                       '一人親方労災保険整理番号
                SQL = SQL & ", '" & SagMeiboFunc.CheckDate8(lcsv(32)) & "'"                       '一人親方労災保険有効期限
                SQL = SQL & ", '" & WK_author2 & "'"                                        '作成者ＩＤ
                SQL = SQL & ", '" & WK_datetime2 & "'"                                      '作成日時
                SQL = SQL & ", '" & SagMeiboConst.P_MachineName & "'"                       '更新者ＩＤ
                SQL = SQL & ", '" & Date.Now & "');"                                        '更新日時
                LPA.ExecuteSql(SQL, -1)

                SQL = "insert into 作業員詳細テーブル２ ("
                SQL = SQL & "作業員コード, "
                SQL = SQL & "特別教育１, "
                SQL = SQL & "特別教育２, "
                SQL = SQL & "特別教育３, "
                SQL = SQL & "特別教育４, "
                SQL = SQL & "特別教育５, "
                SQL = SQL & "特別教育６, "
                SQL = SQL & "作成者ID, "
                SQL = SQL & "作成日時, "
                SQL = SQL & "更新者ID, "
                SQL = SQL & "更新日時) values ("

                SQL = SQL & "'" & WK_sakCd & "'"                                            '作業員コード
                ' The first five training slots store CheckKubun results, while the sixth stores
                ' the free text as given.
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KI", lcsv(33)) & "'"  '特別教育１
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KI", lcsv(34)) & "'"  '特別教育２
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KI", lcsv(35)) & "'"  '特別教育３
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KI", lcsv(36)) & "'"  '特別教育４
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("KI", lcsv(37)) & "'"  '特別教育５
                SQL = SQL & ", '" & lcsv(38).Replace("'", "''") & "'"                       '特別教育６

                SQL = SQL & ", '" & WK_author2 & "'"                                        '作成者ＩＤ
                SQL = SQL & ", '" & WK_datetime2 & "'"                                      '作成日時
                SQL = SQL & ", '" & SagMeiboConst.P_MachineName & "'"                       '更新者ＩＤ
                SQL = SQL & ", '" & Date.Now & "');"                                        '更新日時
                LPA.ExecuteSql(SQL, -1)

                SQL = "insert into 作業員詳細テーブル３ ("
                SQL = SQL & "作業員コード, "
                SQL = SQL & "技能講習１, "
                SQL = SQL & "技能講習２, "
                SQL = SQL & "技能講習３, "
                SQL = SQL & "技能講習４, "
                SQL = SQL & "技能講習５, "
                SQL = SQL & "技能講習６, "
                SQL = SQL & "作成者ID, "
                SQL = SQL & "作成日時, "
                SQL = SQL & "更新者ID, "
                SQL = SQL & "更新日時) values ("

                SQL = SQL & "'" & WK_sakCd & "'"                                            '作業員コード
                ' Same layout as detail table 2: five "GI" code slots, then the free-text sixth
                ' slot.
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("GI", lcsv(39)) & "'"  '技能講習１
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("GI", lcsv(40)) & "'"  '技能講習２
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("GI", lcsv(41)) & "'"  '技能講習３
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("GI", lcsv(42)) & "'"  '技能講習４
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("GI", lcsv(43)) & "'"  '技能講習５
                SQL = SQL & ", '" & lcsv(44).Replace("'", "''") & "'"                       '技能講習６

                SQL = SQL & ", '" & WK_author2 & "'"                                        '作成者ＩＤ
                SQL = SQL & ", '" & WK_datetime2 & "'"                                      '作成日時
                SQL = SQL & ", '" & SagMeiboConst.P_MachineName & "'"                       '更新者ＩＤ
                SQL = SQL & ", '" & Date.Now & "');"                                        '更新日時
                LPA.ExecuteSql(SQL, -1)

                SQL = "insert into 作業員詳細テーブル４ ("
                SQL = SQL & "作業員コード, "
                SQL = SQL & "免許１, "
                SQL = SQL & "免許２, "
                SQL = SQL & "免許３, "
                SQL = SQL & "免許４, "
                SQL = SQL & "免許５, "
                SQL = SQL & "免許６, "
                SQL = SQL & "作成者ID, "
                SQL = SQL & "作成日時, "
                SQL = SQL & "更新者ID, "
                SQL = SQL & "更新日時) values ("

                SQL = SQL & "'" & WK_sakCd & "'"                                            '作業員コード
                ' Same layout again: five "MN" code slots, then the free-text sixth slot.
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("MN", lcsv(45)) & "'"  '免許１
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("MN", lcsv(46)) & "'"  '免許２
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("MN", lcsv(47)) & "'"  '免許３
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("MN", lcsv(48)) & "'"  '免許４
                SQL = SQL & ", '" & SagMeiboFunc.CheckKubun("MN", lcsv(49)) & "'"  '免許５
                SQL = SQL & ", '" & lcsv(50).Replace("'", "''") & "'"                       '免許６

                SQL = SQL & ", '" & WK_author2 & "'"                                        '作成者ＩＤ
                SQL = SQL & ", '" & WK_datetime2 & "'"                                      '作成日時
                SQL = SQL & ", '" & SagMeiboConst.P_MachineName & "'"                       '更新者ＩＤ
                SQL = SQL & ", '" & Date.Now & "');"                                        '更新日時
                LPA.ExecuteSql(SQL, -1)

            Next

            ' Committed only after every row is written, so a failure on any row also undoes the
            ' "31" full delete and every earlier replacement.
            LPA.CommitTransaction()
            lblErrMes.Text = "作業員データの取り込みが、完了しました。"
            LPA.Disconnect()
            ' Cleared so the Finally block does not disconnect a second time.
            TranStart = False

        Catch ex As Exception
            ' Rolls back everything from this run, closes the connection and clears the flag, so
            ' the Finally block skips its own disconnect.
            If TranStart Then
                LPA.RollbackTransaction() 'トランザクションを中止
                LPA.Disconnect()
                TranStart = False
            End If
            ' Focus returns to the file name box, the user sees the message, and the exception is
            ' logged and rethrown to the caller.
            txtFileName.Focus()
            lblErrMes.Text = "作業員データの取り込みが、できませんでした。"
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw

        Finally
            ' Reached with TranStart still set only when the method exits early while connected,
            ' for example when worker codes run out.
            If TranStart Then
                LPA.Disconnect()
            End If
            LPA.Dispose()
            ' Closes the parser when reading failed before the close that follows the read loop.
            If LR_parser IsNot Nothing Then
                LR_parser.Close()
            End If
        End Try

    End Sub
End Class
