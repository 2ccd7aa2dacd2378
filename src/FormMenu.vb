' Builds the main menu: it shows a grid of expiry warnings for workers and vehicles, opens the
' master, CSV and output dialogs, and exports the warning list to an Excel workbook. iniForm is
' the central refresh. It reads the notice periods from the company master, clears the grid, and
' calls checkOpe and then checkCar, which append rows at the shared index l_intidx. It then pads
' the grid to twelve rows. Every dialog that can change master data calls iniForm again when it
' closes. The constructor that takes a license string first runs CheckReiwa to rewrite the era
' rows in the category master before the first refresh.
Imports System.IO
Imports System.Data.OleDb
Imports log4net
Imports System.Reflection
Imports Microsoft.Win32
Imports System.Globalization

''' <summary>
''' Each grid row carries six cells: the message, the name or vehicle number, the due date, the
''' company or model, the worker or vehicle code, and a kind flag ("0" worker, "1" vehicle, ""
''' padding). The double-click handler and the Excel export both depend on this layout.
''' </summary>
Public Class FormMenu

    '↓↓↓2014/04/22 【不具合811】(3) ADD BEGIN↓↓↓
#Region "二重起動エラーメッセージ非表示対応"
    ''' <summary>
    ''' ウィンドウメッセージを非表示にする
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' The window styles are taken from the base class and only the class style bit is
            ' added, so the other creation parameters are kept.
            Dim cp As CreateParams = MyBase.CreateParams
            ' CS_NOCLOSE is the Win32 class style that removes the Close command from the window
            ' menu.
            Const CS_NOCLOSE As Integer = &H200
            ' The bit is ORed in rather than assigned, so existing class style bits such as
            ' double-click handling are kept.
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            ' The framework reads this property when it creates the window handle, so the change
            ' takes effect before the form is first shown.
            Return cp
        End Get
    End Property

#End Region
    '↑↑↑2014/04/22 【不具合811】(3) ADD END↑↑↑

    Private L_log As ILog = _
       LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' The title parts are read by clearHeader; an empty form ID leaves the "(ID)" suffix out of
    ''' the caption.
    ''' </summary>
    Protected l_Title_SystemName As String = String.Empty
    Protected l_Title_FormID As String = String.Empty
    ''' <summary>
    ''' clearHeader copies this value into lblFormName.
    ''' </summary>
    Protected l_Title_FormName As String = "メインメニュー"

    '定期健康診断通知
    Private l_intKenshin As Integer
    '特殊健康診断通知
    Private l_intTokuKen As Integer
    '運転免許証通知
    Private l_intMenkyo As Integer
    '健康保険通知
    Private l_intKenpo As Integer
    '一人親方労災通知
    Private l_intOyakata As Integer
    '車検通知
    Private l_intShaken As Integer
    '自賠責保険通知
    Private l_intJibai As Integer
    '任意保険通知
    Private l_intNinni As Integer
    '警告一覧を出力したか判定
    Private l_IsOutputFlg As Boolean = False

    ''' <summary>
    ''' Neither this field nor the two below are read by any method in this class, apart from
    ''' l_intidx, which is reset in iniForm and advanced by checkOpe and checkCar.
    ''' </summary>
    Public P_Id As String = "test"
    Private l_IsFirstrFlg As Boolean = False
    ''' <summary>
    ''' This is the next free grid row for checkOpe and checkCar. Each Rows.Add is followed by
    ''' writing row l_intidx and then incrementing it, so the index keeps pace with Rows.Count
    ''' during a refresh.
    ''' </summary>
    Private l_intidx As Integer = 0
    '2014.09.13 [障害No.870] ADD BEGIN
    Private l_IsMesFlg As Boolean = False
    '2014.09.13 [障害No.870] ADD End

    Private l_LicenseName As String = ""
    ''' <summary>
    '''コンストラクタ
    ''' </summary>
    Public Sub New()
        ' Any failure in InitializeComponent or iniForm is rethrown, so a database error during
        ' the first refresh prevents the menu from being created.
        Try
            '画面の初期化
            InitializeComponent()

            ' The border styles of these labels are cleared at run time.
            lblFormName.BorderStyle = BorderStyle.None
            lblDate.BorderStyle = BorderStyle.None
            lblTime.BorderStyle = BorderStyle.None
            lblShiyouKikan.BorderStyle = BorderStyle.None

            ' This parameterless constructor keeps l_LicenseName empty, so iniForm later disables
            ' the F5 button and clearHeader omits the license text from the caption.
            L_log.Info("start メインメニュー")

            '初期処理
            Me.iniForm()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    '''コンストラクタ(引数ありの場合)
    ''' </summary>
    ''' <param name="license">ライセンス文字列を入れる</param>
    Public Sub New(ByVal license As String)
        ' CheckReiwa runs before iniForm, so the category master is already updated when the first
        ' refresh reads data. An exception in CheckReiwa is rethrown here and stops construction.
        Try
            '画面の初期化
            InitializeComponent()

            lblFormName.BorderStyle = BorderStyle.None
            lblDate.BorderStyle = BorderStyle.None
            lblTime.BorderStyle = BorderStyle.None
            lblShiyouKikan.BorderStyle = BorderStyle.None

            L_log.Info("start メインメニュー")
            ' A non-empty license name enables F5 (iniForm leaves it enabled) and is appended to
            ' the caption by clearHeader.
            l_LicenseName = license

            '年号のマスタを令和対応に書き換える
            CheckReiwa()

            '初期処理
            Me.iniForm()
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    '''フォームロード
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub InheritsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs after the constructor's iniForm. clearFooter here wipes the message labels
        ' that iniForm may have set, which is why l_IsMesFlg is checked at the end.
        Try

            ' Fixing the minimum size to the loaded size stops the user from shrinking the form
            ' below its designed layout. The DesignMode guard keeps the designer from applying it.
            If Not DesignMode Then Me.MinimumSize = Me.Size

            ' コントロールの初期化
            For Each control As Control In Me.Controls
                ' Only the top-level controls are listed here; initializeControl recurses into
                ' containers so that nested controls also get the Leave handler.
                initializeControl(control)
            Next control
            ' clearHeader builds the caption and the date and time labels from the values at load
            ' time. They are not refreshed afterwards unless func11 is called.
            Me.clearHeader()
            Me.clearFooter()


            ' The link spans the whole label text (start 0, length Text.Length). Its LinkData is
            ' the inquiry address, which LinkLabel1_LinkClicked later opens.
            Me.LinkLabel1.Links.Add(0, LinkLabel1.Text.Length, SagMeiboConst.P_HomepageToiawase)
            '2014.09.13 [障害No.870] ADD BEGIN
            Me.drvInfo.CurrentCell = Nothing
            '2014.09.13 [障害No.870] ADD End

            If l_IsMesFlg = True Then
                ' iniForm sets l_IsMesFlg when the company master has no rows. Clearing the footer
                ' just above would otherwise hide that message, so it is written again here.
                Me.lblMsgCode.Text = SagMeiboConst.message.L_MessageId00009
                Me.lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00009
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    '''キーダウン
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    Protected Sub InheritsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' For F3, ctrl keeps the control that had focus before the tool strip took it, so that
        ' func3 can receive it and focus can be restored afterwards.
        Dim ctrl As Control

        ' The Finally block restores the default cursor on every path, including keys that never
        ' set the wait cursor and exceptions raised by the funcN methods.
        Try

            ' e.Handled is set for every F-key even when its button is hidden or disabled, so a
            ' disabled function key is still consumed and does nothing.
            Select Case e.KeyCode

                Case Keys.F1
                    ' A key runs its function only if the matching tool strip button is both
                    ' visible and enabled. For example, F5 does nothing when iniForm has disabled
                    ' tspFunc5 because no license is set.
                    If tspFunc1.Visible And tspFunc1.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        ' Moving focus to the tool strip first makes the active control raise its
                        ' Leave event before the function runs; control_Leave then clears the
                        ' message labels.
                        Me.toolStrip.Focus()
                        Me.tspFunc1.Select()

                        Call func1()
                    End If
                    ' e.Handled is set outside the If, so the key is consumed whether or not the
                    ' function ran.
                    e.Handled = True
                Case Keys.F2
                    If tspFunc2.Visible And tspFunc2.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc2.Select()

                        Call func2()
                    End If
                    e.Handled = True
                Case Keys.F3
                    If tspFunc3.Visible And tspFunc3.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        ' When a FarPoint cell editor has focus, the control to remember is its
                        ' grandparent, the spread control itself. Restoring focus to the editor
                        ' would not return to the grid.
                        If Me.ActiveControl IsNot Nothing AndAlso (Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.InputTextBox") OrElse Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                            ' ActiveControlが優先（InputTextBoxの場合）
                            ctrl = Me.ActiveControl.Parent.Parent
                        ElseIf Me.ActiveControl IsNot Nothing Then
                            ' ActiveControlが優先
                            ctrl = Me.ActiveControl
                        Else
                            ' ない場合
                            ctrl = Nothing
                        End If

                        ' ctrl is captured before this focus move; reading ActiveControl
                        ' afterwards would return the tool strip.
                        Me.toolStrip.Focus()
                        Me.tspFunc3.Select()

                        Call func3(ctrl)

                        ' EXCEL出力等でフォーカスが外れた場合を考慮して再Focusする
                        If ctrl IsNot Nothing Then
                            ' func3 may open Excel or another window and take focus away, so the
                            ' remembered control is focused again when func3 returns.
                            ctrl.Focus()
                        End If
                    End If
                    e.Handled = True
                Case Keys.F4
                    If tspFunc4.Visible And tspFunc4.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc4.Select()

                        Call func4()
                    End If
                    e.Handled = True
                Case Keys.F5
                    If tspFunc5.Visible And tspFunc5.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc5.Select()

                        Call func5()
                    End If
                    e.Handled = True
                Case Keys.F6
                    If tspFunc6.Visible And tspFunc6.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc6.Select()

                        Call func6()
                    End If
                    e.Handled = True
                Case Keys.F7
                    If tspFunc7.Visible And tspFunc7.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc7.Select()

                        Call func7()
                    End If
                    e.Handled = True
                Case Keys.F8
                    If tspFunc8.Visible And tspFunc8.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc8.Select()

                        Call func8()
                    End If
                    e.Handled = True
                Case Keys.F9
                    If tspFunc9.Visible And tspFunc9.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc9.Select()

                        Call func9()
                    End If
                    e.Handled = True
                Case Keys.F10
                    If tspFunc10.Visible And tspFunc10.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc10.Select()

                        Call func10()
                    End If
                    e.Handled = True
                Case Keys.F11
                    If tspFunc11.Visible And tspFunc11.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc11.Select()

                        Call func11()
                    End If
                    e.Handled = True
                Case Keys.F12
                    If tspFunc12.Visible And tspFunc12.Enabled Then
                        ' マウスカーソルを待機中にする
                        Me.Cursor = Cursors.WaitCursor

                        Me.toolStrip.Focus()
                        Me.tspFunc12.Select()

                        Call func12()
                    End If
                    e.Handled = True
                Case Keys.Tab
                    ' Tab and Shift+Tab move focus themselves with wrap-around and nested-control
                    ' traversal; e.Handled is not set for Tab.
                    If e.Shift = False Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
                Case Else
                    ' なにもしない

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            ' マウスカーソルをもとにもどす
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    '''ファンクションクリック
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub tspFunc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles tspFunc8.Click, tspFunc5.Click, tspFunc1.Click

        ' The handler is wired only to the F1, F5 and F8 buttons. The sender comparison below
        ' picks the function to run.
        Dim ctrl As Control

        Try
            ' マウスカーソルを待機中にする
            Me.Cursor = Cursors.WaitCursor

            ' The active control is captured before the tool strip takes focus, using the same
            ' FarPoint grandparent rule as the F3 key path.
            If Me.ActiveControl IsNot Nothing AndAlso (Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.InputTextBox") OrElse Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                ' ActiveControlが優先（InputTextBoxの場合）
                ctrl = Me.ActiveControl.Parent.Parent
            ElseIf Me.ActiveControl IsNot Nothing Then
                ' ActiveControlが優先
                ctrl = Me.ActiveControl
            Else
                ' ない場合
                ctrl = Nothing
            End If

            ' Focusing the tool strip raises Leave on the previously active control before the
            ' function runs, the same as the keyboard path.
            Me.toolStrip.Focus()

            ' Equals on the sender compares references, so each branch matches only its own tool
            ' strip item.
            If sender.Equals(Me.tspFunc1) Then
                Call func1()

            ElseIf sender.Equals(Me.tspFunc2) Then
                Call func2()

            ElseIf sender.Equals(Me.tspFunc3) Then
                Call func3(ctrl)

                ' EXCEL出力等でフォーカスが外れた場合を考慮して再Focusする
                If ctrl IsNot Nothing Then
                    ctrl.Focus()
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
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            ' マウスカーソルをもとにもどす
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    '''コントロール離れたイベント
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub control_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Every control gets this handler from initializeControl, so leaving any control clears
        ' the message code and text in the footer.
        Try
            Me.lblMsgCode.Text = String.Empty
            Me.lblMsgName.Text = String.Empty
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    '''ホームページに飛ぶ
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub lblJalsaren_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender and event arguments are passed straight to the shared helper in SagMeiboFunc.
        Call SagMeiboFunc.jumpIBHP(sender, e)
    End Sub

    ''' <summary>
    '''問い合わせページに飛ぶ
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' LinkData was set in the Load handler. Process.Start with a URL string opens it with the
        ' shell's default handler.
        Dim target As String = e.Link.LinkData.ToString
        Process.Start(target)
    End Sub

    ''' <summary>
    '''drv付属のメニュー選択
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub drvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles drvInfo.CellDoubleClick
        ' A double-click on the column header has RowIndex -1, which is rejected next.
        Dim idx As Integer = e.RowIndex

        If idx < 0 Then
            Exit Sub
        End If

        ' Padding rows added by iniForm have an empty kind flag in cell 5, so double-clicking them
        ' does nothing.
        If String.IsNullOrEmpty(drvInfo.Rows(idx).Cells(5).Value.ToString) Then
            Exit Sub
        End If

        ' Kind "0" rows come from checkOpe and carry the worker code in cell 4. Kind "1" rows come
        ' from checkCar and carry the vehicle code.
        If drvInfo.Rows(idx).Cells(5).Value.ToString.Equals("0") Then
            Dim form As New FormMstOperator(drvInfo.Rows(idx).Cells(4).Value.ToString)
            form.ShowDialog()
            form.Dispose()
            ' The detail dialog may have changed dates or notice data, so the warning list is
            ' rebuilt from the database after the modal dialog closes.
            Call iniForm()
        ElseIf drvInfo.Rows(idx).Cells(5).Value.ToString.Equals("1") Then
            Dim form As New FormMstCarInfo(drvInfo.Rows(idx).Cells(4).Value.ToString)
            form.ShowDialog()
            form.Dispose()
            Call iniForm()
        Else

        End If

    End Sub

    ''' <summary>
    '''終了
    ''' </summary>
    Protected Overridable Sub func1()
        ' Any answer other than Yes, including closing the box, cancels the exit.
        If MessageBox.Show("終了します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Try
            ' The end entry is logged before Close, so it is written even if closing is cancelled
            ' further along.
            L_log.Info("end メインメニュー")
            Me.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    '''2番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func2()
        '処理なし
    End Sub

    ''' <summary>
    '''3番目のメニュー選択
    ''' </summary>
    ''' <param name="activeControl">フォーカスされてるコントロール</param>
    Protected Overridable Sub func3(ByVal activeControl As Control)
        '処理なし
    End Sub

    ''' <summary>
    '''4番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func4()
        '処理なし
    End Sub

    ''' <summary>
    '''5番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func5()
        ' ShowDialog blocks until the CSV form closes, and the form is disposed right after,
        ' because a form shown modally is not disposed when it closes.
        Dim form As New FormCsv()
        form.ShowDialog()
        form.Dispose()
        form = Nothing
        ' The CSV dialog can change the data behind the warnings, so the grid is rebuilt. The
        ' current cell is then cleared so that no row appears selected after the rebuild.
        Call iniForm()
        '2014.09.13 [障害No.870] ADD BEGIN
        Me.drvInfo.CurrentCell = Nothing
        '2014.09.13 [障害No.870] ADD End

    End Sub

    ''' <summary>
    '''6番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func6()
        '処理なし
    End Sub

    ''' <summary>
    '''7番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func7()
        '処理なし

    End Sub

    ''' <summary>
    '''8番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func8()
        ' iniForm enables F8 only when at least one warning row was found before padding, so this
        ' export is not reachable from F8 when the list is empty.
        warningOutput()
    End Sub

    ''' <summary>
    '''9番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func9()
        '処理なし
    End Sub

    ''' <summary>
    '''10番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func10()
        '処理なし
    End Sub

    ''' <summary>
    '''11番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func11()
        ' Resets the caption, date and time labels and the footer messages without reloading the
        ' warning grid.
        Try
            Call Me.clearHeader()
            Call Me.clearFooter()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    '''12番目のメニュー選択
    ''' </summary>
    Protected Overridable Sub func12()
        '処理なし
    End Sub

    ''' <summary>
    '''ヘッダー内の項目を初期化する
    ''' </summary>
    Protected Overridable Sub clearHeader()
        ' The caption is rebuilt from scratch on each call, so calling this again does not repeat
        ' the suffixes.
        Try
            Me.Text = SagMeiboConst.P_Title
            ' For example, a form ID of "M01" gives "<title>  (M01)". The ID is empty on this
            ' form, so the suffix is skipped.
            If Not Me.l_Title_FormID = String.Empty Then
                Me.Text = Me.Text + "  (" + l_Title_FormID + ")"
            End If

            ' The date shown is the last-write time of the running assembly file, formatted
            ' yyyy.MM.dd, not the current date.
            Dim updateDate As DateTime = System.IO.File.GetLastWriteTime(Me.[GetType]().Assembly.Location())
            ' With a license name the caption ends with "（ライセンス登録：name）" after the version and
            ' date. Without one it ends at the date.
            If l_LicenseName = "" Then

                Me.Text = Me.Text + "   " + SagMeiboConst.Version + "  -  " + updateDate.ToString("yyyy.MM.dd")
            Else
                Me.Text = Me.Text + "   " + SagMeiboConst.Version + "  -  " + updateDate.ToString("yyyy.MM.dd") + " （ライセンス登録：" + l_LicenseName + "）"
            End If
            Me.lblFormName.Text = l_Title_FormName
            ' The date and time are taken once per call and do not advance while the form stays
            ' open.
            Me.lblDate.Text = Date.Now.ToString("yyyy/MM/dd")
            Me.lblTime.Text = Date.Now.ToString("HH:mm")
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    '''フッター内の項目を初期化する
    ''' </summary>
    Protected Overridable Sub clearFooter()
        ' This only empties the two footer labels. Load restores the no-company message afterwards
        ' when l_IsMesFlg is set.
        Try
            Me.lblMsgCode.Text = String.Empty
            Me.lblMsgName.Text = String.Empty
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    '''コントロールにLeaveイベントを登録する
    ''' </summary>
    ''' <param name="control">コントロール</param>
    Protected Sub initializeControl(ByVal control As Control)
        ' The handler is added on each call, so calling this twice for the same control would
        ' clear the footer twice per Leave, which has no further effect.
        Try
            ' Leave イベント
            AddHandler control.Leave, AddressOf Me.control_Leave

            ' Recursion reaches controls inside group boxes and panels at any depth, so every
            ' nested control also clears the footer on Leave.
            If control.HasChildren Then
                ' グループボックス//パネルの場合（入れ子のコントロールを再帰呼び出し）
                For Each childControl As Control In control.Controls
                    initializeControl(childControl)
                Next childControl
            End If

        Catch
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' After the company dialog closes, iniForm rereads the notice periods from the company master
    ''' and rebuilds the warnings. If the company master was empty before, this is also the point
    ''' where the buttons become enabled.
    ''' </summary>
    Private Sub btnCompInfo_Click(sender As Object, e As EventArgs) Handles btnCompInfo.Click
        Dim form As New FormMstCompInfo()
        form.ShowDialog()
        form.Dispose()
        form = Nothing

        Call iniForm()
        '2014.09.13 [障害No.870] ADD BEGIN
        Me.drvInfo.CurrentCell = Nothing
        '2014.09.13 [障害No.870] ADD End

    End Sub

    ''' <summary>
    ''' The same dialog serves two lists; the argument "0" here and "1" in btnMotoukeMst_Click
    ''' select which one it edits.
    ''' </summary>
    Private Sub btnCompMst_Click(sender As Object, e As EventArgs) Handles btnCompMst.Click
        Dim form As New FormMstNijiComp("0")
        form.ShowDialog()
        form.Dispose()
        form = Nothing

        Call iniForm()

        '2014.09.13 [障害No.870] ADD BEGIN
        Me.drvInfo.CurrentCell = Nothing
        '2014.09.13 [障害No.870] ADD End

    End Sub

    ''' <summary>
    ''' Without a code the worker dialog opens unfiltered, unlike the double-click path, which
    ''' passes the worker code from cell 4.
    ''' </summary>
    Private Sub btnOperatorMst_Click(sender As Object, e As EventArgs) Handles btnOperatorMst.Click
        Dim form As New FormMstOperator()
        form.ShowDialog()
        form.Dispose()
        form = Nothing

        Call iniForm()

        '2014.09.13 [障害No.870] ADD BEGIN
        Me.drvInfo.CurrentCell = Nothing
        '2014.09.13 [障害No.870] ADD End

    End Sub

    ''' <summary>
    ''' Vehicle edits can change inspection and insurance dates, so the warning grid is rebuilt when
    ''' the dialog closes.
    ''' </summary>
    Private Sub btnCarMst_Click(sender As Object, e As EventArgs) Handles btnCarMst.Click
        Dim form As New FormMstCarInfo()
        form.ShowDialog()
        form.Dispose()
        form = Nothing

        Call iniForm()
        '2014.09.13 [障害No.870] ADD BEGIN
        Me.drvInfo.CurrentCell = Nothing
        '2014.09.13 [障害No.870] ADD End

    End Sub

    ''' <summary>
    ''' Output dialogs do not change the data behind the warnings, so no refresh follows.
    ''' </summary>
    Private Sub btnOpeOut_Click(sender As Object, e As EventArgs) Handles btnOpeOut.Click
        Dim form As New FormOutOperatorDir()
        form.ShowDialog()
        form.Dispose()
        form = Nothing
    End Sub

    Private Sub btnCarOut_Click(sender As Object, e As EventArgs) Handles btnCarOut.Click
        Dim form As New FormOutCarDir()
        form.ShowDialog()
        form.Dispose()
        form = Nothing
    End Sub

    ''' <summary>
    ''' Unlike the other master buttons, this one does not clear the current cell after the refresh.
    ''' </summary>
    Private Sub btnMotoukeMst_Click(sender As Object, e As EventArgs) Handles btnMotoukeMst.Click
        Dim form As New FormMstNijiComp("1")
        form.ShowDialog()
        form.Dispose()
        form = Nothing
        Call iniForm()

    End Sub

    ''' <summary>
    ''' The check, the deletes and the inserts all run on one connection. The deletes and inserts
    ''' are inside one transaction, so either all era rows are replaced or, on failure, none are.
    ''' </summary>
    Private Sub CheckReiwa()

        ' accMdb is disposed in Finally on every path, including the early exit when the rows
        ' already exist.
        Dim accMdb As New AccessMdb()
        Dim cflg As Boolean = False

        Dim dbPath As String = ""
        Dim sql As String

        '初期化
        Dim searchTable As New DataTable()

        Try

            ' The database file path is the configured directory followed by the file name, both
            ' from SagMeiboConst.
            dbPath = SagMeiboConst.DbPath & SagMeiboConst.DbName
            accMdb.Connect(dbPath, -1)

            cflg = True

            '値の取得
            sql = ""


            ' The existence of the G0 row with code 5 is the marker that this update has already
            ' been applied.
            sql = "select * from" & _
                  " 区分名称マスタ" & _
                  " where" & _
                  " 名称区分 = " & "'" & "G0" & "'" & _
                  " and " & _
                  " 区分コード" & " = " & "'" & "5" & "'" & ";"
            searchTable = accMdb.ExecuteSql(sql, -1)

            ' Exit Try jumps to Finally, so later starts skip the whole rewrite once the marker
            ' row exists. This makes the method a one-time change to the data.
            If searchTable.Rows.Count > 0 Then
                Exit Try
            End If

            'SQL文字列用にエスケープした端末名
            Dim machineName As String = Replace(SagMeiboConst.P_MachineName, "'", "''")

            ' The transaction begins only after the check, so the read above is not part of it.
            accMdb.BeginTransaction()

            ' The row with code 4 under G0 and the code 5 rows under G1 to G3 are deleted first,
            ' so the inserts below do not duplicate keys whether or not those rows already
            ' existed.
            sql = "delete from" & _
                  " 区分名称マスタ" & _
                  " where" & _
                  " 名称区分 = " & "'" & "G0" & "'" & _
                  " and " & _
                  " 区分コード" & " = " & "'" & "4" & "'" & ";"
            accMdb.ExecuteSql(sql, -1)

            sql = "delete from" & _
                  " 区分名称マスタ" & _
                  " where" & _
                  " 名称区分 = " & "'" & "G1" & "'" & _
                  " and " & _
                  " 区分コード" & " = " & "'" & "5" & "'" & ";"
            accMdb.ExecuteSql(sql, -1)

            sql = "delete from" & _
                  " 区分名称マスタ" & _
                  " where" & _
                  " 名称区分 = " & "'" & "G2" & "'" & _
                  " and " & _
                  " 区分コード" & " = " & "'" & "5" & "'" & ";"
            accMdb.ExecuteSql(sql, -1)

            sql = "delete from" & _
                  " 区分名称マスタ" & _
                  " where" & _
                  " 名称区分 = " & "'" & "G3" & "'" & _
                  " and " & _
                  " 区分コード" & " = " & "'" & "5" & "'" & ";"
            accMdb.ExecuteSql(sql, -1)

            ' The machine name, already escaped by doubling single quotes, fills both the creator
            ' and updater columns. The timestamps use CStr(DateTime.Now), which formats with the
            ' current culture.
            sql = "insert into" & _
                      " 区分名称マスタ ("
            sql = sql & "名称区分" & ", "
            sql = sql & "区分コード" & ", "
            sql = sql & "区分名称" & ", "
            sql = sql & "区分略称" & ", "
            sql = sql & "作成者ID" & ", "
            sql = sql & "作成日時" & ", "
            sql = sql & "更新者ID" & ", "
            sql = sql & "更新日時) "
            sql = sql & "values ("
            sql = sql & "'" & "G3" & "'"
            sql = sql & ", " & "'" & "5" & "'"
            sql = sql & ", " & "'" & "令和" & "'"
            sql = sql & ", " & "'" & "R" & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "')"
            ' The same code 5 row is inserted under G3, G2 and G1. Only the G0 rows also fill the
            ' two numeric columns.
            accMdb.ExecuteSql(sql, -1)

            sql = "insert into" & _
                      " 区分名称マスタ ("
            sql = sql & "名称区分" & ", "
            sql = sql & "区分コード" & ", "
            sql = sql & "区分名称" & ", "
            sql = sql & "区分略称" & ", "
            sql = sql & "作成者ID" & ", "
            sql = sql & "作成日時" & ", "
            sql = sql & "更新者ID" & ", "
            sql = sql & "更新日時) "
            sql = sql & "values ("
            sql = sql & "'" & "G2" & "'"
            sql = sql & ", " & "'" & "5" & "'"
            sql = sql & ", " & "'" & "令和" & "'"
            sql = sql & ", " & "'" & "R" & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "')"
            accMdb.ExecuteSql(sql, -1)

            sql = "insert into" & _
                      " 区分名称マスタ ("
            sql = sql & "名称区分" & ", "
            sql = sql & "区分コード" & ", "
            sql = sql & "区分名称" & ", "
            sql = sql & "区分略称" & ", "
            sql = sql & "作成者ID" & ", "
            sql = sql & "作成日時" & ", "
            sql = sql & "更新者ID" & ", "
            sql = sql & "更新日時) "
            sql = sql & "values ("
            sql = sql & "'" & "G1" & "'"
            sql = sql & ", " & "'" & "5" & "'"
            sql = sql & ", " & "'" & "令和" & "'"
            sql = sql & ", " & "'" & "R" & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "')"
            accMdb.ExecuteSql(sql, -1)

            sql = "insert into" & _
                      " 区分名称マスタ ("
            sql = sql & "名称区分" & ", "
            sql = sql & "区分コード" & ", "
            sql = sql & "区分名称" & ", "
            sql = sql & "区分略称" & ", "
            sql = sql & "区分数値１" & ", "
            sql = sql & "区分数値２" & ", "
            sql = sql & "作成者ID" & ", "
            sql = sql & "作成日時" & ", "
            sql = sql & "更新者ID" & ", "
            sql = sql & "更新日時) "
            sql = sql & "values ("
            ' The G0 row with code 4 is rewritten together with the new code 5 row, with its own
            ' values in the two numeric columns. The numbers are written unquoted as numeric
            ' literals.
            sql = sql & "'" & "G0" & "'"
            sql = sql & ", " & "'" & "4" & "'"
            sql = sql & ", " & "'" & "平成" & "'"
            sql = sql & ", " & "'" & "H" & "'"
            sql = sql & ", " & "20190430"
            sql = sql & ", " & "1988"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "')"
            accMdb.ExecuteSql(sql, -1)

            sql = "insert into" & _
                      " 区分名称マスタ ("
            sql = sql & "名称区分" & ", "
            sql = sql & "区分コード" & ", "
            sql = sql & "区分名称" & ", "
            sql = sql & "区分略称" & ", "
            sql = sql & "区分数値１" & ", "
            sql = sql & "区分数値２" & ", "
            sql = sql & "作成者ID" & ", "
            sql = sql & "作成日時" & ", "
            sql = sql & "更新者ID" & ", "
            sql = sql & "更新日時) "
            sql = sql & "values ("
            sql = sql & "'" & "G0" & "'"
            sql = sql & ", " & "'" & "5" & "'"
            sql = sql & ", " & "'" & "令和" & "'"
            sql = sql & ", " & "'" & "R" & "'"
            sql = sql & ", " & "29991231"
            sql = sql & ", " & "2018"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "'"
            sql = sql & ", " & "'" & machineName & "'"
            sql = sql & ", " & "'" & CStr(DateTime.Now) & "')"
            accMdb.ExecuteSql(sql, -1)

            ' Commit and disconnect happen only if every statement succeeded. Any exception skips
            ' them and goes to the rollback in Catch.
            accMdb.CommitTransaction()
            accMdb.Disconnect()

        Catch ex As Exception
            ' cflg becomes true only after Connect succeeds, so a failed connection is not rolled
            ' back or disconnected.
            If cflg Then
                accMdb.RollbackTransaction()
                accMdb.Disconnect()
            End If

            MsgBox(ex.Message)
            L_log.Error(ex.Message)

            ' After showing and logging the error, the exception is rethrown, so the licensed
            ' constructor fails and the menu is not created.
            Throw
        Finally
            accMdb.Dispose()
        End Try

    End Sub
    ''' <summary>
    '''画面初期処理
    ''' </summary>
    Private Function iniForm() As Boolean
        ' iniForm is the single refresh path. The constructor, the double-click handler, func5 and
        ' the master buttons all call it to rebuild the grid from the database.
        Dim accMdb As New AccessMdb()
        Dim cflg As Boolean = False
        Dim dbPath As String = ""
        Dim sql As String

        '初期化
        Dim searchTable As DataTable

        ' The grid font is set to 12 points with the existing font family, and rows size to their
        ' content so that long messages wrap to full height.
        drvInfo.Font = New Font(drvInfo.Font.Name, 12)
        drvInfo.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        ' Clearing the rows and resetting l_intidx together keeps the shared row index equal to
        ' Rows.Count before checkOpe starts appending.
        drvInfo.Rows.Clear()
        l_intidx = 0
        Me.lblMsgCode.Text = ""
        Me.lblMsgName.Text = ""
        ' lblInfo3 is shown by default and lblInfo0 only when the company master turns out to be
        ' empty below.
        Me.lblInfo0.Visible = False
        Me.lblInfo3.Visible = True

        drvInfo.EnableHeadersVisualStyles = False

        Try

            ' Each of iniForm, checkOpe and checkCar opens and closes its own connection. This one
            ' closes before checkOpe runs, so the three connections never overlap.
            dbPath = SagMeiboConst.DbPath & SagMeiboConst.DbName
            accMdb.Connect(dbPath, -1)

            cflg = True

            '値の取得
            sql = ""
            sql = "select * from 会社情報マスタ"
            searchTable = accMdb.ExecuteSql(sql, -1)

            ' cflg is reset right after Disconnect, so the Catch block does not disconnect a
            ' second time.
            accMdb.Disconnect()
            cflg = False

            ' Only the first company row is read; any further rows are ignored.
            If searchTable.Rows.Count <> 0 Then
                '通知期間を出す
                If searchTable.Rows(0)("定期健康診断通知") Is DBNull.Value OrElse searchTable.Rows(0)("定期健康診断通知").Equals("") Then
                    ' A null or empty notice period becomes 0. Zero turns off the advance-notice
                    ' rows for that item in checkOpe and checkCar, but overdue rows are still
                    ' listed. A non-numeric value makes CInt throw, which is reported and
                    ' rethrown.
                    l_intKenshin = 0
                Else
                    l_intKenshin = CInt(searchTable.Rows(0)("定期健康診断通知"))
                End If
                If searchTable.Rows(0)("特殊健康診断通知") Is DBNull.Value OrElse searchTable.Rows(0)("特殊健康診断通知").Equals("") Then
                    l_intTokuKen = 0
                Else
                    l_intTokuKen = CInt(searchTable.Rows(0)("特殊健康診断通知"))
                End If
                If searchTable.Rows(0)("運転免許通知") Is DBNull.Value OrElse searchTable.Rows(0)("運転免許通知").Equals("") Then
                    l_intMenkyo = 0
                Else
                    l_intMenkyo = CInt(searchTable.Rows(0)("運転免許通知"))
                End If
                If searchTable.Rows(0)("健康保険通知") Is DBNull.Value OrElse searchTable.Rows(0)("健康保険通知").Equals("") Then
                    l_intKenpo = 0
                Else
                    l_intKenpo = CInt(searchTable.Rows(0)("健康保険通知"))
                End If
                If searchTable.Rows(0)("一人親方労災通知") Is DBNull.Value OrElse searchTable.Rows(0)("一人親方労災通知").Equals("") Then
                    l_intOyakata = 0
                Else
                    l_intOyakata = CInt(searchTable.Rows(0)("一人親方労災通知"))
                End If
                If searchTable.Rows(0)("車検通知") Is DBNull.Value OrElse searchTable.Rows(0)("車検通知").Equals("") Then
                    l_intShaken = 0
                Else
                    l_intShaken = CInt(searchTable.Rows(0)("車検通知"))
                End If
                If searchTable.Rows(0)("自賠責保険通知") Is DBNull.Value OrElse searchTable.Rows(0)("自賠責保険通知").Equals("") Then
                    l_intJibai = 0
                Else
                    l_intJibai = CInt(searchTable.Rows(0)("自賠責保険通知"))
                End If
                If searchTable.Rows(0)("任意保険通知") Is DBNull.Value OrElse searchTable.Rows(0)("任意保険通知").Equals("") Then
                    l_intNinni = 0
                Else
                    l_intNinni = CInt(searchTable.Rows(0)("任意保険通知"))
                End If
                ' These buttons are enabled here when a company row exists. Nothing in this method
                ' disables them again.
                btnOpeOut.Enabled = True
                btnCarOut.Enabled = True
                btnCompMst.Enabled = True
                btnOperatorMst.Enabled = True
                btnCarMst.Enabled = True
                ' F8 starts disabled and is enabled only if the two checks add at least one real
                ' row. The check happens before padding, because padding would always make the
                ' count non-zero.
                tspFunc8.Enabled = False
                '期限を出す
                checkOpe()
                ' checkOpe runs first, so all worker warnings come before all vehicle warnings,
                ' and checkCar continues from the l_intidx value checkOpe left.
                checkCar()
                If drvInfo.Rows.Count > 0 Then
                    tspFunc8.Enabled = True
                End If
                ' For example, 12 real rows keep column 3 at 257 pixels, while 13 or more shrink
                ' it to 239.
                If drvInfo.Rows.Count < 13 Then
                    drvInfo.Columns(3).Width = 257
                Else
                    drvInfo.Columns(3).Width = 239
                End If
                ' The grid is padded to 12 rows. For example, with 5 warnings the loop runs for i
                ' = 5 to 11 and adds 7 rows. With 12 or more warnings the loop body never runs.
                For i As Integer = drvInfo.Rows.Count To 11
                    drvInfo.Rows.Add()
                    ' An empty kind flag marks a padding row, so the double-click handler and
                    ' warningOutput both skip it.
                    drvInfo.Rows(i).Cells(5).Value = ""
                Next
            Else
                '2014.09.13 [障害No.870] ADD BEGIN
                l_IsMesFlg = True
                '2014.09.13 [障害No.870] ADD End

                Me.lblMsgCode.Text = SagMeiboConst.message.L_MessageId00009
                ' l_IsMesFlg was set just above, so the Load handler can show this message again
                ' after it clears the footer.
                Me.lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00009
                Me.lblInfo0.Visible = True
                Me.lblInfo3.Visible = False

            End If
            ' The label is cleared before it is recalculated, so a previous value does not remain
            ' if the conversion below throws.
            Me.lblShiyouKikan.Text = ""
            ' The usage period comes from SagMeiboFunc.P_ShiyouKikan and is converted with
            ' ConvDate before it is shown as "ご利用期限：…まで".
            If Not SagMeiboFunc.P_ShiyouKikan.Equals("") Then
                Dim shiyouKikan As String = ""
                shiyouKikan = SagMeiboFunc.ConvDate(SagMeiboFunc.P_ShiyouKikan, True)
                Me.lblShiyouKikan.Text = "ご利用期限：" + shiyouKikan + "まで"
            Else
                Me.lblShiyouKikan.Text = ""
            End If

            ' Without a license name, the F5 button is disabled and its text, tooltip and image
            ' are removed, so neither a click nor the F5 key can open the CSV dialog.
            If l_LicenseName = "" Then
                Me.tspFunc5.Enabled = False
                Me.tspFunc5.Text = ""
                Me.tspFunc5.ToolTipText = ""
                Me.tspFunc5.Image = Nothing
            End If

        Catch ex As Exception
            ' Errors from checkOpe and checkCar also land here. By then cflg is already false, so
            ' only a failure during this method's own query triggers the disconnect.
            If cflg Then
                accMdb.Disconnect()
            End If

            MsgBox(ex.Message)
            L_log.Error(ex.Message)

            ' The error is rethrown after being shown and logged, so every caller, including the
            ' constructor, sees the failure.
            Throw
        Finally
            accMdb.Dispose()
        End Try

    End Function

    ''' <summary>
    '''作業員期限イベント
    ''' </summary>
    Private Function checkOpe() As Boolean
        ' Worker warnings are found by comparing fixed-width yyyyMMdd strings. For 8-digit dates,
        ' string order equals date order, so CompareTo works as a date comparison.
        Dim accMdb As New AccessMdb()
        Dim cflg As Boolean = False
        Dim dbPath As String = ""
        Dim sql As String
        '初期化
        Dim searchTable As DataTable
        Dim manday As String = ""
        '現在日付
        Dim nowDateYeareForService As String = Format(System.DateTime.Now, "yyyyMMdd")
        '現在から１年前
        Dim nowDateFreeForService As String = Format(DateAdd("yyyy", -1, System.DateTime.Now), "yyyyMMdd")
        '現在から６ケ月前
        Dim nowDateHalfFreeForService As String = Format(DateAdd("m", -6, System.DateTime.Now), "yyyyMMdd")
        ' The checkup thresholds count back from today, because the stored value is the last
        ' checkup date. The license and insurance thresholds count forward, because the stored
        ' value is an expiry date.
        Dim kenshinDate As String = ""
        Dim tokuKenDate As String = ""
        Dim menkyoDate As String = ""
        Dim kenpoDate As String = ""
        Dim oyakataDate As String = ""
        ' For example, a 2-month notice gives today minus 10 months. A checkup on or before that
        ' date is within 2 months of its 12-month due date.
        kenshinDate = Format(DateAdd("m", (12 - l_intKenshin) * -1, System.DateTime.Now), "yyyyMMdd")
        ' The same rule on a 6-month cycle. For example, a 1-month notice gives today minus 5
        ' months.
        tokuKenDate = Format(DateAdd("m", (6 - l_intTokuKen) * -1, System.DateTime.Now), "yyyyMMdd")
        ' For example, a 3-month notice gives today plus 3 months. An expiry on or before that
        ' date, but not before today, gets an advance-notice row.
        menkyoDate = Format(DateAdd("m", l_intMenkyo, System.DateTime.Now), "yyyyMMdd")
        kenpoDate = Format(DateAdd("m", l_intKenpo, System.DateTime.Now), "yyyyMMdd")
        oyakataDate = Format(DateAdd("m", l_intOyakata, System.DateTime.Now), "yyyyMMdd")
        l_IsOutputFlg = False

        Try

            ' The connection is closed right after the query, so the grid loop below runs on the
            ' in-memory DataTable.
            dbPath = SagMeiboConst.DbPath & SagMeiboConst.DbName
            accMdb.Connect(dbPath, -1)

            cflg = True

            '値の取得
            sql = ""
            ' The inner joins keep only workers who have a row in all four detail tables. The left
            ' join keeps workers whose company code matches no company, and for those the company
            ' name is null.
            sql = "select * from "
            sql += "((((作業員マスタ inner join 作業員詳細テーブル１ on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード)"
            sql += " inner join 作業員詳細テーブル２ on 作業員マスタ.作業員コード = 作業員詳細テーブル２.作業員コード)"
            sql += " inner join 作業員詳細テーブル３ on 作業員マスタ.作業員コード = 作業員詳細テーブル３.作業員コード)"
            sql += " inner join 作業員詳細テーブル４ on 作業員マスタ.作業員コード = 作業員詳細テーブル４.作業員コード)"
            ' Several joined tables have a 作業員コード column, so the code is read below by its
            ' qualified name 作業員マスタ.作業員コード.
            sql += " left join 二次会社マスタ on 作業員マスタ.所属会社コード = 二次会社マスタ.会社コード;"


            ' Row order does not matter here, because the loop below sorts by the kana name with
            ' Select.
            searchTable = accMdb.ExecuteSql(sql, -1)

            ' From here on, a failure no longer needs a disconnect, so cflg is reset.
            accMdb.Disconnect()
            cflg = False

            ' A worker can produce up to five rows, one per item checked, and each item adds at
            ' most one row, overdue or advance notice.
            If searchTable.Rows.Count <> 0 Then
                ' An empty filter selects all rows, and the sort by 氏名カナ sets the order of worker
                ' warnings in the grid.
                For Each dataRow As DataRow In searchTable.Select("", "氏名カナ")
                    ' Workers with a null name are skipped entirely, even if their dates are
                    ' overdue.
                    If Not (dataRow("氏名") Is DBNull.Value) Then
                        '定期健康診断日付
                        If dataRow("健康診断日").ToString().Equals("") Then
                        ElseIf dataRow("健康診断日").ToString().CompareTo(nowDateFreeForService) <= 0 Then
                            ' Overdue means the last checkup is on or before the date one year
                            ' ago. The row is red, and the date shown is the checkup date plus 12
                            ' months, which is the due date that has passed.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00002
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(Format(DateAdd("m", 12, DateTime.ParseExact(dataRow("健康診断日").ToString(), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)), "yyyyMMdd"), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("健康診断日").ToString().CompareTo(kenshinDate) <= 0 AndAlso l_intKenshin <> 0 Then
                            ' The advance-notice row is black. It requires a non-zero notice
                            ' period, so with 0 only overdue rows appear.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00001
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(Format(DateAdd("m", 12, DateTime.ParseExact(dataRow("健康診断日").ToString(), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)), "yyyyMMdd"), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            l_intidx += 1
                        End If

                        '特殊健康診断日付
                        If dataRow("特殊健康診断日").ToString().Equals("") Then
                        ElseIf dataRow("特殊健康診断日").ToString().CompareTo(nowDateHalfFreeForService) <= 0 Then
                            ' The special checkup uses a 6-month cycle: it is overdue on or before
                            ' six months ago, and the due date shown is the checkup date plus 6
                            ' months.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00004
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(Format(DateAdd("m", 6, DateTime.ParseExact(dataRow("特殊健康診断日").ToString(), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)), "yyyyMMdd"), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("特殊健康診断日").ToString().CompareTo(tokuKenDate) <= 0 AndAlso l_intTokuKen <> 0 Then
                            ' The advance-notice row appears only when l_intTokuKen is non-zero,
                            ' matching the threshold computed from it.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00003
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(Format(DateAdd("m", 6, DateTime.ParseExact(dataRow("特殊健康診断日").ToString(), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)), "yyyyMMdd"), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            l_intidx += 1
                        End If

                        '運転免許の有効期限
                        '現在の日付より古い場合に表示する
                        '現在の日付から通知期間内の場合に表示する
                        If dataRow("運転免許有効期限").ToString().Equals("") Then
                        ElseIf dataRow("運転免許有効期限").ToString().CompareTo(nowDateYeareForService) < 0 Then
                            ' Expiry dates use a strict less-than against today, so a license that
                            ' expires today is not yet red. It can still get an advance-notice row
                            ' below.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00006
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("運転免許有効期限").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("運転免許有効期限").ToString().CompareTo(menkyoDate) <= 0 AndAlso l_intMenkyo <> 0 Then
                            ' For example, with a 3-month notice, an expiry between today and
                            ' three months ahead, inclusive, gets a black row showing the expiry
                            ' date as stored.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00005
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("運転免許有効期限").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            l_intidx += 1
                        End If

                        '健康保険日付のチェック
                        '現在の日付より古い場合に表示する
                        '現在の日付から通知期間内の場合に表示する
                        If dataRow("健康保険有効期限").ToString().Equals("") Then
                        ElseIf dataRow("健康保険有効期限").ToString().CompareTo(nowDateYeareForService) < 0 Then
                            ' Health insurance follows the same rule as the license: red when
                            ' strictly before today, with the expiry date shown unchanged.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00008
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("健康保険有効期限").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("健康保険有効期限").ToString().CompareTo(kenpoDate) <= 0 AndAlso l_intKenpo <> 0 Then
                            ' Advance notice uses kenpoDate, which is today plus the
                            ' health-insurance notice months, and requires that period to be
                            ' non-zero.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00007
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("健康保険有効期限").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            l_intidx += 1
                        End If

                        '一人親方日付のチェック
                        '現在の日付より古い場合に表示する
                        '現在の日付から通知期間内の場合に表示する
                        If dataRow("一人親方労災保険有効期限").ToString().Equals("") Then
                        ElseIf dataRow("一人親方労災保険有効期限").ToString().CompareTo(nowDateYeareForService) < 0 Then
                            ' The sole-proprietor workers' insurance expiry follows the same
                            ' strict before-today rule.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00010
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("一人親方労災保険有効期限").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("一人親方労災保険有効期限").ToString().CompareTo(oyakataDate) <= 0 AndAlso l_intOyakata <> 0 Then
                            ' This advance-notice row requires a non-zero l_intOyakata. It is the
                            ' last item checked per worker, so it is the last row a worker can
                            ' add.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00009
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("氏名").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("一人親方労災保険有効期限").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("会社名").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("作業員マスタ.作業員コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "0"
                            l_intidx += 1
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            ' cflg is true only between Connect and Disconnect, so errors raised while filling the
            ' grid do not disconnect again.
            If cflg Then
                accMdb.Disconnect()
            End If

            MsgBox(ex.Message)
            L_log.Error(ex.Message)

            Throw
        Finally
            accMdb.Dispose()
        End Try

    End Function

    ''' <summary>
    '''車両期限イベント
    ''' </summary>
    Private Function checkCar() As Boolean
        ' Vehicle warnings use the same yyyyMMdd string comparison as checkOpe, and the rows are
        ' appended after the worker rows starting at l_intidx.
        Dim accMdb As New AccessMdb()
        Dim cflg As Boolean = False

        Dim dbPath As String = ""
        Dim sql As String

        '初期化
        Dim searchTable As DataTable

        Dim manday As String = ""

        manday = ""

        Dim nowDate As String = ""
        Dim shakenDate As String = ""
        Dim jibaiDate As String = ""
        Dim ninniDate As String = ""

        ' All three vehicle items store expiry dates, so each threshold is today plus that item's
        ' notice months. For example, a 1-month inspection notice gives today plus 1 month.
        nowDate = Format(System.DateTime.Now, "yyyyMMdd")
        shakenDate = Format(DateAdd("m", l_intShaken, System.DateTime.Now), "yyyyMMdd")
        jibaiDate = Format(DateAdd("m", l_intJibai, System.DateTime.Now), "yyyyMMdd")
        ninniDate = Format(DateAdd("m", l_intNinni, System.DateTime.Now), "yyyyMMdd")

        Try

            dbPath = SagMeiboConst.DbPath & SagMeiboConst.DbName
            accMdb.Connect(dbPath, -1)

            cflg = True

            '値の取得
            sql = ""
            ' No joins are used; the model and the vehicle code come from the vehicle master
            ' itself.
            sql = "select * from 車輌マスタ"

            searchTable = accMdb.ExecuteSql(sql, -1)

            accMdb.Disconnect()
            cflg = False

            ' A vehicle can add up to three rows: inspection, compulsory insurance and voluntary
            ' insurance.
            If searchTable.Rows.Count <> 0 Then
                ' Sorting by vehicle number sets the order of vehicle warnings. Rows with a null
                ' vehicle number are skipped by the check below.
                For Each dataRow As DataRow In searchTable.Select("", "車輌番号")
                    If Not (dataRow("車輌番号") Is DBNull.Value) Then
                        '車検期間
                        '現在の日付より古い場合に表示する
                        '現在の日付から通知期間内の場合に表示する
                        If dataRow("車検期間　至").ToString().Equals("") Then
                        ElseIf dataRow("車検期間　至").ToString().CompareTo(nowDate) < 0 Then
                            ' Kind "1" in cell 5 sends a double-click on this row to the vehicle
                            ' dialog with the vehicle code from cell 4. Cell 3 holds the model
                            ' instead of a company.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00012
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("車輌番号").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("車検期間　至").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("型式").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("車輌コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "1"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("車検期間　至").ToString().CompareTo(shakenDate) <= 0 AndAlso l_intShaken <> 0 Then
                            ' An inspection end date from today up to shakenDate gets a black row,
                            ' but only when l_intShaken is non-zero.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00011
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("車輌番号").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("車検期間　至").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("型式").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("車輌コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "1"
                            l_intidx += 1
                        End If
                        '自賠責保険期間
                        '現在の日付より古い場合に表示する
                        '現在の日付から通知期間内の場合に表示する
                        If dataRow("自賠責保険期間　至").ToString().Equals("") Then
                        ElseIf dataRow("自賠責保険期間　至").ToString().CompareTo(nowDate) < 0 Then
                            ' Compulsory insurance is red when its end date is strictly before
                            ' today.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00014
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("車輌番号").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("自賠責保険期間　至").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("型式").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("車輌コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "1"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("自賠責保険期間　至").ToString().CompareTo(jibaiDate) <= 0 AndAlso l_intJibai <> 0 Then
                            ' Advance notice for compulsory insurance uses jibaiDate and requires
                            ' a non-zero notice period.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00013
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("車輌番号").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("自賠責保険期間　至").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("型式").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("車輌コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "1"
                            l_intidx += 1
                        End If
                        '任意保険期間
                        '現在の日付より古い場合に表示する
                        '現在の日付から通知期間内の場合に表示する
                        If dataRow("任意保険保険期間　至").ToString().Equals("") Then
                        ElseIf dataRow("任意保険保険期間　至").ToString().CompareTo(nowDate) < 0 Then
                            ' The voluntary insurance end column is read by its exact stored name,
                            ' including the full-width space.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00016
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("車輌番号").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("任意保険保険期間　至").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("型式").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("車輌コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "1"
                            drvInfo.Rows(l_intidx).Cells(0).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(1).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(2).Style.ForeColor = Color.Red
                            drvInfo.Rows(l_intidx).Cells(3).Style.ForeColor = Color.Red
                            l_intidx += 1
                        ElseIf dataRow("任意保険保険期間　至").ToString().CompareTo(ninniDate) <= 0 AndAlso l_intNinni <> 0 Then
                            ' Advance notice for voluntary insurance uses ninniDate and requires a
                            ' non-zero l_intNinni.
                            drvInfo.Rows.Add()
                            drvInfo.Rows(l_intidx).Cells(0).Value = SagMeiboConst.menuMessage.L_MenuMessageInfo00015
                            drvInfo.Rows(l_intidx).Cells(1).Value = dataRow("車輌番号").ToString()
                            drvInfo.Rows(l_intidx).Cells(2).Value = SagMeiboFunc.ConvDate(dataRow("任意保険保険期間　至").ToString(), True)
                            drvInfo.Rows(l_intidx).Cells(3).Value = dataRow("型式").ToString()
                            drvInfo.Rows(l_intidx).Cells(4).Value = dataRow("車輌コード").ToString()
                            drvInfo.Rows(l_intidx).Cells(5).Value = "1"
                            l_intidx += 1
                        End If
                    End If
                Next
            End If


        Catch ex As Exception
            If cflg Then
                accMdb.Disconnect()
            End If

            MsgBox(ex.Message)
            L_log.Error(ex.Message)

            Throw
        Finally
            accMdb.Dispose()
        End Try
    End Function

    ''' <summary>
    '''警告一覧表を出力イベント
    ''' </summary>
    Private Sub warningOutput()
        ' The export writes the rows currently in the grid, not a fresh query, so it reflects the
        ' state of the last iniForm.
        Dim sql As String = ""
        Dim dt As DataTable

        Dim excel As Object = Nothing
        Dim wbook As Object
        Dim wbooks As Object = Nothing
        wbook = Nothing
        Dim wsheet As Object = Nothing

        Dim filePath As String = ""

        Dim i As Integer

        '初期化
        dt = New DataTable()

        ' 警告一覧出力先ファイルパス作成
        filePath = SagMeiboConst.Lv_OutputTemplate _
            & SagMeiboConst.Lv_KeikokuOutput _
            & "_" & DateTime.Now.ToString("yyyyMMddHHmmss") _
            & ".xlsx"

        '2014.10.04 ADD BEGIN
        Try

            ' A non-zero result from OpenCheck means the workbook is in use. The export then stops
            ' with a message, and the Return still passes through the empty Catch without being
            ' caught.
            If SagMeiboFunc.OpenCheck(SagMeiboConst.Lv_OutputTemplate, (SagMeiboConst.Lv_KeikokuOutput & "_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".xlsx"), "警告一覧") <> 0 Then
                MessageBox.Show("「警告一覧」のブックは使用中のため、処理を中断しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Any exception from the in-use check or from the delete is swallowed, and the copy
            ' below goes ahead.
            File.Delete(filePath)
        Catch ex As Exception
        End Try
        '2014.10.04 ADD END

        '出力元ファイルのコピー
        FileCopy(SagMeiboConst.Lv_TemplateFilePath + SagMeiboConst.Lv_KeikokuTemplate + ".xlsx", filePath)

        ' Excel is driven by late binding through COM, so every member call after this point is
        ' resolved at run time.
        excel = CreateObject("Excel.Application")
        wbooks = excel.Workbooks

        'ワークブックの追加
        wbook = wbooks.Open(filePath)

        ' This one-column table holds the output path so that the workbook can be reopened from it
        ' at the end.
        dt.Columns.Add("ファイル名", GetType(String))

        dt.Rows.Add(filePath)

        ' Events are turned off while cells are written and turned back on after the save.
        excel.EnableEvents = False

        '警告一覧出力
        wsheet = wbook.Worksheets("Sheet1")

        ' Row 1 takes the six grid column headers, in the same order as the cells written below.
        wsheet.Range("A1").Value = drvInfo.Columns(0).HeaderCell.Value.ToString()
        wsheet.Range("B1").Value = drvInfo.Columns(1).HeaderCell.Value.ToString()
        wsheet.Range("C1").Value = drvInfo.Columns(2).HeaderCell.Value.ToString()
        wsheet.Range("D1").Value = drvInfo.Columns(3).HeaderCell.Value.ToString()
        wsheet.Range("E1").Value = drvInfo.Columns(4).HeaderCell.Value.ToString()
        wsheet.Range("F1").Value = drvInfo.Columns(5).HeaderCell.Value.ToString()

        ' Grid row i goes to sheet row i + 2, below the header. Padding rows come after all real
        ' rows, so for example 3 warnings fill sheet rows 2 to 4 with no gaps.
        For i = 0 To drvInfo.Rows.Count - 1
            ' Rows with an empty kind flag, which are the padding rows, are not written.
            If Not String.IsNullOrEmpty(drvInfo.Rows(i).Cells(5).Value.ToString()) Then
                wsheet.Range("A" & (i + 2)).Value = drvInfo.Rows(i).Cells(0).Value.ToString()
                wsheet.Range("B" & (i + 2)).Value = drvInfo.Rows(i).Cells(1).Value.ToString()
                wsheet.Range("C" & (i + 2)).Value = drvInfo.Rows(i).Cells(2).Value.ToString()
                wsheet.Range("D" & (i + 2)).Value = drvInfo.Rows(i).Cells(3).Value.ToString()
                wsheet.Range("E" & (i + 2)).Value = drvInfo.Rows(i).Cells(4).Value.ToString()
                wsheet.Range("F" & (i + 2)).Value = drvInfo.Rows(i).Cells(5).Value.ToString()
                ' The kind flag is first written as-is and then replaced with a label: "0" becomes
                ' 作業員 and "1" becomes 車両.
                If drvInfo.Rows(i).Cells(5).Value.ToString() = "0" Then
                    wsheet.Range("F" & (i + 2)).Value = "作業員"
                End If
                If drvInfo.Rows(i).Cells(5).Value.ToString() = "1" Then
                    wsheet.Range("F" & (i + 2)).Value = "車両"
                End If
            End If
        Next

        ' Alerts are turned off so that saving over the copied file does not show a confirmation
        ' prompt.
        excel.DisplayAlerts = False
        wbook.SaveAs(filePath)

        excel.EnableEvents = True
        'エクセルファイルを表示する
        wbooks.Open(dt.Rows(0)("ファイル名").ToString())
        ' Excel is made visible only after the save, so the user sees the finished workbook.
        excel.Visible = True

    End Sub


End Class
