''' <summary>
''' Tests the main menu screen against databases built with the Screen helpers. With no company
''' registered, only company registration is offered; once AddCompany has run, every menu button is
''' enabled. The warning grid lists a worker whose health check was thirteen months ago and a car
''' whose inspection ends soon. F1 asks for confirmation before it closes the menu, and F8 writes
''' the same warnings to a workbook on the emptied desktop. Each test starts from NewDatabase, so
''' rows from one test do not reach the next.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub EmptyDatabaseOffersOnlyCompanyRegistration()
        ' No company row exists yet, which is the state that disables every button except company
        ' registration.
        NewDatabase()
        Using menu = Open(New FormMenu())
            Assert.True(menu.btnCompInfo.Enabled)
            Assert.False(menu.btnCompMst.Enabled Or menu.btnOperatorMst.Enabled Or menu.btnCarMst.Enabled Or menu.btnOpeOut.Enabled Or menu.btnCarOut.Enabled)
            Assert.True(menu.lblInfo0.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WarningsListOverdueCheckAndNearInspection_F1Closes()
        NewDatabase()
        AddCompany("3")
        Dim checkedOn = Today.AddMonths(-13)
        ' The inspection ends one month ahead, and the test expects the car in row 1 under message
        ' 00011.
        Dim shakenTo = Today.AddMonths(1)
        AddWorker("000001", "鈴木一郎", checkedOn.ToString("yyyyMMdd"))
        AddCar("000001", "品川500あ1234", shakenTo.ToString("yyyyMMdd"))
        Dim menu = Open(New FormMenu())
        Assert.True(menu.btnCompMst.Enabled And menu.btnOperatorMst.Enabled And menu.btnCarMst.Enabled And menu.btnOpeOut.Enabled And menu.btnCarOut.Enabled)
        Dim grid = menu.drvInfo
        Assert.Equal(SagMeiboConst.menuMessage.L_MenuMessageInfo00002, grid.Rows(0).Cells(0).Value)
        Assert.Equal("鈴木一郎", grid.Rows(0).Cells(1).Value)
        Assert.Equal(ConvDate(checkedOn.AddMonths(12).ToString("yyyyMMdd"), True), grid.Rows(0).Cells(2).Value)
        Assert.Equal(SagMeiboConst.menuMessage.L_MenuMessageInfo00011, grid.Rows(1).Cells(0).Value)
        Assert.Equal("品川500あ1234", grid.Rows(1).Cells(1).Value)
        Assert.StartsWith("令和", CStr(grid.Rows(1).Cells(2).Value))
        ' The grid has a third row, and its column 5 holds an empty string.
        Assert.Equal("", grid.Rows(2).Cells(5).Value)

        ' The answer is queued before the key press, so the timer in Screen finds a waiting step
        ' when the confirmation box appears.
        Answer(DialogResult.Yes)
        Press(menu, Keys.F1)
        AllAnswered()
        Assert.Equal("終了します。よろしいですか？", Messages(0))
        ' The menu is not in a Using block, because answering Yes to the F1 prompt disposes it.
        Assert.True(menu.IsDisposed)
    End Sub

    <Fact>
    Public Sub F8WritesTheWarningsToAWorkbookOnTheDesktop()
        NewDatabase()
        AddCompany("3")
        AddWorker("000001", "鈴木一郎", Today.AddMonths(-13).ToString("yyyyMMdd"))
        ' The inspection ended yesterday, so this car is listed with the overdue worker.
        AddCar("000002", "品川500あ1234", Today.AddDays(-1).ToString("yyyyMMdd"))
        Dim desktop = NewDesktop()
        Using menu = Open(New FormMenu())
            ' No answer is queued, so the test expects F8 to write the file without showing a
            ' message box.
            Press(menu, Keys.F8)
        End Using
        ' Single fails unless exactly one file exists, and NewDesktop emptied the folder just
        ' before.
        Dim file = IO.Directory.GetFiles(desktop).Single()
        Assert.Matches("警告一覧_\d{14}\.xlsx$", file)
        Using book As New ClosedXML.Excel.XLWorkbook(file)
            Dim sheet = book.Worksheet("Sheet1")
            Assert.Equal("事由", sheet.Cell("A1").GetString())
            Assert.Equal("区分", sheet.Cell("F1").GetString())
            Assert.Equal("鈴木一郎", sheet.Cell("B2").GetString())
            Assert.Equal("000001", sheet.Cell("E2").GetString())
            Assert.Equal("作業員", sheet.Cell("F2").GetString())
            Assert.Equal("品川500あ1234", sheet.Cell("B3").GetString())
            Assert.Equal("車両", sheet.Cell("F3").GetString())
            ' An empty A4 means exactly two warning rows follow the header row.
            Assert.True(sheet.Cell("A4").IsEmpty())
        End Using
    End Sub

End Class
