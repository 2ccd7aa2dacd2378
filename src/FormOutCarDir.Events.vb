' Routes function-key presses and toolbar clicks to the form's numbered func handlers, and handles
' Enter/Tab focus movement and Delete on tagged text boxes. Both the KeyDown handler and the
' shared Click handler first record which control the user was in, move focus to the toolbar, call
' the matching funcN, and for F3 return focus afterwards. The load handler passes each direct
' child control to initializeControl, then calls clearHeader and clearFooter. Errors in the
' handlers are shown in a message box and logged through L_log rather than rethrown, and the
' cursor is always reset to the default in Finally.
Imports log4net

Partial Public Class FormOutCarDir
    Inherits System.Windows.Forms.Form

    Protected WithEvents tspFunc9 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc12 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc3 As System.Windows.Forms.ToolStripButton

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The 0x200 bit is the Win32 CS_NOCLOSE class style, which disables the close command
            ' on the window's system menu and title bar.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    Public Sub New()
        Try
            InitializeComponent()
            lblFormName.BorderStyle = System.Windows.Forms.BorderStyle.None
            lblDate.BorderStyle = System.Windows.Forms.BorderStyle.None
            lblTime.BorderStyle = System.Windows.Forms.BorderStyle.None
            iniForm()
        Catch ex As Exception
            ' Rethrowing keeps construction failures visible to the caller instead of returning a
            ' half-built form.
            Throw
        End Try
    End Sub

    Private Sub InheritsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' Locks the smallest size to the size at load time so the window cannot shrink below
            ' its designed layout; skipped in the designer so design-time resizing still works.
            If Not DesignMode Then MinimumSize = Size

            ' Only direct children of the form are passed here; what happens to nested controls
            ' depends on initializeControl.
            For Each ctl As Control In Me.Controls
                initializeControl(ctl)
            Next
            clearHeader()
            clearFooter()

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Every F1 to F12 key is marked handled even when its button is hidden or disabled, so the key
    ''' never reaches the focused control.
    ''' </summary>
    Protected Sub InheritsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    ' The function only runs while its toolbar button is both visible and enabled,
                    ' so disabling a button also disables its shortcut key.
                    If tspFunc1.Visible And tspFunc1.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        ' Moving focus to the toolbar before running the function makes the
                        ' control being edited lose focus first, so its Leave and Validating
                        ' events fire before funcN reads its value.
                        toolStrip.Focus()
                        tspFunc1.Select()
                        func1()
                    End If
                    e.Handled = True

                Case Keys.F2                'F2ボタン
                    If tspFunc2.Visible And tspFunc2.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc2.Select()
                        func2()
                    End If
                    e.Handled = True

                Case Keys.F3                'F3ボタン
                    If tspFunc3.Visible And tspFunc3.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        'アクティブコントロール
                        Dim ctl As Control
                        ' When a FarPoint in-cell editor has focus, the control two parents up is
                        ' kept instead of the editor, so focus can be put back on the host after
                        ' func3.
                        If Not Me.ActiveControl() Is Nothing AndAlso (Me.ActiveControl.GetType.FullName.Equals("FarPoint.Win.InputTextBox") OrElse Me.ActiveControl.GetType.FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                            ctl = Me.ActiveControl.Parent.Parent
                        Else
                            If Not (Me.ActiveControl() Is Nothing) Then
                                ctl = Me.ActiveControl
                            Else
                                ctl = Nothing
                            End If
                        End If
                        ' The active control is captured above before this focus change, because
                        ' afterwards ActiveControl no longer points at the user's control.
                        toolStrip.Focus()
                        tspFunc3.Select()
                        func3(ctl)
                        ' Only F3 puts focus back where it was; the other keys leave focus on the
                        ' toolbar for their func to move.
                        If Not ctl Is Nothing Then
                            ctl.Focus()
                        End If
                    End If
                    e.Handled = True

                Case Keys.F4                'F4ボタン
                    If tspFunc4.Visible And tspFunc4.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc4.Select()
                        func4()
                    End If
                    e.Handled = True

                Case Keys.F5                'F5ボタン
                    If tspFunc5.Visible And tspFunc5.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc5.Select()
                        func5()
                    End If
                    e.Handled = True

                Case Keys.F6                'F6ボタン
                    If tspFunc6.Visible And tspFunc6.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc6.Select()
                        func6()
                    End If
                    e.Handled = True

                Case Keys.F7                'F7ボタン
                    If tspFunc7.Visible And tspFunc7.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc7.Select()
                        func7()
                    End If
                    e.Handled = True

                Case Keys.F8                'F8ボタン
                    If tspFunc8.Visible And tspFunc8.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc8.Select()
                        func8()
                    End If
                    e.Handled = True

                Case Keys.F9                'F9ボタン
                    If tspFunc9.Visible And tspFunc9.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc9.Select()
                        func9()
                    End If
                    e.Handled = True

                Case Keys.F10               'F10ボタン
                    If tspFunc10.Visible And tspFunc10.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc10.Select()
                        func10()
                    End If
                    e.Handled = True

                Case Keys.F11               'F11ボタン
                    If tspFunc11.Visible And tspFunc11.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc11.Select()
                        func11()
                    End If
                    e.Handled = True

                Case Keys.F12               'F12ボタン
                    If tspFunc12.Visible And tspFunc12.Enabled Then
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc12.Select()
                        func12()
                    End If
                    e.Handled = True

                Case Keys.Enter             'Enterキー処理
                    If Not e.Shift Then
                        ' Arguments mean tab-stop controls only, include nested containers, and
                        ' wrap around at the end; Shift reverses the direction. The key is not
                        ' marked handled, so it still reaches the focused control.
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

                ' GetType is compared exactly, so subclasses of TextBox do not get this clearing
                ' behaviour.
                Case Keys.Delete    '20111215階層対応
                    'アクティブコントロール
                    If Me.ActiveControl.GetType = GetType(TextBox) Then
                        ' Only boxes whose Tag reads exactly "readOnly" are cleared, which lets
                        ' the user empty a field they cannot type into; the empty-string
                        ' concatenation guards against a Tag whose ToString returns Nothing.
                        If Not (IsNothing(Me.ActiveControl.Tag)) Then
                            If ("" & Me.ActiveControl.Tag.ToString).Equals("readOnly") AndAlso Not Me.ActiveControl.Text.Equals("") Then
                                Me.ActiveControl.Text = ""
                            End If
                        End If
                    End If
                Case Else

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            ' Resets the cursor on every key, including keys that never set the wait cursor, so an
            ' exception in a func cannot leave the wait cursor showing.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A hidden or disabled ToolStripButton cannot raise Click, so unlike the key handler no
    ''' Visible/Enabled check is needed here.
    ''' </summary>
    Private Sub tspFunc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspFunc2.Click, tspFunc4.Click, tspFunc5.Click, tspFunc6.Click, tspFunc7.Click, tspFunc8.Click, tspFunc10.Click, tspFunc11.Click, tspFunc1.Click, tspFunc3.Click
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            'アクティブコントロール
            Dim ctl As Control
            ' Same capture as in the F3 key path: an in-cell FarPoint editor is replaced by the
            ' control two parents up, so func3 gets the host rather than the transient editor.
            If Not Me.ActiveControl() Is Nothing AndAlso (Me.ActiveControl.GetType.FullName.Equals("FarPoint.Win.InputTextBox") OrElse Me.ActiveControl.GetType.FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                ctl = Me.ActiveControl.Parent.Parent
            Else
                If Not (Me.ActiveControl() Is Nothing) Then
                    ctl = Me.ActiveControl
                Else
                    ctl = Nothing
                End If
            End If
            ' Pulls focus off the editing control before dispatch so its pending edits are
            ' validated before the func runs.
            toolStrip.Focus()

            ' Equals against each button field picks the func to run; a sender that matches no
            ' button falls through and does nothing.
            If (sender.Equals(tspFunc1)) Then
                'F1キーが押されたとき
                func1()

            ElseIf (sender.Equals(tspFunc2)) Then
                'F2キーが押されたとき
                func2()

            ElseIf (sender.Equals(tspFunc3)) Then
                'F3キーが押されたとき
                func3(ctl)
                If Not ctl Is Nothing Then
                    ctl.Focus()
                End If

            ElseIf (sender.Equals(tspFunc4)) Then
                'F4キーが押されたとき
                func4()

            ElseIf (sender.Equals(tspFunc5)) Then
                'F5キーが押されたとき
                func5()

            ElseIf (sender.Equals(tspFunc6)) Then
                'F6キーが押されたとき
                func6()

            ElseIf (sender.Equals(tspFunc7)) Then
                'F7キーが押されたとき
                func7()

            ElseIf (sender.Equals(tspFunc8)) Then
                'F8キーが押されたとき
                func8()

            ElseIf (sender.Equals(tspFunc9)) Then
                'F9キーが押されたとき
                func9()

            ElseIf (sender.Equals(tspFunc10)) Then
                'F10キーが押されたとき
                func10()

            ElseIf (sender.Equals(tspFunc11)) Then
                'F11キーが押されたとき
                func11()

            ElseIf (sender.Equals(tspFunc12)) Then
                'F12キーが押されたとき
                func12()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The logger is named after the declaring class, so log entries from these handlers are
    ''' grouped under FormOutCarDir.
    ''' </summary>
    Protected L_log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Protected l_Title_SystemName As String = String.Empty   'タイトル表示用・システム名
    Protected l_Title_FormID As String = String.Empty       'タイトル表示用・フォームID(日報等のみに使う場合有)
    Protected l_Title_FormName As String = "工事用車両届出力"       'タイトル表記用・フォーム名

    Protected l_strDairiCd As String = ""       ' 代理コード
    Protected l_strUntenshuCd As String = ""
    Protected l_strCarCd As String = ""
    ''' <summary>
    ''' New Boolean(2) has upper bound 2, giving three flags at indexes 0 to 2, one per entry of
    ''' l_dt below.
    ''' </summary>
    Protected l_IsExists() As Boolean = New Boolean(2) {}               ' テーブル存在フラグ(全てのテーブルが存在している場合、Trueとする)27/10/23追加
    Protected l_dt() As DataTable = New DataTable(2) {}                 ' データテーブル(Index:0 シャッターテーブル 1:自販機テーブル 2:BRテーブル)27/10/23追加
    ''' <summary>
    ''' Starts False until the shown code or a func sets it; none of the handlers here read it.
    ''' </summary>
    Protected l_IsTableExists As Boolean = False                        ' 27/10/23追加
End Class
