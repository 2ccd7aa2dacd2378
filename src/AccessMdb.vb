Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' データベース接続クラス
''' The Access engine can't be had here: the database is an SQLite file, opened through
''' Mono.Data.Sqlite. Only the members the screens call are here.
''' </summary>
Public Class AccessMdb
    Implements IDisposable

    Private l_Con As SqliteConnection
    Private l_Tran As SqliteTransaction

    ''' <summary>
    ''' 接続
    ''' </summary>
    Public Sub Connect(ByVal path As String, Optional ByVal timeout As Integer = -1)
        ' The callers join the folder and "\lanmeria.jalsaren"; a missing file is an error, as in Access.
        Dim file As String = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        Dim builder As New SqliteConnectionStringBuilder()
        builder.DataSource = file
        builder.FailIfMissing = True
        builder.DefaultTimeout = If(timeout < 0, 30, timeout)
        l_Con = New SqliteConnection(builder.ConnectionString)
        l_Con.Open()
    End Sub

    ''' <summary>
    ''' SQL実行：SELECT は結果の行、INSERT / DELETE は空の表を返す
    ''' </summary>
    Public Function ExecuteSql(ByVal sql As String, Optional ByVal timeout As Integer = -1) As DataTable
        Dim table As New DataTable()
        Using cmd As SqliteCommand = l_Con.CreateCommand()
            cmd.CommandText = sql
            cmd.Transaction = l_Tran
            If timeout >= 0 Then cmd.CommandTimeout = timeout
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                Dim names As New List(Of String)
                For i As Integer = 0 To reader.FieldCount - 1
                    names.Add(reader.GetName(i))
                Next
                Dim schema As DataTable = If(reader.FieldCount > 0, reader.GetSchemaTable(), Nothing)
                For i As Integer = 0 To reader.FieldCount - 1
                    ' A name found more than once in the result comes back as "table.column", as Jet names it.
                    Dim name As String = names(i)
                    If names.FindAll(Function(n) n = names(i)).Count > 1 Then
                        name = schema.Rows(i)("BaseTableName").ToString() & "." & name
                    End If
                    Dim type As Type = reader.GetFieldType(i)
                    If type Is Nothing OrElse type Is GetType(Object) OrElse type Is GetType(DBNull) Then type = GetType(String)
                    table.Columns.Add(name, type)
                Next
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    For i As Integer = 0 To reader.FieldCount - 1
                        values(i) = If(reader.IsDBNull(i), DBNull.Value, Convert.ChangeType(reader.GetValue(i), table.Columns(i).DataType))
                    Next
                    table.Rows.Add(values)
                End While
            End Using
        End Using
        Return table
    End Function

    ''' <summary>
    ''' トランザクション開始
    ''' </summary>
    Public Sub BeginTransaction()
        l_Tran = l_Con.BeginTransaction()
    End Sub

    ''' <summary>
    ''' コミット
    ''' </summary>
    Public Sub CommitTransaction()
        l_Tran.Commit()
        l_Tran = Nothing
    End Sub

    ''' <summary>
    ''' ロールバック：開始していなければ何もしない
    ''' </summary>
    Public Sub RollbackTransaction()
        If l_Tran Is Nothing Then Return
        l_Tran.Rollback()
        l_Tran = Nothing
    End Sub

    ''' <summary>
    ''' 切断
    ''' </summary>
    Public Sub Disconnect()
        If l_Con Is Nothing Then Return
        RollbackTransaction()
        l_Con.Close()
        l_Con.Dispose()
        l_Con = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Disconnect()
    End Sub

End Class
