' Fills the company information form from the first row of the 会社情報マスタ table in an Access
' database, and sets which toolstrip items are enabled. iniSet first clears the form through
' allClear, then opens the database at DbPath & DbName, reads the table and disconnects before
' touching any control, so all later steps work only on the in-memory DataTable. Four stored dates
' are passed through ConvDate and split into an era prefix plus two-digit year, month and day,
' which feed era combo boxes and text boxes. Any exception is shown, logged and rethrown after the
' connection is closed and the AccessMdb object disposed. iniFuncSet is separate and only disables
' four toolstrip items.
Imports lanmeria.SagMeiboConst
Imports lanmeria.SagMeiboFunc
Imports log4net

Partial Public Class FormMstCompInfo
    Inherits System.Windows.Forms.Form

    'ログ

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <returns>True=正常、False=異常</returns>
    ''' <remarks></remarks>
    Private Function iniSet() As Boolean
        Dim dba As AccessMdb
        Dim dt As DataTable
        Dim isConnect As Boolean
        Dim tmpStr() As String
        Dim strSQL As String
        Dim mdbPath As String
        Dim min As Integer
        '配列に日付文字列（許可年月日１、許可年月日２、定期健康診断受診、特殊健康診断受診）
        Dim datearr(3) As String

        ' Parallel to datearr: entry i of each array holds the era, year, month and day parts of
        ' datearr(i), in the order 許可年月日１, 許可年月日２, 定期健康診断受診, 特殊健康診断受診.
        Dim arr_wareki() As String
        Dim arr_nen() As String
        Dim arr_tsuki() As String
        Dim arr_date() As String

        dba = New AccessMdb
        ' isConnect tracks whether the connection is open, so the Catch block disconnects only
        ' when the failure happened between Connect and the normal Disconnect.
        isConnect = False

        ' The arrays are sized from datearr so each of the four date slots has a matching entry;
        ' the loop below fills indices 0 to 3.
        ReDim arr_wareki(datearr.Length)
        ReDim arr_nen(datearr.Length)
        ReDim arr_tsuki(datearr.Length)
        ReDim arr_date(datearr.Length)
        ReDim tmpStr(2)
        strSQL = ""

        Try
            '------------------------------------------------
            '初期化処理
            '------------------------------------------------
            Call allClear()

            '------------------------------------------------
            'データベース接続処理
            '------------------------------------------------
            mdbPath = DbPath & DbName
            dba.Connect(mdbPath, -1)
            isConnect = True

            '------------------------------------------------
            '会社情報マスタから会社情報を取得（リスト反映）
            '------------------------------------------------
            strSQL = "select * from 会社情報マスタ"
            ' The whole table is read, but only row 0 is shown; any further rows are ignored.
            dt = dba.ExecuteSql(strSQL, -1)
            '切断
            dba.Disconnect()
            ' Disconnecting right after the read means the connection is already closed while the
            ' controls are filled; resetting the flag keeps the Catch block from disconnecting a
            ' second time.
            isConnect = False

            ' When the table is empty the form stays as allClear left it, and the function still
            ' returns True.
            If dt.Rows.Count <> 0 Then
                '------------------------------------------------
                '日付を和暦、年、月、日に分解
                '------------------------------------------------
                datearr(0) = ConvDate(CStr(dt.Rows(0)("許可年月日１")), False)
                datearr(1) = ConvDate(CStr(dt.Rows(0)("許可年月日２")), False)
                datearr(2) = ConvDate(CStr(dt.Rows(0)("定期健康診断受診")), False)
                datearr(3) = ConvDate(CStr(dt.Rows(0)("特殊健康診断受診")), False)
                ' Each converted date is expected to end in six digits, two each for year, month
                ' and day, with the era text before them. For a 10-character value ending in
                ' 230415, min is 4, the first four characters become the era, and year, month and
                ' day become 23, 04 and 15. An empty converted value gives an empty Right result,
                ' so all four parts are set to empty strings.
                For i As Integer = 0 To datearr.Length - 1
                    Dim str_date As String = ""

                    str_date = Microsoft.VisualBasic.Right(datearr(i), 6)

                    If str_date.Equals("") = False Then
                        '元号の文字数を取得
                        min = datearr(i).Length - 6
                        '和暦
                        arr_wareki(i) = Microsoft.VisualBasic.Left(datearr(i), min)
                        '年
                        arr_nen(i) = Mid(str_date, 1, 2)
                        '月
                        arr_tsuki(i) = Mid(str_date, 3, 2)
                        '日
                        arr_date(i) = Mid(str_date, 5, 2)
                    Else
                        '値がない場合は初期化
                        arr_wareki(i) = ""
                        arr_nen(i) = ""
                        arr_tsuki(i) = ""
                        arr_date(i) = ""
                    End If
                Next

                '郵便番号から「-」を外す
                tmpStr = Split(CStr(dt.Rows(0)("郵便番号")), "-")

                '会社情報描画
                txtCompName.Text = CStr(dt.Rows(0)("会社名"))
                txtCompNameKana.Text = CStr(dt.Rows(0)("会社名カナ"))
                txtDaihyoName.Text = CStr(dt.Rows(0)("代表者名"))
                ' Split returns at least one element, so tmpStr(0) exists. A code with no hyphen
                ' goes wholly into txtZip1 and txtZip2 is blanked; with more than one hyphen only
                ' the first two pieces are shown.
                txtZip1.Text = tmpStr(0)
                If tmpStr.Length > 1 Then
                    txtZip2.Text = tmpStr(1)
                Else
                    txtZip2.Text = ""
                End If
                txtAddress.Text = CStr(dt.Rows(0)("住所"))
                txtTelNo.Text = CStr(dt.Rows(0)("電話番号"))
                txtFaxNo.Text = CStr(dt.Rows(0)("FAX"))
                txtMailAddress.Text = CStr(dt.Rows(0)("メールアドレス"))

                cmbToriGyoshu1.Text = CStr(dt.Rows(0)("取引業種１"))
                cmbKenKyoka1.Text = CStr(dt.Rows(0)("建設業許可１"))
                cmbKyokaKbn1.Text = CStr(dt.Rows(0)("許可区分１"))
                txtKyokaNo1.Text = CStr(dt.Rows(0)("許可番号１"))

                If datearr(0).Equals("") = False Then
                    ' Steps SelectedIndex through the items until the displayed text equals the
                    ' era prefix. If no item matches, the loop ends with the last item selected.
                    ' Each assignment changes SelectedIndex, so any SelectedIndexChanged handler
                    ' runs once for each item passed.
                    For index = 0 To cmbKyokaNengo1.Items.Count - 1
                        cmbKyokaNengo1.SelectedIndex = index
                        If cmbKyokaNengo1.Text.Equals(arr_wareki(0)) Then
                            Exit For
                        End If
                    Next
                End If

                ' Year, month and day are assigned even when the date was empty; in that case they
                ' become blank strings.
                txtKyokaNen1.Text = arr_nen(0)
                txtKyokaTsuki1.Text = arr_tsuki(0)
                txtKyokaHi1.Text = arr_date(0)

                cmbToriGyoshu2.Text = CStr(dt.Rows(0)("取引業種２"))
                cmbKenKyoka2.Text = CStr(dt.Rows(0)("建設業許可２"))
                cmbKyokaKbn2.Text = CStr(dt.Rows(0)("許可区分２"))
                txtKyokaNo2.Text = CStr(dt.Rows(0)("許可番号２"))


                ' Same era lookup as for the first permit date, here matched against the second
                ' date's era prefix.
                If datearr(1).Equals("") = False Then
                    For index = 0 To cmbKyokaNengo2.Items.Count - 1
                        cmbKyokaNengo2.SelectedIndex = index
                        If cmbKyokaNengo2.Text.Equals(arr_wareki(1)) Then
                            Exit For
                        End If
                    Next
                End If

                txtKyokaNen2.Text = arr_nen(1)
                txtKyokaTsuki2.Text = arr_tsuki(1)
                txtKyokaHi2.Text = arr_date(1)

                cmbSoskiSbt.Text = CStr(dt.Rows(0)("組織種別"))
                cmbKaiSbt.Text = CStr(dt.Rows(0)("会員種別"))

                ' The flag column is compared with the string 有; any other value, including
                ' DBNull, selects the No button.
                If dt.Rows(0)("労災加入有無").Equals("有") Then
                    rdoRousaiYes.Checked = True
                Else
                    rdoRousaiNo.Checked = True
                End If

                If dt.Rows(0)("特別労災加入有無").Equals("有") Then
                    rdoTokuRousaiYes.Checked = True
                Else
                    rdoTokuRousaiNo.Checked = True
                End If

                ' The office code and type fields are filled only when the enrolment flag is 有;
                ' otherwise they are left untouched.
                If dt.Rows(0)("健康保険加入有無").Equals("有") Then
                    rdoKenpoYes.Checked = True
                    txtKenpoKigou.Text = CStr(dt.Rows(0)("健康保険事業所整理記号等"))
                    cmbKenpoName.Text = CStr(dt.Rows(0)("健康保険種別"))
                Else
                    rdoKenpoNo.Checked = True
                End If

                If dt.Rows(0)("厚生年金保険加入有無").Equals("有") Then
                    rdoKouseiYes.Checked = True
                    txtKouseiKigou.Text = CStr(dt.Rows(0)("厚生年金事業所整理記号等"))
                    cmbKouseiName.Text = CStr(dt.Rows(0)("年金種別"))
                Else
                    rdoKouseiNo.Checked = True
                End If

                If dt.Rows(0)("雇用保険加入有無").Equals("有") Then
                    rdoKoyoYes.Checked = True
                    txtKoyoKigou.Text = CStr(dt.Rows(0)("雇用保険事業所整理記号等"))
                    cmbKoyoName.Text = CStr(dt.Rows(0)("雇用保険種別"))
                Else
                    rdoKoyoNo.Checked = True
                End If

                ' Same era lookup, for the periodic health checkup date.
                If datearr(2).Equals("") = False Then
                    For index = 0 To cmbKenkoNengo.Items.Count - 1
                        cmbKenkoNengo.SelectedIndex = index
                        If cmbKenkoNengo.Text.Equals(arr_wareki(2)) Then
                            Exit For
                        End If
                    Next
                End If

                txtKenkoNen.Text = arr_nen(2)
                txtKenkoTsuki.Text = arr_tsuki(2)
                txtKenkoHi.Text = arr_date(2)

                ' Same era lookup, for the special health checkup date.
                If datearr(3).Equals("") = False Then
                    For index = 0 To cmbTokushuNengo.Items.Count - 1
                        cmbTokushuNengo.SelectedIndex = index
                        If cmbTokushuNengo.Text.Equals(arr_wareki(3)) Then
                            Exit For
                        End If
                    Next
                End If

                txtTokushuNen.Text = arr_nen(3)
                txtTokushuTsuki.Text = arr_tsuki(3)
                txtTokushuHi.Text = arr_date(3)

                '３１．定期健康診断通知
                If Not (dt.Rows(0)("定期健康診断通知") Is DBNull.Value OrElse dt.Rows(0)("定期健康診断通知").Equals("")) Then
                    ' The checkbox is the inverse of having a value. A non-empty value unchecks it
                    ' and is shown in the text box, while DBNull or an empty string checks it and
                    ' leaves the text box untouched. OrElse tests DBNull first, so Equals never
                    ' runs on a null value. The same rule repeats for each notification column
                    ' below.
                    chkKenshinTsuchi.Checked = False
                    txtKenshinTsuchi.Text = CStr(dt.Rows(0)("定期健康診断通知"))
                Else
                    chkKenshinTsuchi.Checked = True
                End If

                '３２．特殊健康診断通知
                If Not (dt.Rows(0)("特殊健康診断通知") Is DBNull.Value OrElse dt.Rows(0)("特殊健康診断通知").Equals("")) Then
                    chkTokuKenTsuchi.Checked = False
                    txtTokuKenTsuchi.Text = CStr(dt.Rows(0)("特殊健康診断通知"))
                Else
                    chkTokuKenTsuchi.Checked = True
                End If

                '３３．運転免許通知
                If Not (dt.Rows(0)("運転免許通知") Is DBNull.Value OrElse dt.Rows(0)("運転免許通知").Equals("")) Then
                    chkUntenTsuchi.Checked = False
                    txtUntenTsuchi.Text = CStr(dt.Rows(0)("運転免許通知"))
                Else
                    chkUntenTsuchi.Checked = True
                End If

                '３７．健康保険通知
                If Not (dt.Rows(0)("健康保険通知") Is DBNull.Value OrElse dt.Rows(0)("健康保険通知").Equals("")) Then
                    chkKenkoTsuchi.Checked = False
                    txtKenkoTsuchi.Text = CStr(dt.Rows(0)("健康保険通知"))
                Else
                    chkKenkoTsuchi.Checked = True
                End If

                '３８．一人親方労災通知
                If Not (dt.Rows(0)("一人親方労災通知") Is DBNull.Value OrElse dt.Rows(0)("一人親方労災通知").Equals("")) Then
                    chkOyakataTsuchi.Checked = False
                    txtOyakataTsuchi.Text = CStr(dt.Rows(0)("一人親方労災通知"))
                Else
                    chkOyakataTsuchi.Checked = True
                End If

                '車検通知
                If Not (dt.Rows(0)("車検通知") Is DBNull.Value OrElse dt.Rows(0)("車検通知").Equals("")) Then
                    ' Same null-or-empty rule, applied to the remaining notification columns.
                    Me.chkShakenTsuchi.Checked = False
                    txtShakenTsuchi.Text = CStr(dt.Rows(0)("車検通知"))
                Else
                    Me.chkShakenTsuchi.Checked = True
                End If

                '自賠責保険通知
                If Not (dt.Rows(0)("自賠責保険通知") Is DBNull.Value OrElse dt.Rows(0)("自賠責保険通知").Equals("")) Then
                    Me.chkJibaiTsuchi.Checked = False
                    txtJibaiTsuchi.Text = CStr(dt.Rows(0)("自賠責保険通知"))
                Else
                    Me.chkJibaiTsuchi.Checked = True
                End If

                '任意保険通知
                If Not (dt.Rows(0)("任意保険通知") Is DBNull.Value OrElse dt.Rows(0)("任意保険通知").Equals("")) Then
                    Me.chkNinniTsuchi.Checked = False
                    txtNinniTsuchi.Text = CStr(dt.Rows(0)("任意保険通知"))
                Else
                    Me.chkNinniTsuchi.Checked = True
                End If

                ' CInt followed by the #,0 format adds group separators and drops decimals, so
                ' 1234 is shown as 1,234 under a culture whose separator is a comma. A DBNull
                ' count makes CInt throw, which sends control to the Catch block.
                txtYakuinSu.Text = CInt(dt.Rows(0)("役員数")).ToString("#,0")
                txtJimuinSu.Text = CInt(dt.Rows(0)("事務員数")).ToString("#,0")
                txtGijutsuinSu.Text = CInt(dt.Rows(0)("技術員数")).ToString("#,0")
                txtSagyoinSu.Text = CInt(dt.Rows(0)("作業員数")).ToString("#,0")

            End If

        Catch ex As Exception
            ' Disconnect only when the failure happened before the connection was closed at the
            ' normal point.
            If isConnect Then
                '切断
                dba.Disconnect()
            End If
            ' The message is shown to the user and logged. Throw then rethrows the same exception
            ' with its stack trace, so the caller still sees the failure, and Finally disposes dba
            ' on every path.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        Finally
            '切断
            dba.Dispose()
        End Try

        ' Reached only when no exception occurred.
        Return True

    End Function

    ''' <summary>
    ''' Disables tspFunc3, tspFunc8, tspFunc9 and tspFunc11 and does nothing else. There is no
    ''' Return statement, so the function yields the Boolean default, False.
    ''' </summary>
    Private Function iniFuncSet() As Boolean
        Me.tspFunc3.Enabled = False
        Me.tspFunc8.Enabled = False
        Me.tspFunc9.Enabled = False
        Me.tspFunc11.Enabled = False
    End Function

End Class
