' Shared helpers for the application's forms: validation of numeric and date input, conversion
' between Gregorian yyyyMMdd text and Japanese era dates, age calculation, a probe for whether a
' file is held open, keystroke filtering and UI conveniences, and name/code lookups against Access
' master tables. CheckDate8 normalises typed dates to the eight-digit yyyyMMdd form that ConvDate
' expects, and ConvDateJp turns era text back into that form. The three lookup functions each
' open, query, disconnect and dispose their own AccessMdb connection, building the path from
' SagMeiboConst, so no connection outlives a call. Other than the P_ShiyouKikan field, the class
' holds no state of its own.
Imports System.IO

Public Class SagMeiboFunc
    ''' <summary>
    ''' Shared field, so one value serves the whole program; it starts as an empty string.
    ''' </summary>
    Public Shared P_ShiyouKikan As String = "" 'このシステムの使用期間

    ''' <summary>
    ''' 数値桁数チェック
    ''' </summary>
    ''' <param name="Suchi">チェックする数値</param>
    ''' <param name="Ketasu">チェックする桁数</param>
    ''' <returns>True：桁OK　False：桁数or数値エラー</returns>
    ''' <remarks></remarks>
    Public Shared Function CheckNumber(Suchi As String, Ketasu As Integer) As Boolean
        ' Empty input counts as valid, so optional fields pass; otherwise the length must equal
        ' Ketasu exactly and IsNumeric must accept the text, e.g. ("0123", 4) is True and ("12a4",
        ' 4) or ("123", 4) is False.
        If Suchi.Equals("") = True Then
            Return True
        End If

        CheckNumber = False
        If Not Suchi.Length = Ketasu Then
            Exit Function
        End If
        ' IsNumeric also accepts forms such as a leading sign or a decimal point, so this checks
        ' that the text parses as a number, not that it is digits only.
        If Not IsNumeric(Suchi) Then
            Exit Function
        End If

        CheckNumber = True
    End Function

    ''' <summary>
    ''' 年月日チェック
    ''' </summary>
    ''' <param name="Hizuke"></param>
    ''' <returns>Error：入力エラー  yyyyMMdd：年月日(/なし)</returns>
    ''' <remarks></remarks>
    Public Shared Function CheckDate8(Hizuke As String) As String

        Try

            Dim DateSplt() As String
            Dim tukihi As String

            ' Empty input returns an empty string rather than "Error", so a blank date field is
            ' not flagged.
            If Hizuke.Equals(String.Empty) = True Then
                Return String.Empty
            End If

            DateSplt = Split(Hizuke, "/")

            ' Input without slashes is read by length: eight characters as yyyyMMdd, six as
            ' yyMMdd; any other slash count or length is "Error".
            If Not DateSplt.Length = 3 Then

                If Not DateSplt.Length = 1 Then
                    Return "Error"
                End If

                ReDim DateSplt(2)

                If Hizuke.Length = 8 Then
                    DateSplt(0) = Mid(Hizuke, 1, 4)
                    DateSplt(1) = Mid(Hizuke, 5, 2)
                    DateSplt(2) = Mid(Hizuke, 7, 2)
                Else
                    If Hizuke.Length = 6 Then
                        DateSplt(0) = Mid(Hizuke, 1, 2)
                        DateSplt(1) = Mid(Hizuke, 3, 2)
                        DateSplt(2) = Mid(Hizuke, 5, 2)
                    Else
                        Return "Error"
                    End If

                End If

            End If

            ' Two-digit years are taken as 2000s, e.g. "240105" becomes "2024", "01", "05";
            ' one-digit month and day parts are zero-padded, so "2024/1/5" yields "20240105".
            If Not DateSplt(0).Length = 4 Then
                If Not DateSplt(0).Length = 2 Then
                    Return "Error"
                End If
                DateSplt(0) = "20" & DateSplt(0)
            End If

            If Not DateSplt(1).Length = 2 Then
                If Not DateSplt(1).Length = 1 Then
                    Return "Error"
                End If
                DateSplt(1) = "0" & DateSplt(1)
            End If

            If Not DateSplt(2).Length = 2 Then
                If Not DateSplt(2).Length = 1 Then
                    Return "Error"
                End If
                DateSplt(2) = "0" & DateSplt(2)
            End If

            ' For validation only, these day words are replaced by "01", while the returned string
            ' is still built from the original day part.
            If DateSplt(2) = "末" Or DateSplt(2) = "末日" Or DateSplt(2) = "上旬" Or DateSplt(2) = "中旬" Or DateSplt(2) = "下旬" Then
                tukihi = "01"
            Else
                tukihi = DateSplt(2)
            End If

            Hizuke = DateSplt(0) & DateSplt(1) & tukihi

            ' IsDate runs on the slash-joined parts so that impossible dates such as "2023/02/30"
            ' return "Error" even when every part has the right length.
            If IsDate(DateSplt(0) & "/" & DateSplt(1) & "/" & tukihi) = False Then
                Return "Error"
            End If

            Return DateSplt(0) & DateSplt(1) & DateSplt(2)

        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 和暦変換
    ''' </summary>
    ''' <param name="Hizuke">西暦年月日８桁（yyyyMMdd)</param>
    ''' <returns>西暦→和暦変換OK and Type = True：yyyy年MM月dd日　Type = False：ggyyMMdd　それ以外：「""」（数値エラー）</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvDate(Hizuke As String, Optional Type As Boolean = False) As String
        Dim culture As System.Globalization.CultureInfo
        Dim tiDate As DateTime

        If Hizuke.Equals(String.Empty) = True Then
            Return String.Empty
        End If

        ' Input must be exactly eight characters forming a real date; anything else returns an
        ' empty string instead of throwing.
        If Not Hizuke.Length = 8 Then
            Return String.Empty
        End If

        If Not IsDate(Strings.Left(Hizuke, 4) & "/" & Mid(Hizuke, 5, 2) & "/" & Mid(Hizuke, 7, 2)) Then
            Return String.Empty
        End If

        '指定された文化を使用するためのオブジェクトを生成
        culture = New System.Globalization.CultureInfo("ja-JP", True)
        ' Assigning JapaneseCalendar makes the "gg" and "yy" format specifiers produce the era
        ' name and the year within that era.
        culture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        Dim i_Nen, i_Tuki, i_Hi As Integer

        ' The string-to-Integer assignments rely on implicit conversion; the earlier IsDate check
        ' ensures these substrings are numeric.
        i_Nen = Strings.Left(Hizuke, 4)
        i_Tuki = Mid(Hizuke, 5, 2)
        i_Hi = Mid(Hizuke, 7, 2)

        tiDate = New DateTime(i_Nen, i_Tuki, i_Hi)

        If Type = True Then
            ' Type True gives e.g. "平成30年05月01日"; the default False gives the compact form
            ' "平成300501".
            ConvDate = tiDate.ToString("ggyy年MM月dd日", culture)
        Else
            ConvDate = tiDate.ToString("ggyyMMdd", culture)
        End If

        '平成31年4月30日を跨いだら「平成」を「令和」に置き換え
        If DateTime.Now.Year = 2019 _
           AndAlso Hizuke > "20190430" AndAlso ConvDate.Substring(0, 2) = "平成" Then
            ConvDate = ConvDate.Replace("平成", "令和")
            ' Reiwa year is the Gregorian year minus 2018, e.g. 20190501 gives 1; the Mid
            ' statement then overwrites characters 3–4 (the era year) with "01", giving
            ' "令和010501".
            i_Nen = CInt(Strings.Left(Hizuke, 4)) - 2018
            Mid(ConvDate, 3, 2) = i_Nen.ToString("00")
        End If
    End Function

    ''' <summary>
    ''' 和暦→西暦（８桁）変換
    ''' </summary>
    ''' <param name="Hizuke">和暦日付</param>
    ''' <returns></returns>
    ''' <remarks>西暦→和暦変換OK：yyyyMMdd　⇒　西暦8桁(yyyyMMdd)   それ以外：「""」（数値エラー）</remarks>
    Public Shared Function ConvDateJp(Hizuke As String) As String
        Dim Nen As String
        Dim tiDate As DateTime
        Dim culture As System.Globalization.CultureInfo
        Dim iNen, iTuki, iHi As Integer
        Dim Splt() As String
        ' Everything before the last six characters is taken as the era name, e.g. "平成310430" has
        ' length 8, so GengoCd is 2 and the era part is "平成".
        Dim GengoCd As Integer = Len(Hizuke) - 6

        If Hizuke.Equals(String.Empty) = True Then
            Return "Error"
        End If

        ' Right never returns more than the string holds, so this rejects input shorter than six
        ' characters.
        If Not Microsoft.VisualBasic.Right(Hizuke, 6).Length = 6 Then
            Return "Error"
        End If

        ' Each era adds its offset to the two-digit era year at positions 3–4, e.g. 平成31 gives
        ' 1988 + 31 = 2019, so "平成310430" returns "20190430". The Mid positions assume a
        ' two-character era name.
        If Microsoft.VisualBasic.Left(Hizuke, GengoCd).Equals("明治") Then
            Nen = CStr(1867 + CInt(Mid(Hizuke, 3, 2))) '//明治
        ElseIf Microsoft.VisualBasic.Left(Hizuke, GengoCd).Equals("大正") Then
            Nen = CStr(1911 + CInt(Mid(Hizuke, 3, 2))) '//大正
        ElseIf Microsoft.VisualBasic.Left(Hizuke, GengoCd).Equals("昭和") Then
            Nen = CStr(1925 + CInt(Mid(Hizuke, 3, 2))) '//昭和
        ElseIf Microsoft.VisualBasic.Left(Hizuke, GengoCd).Equals("平成") Then
            Nen = CStr(1988 + CInt(Mid(Hizuke, 3, 2))) '//平成
        ElseIf Microsoft.VisualBasic.Left(Hizuke, GengoCd).Equals("令和") Then
            Nen = CStr(2018 + CInt(Mid(Hizuke, 3, 2))) '//令和
        Else
            Nen = ""
        End If

        ' With an unrecognised era, Nen stays empty. If the joined text fails IsDate, the result
        ' is an empty string; otherwise CInt of the empty Nen below throws, and the Catch returns
        ' "Error".
        If Nen.Equals("") Then
            ReDim Splt(4)
            Splt(0) = Nen
            Splt(1) = "/"
            Splt(2) = Mid(Hizuke, 3, 2)
            Splt(3) = "/"
            Splt(4) = Mid(Hizuke, 5, 2)

            If Not IsDate(Splt(0) & Splt(1) & Splt(2) & Splt(3) & Splt(4)) Then
                Return String.Empty
            End If
        End If

        '//指定された文化を使用するためのオブジェクトを生成
        culture = New System.Globalization.CultureInfo("ja-JP", True)
        culture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        Try
            iNen = CInt(Nen)
            iTuki = CInt(Mid(Hizuke, 5, 2))
            iHi = CInt(Mid(Hizuke, 7, 2))

            ' DateTime construction rejects impossible month or day values, which also land in the
            ' Catch as "Error". The returned string is formatted without the Japanese culture, so
            ' it is Gregorian.
            tiDate = New DateTime(iNen, iTuki, iHi)

            Return tiDate.ToString("yyyyMMdd")
        Catch ex As Exception
            Return "Error"
        End Try

    End Function

    ''' <summary>
    ''' 元号年チェック
    ''' </summary>
    ''' <param name="strGengo">元号名（明治・大正・昭和・平成・令和）</param>
    ''' <param name="intNen">元号年</param>
    ''' <returns>0:OK　1:NG</returns>
    ''' <remarks></remarks>
    Public Shared Function genCheck(ByVal strGengo As String, ByVal intNen As Integer) As Integer


        ' An empty era name returns 1 here; any non-empty name goes on to the era table.
        If Not strGengo.Equals("") OrElse intNen.Equals("") Then


        Else
            Return 1
        End If

        ' Only the upper bound of each era's year is checked, so a zero or negative year passes.
        ' 令和 accepts any year, and an unknown era name returns 1.
        If strGengo.Equals("明治") Then
            If intNen > 45 Then
                Return 1
            End If
        ElseIf strGengo.Equals("大正") Then
            If intNen > 15 Then
                Return 1
            End If
        ElseIf strGengo.Equals("昭和") Then
            If intNen > 64 Then
                Return 1
            End If
        ElseIf strGengo.Equals("平成") Then
            If intNen > 31 Then
                Return 1
            End If
        ElseIf strGengo.Equals("令和") Then
            Return 0
        Else
            Return 1
        End If

        Return 0

    End Function

    ''' <summary>
    ''' 年齢取得
    ''' </summary>
    ''' <param name="birthDate">生年月日</param>
    ''' <param name="today">本日</param>
    ''' <returns>年齢</returns>
    ''' <remarks></remarks>
    Public Shared Function GetAge(ByVal birthDate As DateTime, ByVal today As DateTime) As Integer
        ' The year difference is reduced by one if the birthday has not yet come this year, e.g.
        ' born 2000-03-15 and today 2024-03-14 gives 24 - 1 = 23. A 29 February birthday counts as
        ' not yet reached on 28 February.
        Dim age As Integer = today.Year - birthDate.Year
        If today.Month < birthDate.Month OrElse
            (today.Month = birthDate.Month AndAlso today.Day < birthDate.Day) Then
            age -= 1
        End If
        Return age
    End Function


    ''' <summary>
    ''' ファイル開閉チェック
    ''' </summary>
    ''' <param name="filepass">ファイルパス</param>
    ''' <returns>0:未使用　1:使用中</returns>
    ''' <remarks></remarks>
    Public Shared Function OpenCheck(filepass As String, filename As String, listname As String) As Integer

        ' Dir returns the first file matching the path and pattern, or an empty string if none
        ' match. When nothing matches, the function falls through to 0.
        Dim strFile As String = Dir(filepass & filename)
        OpenCheck = 1

        Try
            If Not strFile = String.Empty Then
                ' Renaming each matching file to ".bak" and back fails with an IOException while
                ' another process holds the file open, which is how use is detected without
                ' changing the file.
                For Each targetFile As String In Directory.GetFiles(filepass, strFile)

                    If File.Exists(targetFile) Then
                        File.Move(targetFile, targetFile & ".bak")
                        File.Move(targetFile & ".bak", targetFile)
                    End If
                Next

            End If

            ' Reached only if every rename pair succeeded or no file matched, so 0 means no
            ' matching file was seen in use.
            OpenCheck = 0

        Catch exIO As IOException
            ' Only these two VB error numbers map to "in use" (1). Any other IO failure sets -1
            ' and is rethrown, so callers must handle exceptions as well as the return code.
            If Err.Number = 55 Or Err.Number = 57 Then 'ファイルは使用中です。
                OpenCheck = 1
            Else
                OpenCheck = -1
                Throw
            End If
        Catch ex As Exception
            OpenCheck = -1
            Throw
        End Try

    End Function

    ''' <summary>
    ''' フォーム上のテキストボックスに値設定用のフォームを表示する
    ''' </summary>
    ''' <param name="owner">呼び出し元画面</param>
    ''' <param name="ctrl">値を設定するControl</param>
    ''' <param name="shoriKbn">処理区分</param>
    ''' <param name="dataSbt">データ種別</param>
    ''' <remarks></remarks>
    Public Shared Sub dataSet(ByVal owner As IWin32Window,
                              ByVal ctrl As Control,
                              ByVal shoriKbn As String,
                              ByVal dataSbt As String)
        Try
            Dim sdata As FormMiniGamen
            Dim rtnOK As Boolean = True      '戻り値
            Dim rtnMsg As String = ""        '戻りメッセージ

            '実行可能な処理かチェックします
            If shoriKbn = 0 AndAlso rtnOK = True Then 'ミニ画面呼び出し
                If TypeOf ctrl Is TextBox Then
                Else
                    rtnOK = False
                    rtnMsg = "データを設定する項目が不明です。"
                    Exit Sub
                End If
            ElseIf shoriKbn = 1 AndAlso rtnOK = True Then                    'ミニ画面呼び出し
                rtnOK = True
            Else
                rtnMsg = "処理内容が不明です。"
                Exit Sub
            End If

            If rtnOK Then

                ' The data type is stored in the shared setting before FormMiniGamen is created.
                SagMeiboConst.p_SelectKbn = dataSbt

                '実行処理
                sdata = New FormMiniGamen
                ' The dialog is shown modally over owner only if the new form's lblFlg reads "1"
                ' once construction is done; otherwise nothing is displayed.
                If sdata.lblFlg.Text = "1" Then
                    sdata.ShowDialog(owner)
                End If

                sdata = Nothing
            Else
                MsgBox(rtnMsg)
                Exit Sub
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' テキストボックスに指定された入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub textControl(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim ctrl As Control

        Try

            ' The filter is chosen by the control's Tag. If Tag is Nothing, ToString throws, the
            ' empty Catch swallows it, and the key passes unfiltered.
            ctrl = DirectCast(sender, Control)

            If ctrl.Tag.ToString = String.Empty OrElse ctrl.Tag.ToString = "" Then
                Exit Sub
            ElseIf ctrl.Tag.ToString = "num" Then
                '半角数字を入力できるようにする
                If ("0"c <= e.KeyChar AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then

                Else

                    ' Setting Handled to True drops the keystroke. Only half-width digits 0–9 and
                    ' Backspace get through for "num", "number" and "ymd", and "tel" also allows
                    ' "-". Pasted text is not filtered here.
                    e.Handled = True

                End If
            ElseIf ctrl.Tag.ToString = "number" Then
                '半角数字を入力できるようにする
                If ("0"c <= e.KeyChar AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then

                Else
                    e.Handled = True

                End If
            ElseIf ctrl.Tag.ToString = "tel" Then
                '半角数字とハイフンだけ入力できるようにする
                If ("0"c <= e.KeyChar AndAlso e.KeyChar <= "9"c) OrElse
                    e.KeyChar = ControlChars.Back OrElse
                    e.KeyChar = "-"c Then

                Else
                    e.Handled = True

                End If
            ElseIf ctrl.Tag.ToString = "ymd" Then
                '半角数字を入力できるようにする
                If ("0"c <= e.KeyChar AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then

                Else

                    e.Handled = True

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 引数に指定されたテキストボックス全選択する
    ''' </summary>
    ''' <param name="txtBox"></param>
    ''' <remarks></remarks>
    Public Shared Sub selectText(ByVal txtBox As Object)

        'テキストを全選択する
        txtBox.SelectionStart = 0
        ' txtBox is late-bound Object, so any control with SelectionStart, SelectionLength and
        ' Text properties works; a missing member fails only at run time.
        txtBox.SelectionLength = Len(txtBox.Text)


    End Sub

    ''' <summary>
    ''' ホームページを開く
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub jumpIBHP(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim bFlg As Boolean = False

        Try
            ' Process.Start hands the configured homepage address to the shell, which opens it in
            ' the default browser. Any failure only shows a message box, and no exception reaches
            ' the caller.
            Process.Start(SagMeiboConst.P_HomepageAddress)
            bFlg = True

        Catch ex As Exception
            If bFlg = False Then
                MsgBox("ブラウザが開けませんでした。")
            End If
        End Try

    End Sub

    ''' <summary>
    ''' 区分チェック
    ''' </summary>
    ''' <param name="meiKbn">区分名称</param>
    ''' <param name="kbnCd">区分コード</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CheckKubun(ByVal meiKbn As String, ByVal kbnCd As String) As String

        ' Returns "" for an empty code, the 区分名称 on a match, or "#nothing" when neither lookup
        ' finds a row.
        Dim ret As String = ""
        If kbnCd = "" Then
            Return ret
        End If

        Dim accessMdb As AccessMdb
        Dim flg As Boolean
        accessMdb = New AccessMdb
        flg = False
        Dim datat As New DataTable
        Dim strSql As String = ""
        datat = Nothing

        '区分コードがDBに存在するか確認
        Dim ConStr As String = SagMeiboConst.DbPath & SagMeiboConst.DbName

        Try
            accessMdb.Connect(ConStr, -1)
            flg = True

            ' Single quotes in the inputs are doubled so they stay inside the SQL string literal.
            strSql = "select * from 区分名称マスタ where 名称区分 = '" & Replace(meiKbn, "'", "''") & "' and " & " 区分コード = '" & Replace(kbnCd, "'", "''") & "';"

            datat = accessMdb.ExecuteSql(strSql, -1)

            ' If no row matches as a code, the same value is tried against 区分名称 within the same
            ' 名称区分, so a user may type either the code or its name. Either way the name is
            ' returned.
            If datat.Rows.Count = 0 Then
                datat = Nothing
                strSql = "select * from 区分名称マスタ where 名称区分 = '" & Replace(meiKbn, "'", "''") & "' and 区分名称 = '" & Replace(kbnCd, "'", "''") & "';"
                datat = accessMdb.ExecuteSql(strSql, -1)
                If datat.Rows.Count = 0 Then
                    ret = "#nothing"
                Else
                    ret = datat.Rows(0).Item("区分名称")
                End If

            Else
                ret = datat.Rows(0).Item("区分名称")
            End If
            ' flg records that Connect succeeded, so the Catch disconnects only a live connection.
            ' Dispose in Finally runs on every path.
            accessMdb.Disconnect()
        Catch ex As Exception
            If flg Then
                accessMdb.Disconnect()
            End If
            Throw
        Finally
            accessMdb.Dispose()
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' 二次会社コードチェック
    ''' </summary>
    ''' <param name="CorpName">二次会社名</param>
    ''' <returns>二次会社コード</returns>
    ''' <remarks></remarks>
    Public Shared Function Check2jiCorp(ByVal CorpName As String) As String

        Dim ret As String = ""
        If CorpName = "" Then
            Return ret
        End If

        Dim accessMdb As AccessMdb
        Dim flg As Boolean
        accessMdb = New AccessMdb
        flg = False
        Dim datat As New DataTable
        Dim strSql As String = ""
        datat = Nothing

        '会社名がDBに存在するか確認
        Dim ConStr As String = SagMeiboConst.DbPath & SagMeiboConst.DbName

        Try
            accessMdb.Connect(ConStr, -1)
            flg = True

            ' Matching is by exact company name; if several rows share the name, the code from the
            ' first returned row is used.
            strSql = "select * from 二次会社マスタ where 会社名 = '" & Replace(CorpName, "'", "''") & "';"

            datat = accessMdb.ExecuteSql(strSql, -1)

            ' "#nothing" marks a name not found, as distinct from "" for empty input, so callers
            ' can tell a blank field from an unknown company.
            If datat.Rows.Count = 0 Then
                ret = "#nothing"
            Else
                ret = datat.Rows(0).Item("会社コード")
            End If
            accessMdb.Disconnect()
        Catch ex As Exception
            If flg Then
                accessMdb.Disconnect()
            End If
            Throw
        Finally
            accessMdb.Dispose()
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' 作業員コードチェック
    ''' </summary>
    ''' <param name="OperName">作業員名</param>
    ''' <returns>作業員コード</returns>
    ''' <remarks></remarks>
    Public Shared Function CheckOper(ByVal OperName As String) As String

        Dim ret As String = ""
        If OperName = "" Then
            Return ret
        End If

        Dim accessMdb As AccessMdb
        Dim flg As Boolean
        accessMdb = New AccessMdb
        flg = False
        Dim datat As New DataTable
        Dim strSql As String = ""
        datat = Nothing

        '作業員名がDBに存在するか確認
        Dim ConStr As String = SagMeiboConst.DbPath & SagMeiboConst.DbName

        Try
            accessMdb.Connect(ConStr, -1)
            flg = True

            ' Same lookup pattern as Check2jiCorp, keyed on the worker's full name; the first
            ' row's 作業員コード is returned, or "#nothing" if none matches.
            strSql = "select * from 作業員マスタ where 氏名 = '" & Replace(OperName, "'", "''") & "';"

            datat = accessMdb.ExecuteSql(strSql, -1)

            If datat.Rows.Count = 0 Then
                ret = "#nothing"
            Else
                ret = datat.Rows(0).Item("作業員コード")
            End If
            accessMdb.Disconnect()
        Catch ex As Exception
            If flg Then
                accessMdb.Disconnect()
            End If
            Throw
        Finally
            accessMdb.Dispose()
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' カーソル変更（指カーソル）
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub cursolChangeFinger()
        'カーソルを指の形にする
        If System.Windows.Forms.Cursor.Current <> System.Windows.Forms.Cursors.Hand Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' カーソル変更（通常カーソル）
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub cursolChangeNormal()

        'カーソルを通常の形に戻す
        If System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand Then
            ' Only a Hand cursor is reset, so a different cursor set elsewhere, such as a wait
            ' cursor, is left unchanged.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

    End Sub

End Class
