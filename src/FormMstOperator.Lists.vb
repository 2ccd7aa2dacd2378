' Fills the drop-down lists on this operator form from a single read of the 区分名称マスタ table in an
' Access database. One query loads every row, ordered by 名称区分 and then 区分コード, into a DataTable.
' The same table is then scanned once per combo box, keeping only rows whose 名称区分 matches that
' box's code and adding their 区分名称 text. The database connection is opened before the first box is
' filled and closed after the last. A failure at any point closes an opened connection, disposes
' the helper and rethrows to the caller.
Option Explicit On

Imports log4net

Partial Public Class FormMstOperator
    Inherits System.Windows.Forms.Form

#Region "コンボボックスセット"
    '------------------------------------------------------------------------------------------------------
    '   機能      :   コンボボックスに値セット
    '   返り値     :   
    '   機能説明    :   コンボボックスに値セット
    '------------------------------------------------------------------------------------------------------
    Private Sub cmbSet()
        ' The database helper is owned by this method alone: it is connected here, disconnected on
        ' both the success and failure paths, and disposed in Finally whatever happens.
        Dim mdb As New AccessMdb
        ' Records whether Connect returned without throwing, so the Catch block only calls
        ' Disconnect on a connection that was actually opened.
        Dim db_conn As Boolean = False
        Dim record_set As New DataTable
        Dim sql_text As String = ""
        record_set = Nothing

        ' The file path is a plain concatenation of the two constants, so any path separator
        ' between folder and file name must already be part of one of those values.
        Dim mdbPath As String = SagMeiboConst.DbPath + SagMeiboConst.DbName

        Try
            ' Every category is read in one query rather than one query per box; the ORDER BY puts
            ' rows in 区分コード order within each 名称区分, and that is the order the items appear in each
            ' list.
            sql_text = "select * from 区分名称マスタ order by 名称区分, 区分コード"

            ' Connect must succeed before ExecuteSql is called; db_conn is set only after it
            ' returns, so an exception thrown by Connect skips the Disconnect in Catch.
            mdb.Connect(mdbPath, -1)
            db_conn = True
            ' The resulting DataTable is the only data source for all the boxes below; nothing
            ' after this line touches the database again until Disconnect.
            record_set = mdb.ExecuteSql(sql_text, -1)

            ' Loop counters for the scans below; each is reset by its For statement, so its
            ' starting value does not matter.
            Dim intI As Integer = 0
            Dim intJ As Integer = 0
            Dim intK As Integer = 0
            Dim intL As Integer = 0
            Dim intM As Integer = 0
            Dim intN As Integer = 0
            Dim intO As Integer = 0
            Dim intP As Integer = 0
            Dim intQ As Integer = 0
            Dim intR As Integer = 0
            Dim intS As Integer = 0
            Dim intT As Integer = 0
            Dim intU As Integer = 0
            Dim intV As Integer = 0
            Dim intW As Integer = 0
            Dim intX As Integer = 0
            Dim intY As Integer = 0
            Dim intZ As Integer = 0
            Dim intAa As Integer = 0
            Dim intAb As Integer = 0
            Dim intAc As Integer = 0
            Dim intAd As Integer = 0
            Dim intAe As Integer = 0
            Dim intAg As Integer = 0

            '生年月日　年号コンボボックス
            cmbSeiNengo.Items.Clear()
            ' BeginUpdate suspends repainting while items are added, and the matching EndUpdate
            ' below repaints once, so each block must keep the pair balanced.
            cmbSeiNengo.BeginUpdate()
            ' Index 0 of every list is an empty string, so the user can choose a blank value; real
            ' entries therefore start at index 1.
            cmbSeiNengo.Items.Add("")
            ' When the query returns no rows the loop is skipped and the box holds only the blank
            ' item.
            If record_set.Rows.Count > 0 Then
                For intI = 0 To record_set.Rows.Count - 1
                    ' Every row of the full table is visited and only those with the matching 名称区分
                    ' code are kept. For example, rows (G3, 01, X), (G3, 02, Y), (BL, 01, Z) give
                    ' this box the items "", X, Y.
                    If record_set.Rows(intI)("名称区分") = "G3" Then
                        cmbSeiNengo.Items.Add(record_set.Rows(intI)("区分名称"))
                    End If
                Next
            End If
            ' Repainting resumes only after all matching items are in the list.
            cmbSeiNengo.EndUpdate()
            ' Setting -1 leaves no item selected, which differs from selecting the blank entry at
            ' index 0; the box shows empty text until the user or other code picks an item.
            cmbSeiNengo.SelectedIndex = -1

            '健康保険　年号コンボボックス
            cmbKenNengo.Items.Clear()
            cmbKenNengo.BeginUpdate()
            cmbKenNengo.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intJ = 0 To record_set.Rows.Count - 1
                    ' The G1 category fills several boxes: this one, the handbook date box, the
                    ' employment start box and the health check deadline box. Each of them
                    ' therefore shows the same entries in the same order.
                    If record_set.Rows(intJ)("名称区分") = "G1" Then
                        cmbKenNengo.Items.Add(record_set.Rows(intJ)("区分名称"))
                    End If
                Next
            End If
            cmbKenNengo.EndUpdate()
            cmbKenNengo.SelectedIndex = -1

            '血液型　コンボボックス
            cmbBloodType.Items.Clear()
            cmbBloodType.BeginUpdate()
            cmbBloodType.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intK = 0 To record_set.Rows.Count - 1
                    ' Blood type entries come from the BL category, shown in 区分コード order after the
                    ' blank item.
                    If record_set.Rows(intK)("名称区分") = "BL" Then
                        cmbBloodType.Items.Add(record_set.Rows(intK)("区分名称"))
                    End If
                Next
            End If
            cmbBloodType.EndUpdate()
            cmbBloodType.SelectedIndex = -1

            '手帳　年号コンボボックス
            cmbTKenNengo.Items.Clear()
            cmbTKenNengo.BeginUpdate()
            cmbTKenNengo.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intL = 0 To record_set.Rows.Count - 1
                    ' The same G1 filter as the health insurance box, so both lists hold identical
                    ' entries at identical indexes.
                    If record_set.Rows(intL)("名称区分") = "G1" Then
                        cmbTKenNengo.Items.Add(record_set.Rows(intL)("区分名称"))
                    End If
                Next
            End If
            cmbTKenNengo.EndUpdate()
            cmbTKenNengo.SelectedIndex = -1

            '手帳　種類コンボボックス
            cmbTKenShurui.Items.Clear()
            cmbTKenShurui.BeginUpdate()
            cmbTKenShurui.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intM = 0 To record_set.Rows.Count - 1
                    ' Handbook types come from the TK category.
                    If record_set.Rows(intM)("名称区分") = "TK" Then
                        cmbTKenShurui.Items.Add(record_set.Rows(intM)("区分名称"))
                    End If
                Next
            End If
            cmbTKenShurui.EndUpdate()
            cmbTKenShurui.SelectedIndex = -1


            '雇用　開始年号コンボボックス
            cmbKoyoNengo.Items.Clear()
            cmbKoyoNengo.BeginUpdate()
            cmbKoyoNengo.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intN = 0 To record_set.Rows.Count - 1
                    ' The employment start box also uses G1, so its index positions line up with
                    ' the other G1 boxes.
                    If record_set.Rows(intN)("名称区分") = "G1" Then
                        cmbKoyoNengo.Items.Add(record_set.Rows(intN)("区分名称"))
                    End If
                Next
            End If
            cmbKoyoNengo.EndUpdate()
            cmbKoyoNengo.SelectedIndex = -1

            '職種コンボボックス
            cmbShokushu.Items.Clear()
            cmbShokushu.BeginUpdate()
            cmbShokushu.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intO = 0 To record_set.Rows.Count - 1
                    ' Job types come from the SH category.
                    If record_set.Rows(intO)("名称区分") = "SH" Then
                        cmbShokushu.Items.Add(record_set.Rows(intO)("区分名称"))
                    End If
                Next
            End If
            cmbShokushu.EndUpdate()
            cmbShokushu.SelectedIndex = -1

            '役職1　コンボボックス
            cmbYatoi01.Items.Clear()
            cmbYatoi01.BeginUpdate()
            cmbYatoi01.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intP = 0 To record_set.Rows.Count - 1
                    ' All five position boxes (cmbYatoi01 to cmbYatoi05) are filled from the same
                    ' KI rows, so each one offers the full list independently; nothing stops the
                    ' same entry being chosen in more than one box.
                    If record_set.Rows(intP)("名称区分") = "KI" Then
                        cmbYatoi01.Items.Add(record_set.Rows(intP)("区分名称"))
                    End If
                Next
            End If
            cmbYatoi01.EndUpdate()
            cmbYatoi01.SelectedIndex = -1

            '役職２　コンボボックス
            cmbYatoi02.Items.Clear()
            cmbYatoi02.BeginUpdate()
            cmbYatoi02.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intQ = 0 To record_set.Rows.Count - 1
                    ' Second KI box, identical contents to the first.
                    If record_set.Rows(intQ)("名称区分") = "KI" Then
                        cmbYatoi02.Items.Add(record_set.Rows(intQ)("区分名称"))
                    End If
                Next
            End If
            cmbYatoi02.EndUpdate()
            cmbYatoi02.SelectedIndex = -1

            '役職３　コンボボックス
            cmbYatoi03.Items.Clear()
            cmbYatoi03.BeginUpdate()
            cmbYatoi03.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intR = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intR)("名称区分") = "KI" Then
                        cmbYatoi03.Items.Add(record_set.Rows(intR)("区分名称"))
                    End If
                Next
            End If
            cmbYatoi03.EndUpdate()
            cmbYatoi03.SelectedIndex = -1

            '役職４　コンボボックス
            cmbYatoi04.Items.Clear()
            cmbYatoi04.BeginUpdate()
            cmbYatoi04.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intS = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intS)("名称区分") = "KI" Then
                        cmbYatoi04.Items.Add(record_set.Rows(intS)("区分名称"))
                    End If
                Next
            End If
            cmbYatoi04.EndUpdate()
            cmbYatoi04.SelectedIndex = -1

            '役職５　コンボボックス
            cmbYatoi05.Items.Clear()
            cmbYatoi05.BeginUpdate()
            cmbYatoi05.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intT = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intT)("名称区分") = "KI" Then
                        cmbYatoi05.Items.Add(record_set.Rows(intT)("区分名称"))
                    End If
                Next
            End If
            cmbYatoi05.EndUpdate()
            cmbYatoi05.SelectedIndex = -1

            '技能1　コンボボックス
            cmbGinou01.Items.Clear()
            cmbGinou01.BeginUpdate()
            cmbGinou01.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intU = 0 To record_set.Rows.Count - 1
                    ' The five skill boxes (cmbGinou01 to cmbGinou05) all share the GI category in
                    ' the same way as the position boxes share KI.
                    If record_set.Rows(intU)("名称区分") = "GI" Then
                        cmbGinou01.Items.Add(record_set.Rows(intU)("区分名称"))
                    End If
                Next
            End If
            cmbGinou01.EndUpdate()
            cmbGinou01.SelectedIndex = -1

            '技能2　コンボボックス
            cmbGinou02.Items.Clear()
            cmbGinou02.BeginUpdate()
            cmbGinou02.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intV = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intV)("名称区分") = "GI" Then
                        cmbGinou02.Items.Add(record_set.Rows(intV)("区分名称"))
                    End If
                Next
            End If
            cmbGinou02.EndUpdate()
            cmbGinou02.SelectedIndex = -1

            '技能3　コンボボックス
            cmbGinou03.Items.Clear()
            cmbGinou03.BeginUpdate()
            cmbGinou03.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intW = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intW)("名称区分") = "GI" Then
                        cmbGinou03.Items.Add(record_set.Rows(intW)("区分名称"))
                    End If
                Next
            End If
            cmbGinou03.EndUpdate()
            cmbGinou03.SelectedIndex = -1

            '技能4　コンボボックス
            cmbGinou04.Items.Clear()
            cmbGinou04.BeginUpdate()
            cmbGinou04.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intX = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intX)("名称区分") = "GI" Then
                        cmbGinou04.Items.Add(record_set.Rows(intX)("区分名称"))
                    End If
                Next
            End If
            cmbGinou04.EndUpdate()
            cmbGinou04.SelectedIndex = -1

            '技能5　コンボボックス
            cmbGinou05.Items.Clear()
            cmbGinou05.BeginUpdate()
            cmbGinou05.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intY = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intY)("名称区分") = "GI" Then
                        cmbGinou05.Items.Add(record_set.Rows(intY)("区分名称"))
                    End If
                Next
            End If
            cmbGinou05.EndUpdate()
            cmbGinou05.SelectedIndex = -1

            '免許1　コンボボックス
            cmbMenkyo01.Items.Clear()
            cmbMenkyo01.BeginUpdate()
            cmbMenkyo01.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intZ = 0 To record_set.Rows.Count - 1
                    ' The five license boxes (cmbMenkyo01 to cmbMenkyo05) all share the MN
                    ' category; with, for example, three MN rows, each of the five boxes ends up
                    ' with four items including the blank.
                    If record_set.Rows(intZ)("名称区分") = "MN" Then
                        cmbMenkyo01.Items.Add(record_set.Rows(intZ)("区分名称"))
                    End If
                Next
            End If
            cmbMenkyo01.EndUpdate()
            cmbMenkyo01.SelectedIndex = -1

            '免許2　コンボボックス
            cmbMenkyo02.Items.Clear()
            cmbMenkyo02.BeginUpdate()
            cmbMenkyo02.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intAa = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intAa)("名称区分") = "MN" Then
                        cmbMenkyo02.Items.Add(record_set.Rows(intAa)("区分名称"))
                    End If
                Next
            End If
            cmbMenkyo02.EndUpdate()
            cmbMenkyo02.SelectedIndex = -1

            '免許3　コンボボックス
            cmbMenkyo03.Items.Clear()
            cmbMenkyo03.BeginUpdate()
            cmbMenkyo03.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intAb = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intAb)("名称区分") = "MN" Then
                        cmbMenkyo03.Items.Add(record_set.Rows(intAb)("区分名称"))
                    End If
                Next
            End If
            cmbMenkyo03.EndUpdate()
            cmbMenkyo03.SelectedIndex = -1

            '免許4　コンボボックス
            cmbMenkyo04.Items.Clear()
            cmbMenkyo04.BeginUpdate()
            cmbMenkyo04.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intAc = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intAc)("名称区分") = "MN" Then
                        cmbMenkyo04.Items.Add(record_set.Rows(intAc)("区分名称"))
                    End If
                Next
            End If
            cmbMenkyo04.EndUpdate()
            cmbMenkyo04.SelectedIndex = -1
            '免許5　コンボボックス
            cmbMenkyo05.Items.Clear()
            cmbMenkyo05.BeginUpdate()
            cmbMenkyo05.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intAd = 0 To record_set.Rows.Count - 1
                    If record_set.Rows(intAd)("名称区分") = "MN" Then
                        cmbMenkyo05.Items.Add(record_set.Rows(intAd)("区分名称"))
                    End If
                Next
            End If
            cmbMenkyo05.EndUpdate()
            cmbMenkyo05.SelectedIndex = -1

            '健康診断　種別コンボボックス
            cmbKenkoName.Items.Clear()
            cmbKenkoName.BeginUpdate()
            cmbKenkoName.Items.Add("")
            If record_set.Rows.Count > 0 Then
                ' The counter is reassigned from zero by the For statement, so using it again for
                ' the health check type scan starts from the first row.
                For intAb = 0 To record_set.Rows.Count - 1
                    ' Health check types come from the KH category.
                    If record_set.Rows(intAb)("名称区分") = "KH" Then
                        cmbKenkoName.Items.Add(record_set.Rows(intAb)("区分名称"))
                    End If
                Next
            End If
            cmbKenkoName.EndUpdate()
            cmbKenkoName.SelectedIndex = -1

            '健康診断　期限　年号コンボボックス
            cmbKenkoKigenNengo.Items.Clear()
            cmbKenkoKigenNengo.BeginUpdate()
            cmbKenkoKigenNengo.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intAc = 0 To record_set.Rows.Count - 1
                    ' The health check deadline box uses G1 again, matching the other boxes filled
                    ' from that category.
                    If record_set.Rows(intAc)("名称区分") = "G1" Then
                        cmbKenkoKigenNengo.Items.Add(record_set.Rows(intAc)("区分名称"))
                    End If
                Next
            End If
            cmbKenkoKigenNengo.EndUpdate()
            cmbKenkoKigenNengo.SelectedIndex = -1

            '年金コンボボックス
            cmbNenkin.Items.Clear()
            cmbNenkin.BeginUpdate()
            cmbNenkin.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intW = 0 To record_set.Rows.Count - 1
                    ' Pension entries come from the KO category.
                    If record_set.Rows(intW)("名称区分") = "KO" Then
                        cmbNenkin.Items.Add(record_set.Rows(intW)("区分名称"))
                    End If
                Next
            End If
            cmbNenkin.EndUpdate()
            cmbNenkin.SelectedIndex = -1

            '雇用保険　名前コンボボックス
            cmbKoyoName.Items.Clear()
            cmbKoyoName.BeginUpdate()
            cmbKoyoName.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intX = 0 To record_set.Rows.Count - 1
                    ' Employment insurance names come from the KY category.
                    If record_set.Rows(intX)("名称区分") = "KY" Then
                        cmbKoyoName.Items.Add(record_set.Rows(intX)("区分名称"))
                    End If
                Next
            End If
            cmbKoyoName.EndUpdate()
            cmbKoyoName.SelectedIndex = -1

            '雇用保険　　取得・喪失　元号コンボボックス
            cmbUnNengo.Items.Clear()
            cmbUnNengo.BeginUpdate()
            cmbUnNengo.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intAe = 0 To record_set.Rows.Count - 1
                    ' The G2 category fills both this box and the box below, so they hold
                    ' identical entries.
                    If record_set.Rows(intAe)("名称区分") = "G2" Then
                        cmbUnNengo.Items.Add(record_set.Rows(intAe)("区分名称"))
                    End If
                Next
            End If
            cmbUnNengo.EndUpdate()
            cmbUnNengo.SelectedIndex = -1

            '大入支払コンボボックス
            cmbOyaNengo.Items.Clear()
            cmbOyaNengo.BeginUpdate()
            cmbOyaNengo.Items.Add("")
            If record_set.Rows.Count > 0 Then
                For intAg = 0 To record_set.Rows.Count - 1
                    ' Same G2 filter as the box above.
                    If record_set.Rows(intAg)("名称区分") = "G2" Then
                        cmbOyaNengo.Items.Add(record_set.Rows(intAg)("区分名称"))
                    End If
                Next
            End If
            cmbOyaNengo.EndUpdate()
            cmbOyaNengo.SelectedIndex = -1



            ' On the normal path the connection is closed here, after every box has been filled;
            ' Dispose in Finally still runs afterwards.
            mdb.Disconnect()
        Catch ex As Exception
            ' Only an opened connection is closed here; if Connect itself failed, db_conn is still
            ' False and Disconnect is skipped.
            If db_conn = True Then
                mdb.Disconnect()
            End If
            ' A bare Throw passes the original exception, with its stack trace, on to the caller;
            ' boxes filled before the failure keep the items already added.
            Throw
        Finally
            ' Runs on both the success and the failure path, after any Disconnect, so the helper
            ' is released whether or not the method completed.
            mdb.Dispose()
        End Try

    End Sub
#End Region
End Class
