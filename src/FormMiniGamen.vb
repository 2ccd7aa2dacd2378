''' <summary>
''' A lookup form that lists the rows of one of four master tables, chosen by
''' SagMeiboConst.p_SelectKbn ("0" to "3"), and hands the row the user picks back through shared
''' SagMeiboConst state. The constructor runs iniForm and then drvSet, which queries the database,
''' keeps the full result in dt and copies five display values per row into the grid drvName. Load
''' then attaches focus-leave handlers and runs clearHeader, which labels and sizes the grid columns
''' and sets the caption for the chosen kind. Function keys F1 to F12 and the toolstrip buttons go
''' to the overridable func1 to func12. func1 ends without a selection and func12 (also reached by
''' double-click) copies the matching rows into p_DtKogamen before closing. Callers read the outcome
''' from p_IsEndFlg, p_IsExistsFlg, p_IsSelectFlg and p_DtKogamen.
''' </summary>
Public Class FormMiniGamen

#Region " Windows フォーム デザイナで生成されたコード "

    Private L_log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)


    ''' <summary>
    ''' Title parts for derived forms; l_Title_FormID is appended to the caption when non-empty, and
    ''' l_Title_FormName is set per kind by drvSet and again by clearHeader.
    ''' </summary>
    Protected l_Title_SystemName As String = String.Empty
    Protected l_Title_FormID As String = String.Empty
    Protected l_Title_FormName As String = String.Empty

    ''' <summary>
    ''' Full query result from drvSet; dataSend searches it for the chosen code, so it must stay in
    ''' step with the grid rows.
    ''' </summary>
    Private dt As New DataTable

    Public Sub New()
        MyBase.New()

        Try
            'この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' Order matters: iniForm resets p_IsEndFlg to False before drvSet runs, because drvSet
            ' sets it back to True when the query returns no rows; swapping the calls would lose
            ' that signal.
            Me.lblFormName.BorderStyle = BorderStyle.None
            Me.lblDate.BorderStyle = BorderStyle.None
            Me.lblTime.BorderStyle = BorderStyle.None
            Call iniForm()
            Call drvSet()
        Catch
            ' Errors from the query in drvSet reach whoever creates the form rather than being
            ' shown here.
            Throw
        End Try
    End Sub

#End Region

    Protected Overloads Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Win32 class style that disables the window's Close command, so the form is meant to
            ' be left through func1 or func12, which set the shared flags first.
            Const CS_NOCLOSE As Integer = &H200

            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE

            Return cp
        End Get
    End Property


    ''' <summary>
    ''' Shows errors and logs them instead of rethrowing, so a failure here leaves the form open.
    ''' </summary>
    Private Sub InheritsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'デザインモードは除外
            If Not Me.DesignMode Then 'DesignModeがTrueならデザイン画面を開いている時
                'フォームを最少表示サイズにする
                MinimumSize = Size
            End If

            Dim con As Control

            ' Only top-level controls are visited here; initializeControl recurses into their
            ' children.
            For Each con In Me.Controls
                initializeControl(con)
            Next con

            ' Runs after the constructor filled the grid, so the headers, widths and hidden
            ' columns set here apply to rows that are already present.
            Call clearHeader()
            Call clearFooter()
        Catch ex As Exception
            MsgBox(ex.Message)
            Call L_log.Error(ex.Message)
        End Try
    End Sub

    Protected Sub InheritsForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Each function key acts only when its button is both visible and enabled, but
            ' e.Handled is set either way, so the key never reaches the focused control.
            Select Case e.KeyCode

                Case Keys.F1    'function1
                    ' Moving focus to the toolstrip first makes the edited control raise Leave,
                    ' clearing the footer message, before the function runs.
                    If (tspFunc1.Visible And tspFunc1.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc1.Select()
                        Call func1()
                    End If
                    e.Handled = True

                Case Keys.F2    'function2
                    If (tspFunc2.Visible And tspFunc2.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc2.Select()
                        Call func2()
                    End If
                    e.Handled = True

                Case Keys.F3    'function3
                    If (tspFunc3.Visible And tspFunc3.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        ' The current control has to be captured before the toolstrip takes focus,
                        ' since ActiveControl changes after that call.
                        Dim activeControl As System.Windows.Forms.Control
                        ' For the two FarPoint in-cell editor types the control two levels up is
                        ' taken instead of the editor itself; func3 receives it and it gets focus
                        ' back afterwards.
                        If Not Me.ActiveControl Is Nothing AndAlso ((Me.ActiveControl).GetType().FullName.Equals("FarPoint.Win.InputTextBox") _
                            OrElse (Me.ActiveControl).GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                            activeControl = Me.ActiveControl.Parent.Parent
                        ElseIf Not Me.ActiveControl Is Nothing Then
                            activeControl = Me.ActiveControl
                        Else
                            activeControl = Nothing
                        End If
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc3.Select()
                        Call func3(activeControl)
                        If Not activeControl Is Nothing Then
                            activeControl.Focus()

                        End If
                    End If
                    e.Handled = True

                Case Keys.F4    'function4
                    If (tspFunc4.Visible And tspFunc4.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc4.Select()
                        Call func4()
                    End If
                    e.Handled = True

                Case Keys.F5    'function5
                    If (tspFunc5.Visible And tspFunc5.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc5.Select()
                        Call func5()
                    End If
                    e.Handled = True

                Case Keys.F6    'function6
                    If (tspFunc6.Visible And tspFunc6.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc6.Select()
                        Call func6()
                    End If
                    e.Handled = True

                Case Keys.F7    'function7
                    If (tspFunc7.Visible And tspFunc7.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc7.Select()
                        Call func7()
                    End If
                    e.Handled = True

                Case Keys.F8    'function8
                    If (tspFunc8.Visible And tspFunc8.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc8.Select()
                        Call func8()
                    End If
                    e.Handled = True


                Case Keys.F9    'function9
                    If (tspFunc9.Visible And tspFunc9.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc9.Select()
                        Call func9()
                    End If
                    e.Handled = True

                Case Keys.F10   'function10
                    If (tspFunc10.Visible And tspFunc10.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc10.Select()
                        Call func10()
                    End If
                    e.Handled = True

                Case Keys.F11   'function11
                    If (tspFunc11.Visible And tspFunc11.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc11.Select()
                        Call func11()
                    End If
                    e.Handled = True

                Case Keys.F12   'function12
                    If (tspFunc12.Visible And tspFunc12.Enabled) = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタン押下時にフォーカスを当てる
                        Me.toolStrip.Focus()
                        Me.tspFunc12.Select()
                        Call func12()
                    End If
                    e.Handled = True

                ' Enter and Tab both move through tab stops, nested containers included, wrapping
                ' at the end; Shift reverses the direction. e.Handled is not set for these keys.
                Case Keys.Enter
                    If Not e.Shift Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If

                Case Keys.Tab
                    If Not e.Shift Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If

                Case Else

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)             'メッセージの表示
            Call L_log.Error(ex.Message)

            ' Finally still runs after this Exit Sub, so the wait cursor is always cleared.
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause lists buttons 1, 2, 4, 5, 6, 7, 10 and 12; unlike the key path there is
    ''' no Visible/Enabled check and no Select of the button.
    ''' </summary>
    Private Sub tspFunc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspFunc1.Click, tspFunc2.Click _
                                , tspFunc4.Click, tspFunc5.Click, tspFunc6.Click, tspFunc7.Click, tspFunc10.Click _
                                , tspFunc12.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim activeControl As System.Windows.Forms.Control
            ' Same capture as the F3 key case, done before focus moves, so func3 gets the control
            ' the user was in.
            If Not Me.ActiveControl Is Nothing AndAlso ((Me.ActiveControl).GetType().FullName.Equals("FarPoint.Win.InputTextBox") _
                            OrElse (Me.ActiveControl).GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                activeControl = Me.ActiveControl.Parent.Parent
            ElseIf Not Me.ActiveControl Is Nothing Then
                activeControl = Me.ActiveControl
            Else
                activeControl = Nothing
            End If

            'ボタン押下時にフォーカスを当てる
            Me.toolStrip.Focus()

            If sender.Equals(Me.tspFunc1) Then
                Call func1()

            ElseIf sender.Equals(Me.tspFunc2) Then
                Call func2()

            ElseIf sender.Equals(Me.tspFunc3) Then
                Call func3(activeControl)
                If Not activeControl Is Nothing Then
                    activeControl.Focus()
                End If

            ElseIf sender.Equals(Me.tspFunc4) Then
                Call func4()

            ElseIf sender.Equals(Me.tspFunc5) Then
                Call func5()

            ElseIf sender.Equals(Me.tspFunc6) Then
                Call func6()

            ElseIf sender.Equals(Me.tspFunc7) Then
                Call func7()

            ElseIf sender.Equals(Me.tspFunc8) Then
                Call func8()

            ElseIf sender.Equals(Me.tspFunc9) Then
                Call func9()

            ElseIf sender.Equals(Me.tspFunc10) Then
                Call func10()

            ElseIf sender.Equals(Me.tspFunc11) Then
                Call func11()

            ElseIf sender.Equals(Me.tspFunc12) Then
                Call func12()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)             'メッセージの表示
            Call L_log.Error(ex.Message)

            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Attached to every control by initializeControl, so any focus change clears the message code
    ''' and text.
    ''' </summary>
    Private Sub control_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Me.lblMsgCode.Text = String.Empty
            Me.lblMsgName.Text = String.Empty
        Catch ex As Exception
            MsgBox(ex.Message)             'メッセージの表示
            Call L_log.Error(ex.Message)

            Exit Sub
        End Try
    End Sub

    Private Sub lblJalsaren_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SagMeiboFunc.jumpIBHP(sender, e)

    End Sub

    ''' <summary>
    ''' Ends without a choice: sets p_IsEndFlg and closes, leaving p_DtKogamen and p_IsSelectFlg
    ''' untouched.
    ''' </summary>
    Protected Overridable Sub func1()

        Try
            SagMeiboConst.p_IsEndFlg = True

            ' Logs which master table the lookup was for; any other kind value logs nothing and
            ' still closes.
            If SagMeiboConst.p_SelectKbn.Equals("0") Then
                L_log.Info("end 検索子画面 ： 二次会社マスタ")
            ElseIf SagMeiboConst.p_SelectKbn.Equals("1") Then
                L_log.Info("end 検索子画面 ： 作業員マスタ・作業員詳細テーブル")
            ElseIf SagMeiboConst.p_SelectKbn.Equals("2") Then
                L_log.Info("end 検索子画面 ： 車輌マスタ")

            ElseIf SagMeiboConst.p_SelectKbn.Equals("3") Then
                L_log.Info("end 検索子画面 ： 元請会社マスタ")

            End If

            '画面を閉じる
            Me.Close()
        Catch
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Empty hooks from here to func10 for derived forms to override.
    ''' </summary>
    Protected Overridable Sub func2()
    End Sub

    Protected Overridable Sub func3(ByVal activeControl As System.Windows.Forms.Control)
    End Sub

    Protected Overridable Sub func4()
    End Sub

    Protected Overridable Sub func5()
    End Sub

    Protected Overridable Sub func6()

    End Sub

    Protected Overridable Sub func7()

    End Sub

    Protected Overridable Sub func8()

    End Sub

    Protected Overridable Sub func9()

    End Sub

    Protected Overridable Sub func10()

    End Sub

    ''' <summary>
    ''' Resets header and footer, which also refreshes the date and time labels, since they are only
    ''' written inside clearHeader.
    ''' </summary>
    Protected Overridable Sub func11()

        Try
            Call clearHeader()
            Call clearFooter()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the current row; the grid double-click also comes here.
    ''' </summary>
    Protected Overridable Sub func12()

        dataSend()

    End Sub

    ''' <summary>
    ''' Builds the caption from P_Title, the optional form ID, Version and the assembly file's last
    ''' write date, then sets grid headers and widths per kind. The caption is overwritten at the
    ''' end.
    ''' </summary>
    Protected Overridable Sub clearHeader()

        Try
            Me.Text = SagMeiboConst.P_Title

            If Not l_Title_FormID = String.Empty Then
                Me.Text += "  (" & l_Title_FormID & ")"
            End If

            ' This local dt is a DateTime and hides the DataTable field of the same name inside
            ' this method.
            Dim dt As DateTime = System.IO.File.GetLastWriteTime(Me.GetType().Assembly.Location)
            'フォーム名＆製作日付をタイトルバーに表示
            Me.Text = Me.Text & "   " & SagMeiboConst.Version & "  -  " & dt.ToString("yyyy.MM.dd")

            ' Kinds 0 and 3 are company lists and hide columns 3 and 4; kinds 1 and 2 use all four
            ' visible columns at fixed widths. Column 0, the code, is not changed here.
            If SagMeiboConst.p_SelectKbn.Equals("0") Then
                l_Title_FormName = "二次会社マスタ検索"
                drvName.Columns(1).HeaderText = "会社名"
                drvName.Columns(2).HeaderText = "会社名カナ"
                drvName.Columns(3).Visible = False
                drvName.Columns(4).Visible = False
            ElseIf SagMeiboConst.p_SelectKbn.Equals("1") Then
                l_Title_FormName = "作業員マスタ検索"
                drvName.Columns(1).HeaderText = "氏名"
                drvName.Columns(2).HeaderText = "ふりがな"
                drvName.Columns(3).HeaderText = "会社名"
                drvName.Columns(4).HeaderText = "生年月日"

                drvName.Columns(1).Width = 170
                drvName.Columns(2).Width = 171
                drvName.Columns(3).Width = 240
                drvName.Columns(4).Width = 140
            ElseIf SagMeiboConst.p_SelectKbn.Equals("2") Then
                l_Title_FormName = "車両マスタ検索"
                drvName.Columns(1).HeaderText = "車両番号"
                drvName.Columns(2).HeaderText = "所有者氏名"
                drvName.Columns(3).HeaderText = "車種"
                drvName.Columns(4).HeaderText = "色"

                drvName.Columns(1).Width = 170
                drvName.Columns(2).Width = 171
                drvName.Columns(3).Width = 240
                drvName.Columns(4).Width = 140
            ElseIf SagMeiboConst.p_SelectKbn.Equals("3") Then
                l_Title_FormName = "元請会社マスタ検索"
                drvName.Columns(1).HeaderText = "会社名"
                drvName.Columns(2).HeaderText = "会社名カナ"
                drvName.Columns(3).Visible = False
                drvName.Columns(4).Visible = False
            End If

            Me.lblFormName.Text = l_Title_FormName


            ' Resizing is turned off once the widths above are fixed.
            drvName.AllowUserToResizeColumns = False

            Me.lblDate.Text = DateTime.Now.ToString("yyyy/MM/dd")
            Me.lblTime.Text = DateTime.Now.ToString("HH:mm")
            '表示テキスト変更
            Me.Text = l_Title_FormName & "   " & SagMeiboConst.Version & "  -  " & dt.ToString("yyyy.MM.dd")

        Catch
            Throw
        End Try
    End Sub

    Protected Overridable Sub clearFooter()

        Try
            Me.lblMsgCode.Text = String.Empty
            Me.lblMsgName.Text = String.Empty
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Recurses depth-first through the control tree so nested controls also clear the footer when
    ''' they lose focus.
    ''' </summary>
    Protected Sub initializeControl(ByVal control As Control)

        Dim con As Control

        Try
            ' フォーカスが離れたら、メッセージを消去する
            AddHandler control.Leave, AddressOf control_Leave

            If control.HasChildren Then
                For Each con In control.Controls
                    initializeControl(con)
                Next con
            End If

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the rows for the current kind into dt and the grid. On an empty result it marks the
    ''' shared flags, disables the F12 button and sets lblFlg to "0"; lblFlg is "1" once a query has
    ''' returned.
    ''' </summary>
    Private Sub drvSet()

        Dim db As New AccessMdb
        Dim HasConn As Boolean = False
        Dim K_sql As String = ""

        dt = Nothing
        ' Assumes data exists until the query proves otherwise; dataSend checks this flag.
        SagMeiboConst.p_IsExistsFlg = True

        '二次会社マスタから検索
        If SagMeiboConst.p_SelectKbn.Equals("0") Then
            K_sql = "select * from 二次会社マスタ order by 会社名カナ, 会社名"

        ElseIf SagMeiboConst.p_SelectKbn.Equals("1") Then
            ' The inner joins keep only workers who have rows in all four detail tables. The left
            ' join keeps workers with no matching company, whose company name then comes back as
            ' DBNull.
            K_sql = "select * from ((((作業員マスタ inner join 作業員詳細テーブル１ on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード)"
            K_sql += " inner join 作業員詳細テーブル２ on 作業員マスタ.作業員コード = 作業員詳細テーブル２.作業員コード)"
            K_sql += " inner join 作業員詳細テーブル３ on 作業員マスタ.作業員コード = 作業員詳細テーブル３.作業員コード)"
            K_sql += " inner join 作業員詳細テーブル４ on 作業員マスタ.作業員コード = 作業員詳細テーブル４.作業員コード)"
            K_sql += " left join 二次会社マスタ on 作業員マスタ.所属会社コード = 二次会社マスタ.会社コード order by 会社名, 氏名カナ, 氏名;"

        ElseIf SagMeiboConst.p_SelectKbn.Equals("2") Then
            ' The worker table is joined under the alias 作業員２ on the safety driving manager code;
            ' the left join keeps vehicles that have none.
            K_sql = "select * from (車輌マスタ left join 作業員マスタ 作業員２ on 作業員２.作業員コード = 車輌マスタ.安全運転管理者コード) order by 車輌マスタ.所有者氏名, 車輌マスタ.車輌番号"

        ElseIf SagMeiboConst.p_SelectKbn.Equals("3") Then
            K_sql = "select * from 元請会社マスタ order by 会社名カナ, 会社名"

        End If

        Try
            ' The database file path is DbPath followed directly by DbName, with nothing inserted
            ' between them.
            Dim FilePath As String = SagMeiboConst.DbPath & SagMeiboConst.DbName

            ' DB接続処理
            db.Connect(FilePath, -1)
            HasConn = True

            dt = db.ExecuteSql(K_sql, -1)
            lblFlg.Text = "1"

            ' DB切断処理
            db.Disconnect()
            HasConn = False

            If dt.Rows.Count <> 0 AndAlso Not IsNothing(dt) Then
            Else
                MsgBox("データが存在しません")
                SagMeiboConst.p_IsExistsFlg = False
                SagMeiboConst.p_IsEndFlg = True
                Me.tspFunc12.Enabled = False
                lblFlg.Text = "0"
                Exit Sub
            End If

            Dim rowCount_i As Integer
            ' Relies on the grid starting empty, so the row added on each pass has index
            ' rowCount_i. Each kind maps its own fields onto the same five cells: code, two names,
            ' and two extra columns.
            For rowCount_i = 0 To dt.Rows.Count - 1
                Dim code As String = ""
                Dim name1 As String = ""
                Dim name2 As String = ""
                Dim compName As String = ""
                Dim birthDay As String = ""
                If SagMeiboConst.p_SelectKbn.Equals("0") Then
                    l_Title_FormName = "二次会社マスタ検索"
                    code = dt.Rows(rowCount_i).Item("会社コード")
                    name1 = dt.Rows(rowCount_i).Item("会社名")
                    name2 = dt.Rows(rowCount_i).Item("会社名カナ")

                ElseIf SagMeiboConst.p_SelectKbn.Equals("1") Then
                    l_Title_FormName = "作業員マスタ検索"
                    ' The joined tables repeat the worker code column, so it is read by its
                    ' table-qualified name. Prefixing "" turns a DBNull field into an empty
                    ' string.
                    code = "" & dt.Rows(rowCount_i).Item("作業員マスタ.作業員コード")
                    name1 = "" & dt.Rows(rowCount_i).Item("氏名")
                    name2 = "" & dt.Rows(rowCount_i).Item("氏名カナ")

                    If ("" & dt.Rows(rowCount_i).Item("会社名")) IsNot DBNull.Value Then
                        compName = "" & dt.Rows(rowCount_i).Item("会社名")
                    End If

                    ' The birth date is passed through SagMeiboFunc.ConvDate before display.
                    birthDay = "" & SagMeiboFunc.ConvDate("" & dt.Rows(rowCount_i).Item("生年月日"), True)

                ElseIf SagMeiboConst.p_SelectKbn.Equals("2") Then
                    l_Title_FormName = "車輌マスタ検索"
                    code = dt.Rows(rowCount_i).Item("車輌コード")
                    name1 = dt.Rows(rowCount_i).Item("車輌番号")
                    name2 = "" & dt.Rows(rowCount_i).Item("所有者氏名")
                    ' For vehicles, cells 3 and 4 carry vehicle type and colour, matching the
                    ' headers clearHeader gives kind "2".
                    If ("" & dt.Rows(rowCount_i).Item("車種")) IsNot DBNull.Value Then
                        compName = "" & dt.Rows(rowCount_i).Item("車種")
                    End If

                    If ("" & dt.Rows(rowCount_i).Item("色")) IsNot DBNull.Value Then
                        birthDay = "" & dt.Rows(rowCount_i).Item("色")
                    End If

                ElseIf SagMeiboConst.p_SelectKbn.Equals("3") Then
                    ' The form name set in this loop is replaced later by clearHeader when the
                    ' form loads, which is what lblFormName finally shows.
                    l_Title_FormName = "二次会社マスタ検索"
                    code = dt.Rows(rowCount_i).Item("会社コード")
                    name1 = dt.Rows(rowCount_i).Item("会社名")
                    name2 = dt.Rows(rowCount_i).Item("会社名カナ")
                End If

                Me.drvName.Rows.Add()
                Me.drvName.Rows(rowCount_i).Cells(0).Value = code
                Me.drvName.Rows(rowCount_i).Cells(1).Value = name1
                Me.drvName.Rows(rowCount_i).Cells(2).Value = name2
                Me.drvName.Rows(rowCount_i).Cells(3).Value = compName
                Me.drvName.Rows(rowCount_i).Cells(4).Value = birthDay
            Next


        Catch ex As Exception
            ' Disconnects only if Connect succeeded, then rethrows; Finally disposes the database
            ' object on every path.
            If HasConn Then
                db.Disconnect()
            End If
            Throw
        Finally
            db.Dispose()
        End Try

    End Sub

    Private Sub iniForm()

        ' Keeps the grid's font family but sets size 12; rows then grow to fit their contents.
        Me.drvName.Font = New Font(drvName.Font.Name, 12)
        drvName.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        SagMeiboConst.p_IsEndFlg = False

        ' Header visual styles are turned off so header cell styles are not replaced by the system
        ' theme.
        Me.drvName.EnableHeadersVisualStyles = False

        If SagMeiboConst.p_SelectKbn.Equals("0") Then
            L_log.Info("start 検索子画面 ： 二次会社マスタ")
        ElseIf SagMeiboConst.p_SelectKbn.Equals("1") Then
            L_log.Info("start 検索子画面 ： 作業員マスタ・作業員詳細テーブル")
        ElseIf SagMeiboConst.p_SelectKbn.Equals("2") Then
            L_log.Info("start 検索子画面 ： 車輌マスタ")
        ElseIf SagMeiboConst.p_SelectKbn.Equals("3") Then
            L_log.Info("start 検索子画面 ： 元請会社マスタ")
        End If
    End Sub

    ''' <summary>
    ''' dataSend uses the grid's current cell, not the clicked cell from e, to find the row.
    ''' </summary>
    Private Sub drvName_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles drvName.CellMouseDoubleClick
        Call func12()
    End Sub

    Private Sub dataSend()
        ' Clone copies only the schema, so p_DtKogamen starts with no rows and gets only the rows
        ' copied below.
        SagMeiboConst.p_DtKogamen = dt.Clone

        If SagMeiboConst.p_IsExistsFlg Then
            Dim drowTargetKc As DataRow
            Dim drowHitKc As DataRow

            Dim keyKc As String

            Dim nLoop_int As Integer

            ' The filter uses dt's first column as the key and grid column 0 of the current row as
            ' the value. This works only if the query's first column holds the same code drvSet
            ' put in column 0.
            Dim keyKotei As String = SagMeiboConst.p_DtKogamen.Columns(0).ColumnName
            Dim selectRow As Integer = Me.drvName.CurrentCell.RowIndex
            keyKc = Me.drvName.Item(0, selectRow).Value

            ' Single quotes in the code are doubled for the filter syntax; a code of A'1 gives
            ' [col] = 'A''1'. Each match is copied field by field into a new row, because a
            ' DataRow cannot be added to a second table.
            For Each drowHitKc In dt.Select("[" & keyKotei & "] = '" & Replace(keyKc, "'", "''") & "'")
                drowTargetKc = SagMeiboConst.p_DtKogamen.NewRow()
                For nLoop_int = 0 To drowTargetKc.ItemArray.Length - 1
                    drowTargetKc.Item(nLoop_int) = drowHitKc.Item(nLoop_int)
                Next nLoop_int
                SagMeiboConst.p_DtKogamen.Rows.Add(drowTargetKc)
            Next
            SagMeiboConst.p_IsExistsFlg = True
            ' Tells the caller a row was chosen; the form then logs and closes.
            SagMeiboConst.p_IsSelectFlg = True
        Else
            ' Reached when the query returned nothing. The form stays open because Exit Sub skips
            ' Close.
            MsgBox("行が選択されていません。")
            Exit Sub
        End If

        If SagMeiboConst.p_SelectKbn.Equals("0") Then
            L_log.Info("end 検索子画面 ： 二次会社マスタ")

        ElseIf SagMeiboConst.p_SelectKbn.Equals("1") Then
            L_log.Info("end 検索子画面 ： 作業員マスタ・作業員詳細テーブル")

        ElseIf SagMeiboConst.p_SelectKbn.Equals("2") Then
            L_log.Info("end 検索子画面 ： 車輌マスタ")

        ElseIf SagMeiboConst.p_SelectKbn.Equals("3") Then
            L_log.Info("end 検索子画面 ： 元請会社マスタ")

        End If

        Close()

    End Sub


End Class
