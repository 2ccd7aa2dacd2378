''' <summary>
''' Tests FormOutCarDir, which prints a vehicle notice with F8. The notice goes into a workbook on
''' the emptied desktop, whose 設定シート sheet holds label and value pairs in columns A and B. F8 also
''' saves the request in 車輌届出力テーブル under 工事番号 00000000, so a newly opened form shows the same car
''' and driver. Prepared sets up the shared data. Other tests cover a missing driver, which is
''' refused before anything is written, and a missing template, whose error text reaches the user.
''' </summary>
Public Class OutCarTests

    ' The office, chief, vehicle (unlimited 対人) and, when given, the driver of a notice.
    Private Shared Function Prepared(driver As Boolean) As FormOutCarDir
        NewDatabase()
        AddCompany("3")
        AddWorker("000001", "鈴木一郎", "")
        ' There is no where clause, but AddWorker has created only one detail row, so only that
        ' worker is updated.
        Exec("update 作業員詳細テーブル１ set 運転免許種類 = @p0, 運転免許証番号 = @p1", "普通", "123456789012")
        AddCar("000004", "品川500あ1234", "20270331")
        Exec("update 車輌マスタ set 任意保険対人価格 = '99999999999', 任意保険対物価格 = '0', 任意保険搭乗者価格 = '0'")
        Dim form = Open(New FormOutCarDir())
        form.txtJigyoshoName.Text = "港工事事務所"
        form.txtShochoName.Text = "高橋所長"
        PickInto(form, form.txtCarNo, "品川500あ1234")
        If driver Then PickInto(form, form.txtUntenName, "鈴木一郎")
        ' The form is returned still open, and the caller's Using block disposes it.
        Return form
    End Function

    ''' <summary>
    ''' Finds the first used cell in column A whose text equals the label and returns the text of
    ''' the cell to its right; First throws if no cell has that label.
    ''' </summary>
    Private Shared Function ValueOf(sheet As ClosedXML.Excel.IXLWorksheet, label As String) As String
        Return sheet.Column(1).CellsUsed().First(Function(c) c.GetString() = label).CellRight().GetString()
    End Function

    <Fact>
    Public Sub F8WritesTheNoticeAndTheRequestComesBack()
        Dim desktop = NewDesktop()
        Using form = Prepared(True)
            ' Yes confirms the output prompt that F8 shows.
            Answer(DialogResult.Yes)
            Press(form, Keys.F8)
            AllAnswered()
            Assert.Equal("EXCEL出力が完了しました。", form.lblMsgName.Text)
        End Using
        Dim file = IO.Directory.GetFiles(desktop).Single()
        Assert.Matches("工事用車両届_\d{14}\.xlsx$", file)
        Using book As New ClosedXML.Excel.XLWorkbook(file)
            Dim sheet = book.Worksheet("設定シート")
            Assert.Equal("品川500あ1234", ValueOf(sheet, "車両：車両番号"))
            Assert.Equal("無制限", ValueOf(sheet, "任意保険：対人価格"))
            Assert.Equal("鈴木一郎", ValueOf(sheet, "運転手：氏名"))
            Assert.Equal("123456789012", ValueOf(sheet, "運転手：免許の免許番号"))
            ' Each value has a cell of its own on the notice.
            Dim cells = sheet.Column(3).CellsUsed().Select(Function(c) c.GetString()).ToList()
            Assert.Equal(cells.Count, cells.Distinct().Count())
        End Using
        Dim request = Rows("select * from 車輌届出力テーブル where 工事番号 = '00000000'").Rows(0)
        Assert.Equal("000004", request("使用車輌番号"))
        ' The driver is stored by worker code, not by name.
        Assert.Equal("000001", request("運転手"))
        ' A new form reads the saved request, so the car and driver come back filled in.
        Using form = Open(New FormOutCarDir())
            Assert.Equal("品川500あ1234", form.txtCarNo.Text)
            Assert.Equal("鈴木一郎", form.txtUntenName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoDriverIsRefused()
        NewDesktop()
        Using form = Prepared(False)
            Answer(DialogResult.OK)
            Press(form, Keys.F8)
            AllAnswered()
        End Using
        Assert.Equal("運転手が入力されていません。", Messages.Single())
        Assert.Equal(0, Rows("select * from 車輌届出力テーブル").Rows.Count)
    End Sub

    <Fact>
    Public Sub MissingTemplateShowsTheRealError()
        NewDesktop()
        ' The template path uses backslashes, which are replaced with slashes so the file can be
        ' found on a system that uses forward-slash paths.
        Dim template = (SagMeiboConst.Lv_TemplateFilePath & SagMeiboConst.Lv_SharyouTemplate & ".xlsx").Replace("\"c, "/"c)
        ' Moving the template away makes the output fail, and Finally moves it back so later tests
        ' still find it.
        IO.File.Move(template, template & ".away")
        Try
            Using form = Prepared(True)
                ' Yes confirms the output, and the two OKs close the message boxes that the
                ' failure shows.
                Answer(DialogResult.Yes, DialogResult.OK, DialogResult.OK)
                Press(form, Keys.F8)
                AllAnswered()
            End Using
        Finally
            IO.File.Move(template & ".away", template)
        End Try
        ' The last message names the template file, so the underlying error is shown rather than a
        ' generic one.
        Assert.Contains("template02", Messages.Last())
    End Sub

End Class
