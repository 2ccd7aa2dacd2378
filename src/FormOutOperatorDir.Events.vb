' Turns function keys F1 to F12 and tool strip button clicks into calls to func1 to func12, and
' handles focus movement and clearing of read-only text boxes on this form. The constructor runs
' InitializeComponent, then removes the header labels' borders, then runs iniForm. Load then
' passes each top-level control to initializeControl and clears the header and footer. The key
' handler and the click handler follow the same pattern: remember the focused control, move focus
' to the tool strip, then dispatch. Both show the wait cursor and always restore the default
' cursor. Per-row state for ten operator rows is held in two parallel arrays.
Imports log4net
Imports System.Environment
Imports lanmeria.DataUtil
Imports lanmeria.CalendarUtil
Imports lanmeria.StringUtil

Partial Public Class FormOutOperatorDir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These three buttons are declared here with WithEvents, so the Handles clauses below can
    ''' attach to them alongside the other tspFunc buttons.
    ''' </summary>
    Protected WithEvents tspFunc9 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc12 As System.Windows.Forms.ToolStripButton
    Protected WithEvents tspFunc3 As System.Windows.Forms.ToolStripButton

    ''' <summary>タイトルバー 画面ID</summary>
    Private l_Title_SystemName As String = String.Empty
    ''' <summary>
    ''' The title bar parts start empty, while the form name has a fixed value.
    ''' </summary>
    Private l_Title_FormID As String = String.Empty
    Private l_Title_FormName As String = "作業員名簿出力"

    ''' <summary>
    ''' Declared with upper bound 9, each array has ten slots, indexes 0 to 9, which match operator
    ''' rows 1 to 10. l_isExists(i) pairs with l_dataTableOpe(i).
    ''' </summary>
    Private l_dataTableOpe(9) As System.Data.DataTable   '作業員マスタ　1〜10行目
    Private l_isExists(9) As Boolean                     '選択行が存在する

    ''' <summary>ログ出力</summary>
    Private L_log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>閉じるボタンを無効化する</summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' &H200 is the Win32 class style CS_NOCLOSE. OR-ing it into the base style keeps the
            ' other styles and disables the window's close button and the Close item on the system
            ' menu.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>コンストラクタ</summary>
    Public Sub New()

        ' Any exception from InitializeComponent or iniForm is rethrown unchanged, so whoever
        ' creates the form gets the failure and never receives a half-built instance.
        Try

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            'ヘッダーラベルの枠線なし
            lblFormName.BorderStyle = System.Windows.Forms.BorderStyle.None
            ' iniForm runs only after InitializeComponent has created these labels and after their
            ' borders have been removed.
            lblDate.BorderStyle = System.Windows.Forms.BorderStyle.None
            lblTime.BorderStyle = System.Windows.Forms.BorderStyle.None

            'フォーム初期化
            iniForm()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>ロードイベント</summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub InheritsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The designer also raises Load. Outside design mode, the size reached at load becomes
            ' the floor, so the user can enlarge the window but never shrink it below its starting
            ' size.
            If Not DesignMode Then
                Me.MinimumSize = Me.Size
            End If


            'コントロールの初期化
            For Each ctl As Control In Me.Controls
                ' Only direct children of the form are passed here, in the order of the Controls
                ' collection.
                initializeControl(ctl)
            Next

            'ヘッダーのクリア
            clearHeader()

            'フッターのクリア
            clearFooter()

        Catch ex As Exception
            ' A failure during load is shown and logged but not rethrown, so the form still opens
            ' in whatever state it reached.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This is a form-level KeyDown handler, so it sees keys pressed while a child control has
    ''' focus only when the form's KeyPreview is on. The Finally block restores the default cursor
    ''' even when a funcN call throws.
    ''' </summary>
    Protected Sub InheritsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            '画面別のキー処理

            Dim ctl As Control
            ' For F1 to F12, e.Handled is set whether or not the matching button is visible and
            ' enabled. A hidden or disabled button's key is therefore swallowed without running
            ' its function.
            Select Case e.KeyCode
                Case Keys.F1
                    If tspFunc1.Visible = True And tspFunc1.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc1.Select()
                        func1()
                    End If
                    e.Handled = True
                Case Keys.F2
                    If tspFunc2.Visible = True And tspFunc2.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        toolStrip.Focus()
                        tspFunc2.Select()
                        func2()
                    End If
                    e.Handled = True

                ' F3 is the only function that needs to know where the user was working. The
                ' focused control is captured before toolStrip.Focus() changes ActiveControl,
                ' passed to func3, and then given focus again afterwards.
                Case Keys.F3
                    If tspFunc3.Visible = True And tspFunc3.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        If Not Me.ActiveControl Is Nothing Then
                            ' When a Spread cell is being edited, ActiveControl is the cell's
                            ' editor, an InputTextBox or MultiColumnEditor, and not the grid.
                            ' Going up two parents reaches the control that should receive focus
                            ' back. For example, while a cell is being typed into, focus returns
                            ' to that grid after func3, not to the short-lived editor.
                            If Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.InputTextBox") OrElse Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor") Then
                                ctl = Me.ActiveControl.Parent.Parent
                            Else
                                ctl = Me.ActiveControl
                            End If
                        Else
                            ctl = Nothing
                        End If
                        toolStrip.Focus()
                        tspFunc3.Select()
                        func3(ctl)
                        If Not ctl Is Nothing Then
                            ctl.Focus()
                        End If
                    End If
                    e.Handled = True
                Case Keys.F4
                    If tspFunc4.Visible = True And tspFunc4.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc4.Select()
                        func4()
                    End If
                    e.Handled = True
                Case Keys.F5
                    If tspFunc5.Visible = True And tspFunc5.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc5.Select()
                        func5()

                    End If
                    e.Handled = True
                Case Keys.F6
                    If tspFunc6.Visible = True And tspFunc6.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc6.Select()
                        func6()

                    End If
                    e.Handled = True
                Case Keys.F7
                    If tspFunc7.Visible = True And tspFunc7.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc7.Select()
                        func7()
                    End If
                    e.Handled = True
                Case Keys.F8
                    If tspFunc8.Visible = True And tspFunc8.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc8.Select()
                        func8()
                    End If
                    e.Handled = True
                Case Keys.F9
                    If tspFunc9.Visible = True And tspFunc9.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc9.Select()
                        func9()
                    End If
                    e.Handled = True
                Case Keys.F10
                    If tspFunc10.Visible = True And tspFunc10.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc10.Select()
                        func10()
                    End If
                    e.Handled = True
                Case Keys.F11
                    If tspFunc11.Visible = True And tspFunc11.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc11.Select()
                        func11()
                    End If
                    e.Handled = True
                Case Keys.F12
                    If tspFunc12.Visible = True And tspFunc12.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        'ボタンイベントではSelect()処理はできないため、フォーカスオブジェクトが
                        'ボタンだとその後のSelectNextControl()の動作が保証されない。
                        '一旦他のコントロールにフォーカスを当ててからSelect()する。
                        toolStrip.Focus()
                        tspFunc12.Select()
                        func12()
                    End If
                    e.Handled = True
                ' Enter moves focus the way Tab does: forward, or backward with Shift. The move is
                ' limited to tab-stop controls, goes into nested containers, and wraps around past
                ' the last control. e.Handled is not set here.
                Case Keys.Enter
                        If e.Shift = False Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Else
                            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                        End If

                Case Keys.Tab
                        If e.Shift = False Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Else
                            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                        End If
                Case Keys.Delete
                    ' GetType Is GetType(TextBox) matches only plain TextBox instances, not
                    ' subclasses. The text is cleared only when the box is tagged "readOnly",
                    ' already has text, and is the second-tier company box or one of the ten
                    ' operator boxes.
                    If Me.ActiveControl.GetType Is GetType(TextBox) Then
                        If Not IsNothing(Me.ActiveControl.Tag) Then
                            ' The leading "" & keeps the comparison a string comparison. A Tag
                            ' whose ToString returns Nothing then compares as an empty string.
                            If ("" & Me.ActiveControl.Tag.ToString()).Equals("readOnly") AndAlso Not Me.ActiveControl.Text.Equals("") Then
                                If Me.ActiveControl.Name.Equals("txtNijiCompName") OrElse Me.ActiveControl.Name.Equals("txtOperator1") _
                              OrElse Me.ActiveControl.Name.Equals("txtOperator2") OrElse Me.ActiveControl.Name.Equals("txtOperator3") _
                              OrElse Me.ActiveControl.Name.Equals("txtOperator4") OrElse Me.ActiveControl.Name.Equals("txtOperator5") _
                              OrElse Me.ActiveControl.Name.Equals("txtOperator6") OrElse Me.ActiveControl.Name.Equals("txtOperator7") _
                              OrElse Me.ActiveControl.Name.Equals("txtOperator8") OrElse Me.ActiveControl.Name.Equals("txtOperator9") _
                              OrElse Me.ActiveControl.Name.Equals("txtOperator10") Then
                                    ' Only the displayed text and the company's code are cleared here.
                                    ' l_dataTableOpe and l_isExists are not touched in this handler.
                                    If Me.ActiveControl Is txtNijiCompName Then l_CompCd = ""
                                    ' The text is assigned directly, so this clears the box even
                                    ' though the user cannot type into it.
                                    Me.ActiveControl.Text = ""
                                End If
                            End If
                        End If
                    End If
                ' Keys not listed are left unhandled, so they keep their normal behaviour in the
                ' focused control.
                Case Else
                    'その他のキーは既定の動作
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            '常にデフォルトカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' F9 and F12 have branches below, but tspFunc9 and tspFunc12 are not in this Handles list.
    ''' </summary>
    Private Sub tspFunc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspFunc1.Click, tspFunc2.Click, tspFunc3.Click, tspFunc4.Click, tspFunc5.Click, tspFunc6.Click, tspFunc7.Click, tspFunc8.Click, tspFunc10.Click, tspFunc11.Click
        ' These are the same Spread editor type names that the F3 key branch compares against as
        ' literals. Both places must stay in step.
        Const CONTROL_CLASS_NAME_INPUTTEXT As String = "FarPoint.Win.InputTextBox"
        Const CONTROL_CLASS_NAME_MULTICOLUMN As String = "FarPoint.Win.Spread.CellType.MultiColumnEditor"

        Try

            Me.Cursor = Cursors.WaitCursor
            'オーナーフォーム取得（focus設定対象取得のため）
            '※InputTextBoxの場合は、アクティブコントロールは、InputTextBoxの親（ContainerControl）

            Dim ctl As Control
            ' The target is captured before toolStrip.Focus() below, because after that call
            ' ActiveControl would be the tool strip.
            If Not Me.ActiveControl Is Nothing Then
                If Me.ActiveControl.GetType().FullName.Equals(CONTROL_CLASS_NAME_INPUTTEXT) OrElse Me.ActiveControl.GetType().FullName.Equals(CONTROL_CLASS_NAME_MULTICOLUMN) Then
                    ctl = Me.ActiveControl.Parent.Parent
                Else
                    ctl = Me.ActiveControl
                End If
            Else
                ctl = Nothing
            End If
            ' Unlike the key handler, this one does not Select() the button. The click has already
            ' put focus on the tool strip, and Focus() keeps it there while funcN runs.
            toolStrip.Focus()
            ' The sender is compared against each button in turn and the first match wins, so each
            ' click runs exactly one function. A sender that matches no button does nothing.
            If sender.Equals(tspFunc1) Then
                func1()
            ElseIf sender.Equals(tspFunc2) Then
                func2()
            ElseIf sender.Equals(tspFunc3) Then
                func3(ctl)
                ' Focus is given back only after func3 returns. If no control had focus, focus
                ' stays on the tool strip.
                If Not ctl Is Nothing Then
                    ctl.Focus()
                End If
            ElseIf sender.Equals(tspFunc4) Then
                func4()
            ElseIf sender.Equals(tspFunc5) Then
                func5()
            ElseIf sender.Equals(tspFunc6) Then
                func6()
            ElseIf sender.Equals(tspFunc7) Then
                func7()
            ElseIf sender.Equals(tspFunc8) Then
                func8()
            ElseIf sender.Equals(tspFunc9) Then
                func9()
            ElseIf sender.Equals(tspFunc10) Then
                func10()
            ElseIf sender.Equals(tspFunc11) Then
                func11()
            ElseIf sender.Equals(tspFunc12) Then
                func12()
            End If

        Catch ex As Exception
            ' As in the key handler, errors are shown and logged instead of rethrown, so a failing
            ' function leaves the form open and usable.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        Finally
            '常にデフォルトカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
