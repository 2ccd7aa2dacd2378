''' <summary>
''' Exercises the company screen opened from the menu. A filled form is saved, reopened with its
''' values shown in display form, and closed again, after which the menu's master buttons are
''' enabled. Refused input leaves 会社情報マスタ empty, and each refusal is checked by its message.
''' </summary>
Public Class CompInfoTests

    ''' <summary>
    ''' Both notice boxes are left unchecked while their day fields hold 3 and 2, and 役員数 carries a
    ''' thousands comma.
    ''' </summary>
    Private Shared Sub FillCompany(form As FormMstCompInfo)
        form.txtCompName.Text = "山田建設"
        form.txtCompNameKana.Text = "ヤマダケンセツ"
        form.cmbKyokaNengo1.Text = "平成"
        form.txtKyokaNen1.Text = "30"
        form.txtKyokaTsuki1.Text = "4"
        form.txtKyokaHi1.Text = "1"
        form.cmbKyokaNengo2.Text = "令和"
        form.txtKyokaNen2.Text = "2"
        form.txtKyokaTsuki2.Text = "10"
        form.txtKyokaHi2.Text = "15"
        form.cmbKenkoNengo.Text = "令和"
        form.txtKenkoNen.Text = "6"
        form.txtKenkoTsuki.Text = "5"
        form.txtKenkoHi.Text = "20"
        form.txtYakuinSu.Text = "1,234"
        form.chkKenshinTsuchi.Checked = False
        form.txtKenshinTsuchi.Text = "3"
        form.chkShakenTsuchi.Checked = False
        form.txtShakenTsuchi.Text = "2"
    End Sub

    <Fact>
    Public Sub RegisteredCompanyIsShownAgainAndEnablesTheMenu()
        NewDatabase()
        Dim menu = Open(New FormMenu())
        ' The first click runs this handler and the second click runs the next one, so the two
        ' PerformClick calls further down drive both handlers.
        InDialog(Of FormMstCompInfo)(Sub(form)
                                         FillCompany(form)
                                         Press(form, Keys.F12)
                                     End Sub)
        Answer(DialogResult.Yes)
        InDialog(Of FormMstCompInfo)(Sub(form)
                                         Assert.Equal("山田建設", form.txtCompName.Text)
                                         Assert.Equal("令和", form.cmbKyokaNengo2.Text)
                                         ' The year 2 comes back padded as 02.
                                         Assert.Equal("02", form.txtKyokaNen2.Text)
                                         Assert.Equal("平成", form.cmbKyokaNengo1.Text)
                                         Assert.Equal("1,234", form.txtYakuinSu.Text)
                                         Assert.Equal("3", form.txtKenshinTsuchi.Text)
                                         Assert.False(form.chkKenshinTsuchi.Checked)
                                         ' The 運転免許 notice box was never touched; it reloads
                                         ' checked, and its column holds an empty string.
                                         Assert.True(form.chkUntenTsuchi.Checked)
                                         Press(form, Keys.F1)
                                     End Sub)
        Answer(DialogResult.Yes)
        menu.btnCompInfo.PerformClick()
        menu.btnCompInfo.PerformClick()
        AllAnswered()
        Dim saved = Rows("select * from 会社情報マスタ").Rows(0)
        ' 平成30/4/1 is stored as 20180401 and 令和2/10/15 as 20201015.
        Assert.Equal("20180401", saved("許可年月日１"))
        Assert.Equal("20201015", saved("許可年月日２"))
        Assert.Equal("20240520", saved("定期健康診断受診"))
        ' The unchecked 健康診断 box stores its day count 3.
        Assert.Equal("3", saved("定期健康診断通知"))
        Assert.Equal("", saved("運転免許通知"))
        ' Saving also writes the company into 二次会社マスタ under code 000000.
        Assert.Equal("山田建設", Rows("select * from 二次会社マスタ where 会社コード = '000000'").Rows(0)("会社名"))
        Assert.True(menu.btnCompMst.Enabled And menu.btnOperatorMst.Enabled And menu.btnCarMst.Enabled And menu.btnOpeOut.Enabled)
        menu.Dispose()
    End Sub

    <Fact>
    Public Sub EmptyNameOrEraWithoutYearIsRefused()
        NewDatabase()
        Using form = Open(New FormMstCompInfo())
            FillCompany(form)
            form.txtCompName.Text = ""
            Answer(DialogResult.OK)
            ' An empty name is refused first; on the second press every field is filled except the
            ' year of the upper 許可年月日 row.
            Press(form, Keys.F12)
            FillCompany(form)
            form.txtKyokaNen1.Text = ""
            Answer(DialogResult.OK)
            Press(form, Keys.F12)
            AllAnswered()
        End Using
        Assert.Equal({"会社名が入力されていません。", "許可年月日(上段)の日付に誤りがあります。"}, Messages)
        Assert.Equal(0, Rows("select * from 会社情報マスタ").Rows.Count)
    End Sub

End Class
