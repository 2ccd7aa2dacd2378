' Loads, shows, clears and deletes one company record on a registration form that serves one of
' two company tables, chosen by the kbn string passed to the constructor ("0" or anything else).
' The constructor stores that choice in l_Kbn and runs iniForm, which clears the screen with
' allClear and fills every drop-down through cmbSet; it then runs iniFuncSet. dataSet asks
' SagMeiboFunc.dataSet to fill the shared table SagMeiboConst.p_DtKogamen, copies its first row
' into the controls, keeps the company code in l_strCompCd and switches to modify/delete mode.
' dataDelete removes the row whose code is in l_strCompCd and calls allClear, which empties that
' code, so a non-empty l_strCompCd marks a loaded record.
Imports System
Imports System.Windows.Forms

Partial Public Class FormMstNijiComp
    Inherits System.Windows.Forms.Form

    '■共通処理用

    Protected WithEvents tspFunc8 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' iniFuncSet disables tspFunc3, tspFunc8 and tspFunc9; in this file only tspFunc9 is enabled
    ''' again, by dataSet after a record loads, and allClear disables it again.
    ''' </summary>
    Protected WithEvents tspFunc3 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc9 As System.Windows.Forms.ToolStripButton

    '機能：データ取得処理
    '返値：true:読込成功　false:読込失敗（処理を中止する）
    '引数：無し
    '説明：
    Private Function dataSet() As Boolean
        ' Holds four converted dates: index 0 and 1 are the two permit dates, 2 the regular health
        ' check and 3 the special health check; the part arrays below are sized from
        ' L_date.Length, giving five slots of which only 0 to 3 are used.
        Dim L_date(3) As String
        Dim L_year(L_date.Length) As String
        Dim L_month(L_date.Length) As String
        Dim L_day(L_date.Length) As String
        Dim L_nengo(L_date.Length) As String
        Dim L_fuka As String            '付加文字

        '■データベース用
        Dim L_Access As AccessMdb = New AccessMdb()
        Dim flg_begin As Boolean = False

        '現在のフォーカスのあるコントロールを取得
        Dim L_ct AS System.Windows.Forms.Control
        Dim L_i As Integer

        Dim L_len As Integer

        Try

            '現在のフォーカスのあるコントロールを取得
            L_ct = Me.ActiveControl

            'パターン１のデータを取得  0=会社

            SagMeiboConst.p_DtKogamen = Nothing

            ' p_DtKogamen was just reset to Nothing, so a table found there afterwards is taken as
            ' this call's result; the last argument is "0" when l_Kbn is "0" and "3" otherwise,
            ' following the same company-kind split as the constructor and dataDelete.
            If l_Kbn.Equals("0") Then
                Call SagMeiboFunc.dataSet(Me, L_ct, "1", "0")
                '検索データをセット（変更）
            Else
                Call SagMeiboFunc.dataSet(Me, L_ct, "1", "3")
            End If

            ' If the call leaves p_DtKogamen as Nothing, the screen is untouched; if the table has
            ' no rows, the screen is only cleared. In both cases the function ends with its
            ' default False.
            If Not IsNothing(SagMeiboConst.p_DtKogamen) Then

                '取得した各種データをまずFromに表示
                allClear()
                ' The "" & prefix turns DBNull into an empty string, so a missing code leaves
                ' l_strCompCd empty, the value dataDelete treats as "nothing loaded".
                If SagMeiboConst.p_DtKogamen.Rows.Count <> 0 Then l_strCompCd = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("会社コード") Else l_strCompCd = ""

                'データがあればFromに表示
                If SagMeiboConst.p_DtKogamen.Rows.Count <> 0 Then

                    ' Each ConvDate result is handled below as an era label followed by six
                    ' characters (two each for year, month and day); an empty result means no
                    ' date.
                    L_date(0) = ConvDate("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("許可年月日１"), False)
                    L_date(1) = ConvDate("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("許可年月日２"), False)
                    L_date(2) = ConvDate("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("定期健康診断受診"), False)
                    L_date(3) = ConvDate("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("特殊健康診断受診"), False)


                    ' Splits each date, e.g. "AB050401": Right gives "050401", L_len = 8 - 6 = 2,
                    ' era "AB", year "05", month "04", day "01". A non-empty value must be at
                    ' least six characters long, and an empty one gives four empty parts.
                    For L_i = 0 To L_date.Length - 1
                        L_fuka = ""

                        L_fuka = Microsoft.VisualBasic.Right(L_date(L_i), 6)

                        If Not L_fuka.Equals("") Then
                            L_len = L_date(L_i).Length - 6
                            L_nengo(L_i) = Microsoft.VisualBasic.Left(L_date(L_i), L_len)
                            L_year(L_i) = Mid(L_fuka, 1, 2)
                            L_month(L_i) = Mid(L_fuka, 3, 2)
                            L_day(L_i) = Mid(L_fuka, 5, 2)

                        Else
                            L_nengo(L_i) = ""
                            L_year(L_i) = ""
                            L_month(L_i) = ""
                            L_day(L_i) = ""
                        End If

                    Next

                    '郵便番号の取得
                    Dim L_zip_split(2) As String
                    ' The appended hyphen guarantees at least two elements: "123-4567" becomes
                    ' "123-4567-" and splits to {"123","4567",""}, while "1234567" splits to
                    ' {"1234567",""}, leaving the second box empty.
                    L_zip_split = Split(SagMeiboConst.p_DtKogamen.Rows(0).Item("郵便番号") & "-", "-")


                    '会社データセット
                    Me.txtCompName.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("会社名")
                    ' Every text field uses the "" & prefix, so a DBNull column shows as an empty
                    ' box instead of raising an error.
                    Me.txtCompNameKana.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("会社名カナ")
                    Me.txtDaihyoName.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("代表者名")

                    Me.txtZip1.Text = L_zip_split(0)
                    Me.txtZip2.Text = L_zip_split(1)
                    Me.txtAddress.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("住所")
                    Me.txtTelNo.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("電話番号")
                    Me.txtFaxNo.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("FAX")
                    Me.txtMailAddress.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("メールアドレス")

                    ' Combo values are written straight into Text; no item index is looked up
                    ' here, unlike the era combos below.
                    Me.cmbToriGyoshu1.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("取引業種１")
                    Me.cmbKenKyoka1.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("建設業許可１")
                    Me.cmbKyokaKbn1.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("許可区分１")
                    Me.txtKyokaNo1.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("許可番号１")

                    ' Steps SelectedIndex through the items and stops at the first whose text
                    ' equals the era. If nothing matches, the loop ends with the last item
                    ' selected; if the date is empty, the combo keeps the -1 that allClear set.
                    If Not L_date(0).Equals("") Then
                        For L_i = 0 To Me.cmbKyokaNengo1.Items.Count - 1
                            Me.cmbKyokaNengo1.SelectedIndex = L_i
                            If Me.cmbKyokaNengo1.Text.Equals(L_nengo(0)) Then Exit For
                        Next
                    End If

                    ' The parts are assigned even when empty, which leaves the boxes blank for a
                    ' missing date.
                    Me.txtKyokaNen1.Text = L_year(0)
                    Me.txtKyokaTsuki1.Text = L_month(0)
                    Me.txtKyokaHi1.Text = L_day(0)

                    Me.cmbToriGyoshu2.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("取引業種２")
                    Me.cmbKenKyoka2.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("建設業許可２")
                    Me.cmbKyokaKbn2.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("許可区分２")
                    Me.txtKyokaNo2.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("許可番号２")

                    ' Same era lookup as above, for the second permit date.
                    If Not L_date(1).Equals("") Then
                        For L_i = 0 To Me.cmbKyokaNengo2.Items.Count - 1
                            Me.cmbKyokaNengo2.SelectedIndex = L_i
                            If Me.cmbKyokaNengo2.Text.Equals(L_nengo(1)) Then Exit For
                        Next
                    End If

                    Me.txtKyokaNen2.Text = L_year(1)
                    Me.txtKyokaTsuki2.Text = L_month(1)
                    Me.txtKyokaHi2.Text = L_day(1)

                    Me.cmbSoskiSbt.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("組織種別")
                    Me.cmbKaiSbt.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("会員種別")

                    ' Only the exact text "有" checks Yes; DBNull, empty or any other value checks
                    ' No.
                    If ("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("労災加入有無")).Equals("有") Then
                        Me.rdoRousaiYes.Checked = True
                    Else
                        Me.rdoRousaiNo.Checked = True
                    End If

                    If ("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("特別労災加入有無")).Equals("有") Then
                        Me.rdoTokuRousaiYes.Checked = True
                    Else
                        Me.rdoTokuRousaiNo.Checked = True
                    End If

                    ' The office symbol and type are filled only when enrolled; otherwise those
                    ' controls keep what allClear left.
                    If ("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("健康保険加入有無")).Equals("有") Then
                        Me.rdoKenpoYes.Checked = True
                        Me.txtKenpoKigou.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("健康保険事業所整理記号等")
                        Me.cmbKenpoName.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("健康保険種別")
                    Else
                        Me.rdoKenpoNo.Checked = True
                    End If

                    If ("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("厚生年金保険加入有無")).Equals("有") Then
                        Me.rdoKouseiYes.Checked = True
                        Me.txtKouseiKigou.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("厚生年金事業所整理記号等")
                        Me.cmbKouseiName.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("年金種別")
                    Else
                        Me.rdoKouseiNo.Checked = True
                    End If

                    If ("" & SagMeiboConst.p_DtKogamen.Rows(0).Item("雇用保険加入有無")).Equals("有") Then
                        Me.rdoKoyoYes.Checked = True
                        Me.txtKoyoKigou.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("雇用保険事業所整理記号等")
                        Me.cmbKoyoName.Text = "" & SagMeiboConst.p_DtKogamen.Rows(0).Item("雇用保険種別")
                    Else
                        Me.rdoKoyoNo.Checked = True
                    End If


                    ' Same era lookup for the regular health check date (index 2), and below for
                    ' the special one (index 3).
                    If Not L_date(2).Equals("") Then
                        For L_i = 0 To Me.cmbKenkoNengo.Items.Count - 1
                            Me.cmbKenkoNengo.SelectedIndex = L_i
                            If Me.cmbKenkoNengo.Text.Equals(L_nengo(2)) Then Exit For
                        Next
                    End If

                    Me.txtKenkoNen.Text = L_year(2)
                    Me.txtKenkoTsuki.Text = L_month(2)
                    Me.txtKenkoHi.Text = L_day(2)

                    If Not L_date(3).Equals("") Then
                        For L_i = 0 To Me.cmbTokushuNengo.Items.Count - 1
                            Me.cmbTokushuNengo.SelectedIndex = L_i
                            If Me.cmbTokushuNengo.Text.Equals(L_nengo(3)) Then Exit For
                        Next
                    End If

                    Me.txtTokushuNen.Text = L_year(3)
                    Me.txtTokushuTsuki.Text = L_month(3)
                    Me.txtTokushuHi.Text = L_day(3)

                    ' A DBNull count leaves the box empty; otherwise the value is converted to
                    ' Integer and shown with thousands separators, e.g. 1234 becomes "1,234".
                    If Not SagMeiboConst.p_DtKogamen.Rows(0).Item("役員数") Is DBNull.Value Then
                        Me.txtYakuinSu.Text = CType(SagMeiboConst.p_DtKogamen.Rows(0).Item("役員数"), Integer).ToString("#,0")
                    End If
                    If Not SagMeiboConst.p_DtKogamen.Rows(0).Item("事務員数") Is DBNull.Value Then
                        Me.txtJimuinSu.Text = CType(SagMeiboConst.p_DtKogamen.Rows(0).Item("事務員数"), Integer).ToString("#,0")
                    End If
                    If Not SagMeiboConst.p_DtKogamen.Rows(0).Item("技術員数") Is DBNull.Value Then
                        Me.txtGijutsuinSu.Text = CType(SagMeiboConst.p_DtKogamen.Rows(0).Item("技術員数"), Integer).ToString("#,0")
                    End If
                    If Not SagMeiboConst.p_DtKogamen.Rows(0).Item("作業員数") Is DBNull.Value Then
                        Me.txtSagyoinSu.Text = CType(SagMeiboConst.p_DtKogamen.Rows(0).Item("作業員数"), Integer).ToString("#,0")
                    End If

                    '画面のモードを修正・削除モードにする
                    lblMode.Text = "修正・削除モード"
                    ' Red modify/delete mode is the counterpart of the blue registration mode that
                    ' allClear sets.
                    lblMode.ForeColor = Color.Red

                    '有効・無効
                    tspFunc9.Enabled = True

                    ' Focus moves to the company name only after every field is filled, and
                    ' selectText is then applied to it.
                    txtCompName.Focus()
                    selectText(txtCompName)

                    ' This is the only path that returns True; every other path ends with the
                    ' default False.
                    dataSet = True
                    Exit Function
                End If

            End If


        Catch ex As Exception
            If flg_begin Then L_Access.Disconnect()
            ' Errors are shown, logged through L_log and rethrown, so the caller also sees them;
            ' Finally disposes L_Access on every path.
            MsgBox(ex.Message) 'キャッチした例外の内容を表示
            L_log.Error(ex.Message)
            Throw
        Finally

            L_Access.Dispose()

        End Try

    End Function

    '機能：データ削除処理
    '引数：無し
    '説明：
    Private Sub dataDelete()
        ' Deletes the loaded company from the table chosen by l_Kbn inside a transaction, then
        ' clears the form and shows a result message; database errors roll back, show message
        ' 00004 and are rethrown.
        Dim L_strSql As String = ""             'SQL(時にWHERE条件）

        Dim L_dbPath As String                  'DBまでのパス
        Dim L_Access As AccessMdb = New AccessMdb()  'データベースクラスのインスタンス生成
        Dim flg_begin As Boolean = False

        Try

            ' An empty code means no record was loaded through dataSet, so there is nothing to
            ' delete.
            If l_strCompCd.Equals("") Then
                MessageBox.Show("一覧から検索後、削除を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Code "000000" is refused outright, so that company row is never deleted from either
            ' table.
            If l_strCompCd.Equals("000000") Then
                MessageBox.Show("ベースとなる会社は削除できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The connection opens only after both guards pass, so refused requests never touch
            ' the database.
            L_dbPath = SagMeiboConst.DbPath & SagMeiboConst.DbName
            L_Access.Connect(L_dbPath, -1)
            ' Set only after Connect returns, so the Catch block rolls back and disconnects only
            ' when a connection was opened.
            flg_begin = True

            'データを削除する
            L_strSql = "delete from " & If(l_Kbn.Equals("0"), "二次会社マスタ", "元請会社マスタ") & " where 会社コード = '" & Replace(l_strCompCd, "'", "''") & "'"

            ' The code was embedded in the SQL with each single quote doubled, e.g. AB'C becomes
            ' 'AB''C'; the delete runs as a single transaction so a failure can be rolled back.
            L_Access.BeginTransaction()
            L_Access.ExecuteSql(L_strSql, -1)
            L_Access.CommitTransaction()

            'クリアを呼ぶ
            Call allClear()
            'コードと名前を表示
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00003
            ' allClear has just emptied l_strCompCd and disabled tspFunc9, so a second delete
            ' without a new lookup stops at the first guard.
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00003

            L_Access.Disconnect()

        Catch ex As Exception
            If flg_begin Then
                L_Access.RollbackTransaction()
                L_Access.Disconnect()
            End If

            ' Failure message 00004 replaces any earlier message before the exception is shown,
            ' logged and rethrown.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00004
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00004
            MsgBox(ex.Message) 'キャッチした例外の内容を表示
            L_log.Error(ex.Message)
            Throw
        Finally

            L_Access.Dispose()

        End Try
    End Sub

    '機能：ファンクション1〜12キーの初期化処理
    '返値：true:初期化成功　false:初期化失敗（処理を中止する）
    '引数：無し
    '説明：ファンクションキーを初期化する。
    Private Function iniFuncSet() As Boolean

        ' All three buttons start disabled; the function has no failure path and always returns
        ' True.
        tspFunc3.Enabled = False
        tspFunc8.Enabled = False
        tspFunc9.Enabled = False

        iniFuncSet = True
    End Function
    ''' <summary>
    ''' コンストラクタ：kbn "0" は二次会社マスタ、それ以外は元請会社マスタ
    ''' </summary>
    Public Sub New(ByVal kbn As String)

        MyBase.New()

        Try
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' l_Kbn and the title must be set before iniForm, which logs l_Title_FormName; a kbn
            ' of Nothing makes Equals throw, and that error is rethrown.
            l_Kbn = kbn
            l_Title_FormName = If(kbn.Equals("0"), "二次会社マスタ登録", "元請会社マスタ登録")

            lblFormName.BorderStyle = BorderStyle.None
            lblDate.BorderStyle = BorderStyle.None
            lblTime.BorderStyle = BorderStyle.None

            ' フォーム初期化処理
            iniForm()

            ' 処理設定の初期化
            iniFuncSet()

        Catch ex As Exception
            ' Any failure in construction, including those already shown and logged by iniForm,
            ' reaches the caller unchanged.
            Throw
        End Try

    End Sub

    Private Sub iniForm()
        Try
            ' Runs after InitializeComponent: logs the start, clears every control, fills the
            ' drop-downs and shows message 00100.
            L_log.Info("start " & l_Title_FormName & "画面")

            ' allClear runs before cmbSet, so it sets SelectedIndex -1 on combos whose lists are
            ' not yet built; cmbSet leaves each at -1 again after refilling.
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

    Private Sub allClear()
        Try
            ' Resets every input to its registration-mode default; it is also called by dataSet
            ' before showing a record and by dataDelete after deleting one.
            txtCompName.Text = ""
            txtCompNameKana.Text = ""
            txtDaihyoName.Text = ""
            txtZip1.Text = ""
            txtZip2.Text = ""
            txtAddress.Text = ""
            txtTelNo.Text = ""
            txtFaxNo.Text = ""
            txtMailAddress.Text = ""
            txtKyokaNo1.Text = ""
            txtKyokaNen1.Text = ""
            txtKyokaTsuki1.Text = ""
            txtKyokaHi1.Text = ""
            txtKyokaNo2.Text = ""
            txtKyokaNen2.Text = ""
            txtKyokaTsuki2.Text = ""
            txtKyokaHi2.Text = ""
            txtKenpoKigou.Text = ""
            txtKouseiKigou.Text = ""
            txtKoyoKigou.Text = ""
            txtKenkoNen.Text = ""
            txtKenkoTsuki.Text = ""
            txtKenkoHi.Text = ""
            txtTokushuNen.Text = ""
            txtTokushuTsuki.Text = ""
            txtTokushuHi.Text = ""
            txtYakuinSu.Text = ""
            txtJimuinSu.Text = ""
            txtGijutsuinSu.Text = ""
            txtSagyoinSu.Text = ""
            cmbToriGyoshu1.SelectedIndex = -1
            cmbToriGyoshu2.SelectedIndex = -1
            cmbKenKyoka1.SelectedIndex = -1
            cmbKenKyoka2.SelectedIndex = -1
            cmbKyokaKbn1.SelectedIndex = -1
            cmbKyokaKbn2.SelectedIndex = -1
            cmbKyokaNengo1.SelectedIndex = -1
            cmbKyokaNengo2.SelectedIndex = -1
            cmbSoskiSbt.SelectedIndex = -1
            cmbKaiSbt.SelectedIndex = -1
            cmbKenpoName.SelectedIndex = -1
            cmbKouseiName.SelectedIndex = -1
            cmbKoyoName.SelectedIndex = -1
            cmbKenkoNengo.SelectedIndex = -1
            cmbTokushuNengo.SelectedIndex = -1
            ' Each insurance pair defaults to Yes; dataSet later switches to No when the stored
            ' value is not "有".
            rdoRousaiYes.Checked = True
            rdoTokuRousaiYes.Checked = True
            rdoKenpoYes.Checked = True
            rdoKouseiYes.Checked = True
            rdoKoyoYes.Checked = True

            ' Emptying the code marks registration mode; dataDelete refuses to run while it is
            ' empty.
            l_strCompCd = ""
            tspFunc9.Enabled = False

            lblMode.Text = "登録モード"
            lblMode.ForeColor = Color.Blue

            txtCompName.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 区分名称マスタからコンボボックスの一覧を作る（FormMstCompInfo と同じ項目）
    ''' </summary>
    Private Sub cmbSet()

        ' Builds every drop-down from one read of 区分名称マスタ, opening and closing its own connection.
        Dim dba As AccessMdb = New AccessMdb
        Dim flgConnect As Boolean = False
        Dim dt As DataTable = Nothing

        Try
            dba.Connect(SagMeiboConst.DbPath & SagMeiboConst.DbName, -1)
            flgConnect = True
            ' One sorted query serves every combo, so within each 名称区分 group the items appear in
            ' 区分コード order.
            dt = dba.ExecuteSql("select * from 区分名称マスタ order by 名称区分, 区分コード", -1)

            ' cmbList and kbnList are paired by index and must keep the same length and order;
            ' e.g. index 6, cmbKyokaNengo1, takes the "G1" rows.
            Dim cmbList As ComboBox() = {cmbToriGyoshu1, cmbToriGyoshu2, cmbKenKyoka1, cmbKenKyoka2, cmbKyokaKbn1, cmbKyokaKbn2, cmbKyokaNengo1, cmbKyokaNengo2, cmbSoskiSbt, cmbKaiSbt, cmbKenpoName, cmbKouseiName, cmbKoyoName, cmbKenkoNengo, cmbTokushuNengo}
            Dim kbnList As String() = {"TR", "TR", "KN", "KN", "KK", "KK", "G1", "G1", "SO", "KA", "KH", "KO", "KY", "G2", "G2"}
            For j As Integer = 0 To cmbList.Length - 1
                cmbList(j).Items.Clear()
                ' BeginUpdate and EndUpdate suspend redraw while the items are added.
                cmbList(j).BeginUpdate()
                ' A blank first item gives each list an empty choice ahead of the stored names.
                cmbList(j).Items.Add("")
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Only rows whose 名称区分 equals this combo's code are added, in query order.
                    If dt.Rows(i)("名称区分") = kbnList(j) Then
                        cmbList(j).Items.Add(dt.Rows(i)("区分名称"))
                    End If
                Next
                cmbList(j).EndUpdate()
                cmbList(j).SelectedIndex = -1
            Next

            dba.Disconnect()
        Catch ex As Exception
            ' Errors are rethrown without a message here; iniForm, the caller in this file, shows
            ' and logs them, and Finally disposes dba on every path.
            If flgConnect = True Then
                dba.Disconnect()
            End If
            Throw
        Finally
            dba.Dispose()
        End Try
    End Sub
End Class
