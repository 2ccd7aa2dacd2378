' Fills the input controls of the output form from the Access database opened at DbPath & DbName.
' cmbSet loads the era names (名称区分 'G2' of 区分名称マスタ, in 区分コード order) into the creation and
' submission era combo boxes. iniSet then loads the saved settings row (工事番号 '00000000') of
' 作業員名簿出力テーブル into the date, name, company and operator boxes. iniSet selects eras by matching the
' text of the combo items, so cmbSet has to fill them first. Both methods connect, query, fill
' controls and disconnect. On any exception they disconnect only if the connect succeeded,
' rethrow, and always dispose the connection.
Option Explicit On

Partial Public Class FormOutOperatorDir
    Inherits System.Windows.Forms.Form

    '******************************************************************************
    '* プロパティ定義                                                             *
    '******************************************************************************
    ' データテーブル
    '  (0): 従事者１
    '  (1): 従事者２
    '   ： 
    ' 会社コード

    '******************************************************************************
    '* 処理名     : 年号コンボボックスセット                                      *
    '* 機能       : 各年号コンボボックスに選択項目を追加する                      *
    '* 備考       :                                                               *
    '******************************************************************************
    Private Sub cmbSet()

        ' A new AccessMdb instance is created for each call, and the Finally block disposes it
        ' whether the method succeeds or throws.
        Dim cn As New AccessMdb
        Dim cnFlg As Boolean = False
        Dim dt As New DataTable
        Dim sSql As String = ""

        'データテーブルの初期化
        dt = Nothing

        'DBバスの設定
        Dim Path As String = DbPath & DbName

        Try

            '年号マスタから年号を全件取得
            sSql = "select * from 区分名称マスタ where 名称区分 = 'G2' order by 区分コード"

            'データベースをオープンする
            cn.Connect(Path, -1)
            ' Set only after Connect returns, so the Catch block disconnects only a connection
            ' that actually opened.
            cnFlg = True

            'SQL発行
            dt = cn.ExecuteSql(sSql, -1)

            '作成年号コンボボックス初期設定 ------------------------------------------

            'コンボボックス初期化
            cmbSakuseiNengo.Items.Clear()
            ' BeginUpdate stops the list from redrawing on every Add until the matching EndUpdate.
            cmbSakuseiNengo.BeginUpdate()

            '空セット
            cmbSakuseiNengo.Items.Add("")
            ' The blank entry is index 0, so the era rows follow from index 1 in 区分コード order;
            ' iniSet later selects by text, not by index.
            If dt.Rows.Count > 0 Then
                For iLngCnt As Integer = 0 To dt.Rows.Count - 1
                    cmbSakuseiNengo.Items.Add(dt.Rows(iLngCnt).Item("区分名称"))
                Next
            End If

            cmbSakuseiNengo.EndUpdate()

            '選択を解除
            cmbSakuseiNengo.SelectedIndex = -1
            '-------------------------------------------------------------------------

            '提出年号コンボボックス初期設定 ------------------------------------------

            'コンボボックス初期化
            cmbTeishutsuNengo.Items.Clear()
            ' Same fill as the creation era list from the same DataTable, so both combo boxes hold
            ' identical items.
            cmbTeishutsuNengo.BeginUpdate()

            '空セット
            cmbTeishutsuNengo.Items.Add("")
            If dt.Rows.Count > 0 Then
                For iLngCnt As Integer = 0 To dt.Rows.Count - 1
                    cmbTeishutsuNengo.Items.Add(dt.Rows(iLngCnt).Item("区分名称"))
                Next
            End If

            cmbTeishutsuNengo.EndUpdate()

            '選択を解除
            cmbTeishutsuNengo.SelectedIndex = -1
            '-------------------------------------------------------------------------

            'データベースのクローズ
            cn.Disconnect()

        Catch ex As Exception

            ' Disconnect only when Connect succeeded; if Connect itself failed there is nothing to
            ' close.
            If (cnFlg) Then
                cn.Disconnect()
            End If

            ' Rethrows the original exception to the caller after cleanup; the Finally block still
            ' disposes the connection.
            Throw

        Finally

            'インスタンス解放
            cn.Dispose()

        End Try

    End Sub
    '******************************************************************************
    '* 処理名     : 初期処理                                                      *
    '* 機能       : コンボボックスの値をセットする                                *
    '* 備考       :                                                               *
    '******************************************************************************
    Private Sub iniSet()

        ' One connection serves several queries here: the settings row, the company lookup and up
        ' to ten worker lookups.
        Dim cn As New AccessMdb
        Dim cnFlg As Boolean = False
        Dim dt As New DataTable
        Dim lngPos As Integer
        Dim strWareki() As String
        Dim strNen() As String
        Dim strTuki() As String
        Dim strHi() As String
        Dim sSql As String = ""
        Dim listItem() As String
        Dim Path As String = ""

        ' Two-slot work array: index 0 is the creation date and index 1 the submission date. The
        ' four split arrays are sized to match, so index i names the same date in each.
        Dim aryStrWk(1) As String
        ReDim strWareki(aryStrWk.Length - 1)
        ReDim strNen(aryStrWk.Length - 1)
        ReDim strTuki(aryStrWk.Length - 1)
        ReDim strHi(aryStrWk.Length - 1)
        ' One slot per operator table; the ten assignments below fill indices 0 to 9, so
        ' l_dataTableOpe is expected to have ten entries.
        ReDim listItem(l_dataTableOpe.Length - 1)

        Try

            'DBバスの設定
            Path = DbPath & DbName

            'データベースをオープンする
            cn.Connect(Path, -1)
            cnFlg = True

            'SQL文生成
            sSql = "select * from 作業員名簿出力テーブル where 工事番号 = '00000000'"

            'SQL発行
            dt = cn.ExecuteSql(sSql, -1)

            ' Only a single matching settings row is loaded; with zero or several rows every
            ' control keeps its current value and the connection is just closed.
            If dt.Rows.Count = 1 Then

                '作成日
                aryStrWk(0) = ConvDate("" & dt.Rows(0).Item("作成日"), False)
                '提出日
                aryStrWk(1) = ConvDate("" & dt.Rows(0).Item("提出日"), False)

                For i As Integer = 0 To aryStrWk.Length - 1

                    'チェック用変数セット
                    Dim strWk As String = ""
                    ' Right returns the whole string when it has fewer than six characters, and an
                    ' empty string for an empty date, which selects the Else branch.
                    strWk = Microsoft.VisualBasic.Right(aryStrWk(i), 6)

                    If Not strWk.Equals("") Then
                        '和暦文字列取得
                        lngPos = aryStrWk(i).Length - 6
                        ' The converted date is taken as an era name followed by six digits
                        ' YYMMDD; for example "令和050412" splits into era "令和", year "05", month
                        ' "04" and day "12".
                        strWareki(i) = Microsoft.VisualBasic.Left(aryStrWk(i), lngPos)
                        '年文字列取得
                        strNen(i) = Microsoft.VisualBasic.Mid(strWk, 1, 2)
                        '月文字列取得
                        strTuki(i) = Microsoft.VisualBasic.Mid(strWk, 3, 2)
                        '日文字列取得
                        strHi(i) = Microsoft.VisualBasic.Mid(strWk, 5, 2)
                    Else
                        ' An empty date leaves all four parts empty, so the three text boxes are
                        ' cleared and the era combo box is not touched below.
                        strWareki(i) = ""
                        strNen(i) = ""
                        strTuki(i) = ""
                        strHi(i) = ""
                    End If
                Next

                '事業所名
                txtJigyoshoName.Text = "" & dt.Rows(0).Item("事業所の名称")

                '所長名
                txtShochoName.Text = "" & dt.Rows(0).Item("所長名")

                ' A null or empty 二次会社名 skips the lookup and leaves txtNijiCompName and l_CompCd
                ' as they were; otherwise its value is matched against 会社コード, with single quotes
                ' doubled inside the SQL literal.
                If Not dt.Rows(0).Item("二次会社名") Is DBNull.Value AndAlso _
                        Not dt.Rows(0).Item("二次会社名").Equals("") Then

                    Dim dt2 As New DataTable
                    Dim sSql2 As String = ""

                    '二次会社データを取得
                    sSql2 = "select 会社コード as 会社コード, " _
                        & "会社名 as 会社名 " _
                        & "from 二次会社マスタ where 会社コード = '" _
                        & CStr(dt.Rows(0).Item("二次会社名")).Replace("'", "''") & "'"

                    'SQL発行
                    dt2 = cn.ExecuteSql(sSql2, -1)

                    ' Only an exact single match sets l_CompCd and the company name; otherwise the
                    ' name box is cleared, but l_CompCd keeps its previous value.
                    If dt2.Rows.Count = 1 Then
                        l_CompCd = dt2.Rows(0).Item("会社コード")
                        txtNijiCompName.Text = dt2.Rows(0).Item("会社名")

                    Else
                        txtNijiCompName.Text = ""
                    End If
                End If

                '--------------------------------
                '作成、提出日が保存されている場合
                '   Dateを分割し、各コントロールに表示する
                '--------------------------------
                '作成年号として、保存されている年号名をコンボボックスより選択する
                If Not aryStrWk(0).Equals("") Then
                    ' Steps the selection through each item until its text equals the saved era
                    ' name; if no item matches, the loop ends with the last item selected.
                    For i As Integer = 0 To cmbSakuseiNengo.Items.Count - 1
                        cmbSakuseiNengo.SelectedIndex = i          'リストから該当する行を選択
                        If cmbSakuseiNengo.Text.Equals(strWareki(0)) Then '選択した行の名称が保存されている名称と一致する場合
                            Exit For
                        End If
                    Next
                End If
                '作成年
                txtSakuseiNen.Text = strNen(0)
                '作成月
                txtSakuseiTsuki.Text = strTuki(0)
                '作成日
                txtSakuseiHi.Text = strHi(0)

                '提出年号として、保存されている年号名をコンボボックスより選択する
                If Not aryStrWk(1).Equals("") Then
                    ' Same search for the submission era, with the same result when nothing
                    ' matches.
                    For i As Integer = 0 To cmbTeishutsuNengo.Items.Count - 1
                        cmbTeishutsuNengo.SelectedIndex = i         'リストから該当する行を選択
                        If cmbTeishutsuNengo.Text.Equals(strWareki(1)) Then '選択した行の名称が保存されている名称と一致する場合
                            Exit For
                        End If
                    Next
                End If
                '提出年
                txtTeishutsuNen.Text = strNen(1)
                '提出月
                txtTeishutsuTsuki.Text = strTuki(1)
                '提出日
                txtTeishutsuHi.Text = strHi(1)

                '作業員コード
                listItem(0) = "" & dt.Rows(0).Item("作業員コード１")
                listItem(1) = "" & dt.Rows(0).Item("作業員コード２")
                listItem(2) = "" & dt.Rows(0).Item("作業員コード３")
                listItem(3) = "" & dt.Rows(0).Item("作業員コード４")
                listItem(4) = "" & dt.Rows(0).Item("作業員コード５")
                listItem(5) = "" & dt.Rows(0).Item("作業員コード６")
                listItem(6) = "" & dt.Rows(0).Item("作業員コード７")
                listItem(7) = "" & dt.Rows(0).Item("作業員コード８")
                listItem(8) = "" & dt.Rows(0).Item("作業員コード９")
                listItem(9) = "" & dt.Rows(0).Item("作業員コード１０")

                ' Position i of 作業員コード(i + 1) decides both the l_dataTableOpe slot and the
                ' txtOperator box it fills.
                For i As Integer = 0 To listItem.Length - 1

                    ' Empty codes skip the query, so their l_dataTableOpe slot and text box are
                    ' left as they were.
                    If Not listItem(i).Equals("") Then

                        Dim sSql2 As String = ""
                        Dim dt2 As New DataTable

                        'SQL生成
                        sSql2 = "select * from (((((作業員マスタ " _
                                & "inner join 作業員詳細テーブル１ " _
                                & "on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード) " _
                                & "inner join 作業員詳細テーブル２ " _
                                & "on 作業員マスタ.作業員コード = 作業員詳細テーブル２.作業員コード) " _
                                & "inner join 作業員詳細テーブル３ " _
                                & "on 作業員マスタ.作業員コード = 作業員詳細テーブル３.作業員コード) " _
                                & "inner join 作業員詳細テーブル４ " _
                                & "on 作業員マスタ.作業員コード = 作業員詳細テーブル４.作業員コード) " _
                                & "left join 二次会社マスタ on 作業員マスタ.所属会社コード = 二次会社マスタ.会社コード) " _
                                & "where 作業員マスタ.作業員コード = '" & listItem(i).Replace("'", "''") & "'"

                        ' The inner joins return a worker only when rows exist in all four detail
                        ' tables, while the left join keeps workers whose 所属会社コード has no 二次会社マスタ
                        ' match. The whole joined table is stored in l_dataTableOpe(i) even when
                        ' it has no rows.
                        l_dataTableOpe(i) = cn.ExecuteSql(sSql2, -1)

                        'l_dataTableOpe作成
                        If l_dataTableOpe(i).Rows.Count = 1 Then

                            '作業員名を対象テキストボックスに代入
                            '従事者テキストボックス
                            Select Case i
                                ' Case i writes to txtOperator(i + 1); for example 作業員コード３ sits at
                                ' index 2 and fills txtOperator3, and a lookup without exactly one
                                ' row leaves the box unchanged.
                                Case 0
                                    txtOperator1.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 1
                                    txtOperator2.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 2
                                    txtOperator3.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 3
                                    txtOperator4.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 4
                                    txtOperator5.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 5
                                    txtOperator6.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 6
                                    txtOperator7.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 7
                                    txtOperator8.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 8
                                    txtOperator9.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                                Case 9
                                    txtOperator10.Text = "" & l_dataTableOpe(i).Rows(0).Item("氏名")
                            End Select
                        End If
                    End If
                Next

            End If

            'データベースのクローズ
            cn.Disconnect()

        Catch ex As Exception

            ' Same cleanup as cmbSet: disconnect only an opened connection, then rethrow so the
            ' caller sees the failure.
            If (cnFlg) Then
                cn.Disconnect()
            End If

            Throw

        Finally

            'インスタンス解放
            cn.Dispose()

        End Try

    End Sub

End Class
