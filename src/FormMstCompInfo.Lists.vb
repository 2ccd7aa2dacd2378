' Loads every row of the category-name master table with one query, then fills the form's
' drop-down lists from that single DataTable. Each list keeps only the rows whose 名称区分 equals its
' own code. Some lists share a code, such as TR for both business-type lists and G2 for both era
' lists, so each pair shows the same choices. The connection is opened once and closed on success,
' or on failure if it had been opened. The AccessMdb object is disposed in every case, and errors
' are rethrown to the caller.
Imports log4net

Partial Public Class FormMstCompInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each list is cleared before it is refilled, so calling this again rebuilds the items rather
    ''' than adding duplicates.
    ''' </summary>
    Private Sub cmbSet()

        Dim dba As AccessMdb = New AccessMdb
        Dim flgConnect As Boolean = False

        Dim dt As DataTable = New DataTable
        Dim sql As String = ""
        ' The new DataTable is discarded at once; dt only gets a value from ExecuteSql, and if
        ' that throws, the catch rethrows before dt is read.
        dt = Nothing

        ' The path and file name are joined directly, and no separator is inserted here.
        Dim connStr As String = SagMeiboConst.DbPath & SagMeiboConst.DbName

        Try
            ' Rows are sorted by category and then by code, and the loops keep row order, so each
            ' list shows its names in code order.
            sql = "select * from 区分名称マスタ order by 名称区分, 区分コード"
            dba.Connect(connStr, -1)
            ' The flag is set only after Connect returns, so the catch block disconnects only when
            ' a connection was actually opened.
            flgConnect = True
            dt = dba.ExecuteSql(sql, -1)

            '相手先組織名称
            cmbSoskiSbt.Items.Clear()
            ' BeginUpdate and EndUpdate hold back repainting while many items are added, and every
            ' list below follows the same pattern.
            cmbSoskiSbt.BeginUpdate()
            ' The blank first entry gives the user a way to choose no value, so matching names
            ' start at index 1.
            cmbSoskiSbt.Items.Add("")
            ' With zero rows the loop is skipped, and the list holds only the blank entry.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Every row is scanned for every list. For example, a row whose code is "KA"
                    ' is skipped here and appears only in cmbKaiSbt.
                    If dt.Rows(i)("名称区分") = "SO" Then
                        cmbSoskiSbt.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbSoskiSbt.EndUpdate()
            ' Index -1 leaves nothing selected, not even the blank entry. A list of "", A, B
            ' therefore shows empty text with SelectedIndex -1 rather than 0.
            cmbSoskiSbt.SelectedIndex = -1

            '組織名称
            cmbKaiSbt.Items.Clear()
            cmbKaiSbt.BeginUpdate()
            cmbKaiSbt.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KA" Then
                        cmbKaiSbt.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKaiSbt.EndUpdate()
            cmbKaiSbt.SelectedIndex = -1

            '取扱業種種別１
            cmbToriGyoshu1.Items.Clear()
            cmbToriGyoshu1.BeginUpdate()
            cmbToriGyoshu1.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "TR" Then
                        cmbToriGyoshu1.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbToriGyoshu1.EndUpdate()
            cmbToriGyoshu1.SelectedIndex = -1

            '取扱業種種別２
            cmbToriGyoshu2.Items.Clear()
            ' This uses the same TR filter as cmbToriGyoshu1, so both business-type lists hold
            ' identical items.
            cmbToriGyoshu2.BeginUpdate()
            cmbToriGyoshu2.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "TR" Then
                        cmbToriGyoshu2.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbToriGyoshu2.EndUpdate()
            cmbToriGyoshu2.SelectedIndex = -1

            '建設許可片名称
            cmbKenKyoka1.Items.Clear()
            cmbKenKyoka1.BeginUpdate()
            cmbKenKyoka1.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KN" Then
                        cmbKenKyoka1.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKenKyoka1.EndUpdate()
            cmbKenKyoka1.SelectedIndex = -1

            ' This second list uses the same KN code, so it mirrors cmbKenKyoka1.
            cmbKenKyoka2.Items.Clear()
            cmbKenKyoka2.BeginUpdate()
            cmbKenKyoka2.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KN" Then
                        cmbKenKyoka2.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKenKyoka2.EndUpdate()
            cmbKenKyoka2.SelectedIndex = -1


            '許可区分
            cmbKyokaKbn1.Items.Clear()
            cmbKyokaKbn1.BeginUpdate()
            cmbKyokaKbn1.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KK" Then
                        cmbKyokaKbn1.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKyokaKbn1.EndUpdate()
            cmbKyokaKbn1.SelectedIndex = -1

            ' This list uses the same KK code as cmbKyokaKbn1.
            cmbKyokaKbn2.Items.Clear()
            cmbKyokaKbn2.BeginUpdate()
            cmbKyokaKbn2.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KK" Then
                        cmbKyokaKbn2.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKyokaKbn2.EndUpdate()
            cmbKyokaKbn2.SelectedIndex = -1

            '有効期限（年号）
            cmbKyokaNengo1.Items.Clear()
            cmbKyokaNengo1.BeginUpdate()
            cmbKyokaNengo1.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "G1" Then
                        cmbKyokaNengo1.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKyokaNengo1.EndUpdate()
            cmbKyokaNengo1.SelectedIndex = -1

            ' This uses the same G1 code as cmbKyokaNengo1, so both expiry-era lists match.
            cmbKyokaNengo2.Items.Clear()
            cmbKyokaNengo2.BeginUpdate()
            cmbKyokaNengo2.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "G1" Then
                        cmbKyokaNengo2.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKyokaNengo2.EndUpdate()
            cmbKyokaNengo2.SelectedIndex = -1

            '建設業健康保険
            cmbKenpoName.Items.Clear()
            cmbKenpoName.BeginUpdate()
            cmbKenpoName.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KH" Then
                        cmbKenpoName.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKenpoName.EndUpdate()
            cmbKenpoName.SelectedIndex = -1

            '厚生年金
            cmbKouseiName.Items.Clear()
            cmbKouseiName.BeginUpdate()
            cmbKouseiName.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KO" Then
                        cmbKouseiName.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKouseiName.EndUpdate()
            cmbKouseiName.SelectedIndex = -1


            ' This list is filled from rows with the code KY.
            cmbKoyoName.Items.Clear()
            cmbKoyoName.BeginUpdate()
            cmbKoyoName.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "KY" Then
                        cmbKoyoName.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKoyoName.EndUpdate()
            cmbKoyoName.SelectedIndex = -1

            '（健康保険）年号
            cmbKenkoNengo.Items.Clear()
            cmbKenkoNengo.BeginUpdate()
            cmbKenkoNengo.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("名称区分") = "G2" Then
                        cmbKenkoNengo.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbKenkoNengo.EndUpdate()
            cmbKenkoNengo.SelectedIndex = -1

            '特定届出年号
            cmbTokushuNengo.Items.Clear()
            cmbTokushuNengo.BeginUpdate()
            cmbTokushuNengo.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' This uses G2, the same code as cmbKenkoNengo, rather than G1, which the
                    ' licence-era lists use.
                    If dt.Rows(i)("名称区分") = "G2" Then
                        cmbTokushuNengo.Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
            End If
            cmbTokushuNengo.EndUpdate()
            cmbTokushuNengo.SelectedIndex = -1

            ' On success the connection is closed here, inside the Try, so the catch block only
            ' has to handle the failure path.
            dba.Disconnect()
        Catch ex As Exception
            If flgConnect = True Then
                dba.Disconnect()
            End If
            ' The rethrow keeps the original stack trace. If a later step fails, lists filled
            ' earlier in this method keep their new items.
            Throw
        Finally
            ' Dispose runs on both the success and failure paths, always after any Disconnect
            ' call.
            dba.Dispose()
        End Try
    End Sub

End Class
