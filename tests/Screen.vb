Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' Drives the screens as a user does: a fresh database, keys, clicks and the answers to message boxes.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Screen

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Steps As New Queue(Of Tuple(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private WithEvents Ticker As Timer
    Private Failure As Exception

    ' A new database from src/lanmeria.sql where the program looks for it.
    Public Sub NewDatabase()
        Dim file As String = (SagMeiboConst.DbPath & SagMeiboConst.DbName).Replace("\"c, "/"c)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Exec(IO.File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(Screen).Assembly.Location), "lanmeria.sql")))
        Messages.Clear()
    End Sub

    Public Sub Exec(sql As String, ParamArray values As Object())
        Using con As New SqliteConnection("Data Source=" & (SagMeiboConst.DbPath & SagMeiboConst.DbName).Replace("\"c, "/"c))
            con.Open()
            Using cmd = con.CreateCommand()
                cmd.CommandText = sql
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' A registered company whose eight notice months are all given.
    Public Sub AddCompany(months As String)
        Exec("insert into 会社情報マスタ (会社コード, 会社名, 役員数, 事務員数, 技術員数, 作業員数, 定期健康診断通知, 特殊健康診断通知, 運転免許通知, 健康保険通知, 一人親方労災通知, 車検通知, 自賠責保険通知, 任意保険通知) values ('000000', @p0, '1', '1', '1', '1', @p1, @p1, @p1, @p1, @p1, @p1, @p1, @p1)", "山田建設", months)
        Exec("insert into 二次会社マスタ (会社コード, 会社名, 会社名カナ) values ('000000', @p0, @p1)", "山田建設", "ヤマダケンセツ")
    End Sub

    Public Sub AddWorker(code As String, name As String, kenshin As String)
        Exec("insert into 作業員マスタ (作業員コード, 氏名, 氏名カナ, 所属会社コード, 生年月日, 就労年齢) values (@p0, @p1, @p1, '', '19800101', '0')", code, name)
        Exec("insert into 作業員詳細テーブル１ (作業員コード, 健康診断日, 特殊健康診断日, 運転免許有効期限, 健康保険有効期限, 一人親方労災保険有効期限, 郵便番号, 連絡先郵便番号, 血圧) values (@p0, @p1, '', '', '', '', '-', '-', '-')", code, kenshin)
        For Each t In {"２", "３", "４"}
            Exec("insert into 作業員詳細テーブル" & t & " (作業員コード) values (@p0)", code)
        Next
    End Sub

    Public Sub AddCar(code As String, number As String, shakenTo As String)
        Exec("insert into 車輌マスタ (車輌コード, 車輌番号, 型式, 車検期間　至, 自賠責保険期間　至, 任意保険保険期間　至) values (@p0, @p1, 'ABC-1', @p2, '', '')", code, number, shakenTo)
    End Sub

    Public Function Rows(sql As String) As DataTable
        Dim db As New AccessMdb()
        db.Connect(SagMeiboConst.DbPath & SagMeiboConst.DbName)
        Try
            Return db.ExecuteSql(sql)
        Finally
            db.Dispose()
        End Try
    End Function

    ' Answers the next message boxes in turn: each is answered with the result given, its text kept in Messages.
    Public Sub Answer(ParamArray results As DialogResult())
        For Each r In results
            Dim result = r
            OnForm(Of Form)(Function(f) f.GetType().Name = "MessageBoxForm",
                          Sub(f)
                              Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                              f.DialogResult = result
                          End Sub)
        Next
    End Sub

    ' Works in the next dialog of type T that opens, then closes it if the work left it open.
    ' Steps run in the order queued: queue the answers to the message boxes that the work opens after it.
    Public Sub InDialog(Of T As Form)(work As Action(Of T))
        OnForm(Of T)(Function(f) True, Sub(f)
                                         work(f)
                                         If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                     End Sub)
    End Sub

    Private Sub OnForm(Of T As Form)(fits As Func(Of T, Boolean), work As Action(Of T))
        Steps.Enqueue(Tuple.Create(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) TypeOf f Is T AndAlso fits(DirectCast(f, T)), Sub(f) work(DirectCast(f, T))))
        If Ticker Is Nothing Then Ticker = New Timer With {.Interval = 100}
        Ticker.Start()
    End Sub

    ' Each tick looks at the newest open form; a step that fits it is taken off the queue and run.
    ' Message boxes that the step opens are answered by the following ticks. A form stays open
    ' for a while after its step has closed it, so no second step is run on the same form.
    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        ' After a failed step every modal window still open is closed, so that the test can end.
        If Failure IsNot Nothing Then
            If open.Count > 0 AndAlso open(open.Count - 1).Modal Then open(open.Count - 1).DialogResult = DialogResult.Cancel
            Return
        End If
        If Steps.Count = 0 Then Ticker.Stop() : Return
        If open.Count = 0 OrElse Handled.Contains(open(open.Count - 1)) OrElse Not Steps.Peek().Item1(open(open.Count - 1)) Then Return
        ' Run from the message loop rather than inside Tick, so that this timer keeps ticking meanwhile.
        Dim top = open(open.Count - 1)
        Dim work = Steps.Dequeue().Item2
        Handled.Add(top)
        top.BeginInvoke(Sub()
                            Try
                                work(top)
                            Catch ex As Exception
                                Failure = ex
                            End Try
                        End Sub)
    End Sub

    ' Every step queued by Answer and InDialog must have run.
    Public Sub AllAnswered()
        Dim left = Steps.Count, failed = Failure
        Steps.Clear()
        Handled.Clear()
        Failure = Nothing
        If failed IsNot Nothing Then Throw New Exception("A step failed", failed)
        Assert.Equal(0, left)
    End Sub

    ' The Desktop that the outputs go to, emptied; HOME points at a folder of the test's own.
    Public Function NewDesktop() As String
        Dim home = IO.Path.Combine(IO.Path.GetTempPath(), "lanmeria-home")
        Environment.SetEnvironmentVariable("HOME", home)
        Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        If IO.Directory.Exists(desktop) Then IO.Directory.Delete(desktop, True)
        IO.Directory.CreateDirectory(desktop)
        Return desktop
    End Function

    Public Function Open(Of T As Form)(form As T) As T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' A function key as the form's KeyDown receives it.
    Public Sub Press(form As Form, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {New KeyEventArgs(key)})
        Application.DoEvents()
    End Sub

    ' In the picker (検索子画面), the row that shows the text given is chosen with F12.
    Public Sub Pick(picker As FormMiniGamen, text As String)
        Dim row = picker.drvName.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) text.Equals(c.Value)))
        picker.drvName.CurrentCell = row.Cells(1)
        Press(picker, Keys.F12)
    End Sub

    ' F3 from the box given opens the picker, where the row showing the text is chosen.
    Public Sub PickInto(form As Form, box As Control, text As String)
        box.Focus()
        InDialog(Of FormMiniGamen)(Sub(picker) Pick(picker, text))
        Press(form, Keys.F3)
        AllAnswered()
    End Sub

    Public Sub DoubleClick(grid As DataGridView, row As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    Public Function Field(form As Object, name As String) As Object
        Return form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

End Module
