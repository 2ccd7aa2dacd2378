''' <summary>
''' Tests the worker master screen FormMstOperator. Registering one worker writes a row to 作業員マスタ
''' and one to each of the four detail tables. Picking that worker by name reloads the form in
''' change mode, a second F12 updates the row, and F9 removes the worker from all five tables. Other
''' tests check that an empty name is refused, and that a double-click on the menu's warning row
''' opens the overdue worker in the same screen.
''' </summary>
Public Class OperatorTests

    ''' <summary>
    ''' Returns the rows of the given table for worker 000001, the only code used in these tests.
    ''' </summary>
    Private Shared Function Worker(table As String) As DataTable
        Return Rows("select * from " & table & " where 作業員コード = '000001'")
    End Function

    <Fact>
    Public Sub RegisterFindChangeAndDeleteAWorker()
        NewDatabase()
        AddCompany("3")
        ' Adds a second company (000001) so the picker has a row other than the base company.
        Exec("insert into 二次会社マスタ (会社コード, 会社名, 会社名カナ) values ('000001', @p0, @p1)", "田中工業", "タナカコウギョウ")
        Using form = Open(New FormMstOperator())
            PickInto(form, form.txtSyozokuComp, "田中工業")
            Assert.Equal("田中工業", form.txtSyozokuComp.Text)

            form.txtName.Text = "鈴木一郎"
            form.txtNameKana.Text = "スズキイチロウ"
            form.cmbSeiNengo.Text = "昭和" : form.txtSeiNen.Text = "55" : form.txtSeiTsuki.Text = "1" : form.txtSeiHi.Text = "2"
            form.cmbKenNengo.Text = "令和" : form.txtKenNen.Text = "6" : form.txtKenTsuki.Text = "4" : form.txtKenHi.Text = "1"
            form.txtMenkyoSyurui.Text = "普通" : form.txtMenkyoNo.Text = "123456789012"
            form.cmbUnNengo.Text = "令和" : form.txtUnNen.Text = "10" : form.txtUnTsuki.Text = "5" : form.txtUnHi.Text = "6"
            Answer(DialogResult.Yes)
            Press(form, Keys.F12)
            AllAnswered()
            ' A successful save clears the entry fields.
            Assert.Equal("", form.txtName.Text)
            Dim master = Worker("作業員マスタ").Rows(0)
            ' The company is stored by its code, not by the name shown in the box.
            Assert.Equal("000001", master("所属会社コード"))
            Assert.Equal("19800102", master("生年月日"))
            Dim detail = Worker("作業員詳細テーブル１").Rows(0)
            Assert.Equal("20240401", detail("健康診断日"))
            Assert.Equal("123456789012", detail("運転免許証番号"))
            Assert.Equal("20280506", detail("運転免許有効期限"))
            ' The remaining detail tables each get a row for the worker, even though this test
            ' fills none of their fields.
            For Each table In {"作業員詳細テーブル２", "作業員詳細テーブル３", "作業員詳細テーブル４"}
                Assert.Equal(1, Worker(table).Rows.Count)
            Next

            PickInto(form, form.txtName, "鈴木一郎")
            Assert.Equal("修正・削除モード", form.lblMode.Text)
            Assert.Equal("田中工業", form.txtSyozokuComp.Text)
            Assert.Equal("55", form.txtSeiNen.Text)
            form.txtNameKana.Text = "スズキ"
            Answer(DialogResult.Yes)
            Press(form, Keys.F12)
            AllAnswered()
            ' Single also proves the change updated the existing row rather than adding a second
            ' one.
            Assert.Equal("スズキ", Rows("select * from 作業員マスタ").Rows.Cast(Of DataRow)().Single()("氏名カナ"))

            PickInto(form, form.txtName, "鈴木一郎")
            Answer(DialogResult.Yes)
            Press(form, Keys.F9)
            AllAnswered()
        End Using
        ' Deletion empties the master table and every detail table.
        For Each table In {"作業員マスタ", "作業員詳細テーブル１", "作業員詳細テーブル２", "作業員詳細テーブル３", "作業員詳細テーブル４"}
            Assert.Equal(0, Rows("select * from " & table).Rows.Count)
        Next
    End Sub

    <Fact>
    Public Sub EmptyNameIsRefused()
        NewDatabase()
        Using form = Open(New FormMstOperator())
            form.txtNameKana.Text = "スズキ"
            Answer(DialogResult.OK)
            Press(form, Keys.F12)
            AllAnswered()
        End Using
        Assert.Equal("氏名が入力されていません。", Messages.Single())
        Assert.Equal(0, Rows("select * from 作業員マスタ").Rows.Count)
    End Sub

    <Fact>
    Public Sub MenuOpensTheOverdueWorker()
        NewDatabase()
        AddCompany("3")
        AddWorker("000001", "鈴木一郎", Today.AddMonths(-13).ToString("yyyyMMdd"))
        Using menu = Open(New FormMenu())
            ' The dialog's work is queued before the double-click, so the timer has a step waiting
            ' when the worker form appears; InDialog closes the form afterwards.
            InDialog(Of FormMstOperator)(Sub(form)
                                             Assert.Equal("鈴木一郎", form.txtName.Text)
                                             Assert.Equal("修正・削除モード", form.lblMode.Text)
                                         End Sub)
            ' Row 0 is the only warning, the worker whose health check is thirteen months old.
            DoubleClick(menu.drvInfo, 0)
            AllAnswered()
        End Using
    End Sub

End Class
