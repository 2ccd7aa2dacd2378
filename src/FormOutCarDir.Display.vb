' Fills a vehicle-report form from the Access database built from SagMeiboConst.DbPath and DbName.
' cmbSet loads the era names for category G2 into three combo boxes. iniSet then reads the single
' template row keyed 工事番号 '00000000'. It splits that row's three dates into era, year, month and
' day, looks up the vehicle, site agent and driver, and fills the text boxes. iniSet picks combo
' entries by matching their text, so cmbSet must run first. Each method disconnects on success or
' failure, rethrows any error and disposes the AccessMdb in Finally.
Option Strict Off

Imports System.Math

Imports System.Runtime.InteropServices

Partial Public Class FormOutCarDir
    Inherits System.Windows.Forms.Form

    Private Sub cmbSet()

        Dim da As New AccessMdb
        Dim isConnect As Boolean = False
        Dim dt As New DataTable
        Dim strSql As String = ""

        ' The new DataTable is dropped here; dt only ever holds the table returned by ExecuteSql.
        dt = Nothing

        Dim ConStr As String = SagMeiboConst.DbPath & SagMeiboConst.DbName

        Try

            'SQL文
            strSql = "select * from 区分名称マスタ where 名称区分 = 'G2' order by 区分コード"
            'データアクセスオブジェクトの関連付け
            da.Connect(ConStr, -1)
            isConnect = True

            '照会の実行
            dt = da.ExecuteSql(strSql, -1)

            ' Each combo is cleared before refilling, so calling cmbSet again does not duplicate
            ' entries.
            cmbShiNengoFrom.Items.Clear()
            cmbShiNengoFrom.BeginUpdate()
            'アイテムの追加
            cmbShiNengoFrom.Items.Add("")
            ' With no rows, each combo holds only the leading blank item, which lets the user
            ' choose no era.
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    cmbShiNengoFrom.Items.Add(dt.Rows(i)("区分名称"))
                Next
            End If
            cmbShiNengoFrom.EndUpdate()
            ' -1 leaves nothing selected, so the combo shows blank until iniSet or the user picks
            ' an era.
            cmbShiNengoFrom.SelectedIndex = -1

            cmbShiNengoTo.Items.Clear()
            cmbShiNengoTo.BeginUpdate()
            'アイテムの追加
            cmbShiNengoTo.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    cmbShiNengoTo.Items.Add(dt.Rows(i)("区分名称"))
                Next
            End If
            cmbShiNengoTo.EndUpdate()
            cmbShiNengoTo.SelectedIndex = -1

            cmbTeishutsuNengo.Items.Clear()
            cmbTeishutsuNengo.BeginUpdate()
            'アイテムの追加
            cmbTeishutsuNengo.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    cmbTeishutsuNengo.Items.Add(dt.Rows(i)("区分名称"))
                Next
            End If
            cmbTeishutsuNengo.EndUpdate()
            cmbTeishutsuNengo.SelectedIndex = -1

            da.Disconnect()

        Catch ex As Exception

            ' Disconnect is only called if Connect had succeeded; Throw then rethrows the original
            ' exception with its stack intact.
            If isConnect = True Then
                da.Disconnect()
            End If
            Throw
        Finally
            da.Dispose()
        End Try


    End Sub

    Private Sub iniSet()

        Dim da As New AccessMdb
        Dim isConnect As Boolean = False
        Dim dt As New DataTable
        Dim nLen As Integer
        Dim strReki() As String
        Dim strNengo() As String
        Dim strNen() As String
        Dim strTsuki() As String
        Dim strHi() As String
        Dim strSQL As String = ""
        Dim strDir As String = ""
        Dim strSekinin As String = ""
        Dim strUnten As String = ""
        Dim strFullPath As String = ""
        Dim strMoji As String

        ' ReDim 2 gives three slots: 0 is the submission date, 1 is the period start and 2 is the
        ' period end. The other four arrays are sized to match.
        ReDim strReki(2)
        ReDim strNengo(strReki.Length - 1)
        ReDim strNen(strReki.Length - 1)
        ReDim strTsuki(strReki.Length - 1)
        ReDim strHi(strReki.Length - 1)

        ' The flag is reset before any lookup, so it stays False unless the site-agent query below
        ' finds exactly one worker.
        l_IsTableExists = False

        Try

            strFullPath = SagMeiboConst.DbPath & SagMeiboConst.DbName

            'データアクセスオブジェクトの関連付け
            da.Connect(strFullPath, -1)
            isConnect = True

            strSQL = "select * from 車輌届出力テーブル where 工事番号 = '00000000'"
            dt = da.ExecuteSql(strSQL, -1)
            ' Only exactly one template row fills the form; zero or several rows leave every
            ' control as it was.
            If dt.Rows.Count = 1 Then

                ' Prefixing "" turns a DBNull field into an empty string before ConvDate sees it.
                strReki(0) = SagMeiboFunc.ConvDate("" & dt.Rows(0).Item("提出年月日"), False)
                strReki(1) = SagMeiboFunc.ConvDate("" & dt.Rows(0).Item("使用期間　自"), False)
                strReki(2) = SagMeiboFunc.ConvDate("" & dt.Rows(0).Item("使用期間　至"), False)

                For i = 0 To strReki.Length - 1
                    strMoji = ""
                    ' The last six characters are read as two-digit year, month and day, and
                    ' whatever comes before them is the era name. For example, era text followed
                    ' by "050412" gives year "05", month "04" and day "12". An empty date blanks
                    ' all four parts.
                    strMoji = Strings.Right(strReki(i), 6)
                    If Not strMoji.Equals("") Then
                        nLen = strReki(i).Length - 6
                        strNengo(i) = Strings.Left(strReki(i), nLen)
                        strNen(i) = Mid(strMoji, 1, 2)
                        strTsuki(i) = Mid(strMoji, 3, 2)
                        strHi(i) = Mid(strMoji, 5, 2)
                    Else
                        strNengo(i) = ""
                        strNen(i) = ""
                        strTsuki(i) = ""
                        strHi(i) = ""
                    End If
                Next i

                txtJigyoshoName.Text = "" & dt.Rows(0).Item("事業所の名称")
                txtShochoName.Text = "" & dt.Rows(0).Item("所長名")
                txtKojiName.Text = "" & dt.Rows(0).Item("工事名")

                ' The lookup runs only when the vehicle code is neither DBNull nor empty;
                ' otherwise txtCarNo keeps its current text. Single quotes in the code are doubled
                ' so that they stay inside the SQL literal.
                If Not ((dt.Rows(0).Item("使用車輌番号") Is System.DBNull.Value) OrElse (dt.Rows(0).Item("使用車輌番号").Equals(""))) Then
                    strDir = "select * from (車輌マスタ" _
                            & " left join 作業員マスタ 作業員２" _
                            & " on 作業員２.作業員コード = 車輌マスタ.安全運転管理者コード)" _
                            & " where 車輌コード = '" & Replace("" & dt.Rows(0).Item("使用車輌番号"), "'", "''") & "'"
                    ' The vehicle row is joined with its safety-driving manager, aliased 作業員２, and
                    ' kept in the shared l_dt slot 2.
                    l_dt(2) = da.ExecuteSql(strDir, -1)
                    If l_dt(2).Rows.Count = 1 Then
                        txtCarNo.Text = l_dt(2).Rows(0).Item("車輌番号")
                    Else
                        txtCarNo.Text = ""
                    End If
                End If

                If Not ((dt.Rows(0).Item("現場代理人") Is System.DBNull.Value) OrElse (dt.Rows(0).Item("現場代理人").Equals(""))) Then
                    strSekinin = "select *" _
                            & " from ((作業員マスタ inner join 作業員詳細テーブル１" _
                            & " on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード)" _
                            & " left join 二次会社マスタ on 作業員マスタ.所属会社コード = 二次会社マスタ.会社コード)" _
                            & " where 作業員マスタ.作業員コード = '" & Replace("" & dt.Rows(0).Item("現場代理人"), "'", "''") & "'"
                    ' The site agent's worker, detail and company row goes into l_dt slot 0. It is
                    ' the only lookup that sets l_IsTableExists.
                    l_dt(0) = da.ExecuteSql(strSekinin, -1)
                    If l_dt(0).Rows.Count = 1 Then
                        txtSekininName.Text = l_dt(0).Rows(0).Item("氏名")
                        l_IsTableExists = True
                    Else
                        txtSekininName.Text = ""
                    End If
                End If

                If Not ((dt.Rows(0).Item("運転手") Is System.DBNull.Value) OrElse (dt.Rows(0).Item("運転手").Equals(""))) Then
                    strUnten = "select *" _
                            & " from ((作業員マスタ inner join 作業員詳細テーブル１" _
                            & " on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード)" _
                            & " left join 二次会社マスタ on 作業員マスタ.所属会社コード = 二次会社マスタ.会社コード)" _
                            & " where 作業員マスタ.作業員コード = '" & Replace("" & dt.Rows(0).Item("運転手"), "'", "''") & "'"
                    ' The driver uses the same worker/detail/company query as the site agent and
                    ' is kept in l_dt slot 1.
                    l_dt(1) = da.ExecuteSql(strUnten, -1)
                    If l_dt(1).Rows.Count = 1 Then
                        txtUntenName.Text = l_dt(1).Rows(0).Item("氏名")
                    Else
                        txtUntenName.Text = ""
                    End If
                End If

                ' Each index is selected in turn until the combo text equals the era part. If no
                ' item matches, the loop ends with the last item selected.
                If Not strReki(0).Equals("") Then
                    For intNo = 0 To cmbTeishutsuNengo.Items.Count - 1
                        cmbTeishutsuNengo.SelectedIndex = intNo
                        If cmbTeishutsuNengo.Text.Equals(strNengo(0)) Then
                            Exit For
                        End If
                    Next
                End If
                ' Year, month and day are written even when the date was empty, which clears these
                ' boxes.
                txtTeishutsuNen.Text = strNen(0)
                txtTeishutsuTsuki.Text = strTsuki(0)
                txtTeishutsuHi.Text = strHi(0)

                If Not strReki(1).Equals("") Then
                    For intNo = 0 To cmbShiNengoFrom.Items.Count - 1
                        cmbShiNengoFrom.SelectedIndex = intNo
                        If cmbShiNengoFrom.Text.Equals(strNengo(1)) Then
                            Exit For
                        End If
                    Next
                End If
                txtShiNenFrom.Text = strNen(1)
                txtShiTsukiFrom.Text = strTsuki(1)
                txtShiHiFrom.Text = strHi(1)

                If Not strReki(2).Equals("") Then
                    For intNo = 0 To cmbShiNengoTo.Items.Count - 1
                        cmbShiNengoTo.SelectedIndex = intNo
                        If cmbShiNengoTo.Text.Equals(strNengo(2)) Then
                            Exit For
                        End If
                    Next
                End If
                txtShiNenTo.Text = strNen(2)
                txtShiTsukiTo.Text = strTsuki(2)
                txtShiHiTo.Text = strHi(2)

                ' The four route fields overwrite their boxes only when not DBNull; a null field
                ' leaves the box's existing text.
                If Not (dt.Rows(0).Item("運行経路１") Is System.DBNull.Value) Then
                    txtUnkoKeiroJi.Text = "" & dt.Rows(0).Item("運行経路１")
                End If

                If Not (dt.Rows(0).Item("運行経路２") Is System.DBNull.Value) Then
                    txtUnkoKeiroKeiyu1.Text = "" & dt.Rows(0).Item("運行経路２")
                End If

                If Not (dt.Rows(0).Item("運行経路３") Is System.DBNull.Value) Then
                    txtUnkoKeiroKeiyu2.Text = "" & dt.Rows(0).Item("運行経路３")
                End If

                If Not dt.Rows(0).Item("運行経路４") Is System.DBNull.Value Then
                    txtUnkoKeiroItaru.Text = "" & dt.Rows(0).Item("運行経路４")
                End If

            End If

            ' Disconnect happens whether or not the template row was found.
            da.Disconnect()

        Catch ex As Exception

            If isConnect = True Then
                da.Disconnect()
            End If
            Throw
        Finally
            da.Dispose()
        End Try

    End Sub

End Class
