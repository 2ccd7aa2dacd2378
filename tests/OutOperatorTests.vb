''' <summary>
''' Tests FormOutOperatorDir, which prints the worker roster with F8. The test fills the office and
''' chief fields, picks the company and two workers, and checks the workbook on the emptied desktop
''' at fixed cells of 設定シート. F8 also saves the request in 作業員名簿出力テーブル under 工事番号 00000000, and a
''' newly opened form restores it. Other tests check that an empty office name blocks both the row
''' and the file. They also check that a company cleared with F11 is saved as an empty string.
''' </summary>
Public Class OutOperatorTests

    ''' <summary>
    ''' Creates the base company, a second company 000001 and two workers; only 000002 is given an
    ''' address, so row 11 can be checked for it.
    ''' </summary>
    Private Shared Sub Prepare()
        NewDatabase()
        AddCompany("3")
        Exec("insert into 二次会社マスタ (会社コード, 会社名, 会社名カナ) values ('000001', @p0, @p1)", "田中工業", "タナカコウギョウ")
        AddWorker("000001", "鈴木一郎", "")
        AddWorker("000002", "佐藤二郎", "")
        ' The address is checked later in column 8 of row 11, the second worker's row.
        Exec("update 作業員詳細テーブル１ set 現住所 = @p0 where 作業員コード = '000002'", "東京都港区1-2-3")
    End Sub

    <Fact>
    Public Sub F8WritesTheRosterAndTheRequestComesBack()
        Prepare()
        Dim desktop = NewDesktop()
        Using form = Open(New FormOutOperatorDir())
            form.txtJigyoshoName.Text = "港工事事務所"
            form.txtShochoName.Text = "高橋所長"
            form.cmbSakuseiNengo.Text = "令和" : form.txtSakuseiNen.Text = "7" : form.txtSakuseiTsuki.Text = "4" : form.txtSakuseiHi.Text = "1"
            PickInto(form, form.txtNijiCompName, "田中工業")
            PickInto(form, form.txtOperator1, "鈴木一郎")
            PickInto(form, form.txtOperator2, "佐藤二郎")
            Answer(DialogResult.Yes)
            Press(form, Keys.F8)
            AllAnswered()
            Assert.Equal("EXCEL出力が完了しました。", form.lblMsgName.Text)
        End Using
        Dim file = IO.Directory.GetFiles(desktop).Single()
        Assert.Matches("全建統一様式第５号_\d{14}\.xlsx$", file)
        Using book As New ClosedXML.Excel.XLWorkbook(file)
            Dim sheet = book.Worksheet("設定シート")
            Assert.Equal("港工事事務所", sheet.Cell("B3").GetString())
            Assert.Equal("田中工業", sheet.Cell("B6").GetString())
            Assert.Equal("鈴木一郎", sheet.Cell(10, 2).GetString())
            ' AddWorker gives every worker the birth date 19800101, and 45 is that birth date's
            ' age on the creation date 20250401.
            Assert.Equal(45.0, sheet.Cell(10, 6).GetDouble())
            Assert.Equal("佐藤二郎", sheet.Cell(11, 2).GetString())
            Assert.Contains("東京都港区1-2-3", sheet.Cell(11, 8).GetString())
        End Using
        Dim request = Rows("select * from 作業員名簿出力テーブル where 工事番号 = '00000000'").Rows(0)
        ' The column 二次会社名 holds the company code 000001, not its name.
        Assert.Equal("000001", request("二次会社名"))
        Assert.Equal("000002", request("作業員コード２"))
        Assert.Equal("20250401", request("作成日"))
        ' A new form reloads the last saved request, so the picked names reappear.
        Using form = Open(New FormOutOperatorDir())
            Assert.Equal("港工事事務所", form.txtJigyoshoName.Text)
            Assert.Equal("田中工業", form.txtNijiCompName.Text)
            Assert.Equal("佐藤二郎", form.txtOperator2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOfficeIsRefused()
        Prepare()
        Dim desktop = NewDesktop()
        Using form = Open(New FormOutOperatorDir())
            form.txtShochoName.Text = "高橋所長"
            PickInto(form, form.txtOperator1, "鈴木一郎")
            Answer(DialogResult.OK)
            Press(form, Keys.F8)
            AllAnswered()
        End Using
        Assert.Equal("事業所の名称が入力されていません。", Messages.Single())
        Assert.Equal(0, Rows("select * from 作業員名簿出力テーブル").Rows.Count)
        ' The refusal happens before the workbook is written, so the desktop stays empty.
        Assert.Empty(IO.Directory.GetFiles(desktop))
    End Sub

    <Fact>
    Public Sub ClearedCompanyIsNotSaved()
        Prepare()
        NewDesktop()
        Using form = Open(New FormOutOperatorDir())
            PickInto(form, form.txtNijiCompName, "田中工業")
            Answer(DialogResult.Yes)
            ' F11 clears the picked company, and Yes confirms the clear.
            Press(form, Keys.F11)
            form.txtJigyoshoName.Text = "港工事事務所"
            form.txtShochoName.Text = "高橋所長"
            PickInto(form, form.txtOperator1, "鈴木一郎")
            Answer(DialogResult.Yes)
            Press(form, Keys.F8)
            AllAnswered()
        End Using
        ' The cleared company is saved as an empty string rather than as 000001.
        Assert.Equal("", Rows("select * from 作業員名簿出力テーブル").Rows(0)("二次会社名"))
    End Sub

End Class
