''' <summary>
''' Tests FormMstNijiComp, whose constructor argument picks the table: "0" uses 二次会社マスタ and "1" uses
''' 元請会社マスタ, as the form titles show. One test registers a company with F12, looks it up with the F3
''' picker, changes it and deletes it with F9. The same test shows that the company coded 000000,
''' added by AddCompany, is refused deletion. Other tests cover the prime-contractor table and an
''' empty name being refused before anything is written.
''' </summary>
Public Class NijiCompTests

    ''' <summary>
    ''' Fills the fields a registration needs and confirms the F12 save, failing if any queued
    ''' answer is left unused.
    ''' </summary>
    Private Shared Sub Register(form As FormMstNijiComp, name As String, kana As String)
        form.txtCompName.Text = name
        form.txtCompNameKana.Text = kana
        form.cmbKyokaNengo1.Text = "令和"
        form.txtKyokaNen1.Text = "3" : form.txtKyokaTsuki1.Text = "7" : form.txtKyokaHi1.Text = "1"
        form.txtYakuinSu.Text = "12"
        Answer(DialogResult.Yes)
        Press(form, Keys.F12)
        AllAnswered()
    End Sub

    <Fact>
    Public Sub SubcontractorIsRegisteredFoundChangedAndDeleted_OwnCompanyIsNot()
        NewDatabase()
        AddCompany("3")
        Using form = Open(New FormMstNijiComp("0"))
            Assert.Equal("二次会社マスタ登録", form.lblFormName.Text)
            Register(form, "田中工業", "タナカコウギョウ")
            Dim saved = Rows("select * from 二次会社マスタ where 会社名 = '田中工業'").Rows(0)
            ' AddCompany already holds 000000, so the new company gets 000001.
            Assert.Equal("000001", saved("会社コード"))
            Assert.Equal("20210701", saved("許可年月日１"))

            ' Picking the saved company reloads it and switches the form to change-or-delete mode.
            PickInto(form, form.txtCompName, "田中工業")
            Assert.Equal("修正・削除モード", form.lblMode.Text)
            Assert.Equal("令和", form.cmbKyokaNengo1.Text)
            form.txtDaihyoName.Text = "田中太郎"
            Answer(DialogResult.Yes)
            Press(form, Keys.F12)
            AllAnswered()
            Assert.Equal("田中太郎", Rows("select * from 二次会社マスタ where 会社コード = '000001'").Rows(0)("代表者名"))

            PickInto(form, form.txtCompName, "田中工業")
            Answer(DialogResult.Yes)
            Press(form, Keys.F9)
            ' Picks the AddCompany row (000000) to try deleting the base company.
            PickInto(form, form.txtCompName, "山田建設")
            ' Yes confirms the delete and OK closes the refusal message that follows.
            Answer(DialogResult.Yes, DialogResult.OK)
            Press(form, Keys.F9)
            AllAnswered()
        End Using
        Assert.Equal("ベースとなる会社は削除できません。", Messages.Last())
        ' Only the base company is left after 田中工業 has been deleted.
        Assert.Equal({"000000"}, Rows("select 会社コード from 二次会社マスタ").Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
    End Sub

    <Fact>
    Public Sub PrimeContractorLivesInItsOwnTable()
        NewDatabase()
        AddCompany("3")
        Using form = Open(New FormMstNijiComp("1"))
            Assert.Equal("元請会社マスタ登録", form.lblFormName.Text)
            Register(form, "大林組合", "オオバヤシ")
            Assert.Equal("000001", Rows("select * from 元請会社マスタ").Rows(0)("会社コード"))
            PickInto(form, form.txtCompName, "大林組合")
            Assert.Equal("大林組合", form.txtCompName.Text)
            Answer(DialogResult.Yes)
            Press(form, Keys.F9)
            AllAnswered()
        End Using
        Assert.Equal(0, Rows("select * from 元請会社マスタ").Rows.Count)
        ' The prime-contractor delete leaves 二次会社マスタ alone, and its AddCompany row remains.
        Assert.Equal(1, Rows("select * from 二次会社マスタ").Rows.Count)
    End Sub

    <Fact>
    Public Sub EmptyNameIsRefused()
        NewDatabase()
        Using form = Open(New FormMstNijiComp("0"))
            form.txtCompNameKana.Text = "タナカ"
            ' Only OK is queued, because the name check shows its error before any confirmation
            ' appears.
            Answer(DialogResult.OK)
            Press(form, Keys.F12)
            AllAnswered()
        End Using
        Assert.Equal("会社名が入力されていません。", Messages.Single())
        Assert.Equal(0, Rows("select * from 二次会社マスタ").Rows.Count)
    End Sub

End Class
