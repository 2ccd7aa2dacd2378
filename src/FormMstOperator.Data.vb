Partial Public Class FormMstOperator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the worker whose code is in l_strOpeCd. dataSet fills that field when a record
    ''' loads, and allClear empties it. A delete therefore only reaches the database after a record
    ''' has been displayed.
    ''' </summary>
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

        ' Any failure from here on sets the status labels to message 00004, shows and logs the
        ' message, and rethrows. The labels therefore show the error even though the caller also
        ' receives the exception.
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
                ' The success path disconnects inside the Try, and this path disconnects only in
                ' the Catch. Dispose in the Finally runs after either one.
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


    ''' <summary>
    ''' フォームの初期処理
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        Try
            InitializeComponent()

            ' The three header labels are shown without a border, whatever the designer set.
            lblFormName.BorderStyle = BorderStyle.None
            lblDate.BorderStyle = BorderStyle.None
            lblTime.BorderStyle = BorderStyle.None

            ' This must come after InitializeComponent, because iniForm writes to controls that
            ' only exist once the designer code has run.
            Call iniForm() 'イベントの生成

        Catch
            ' A bare Throw passes the exception on unchanged, so a failure here ends construction
            ' of the form.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' フォームの初期処理：作業員コードの作業員を表示する
    ''' </summary>
    Public Sub New(ByVal code As String)

        ' The parameterless constructor runs first, so the lists are filled and the form is
        ' cleared and in registration mode before the lookup. If the lookup finds nothing, the
        ' form stays in that state.
        Me.New()

        Dim l_accessMdb As AccessMdb = New AccessMdb
        Dim bMDBConnected As Boolean = False
        Dim l_strSQL As String = ""

        Try
            ' 作業員検索（FormMiniGamen）と同じ結合で、指定の作業員だけを読む
            l_strSQL = "select * from ((((作業員マスタ inner join 作業員詳細テーブル１ on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード)"
            ' Inner joins return a row only when the worker has a row in every detail table. A
            ' worker missing any detail row is treated as not found.
            l_strSQL += " inner join 作業員詳細テーブル２ on 作業員マスタ.作業員コード = 作業員詳細テーブル２.作業員コード)"
            l_strSQL += " inner join 作業員詳細テーブル３ on 作業員マスタ.作業員コード = 作業員詳細テーブル３.作業員コード)"
            l_strSQL += " inner join 作業員詳細テーブル４ on 作業員マスタ.作業員コード = 作業員詳細テーブル４.作業員コード)"
            ' The left join keeps the worker when the company code matches no company. The company
            ' columns then come back as DBNull, and dataSet tests 会社コード for exactly that.
            l_strSQL += " left join 二次会社マスタ on 作業員マスタ.所属会社コード = 二次会社マスタ.会社コード"
            ' Quotes are doubled so the code stays one SQL literal. For example, A'1 becomes
            ' 'A''1'.
            l_strSQL += " where 作業員マスタ.作業員コード = '" & Replace(code, "'", "''") & "';"

            l_accessMdb.Connect(SagMeiboConst.DbPath & SagMeiboConst.DbName)
            bMDBConnected = True

            ' The result goes into the shared p_DtKogamen field, and dataSet reads its first row.
            ' The field is cleared first, so a failed query leaves Nothing rather than an earlier
            ' worker's table.
            SagMeiboConst.p_DtKogamen = Nothing
            SagMeiboConst.p_DtKogamen = l_accessMdb.ExecuteSql(l_strSQL)

            ' The connection is closed before the form is filled. bMDBConnected is reset so that
            ' an exception from dataSet does not disconnect a second time in the Catch.
            l_accessMdb.Disconnect()
            bMDBConnected = False

            ' With zero rows the constructor returns quietly, showing no message and leaving a
            ' blank registration form. The Finally still disposes the access object.
            If SagMeiboConst.p_DtKogamen.Rows.Count = 0 Then
                Exit Sub
            End If

            ' dataSet が修正・削除モードに切り替える
            Call dataSet()

        Catch ex As Exception
            ' This is True only when the failure happened between Connect and the early
            ' Disconnect, so the connection is closed exactly once.
            If bMDBConnected = True Then
                l_accessMdb.Disconnect()
            End If
            Throw
        Finally
            l_accessMdb.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Order matters here. allClear resets the fields and the mode first, cmbSet fills the lists,
    ''' and only then is the ready message 00100 shown. A failure is shown, logged and rethrown, so
    ''' the constructor fails too.
    ''' </summary>
    Private Sub iniForm()

        Try
            L_log.Info("start 作業員マスタ登録画面")

            allClear()
            cmbSet()
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form back in registration mode. It is called by iniForm and by dataSet when loading
    ''' fails, so a half-filled record is never left on screen.
    ''' </summary>
    Private Sub allClear()

        Try
            txtName.Text = ""
            txtNameKana.Text = ""
            txtSeiNen.Text = ""
            txtSeiTsuki.Text = ""
            txtSeiHi.Text = ""
            txtTelNo.Text = ""
            txtZip1.Text = ""
            txtZip2.Text = ""
            txtAddress.Text = ""
            txtKenNen.Text = ""
            txtKenTsuki.Text = ""
            txtKenHi.Text = ""
            txtKetsuatsu1.Text = ""
            txtKetsuatsu2.Text = ""
            txtTKenNen.Text = ""
            txtTKenTsuki.Text = ""
            txtTKenHi.Text = ""
            txtRenName.Text = ""
            txtZokugara.Text = ""
            txtRenZip1.Text = ""
            txtRenZip2.Text = ""
            txtRenTelNo.Text = ""
            txtRenAddress.Text = ""
            txtSyozokuComp.Text = ""
            txtKoyoNen.Text = ""
            txtKoyoTsuki.Text = ""
            txtKoyoHi.Text = ""
            txtShurouNenrei.Text = ""
            txtYatoi06.Text = ""
            txtGinou06.Text = ""
            txtMenkyo06.Text = ""
            txtKenkoNo.Text = ""
            txtKenkoKigenNen.Text = ""
            txtKenkoKigenTsuki.Text = ""
            txtKenkoKigenHi.Text = ""
            txtNenkinNo.Text = ""
            txtKoyoNo.Text = ""
            txtMenkyoSyurui.Text = ""
            txtMenkyoNo.Text = ""
            txtUnNen.Text = ""
            txtUnTsuki.Text = ""
            txtUnHi.Text = ""
            txtOyaRousaiNo.Text = ""
            txtOyaRousaiSeiriNo.Text = ""
            txtOyaNen.Text = ""
            txtOyaTsuki.Text = ""
            txtOyaHi.Text = ""

            ' An index of -1 leaves each list with no selected item, which matches the empty text
            ' boxes.
            cmbSeiNengo.SelectedIndex = -1
            cmbKenNengo.SelectedIndex = -1
            cmbTKenNengo.SelectedIndex = -1
            cmbKoyoNengo.SelectedIndex = -1
            cmbUnNengo.SelectedIndex = -1
            cmbOyaNengo.SelectedIndex = -1
            cmbKenkoKigenNengo.SelectedIndex = -1
            cmbBloodType.SelectedIndex = -1
            cmbTKenShurui.SelectedIndex = -1
            cmbShokushu.SelectedIndex = -1
            cmbYatoi01.SelectedIndex = -1
            cmbYatoi02.SelectedIndex = -1
            cmbYatoi03.SelectedIndex = -1
            cmbYatoi04.SelectedIndex = -1
            cmbYatoi05.SelectedIndex = -1
            cmbGinou01.SelectedIndex = -1
            cmbGinou02.SelectedIndex = -1
            cmbGinou03.SelectedIndex = -1
            cmbGinou04.SelectedIndex = -1
            cmbGinou05.SelectedIndex = -1
            cmbMenkyo01.SelectedIndex = -1
            cmbMenkyo02.SelectedIndex = -1
            cmbMenkyo03.SelectedIndex = -1
            cmbMenkyo04.SelectedIndex = -1
            cmbMenkyo05.SelectedIndex = -1
            cmbKenkoName.SelectedIndex = -1
            cmbNenkin.SelectedIndex = -1
            cmbKoyoName.SelectedIndex = -1

            chkRenAddress.Checked = False

            ' With both codes empty, dataDelete prompts for a search instead of deleting. A save
            ' then starts with no company chosen.
            l_strOpeCd = ""
            l_strCompCd = ""

            ' tspFunc9 is enabled again only by dataSet, after a record has loaded.
            tspFunc9.Enabled = False

            lblMode.Text = "登録モード"
            lblMode.ForeColor = Color.Blue

            ' Focus is placed on the first input so typing can start at once after a reset.
            txtName.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub
End Class
