''' <summary>
''' Checks that a join reads the columns both tables share under table-qualified names while 氏名
''' keeps its bare name, and that rollback undoes a delete made inside a transaction.
''' </summary>
Public Class AccessMdbTests

    <Fact>
    Public Sub JoinNamesSharedColumnsByTable_RollbackLeavesNothing()
        NewDatabase()
        AddWorker("000001", "鈴木一郎", "")
        Dim joined = Rows("select * from 作業員マスタ inner join 作業員詳細テーブル１ on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード")
        Assert.Equal("000001", joined.Rows(0)("作業員マスタ.作業員コード"))
        Assert.Equal("000001", joined.Rows(0)("作業員詳細テーブル１.作業員コード"))
        Assert.Equal("鈴木一郎", joined.Rows(0)("氏名"))

        Dim db As New AccessMdb()
        db.Connect(SagMeiboConst.DbPath & SagMeiboConst.DbName)
        db.BeginTransaction()
        db.ExecuteSql("delete from 作業員マスタ")
        ' The row still counts while the delete is uncommitted, and the count is unchanged after
        ' rollback and Dispose.
        Assert.Equal(1, Rows("select * from 作業員マスタ").Rows.Count)
        db.RollbackTransaction()
        db.Dispose()
        Assert.Equal(1, Rows("select * from 作業員マスタ").Rows.Count)
    End Sub

End Class
