''' <summary>
''' Runs the CSV screen against files in a temporary folder. Each export is fed back with
''' delete-and-insert, and the rows must match. Updates must convert dates and postal codes and give
''' new rows fresh codes. A file with errors must write no rows and list each error. Prepare seeds
''' workers, vehicles and a 二次会社マスタ company with edge values, such as a comma inside an address, an
''' empty date and an eleven-digit amount. The licensed menu and the info screen are checked here as
''' well.
''' </summary>
Public Class CsvTests

    Private Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "lanmeria-csv")

    ' Runs the screen as the user does: the kind, the mode and the file, then 実行.
    Private Shared Function Run(kind As Func(Of FormCsv, RadioButton), mode As Func(Of FormCsv, RadioButton), file As String) As String
        Using form = Open(New FormCsv())
            kind(form).Checked = True
            mode(form).Checked = True
            form.txtFileName.Text = file
            form.btnNext.PerformClick()
            ' The label text is the result, either a completion message or an error message.
            Return form.lblErrMes.Text
        End Using
    End Function

    Private Shared Function CsvFile(name As String, ParamArray lines As String()) As String
        IO.Directory.CreateDirectory(Folder)
        Dim path = IO.Path.Combine(Folder, name)
        ' Files are written in code page 932 (Shift_JIS).
        IO.File.WriteAllLines(path, lines, Text.Encoding.GetEncoding(932))
        Return path
    End Function

    Private Shared Function WorkerLine(name As String, company As String, birth As String) As String
        ' The line has 51 fields, all empty except the name in the first two, the company name in
        ' the third and the birth date in the fourth.
        Dim fields(50) As String
        For i = 0 To 50 : fields(i) = "" : Next
        fields(0) = name : fields(1) = name : fields(2) = company : fields(3) = birth
        Return String.Join(",", fields)
    End Function

    ' Every column but the audit ones, row by row in code order.
    Private Shared Function Data(sql As String) As List(Of String)
        Dim table = Rows(sql)
        ' Audit columns are dropped so that creation and update stamps cannot make a round trip
        ' differ.
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", table.Columns.Cast(Of DataColumn)().
            Where(Function(c) Not c.ColumnName.Contains("作成") AndAlso Not c.ColumnName.Contains("更新")).Select(Function(c) r(c).ToString()))).ToList()
    End Function

    Private Shared Sub RoundTrip(kind As Func(Of FormCsv, RadioButton), sql As String)
        Dim before = Data(sql)
        Dim file = IO.Path.Combine(Folder, "export.csv")
        IO.Directory.CreateDirectory(Folder)
        Run(kind, Function(f) f.rbtOutput, file)
        Run(kind, Function(f) f.rbtDelIns, file)
        ' NotEmpty keeps the comparison from passing on two empty lists.
        Assert.NotEmpty(before)
        Assert.Equal(before, Data(sql))
    End Sub

    Private Shared Sub Prepare()
        NewDatabase()
        AddCompany("3")
        Exec("insert into 二次会社マスタ (会社コード, 会社名, 会社名カナ, 郵便番号, 取引業種１, 許可年月日１, 労災加入有無, 特別労災加入有無, 健康保険加入有無, 厚生年金保険加入有無, 雇用保険加入有無, 役員数, 事務員数, 技術員数, 作業員数) values ('000001', @p0, @p1, '105-0011', '土木', '20210701', '有', '無', '有', '有', '無', '3', '0', '1', '12')", "田中工業", "タナカコウギョウ")
        AddWorker("000001", "鈴木一郎", "20240401")
        AddWorker("000002", "佐藤二郎", "")
        Exec("update 作業員マスタ set 所属会社コード = '000001' where 作業員コード = '000002'")
        ' The address holds a comma, so a round trip passes only if this field survives export and
        ' import intact.
        Exec("update 作業員詳細テーブル１ set 職種 = 'とび工', 血液型 = 'Ａ', 郵便番号 = '105-0011', 現住所 = @p0 where 作業員コード = '000001'", "東京都港区1-2-3, 4階")
        Exec("update 作業員詳細テーブル２ set 特別教育１ = '玉掛け', 特別教育６ = 'その他'")
        AddCar("000001", "品川500あ1234", "20270331")
        Exec("update 車輌マスタ set 安全運転管理者コード = '000001', 任意保険対人価格 = '99999999999', 任意保険対物価格 = '0', 任意保険搭乗者価格 = '5000'")
        AddCar("000002", "品川500い5678", "")
        Exec("update 車輌マスタ set 任意保険対人価格 = '0', 任意保険対物価格 = '0', 任意保険搭乗者価格 = '0' where 車輌コード = '000002'")
    End Sub

    <Fact>
    Public Sub ExportThenReplaceGivesTheSameRowsForEachKind()
        Prepare()
        RoundTrip(Function(f) f.rbtOperator, "select * from (作業員マスタ inner join 作業員詳細テーブル１ on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード) inner join 作業員詳細テーブル２ on 作業員マスタ.作業員コード = 作業員詳細テーブル２.作業員コード order by 作業員マスタ.作業員コード")
        RoundTrip(Function(f) f.rbtCar, "select * from 車輌マスタ order by 車輌コード")
        RoundTrip(Function(f) f.rbtNijicorp, "select * from 二次会社マスタ order by 会社コード")
    End Sub

    <Fact>
    Public Sub UpdateChangesAndAddsRows_DatesAsYyyyMMdd_EmptyAmountsAsZero()
        Prepare()
        ' 鈴木一郎 keeps code 000001, and its birth date 2019/4/1 is stored as 20190401; 田中工業 is
        ' stored as its code 000001. 高橋三郎 is new and becomes 000003.
        Dim file = CsvFile("update.csv", WorkerLine("鈴木一郎", "田中工業", "2019/4/1"), WorkerLine("高橋三郎", "", ""))
        Assert.Equal("作業員データの取り込みが、完了しました。", Run(Function(f) f.rbtOperator, Function(f) f.rbtUpdate, file))
        Dim workers = Rows("select * from 作業員マスタ order by 作業員コード").Rows
        Assert.Equal(3, workers.Count)
        Assert.Equal("000001", workers(0)("作業員コード"))
        Assert.Equal("20190401", workers(0)("生年月日"))
        Assert.Equal("000001", workers(0)("所属会社コード"))
        Assert.Equal("高橋三郎", workers(2)("氏名"))

        ' The number is in the fourth field and the start date in the seventh; the empty 対人 amount
        ' is stored as 0.
        Dim car = CsvFile("car.csv", ",,,品川500う9999,,,2019/4/1,,,,,,,,,,,,")
        Assert.Equal("車輌データの取り込みが、完了しました。", Run(Function(f) f.rbtCar, Function(f) f.rbtUpdate, car))
        Dim added = Rows("select * from 車輌マスタ where 車輌番号 = '品川500う9999'").Rows(0)
        Assert.Equal("20190401", added("車検期間　自"))
        Assert.Equal("0", added("任意保険対人価格"))
    End Sub

    <Fact>
    Public Sub ImportKeepsEveryPostalDigitAndStopsAtTheLastCode()
        Prepare()
        Dim fields = WorkerLine("高橋三郎", "", "").Split(","c)
        ' Postal codes keep all seven digits: 123-45-67 is stored as 123-4567.
        fields(7) = "123-45-67" : fields(10) = "765-43-21"
        Run(Function(f) f.rbtOperator, Function(f) f.rbtUpdate, CsvFile("zip.csv", String.Join(",", fields)))
        Dim added = Rows("select 郵便番号, 連絡先郵便番号 from 作業員詳細テーブル１ where 作業員コード = '000003'").Rows(0)
        Assert.Equal("123-4567", added("郵便番号"))
        Assert.Equal("765-4321", added("連絡先郵便番号"))

        ' With 999999 taken there is no next code, so the import stops with the overflow message.
        ' The count stays at 4: the two prepared workers, 000003 and 999999.
        AddWorker("999999", "山本五郎", "")
        Assert.Equal("作業員コード（内部コード）がオーバーしましたので、処理を中断しました。",
                     Run(Function(f) f.rbtOperator, Function(f) f.rbtUpdate, CsvFile("full.csv", WorkerLine("伊藤四郎", "", ""))))
        Assert.Equal(4, Rows("select * from 作業員マスタ").Rows.Count)
    End Sub

    <Fact>
    Public Sub ErrorsWriteNothingAndGoToTheErrorFile()
        Prepare()
        Dim file = CsvFile("bad.csv", WorkerLine("高橋三郎", "無い会社", ""), WorkerLine("伊藤四郎", "", "2019/13/45"))
        ' The file is deleted first so that the lines read below come from this run only.
        IO.File.Delete(IO.Path.Combine(Folder, "取込エラー.txt"))
        Answer(DialogResult.OK)
        Run(Function(f) f.rbtOperator, Function(f) f.rbtDelIns, file)
        AllAnswered()
        ' An unknown company and month 13 reject the whole file: the two prepared workers remain,
        ' and the error file has one line per bad row, in file order.
        Assert.Equal(2, Rows("select * from 作業員マスタ").Rows.Count)
        Dim errors = IO.File.ReadAllLines(IO.Path.Combine(Folder, "取込エラー.txt"), Text.Encoding.GetEncoding(932))
        Assert.Equal(2, errors.Length)
        Assert.EndsWith("所属会社が登録されていません", errors(0))
        Assert.EndsWith("生年月日に誤りがあります", errors(1))
    End Sub

    <Fact>
    Public Sub LicensedMenuWritesTheReiwaRowsOnceAndOffersCsv()
        NewDatabase()
        ' Removing the 令和 rows makes the menu write them again.
        Exec("delete from 区分名称マスタ where 区分コード = '5' or (名称区分 = 'G0' and 区分コード = '4')")
        Using menu = Open(New FormMenu("テスト"))
            Assert.True(DirectCast(Field(menu, "_tspFunc5"), ToolStripButton).Enabled)
        End Using
        Assert.Equal(5, Rows("select * from 区分名称マスタ where 区分名称 = '令和' or 名称区分 = 'G0' and 区分コード = '4'").Rows.Count)
        ' The added G0 row's 区分数値２ reads 2018.
        Assert.Equal("2018", Rows("select * from 区分名称マスタ where 名称区分 = 'G0' and 区分コード = '5'").Rows(0)("区分数値２").ToString())
    End Sub

    <Fact>
    Public Sub InfoScreenNamesTheProductAndCloses()
        Dim info = Open(New FormInfo())
        Assert.StartsWith(SagMeiboConst.P_Title, info.lblMes2.Text)
        info.btnNext.PerformClick()
        ' btnNext closes the screen and disposes it.
        Assert.True(info.IsDisposed)
    End Sub

End Class
