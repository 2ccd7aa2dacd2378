''' <summary>
''' Drives the vehicle screen through its function keys and reads each outcome back from 車輌マスタ. F12
''' registers a new vehicle or updates the current one, and F9 deletes it. A number picked into the
''' number field switches the screen to edit mode and reloads the stored values. Refused input is
''' checked through the message texts collected in order.
''' </summary>
Public Class CarInfoTests

    <Fact>
    Public Sub RegisterFindChangeAndDeleteAVehicle()
        NewDatabase()
        AddCompany("3")
        AddWorker("000007", "鈴木一郎", "")
        Using form = Open(New FormMstCarInfo())
            PickInto(form, form.txtUntenKanriName, "鈴木一郎")
            Assert.Equal("鈴木一郎", form.txtUntenKanriName.Text)

            form.txtCarNo.Text = "品川500あ1234"
            form.txtShoyushaName.Text = "山田建設"
            form.cmbShNengoFrom.Text = "令和" : form.txtShNenFrom.Text = "6" : form.txtShTsukiFrom.Text = "4" : form.txtShHiFrom.Text = "1"
            form.cmbShNengoTo.Text = "令和" : form.txtShNenTo.Text = "8" : form.txtShTsukiTo.Text = "3" : form.txtShHiTo.Text = "31"
            form.cmbNiNengoFrom.Text = "令和" : form.txtNiNenFrom.Text = "7" : form.txtNiTsukiFrom.Text = "1" : form.txtNiHiFrom.Text = "1"
            form.cmbNiNengoTo.Text = "令和" : form.txtNiNenTo.Text = "8" : form.txtNiTsukiTo.Text = "1" : form.txtNiHiTo.Text = "1"
            ' A checked 対人 box stores 99999999999 whatever its amount field holds, and the 対物
            ' amount "1,000" is stored without the comma as 1000.
            form.chkTaijin.Checked = True
            form.txtNiTaibutsu.Text = "1,000"
            Answer(DialogResult.Yes)
            Press(form, Keys.F12)
            AllAnswered()
            Assert.Equal("", form.txtCarNo.Text)
            Dim car = Rows("select * from 車輌マスタ").Rows(0)
            ' The first vehicle gets code 000001 on its own sequence, while the manager picked by
            ' name is stored by worker code 000007.
            Assert.Equal("000001", car("車輌コード"))
            Assert.Equal("000007", car("安全運転管理者コード"))
            Assert.Equal("20260331", car("車検期間　至"))
            Assert.Equal("99999999999", car("任意保険対人価格"))
            Assert.Equal("1000", car("任意保険対物価格"))

            PickInto(form, form.txtCarNo, "品川500あ1234")
            ' Picking a registered number reloads the row: the checkbox states, the manager's name
            ' from its code, and the end day 31.
            Assert.Equal("修正・削除モード", form.lblMode.Text)
            Assert.True(form.chkTaijin.Checked)
            Assert.False(form.chkTaibutsu.Checked)
            Assert.Equal("鈴木一郎", form.txtUntenKanriName.Text)
            Assert.Equal("31", form.txtShHiTo.Text)
            form.txtColor.Text = "白"
            Answer(DialogResult.Yes)
            Press(form, Keys.F12)
            AllAnswered()
            Assert.Equal("白", Rows("select * from 車輌マスタ where 車輌コード = '000001'").Rows(0)("色"))

            ' Picked again and answered Yes, F9 removes the only row, so the table is empty once
            ' the form closes.
            PickInto(form, form.txtCarNo, "品川500あ1234")
            Answer(DialogResult.Yes)
            Press(form, Keys.F9)
            AllAnswered()
        End Using
        Assert.Equal(0, Rows("select * from 車輌マスタ").Rows.Count)
    End Sub

    <Fact>
    Public Sub NoNumberOrAnEndBeforeItsStartIsRefused()
        NewDatabase()
        Using form = Open(New FormMstCarInfo())
            ' The first F12 comes with every field empty; the second comes with a start of 令和8/4/1
            ' and an end of 令和6/3/31, and the two refusals give the two messages in this order.
            Answer(DialogResult.OK)
            Press(form, Keys.F12)
            form.txtCarNo.Text = "品川500あ1234"
            form.cmbShNengoFrom.Text = "令和" : form.txtShNenFrom.Text = "8" : form.txtShTsukiFrom.Text = "4" : form.txtShHiFrom.Text = "1"
            form.cmbShNengoTo.Text = "令和" : form.txtShNenTo.Text = "6" : form.txtShTsukiTo.Text = "3" : form.txtShHiTo.Text = "31"
            Answer(DialogResult.OK)
            Press(form, Keys.F12)
            AllAnswered()
        End Using
        Assert.Equal({"車両番号が入力されていません。", "車検期間　至の日付が、車検期間　自以前になっています。"}, Messages)
        Assert.Equal(0, Rows("select * from 車輌マスタ").Rows.Count)
    End Sub

    <Fact>
    Public Sub MenuOpensTheVehicleDueForInspection()
        NewDatabase()
        AddCompany("3")
        ' With an inspection date a month ahead, the vehicle appears in the menu's list, whose
        ' second cell holds the number.
        AddCar("000003", "品川500あ1234", Today.AddMonths(1).ToString("yyyyMMdd"))
        Using menu = Open(New FormMenu())
            Assert.Equal("品川500あ1234", menu.drvInfo.Rows(0).Cells(1).Value)
            ' The check on the screen is set up before the double-click that opens it.
            InDialog(Of FormMstCarInfo)(Sub(form)
                                            Assert.Equal("品川500あ1234", form.txtCarNo.Text)
                                            Assert.Equal("修正・削除モード", form.lblMode.Text)
                                        End Sub)
            DoubleClick(menu.drvInfo, 0)
            AllAnswered()
        End Using
    End Sub

End Class
