Partial Public Class FormMstOperator
    Inherits System.Windows.Forms.Form

    Private Sub dataDelete()

        ' 初期化処理
        Dim l_strDbFullPass As String = ""      'DBのパス＋名前
        Dim strDelMstMain As String = ""        'SQL(作業員マスタ)
        Dim strDelDetail1 As String = ""        'SQL(作業員詳細テーブル１)

        ' DBアクセスオブジェクト
        Dim dba As AccessMdb = New AccessMdb

        Dim l_isConnect As Boolean = False      'DB接続状態
        Dim strDelDetail2 As String = ""        'SQL(作業員詳細テーブル２)
        Dim strDelDetail3 As String = ""        'SQL(作業員詳細テーブル３)
        Dim strDelDetail4 As String = ""        'SQL(作業員詳細テーブル４)

        Try
            ' 削除キーがなくなっている場合はデータを削除できないため「0件削除」とする。
            If l_strOpeCd.Equals("") Then
                ' With an empty key nothing is connected or deleted.
                MsgBox("一覧から検索後、削除を行ってください")
            Else
                ' No separator is added, so DbPath must already end with one.
                l_strDbFullPass = SagMeiboConst.DbPath & SagMeiboConst.DbName
                ' DB接続
                dba.Connect(l_strDbFullPass, -1)
                l_isConnect = True

                ' SQL用にキーの引用符をエスケープ
                Dim l_strKey As String = l_strOpeCd.Replace("'", "''")

                ' 削除クエリ作成
                '作業員マスタ
                strDelMstMain = "delete from 作業員マスタ where 作業員コード = '" & l_strKey & "'"
                '作業員詳細テーブル１～４
                strDelDetail1 = "delete from 作業員詳細テーブル１ where 作業員コード = '" & l_strKey & "'"
                strDelDetail2 = "delete from 作業員詳細テーブル２ where 作業員コード = '" & l_strKey & "'"
                strDelDetail3 = "delete from 作業員詳細テーブル３ where 作業員コード = '" & l_strKey & "'"
                strDelDetail4 = "delete from 作業員詳細テーブル４ where 作業員コード = '" & l_strKey & "'"

                '' トランザクションを開始
                dba.BeginTransaction()

                ' 削除実行
                dba.ExecuteSql(strDelMstMain, -1)
                ' All five deletes run in one transaction, so the master and detail rows are
                ' committed or rolled back together.
                dba.ExecuteSql(strDelDetail1, -1)
                dba.ExecuteSql(strDelDetail2, -1)
                dba.ExecuteSql(strDelDetail3, -1)
                dba.ExecuteSql(strDelDetail4, -1)

                '' コミット
                dba.CommitTransaction()

                ' 削除完了メッセージ格納（メッセージコードは 00003）
                Me.lblMsgCode.Text = SagMeiboConst.message.L_MessageId00003
                ' These labels are set only after a successful commit. An empty key leaves them
                ' unchanged.
                Me.lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00003

                ' 後処理
                dba.Disconnect()

            End If
        Catch ex As Exception
            ' ロールバック
            If l_isConnect = True Then
                ' l_isConnect turns True only after Connect returns, so a failed connect skips
                ' rollback and disconnect here.
                dba.RollbackTransaction()
                dba.Disconnect()
            End If

            ' エラーの場合はメッセージコード格納
            Me.lblMsgCode.Text = SagMeiboConst.message.L_MessageId00004
            Me.lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00004

            ' エラーメッセージの表示
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            ' Rethrows after the message and log, so the caller still sees the failure with its
            ' original stack trace.
            Throw
        Finally
            ' アクセスオブジェクトの破棄
            dba.Dispose()
        End Try

    End Sub


End Class
