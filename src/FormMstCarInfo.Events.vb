' Runs the vehicle master entry form: it sets up its controls and message line, loads an existing
' vehicle when constructed with a code, and sends function keys and tool strip buttons to the
' matching func1 to func12 routines. The code-taking constructor queries the Access database by
' vehicle code, joining the worker master on the safe-driving manager code. It puts the rows in
' the shared table SagMeiboConst.p_DtKogamen, then calls dataSet and switches to modify/delete
' mode. The F-keys and button clicks both move focus to the tool strip before dispatching, and F3
' also gets the control that had focus so focus can go back to it afterwards. The Leave handler
' blanks the message line, disables F3, restores background colours by control type and adds digit
' grouping to text boxes tagged "number".
Partial Public Class FormMstCarInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clause of tspFunc_Click attach to this button's Click event
    ''' alongside the other function buttons.
    ''' </summary>
    Protected WithEvents tspFunc8 As System.Windows.Forms.ToolStripButton

    'ログ出力準備 
    Dim L_log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Dim l_Title_SystemName As String = String.Empty
    Dim l_Title_FormID As String = String.Empty
    Dim l_Title_FormName As String = "車両マスタ登録"
    Dim lv_UpdateFlg As Boolean = False

    ''' <summary>
    ''' 閉じるボタン無効
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' &H200 is the Win32 CS_NOCLOSE class style, which disables the title-bar close button
            ' and the Close item on the system menu. Or-ing it in keeps every style the base class
            ' already set.
            Const CS_NOCLOSE As Integer = &H200
            Dim ret As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ret.ClassStyle = ret.ClassStyle Or CS_NOCLOSE
            Return ret
        End Get
    End Property

    Dim SMFunc As SagMeiboFunc = New SagMeiboFunc()

    Private l_strCarCd As String = ""
    ''' <summary>
    ''' Holds the worker code behind the manager name box; the Delete key handler clears it together
    ''' with txtUntenKanriName so the name and the code stay in step.
    ''' </summary>
    Private l_strShoyuOpeCd As String = ""
    Private l_strKanriOpeCd As String = ""

    ''' <summary>
    ''' フォームの初期処理
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        Try
            InitializeComponent()

            lblFormName.BorderStyle = BorderStyle.None
            lblDate.BorderStyle = BorderStyle.None
            lblTime.BorderStyle = BorderStyle.None

            Call iniForm() 'イベントの生成

            Call allClear()


        Catch
            ' A bare Throw rethrows with the original stack trace, so the caller sees why
            ' construction failed.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' フォームの初期処理
    ''' </summary>
    Public Sub New(ByVal code As String)

        ' この呼び出しはデザイナーで必要です。
        Dim l_accessMdb As AccessMdb = New AccessMdb
        ' Records whether Disconnect is still owed, so the Catch block disconnects only a
        ' connection that actually opened.
        Dim bMDBConnected As Boolean = False
        Dim l_strSQL As String = ""
        Dim l_strMDBFILE As String

        Try
            InitializeComponent()

            lblFormName.BorderStyle = BorderStyle.None
            lblDate.BorderStyle = BorderStyle.None
            lblTime.BorderStyle = BorderStyle.None

            Call iniForm() 'イベントの生成

            Call allClear()

            '車両ビューに移動
            l_strSQL = "select * from (車輌マスタ left join 作業員マスタ 作業員２ on 作業員２.作業員コード = 車輌マスタ.安全運転管理者コード)"
            ' Single quotes in the code are doubled so the value stays inside the SQL literal; for
            ' example, the code A'1 becomes 'A''1'.
            l_strSQL = l_strSQL & " where 車輌マスタ.車輌コード = '" & Replace(code, "'", "''") & "';"


            ' Accessデータベースに接続
            l_strMDBFILE = SagMeiboConst.DbPath & SagMeiboConst.DbName
            l_accessMdb.Connect(l_strMDBFILE)
            bMDBConnected = True

            ' DBから必要な情報を取得する
            SagMeiboConst.p_DtKogamen = Nothing
            ' The shared table is set to Nothing first, so if ExecuteSql throws, no earlier rows
            ' are left behind in p_DtKogamen.
            SagMeiboConst.p_DtKogamen = l_accessMdb.ExecuteSql(l_strSQL)

            ' Access切断
            l_accessMdb.Disconnect()
            bMDBConnected = False

            ' If no vehicle matches the code, the constructor returns here and the form stays
            ' cleared in its initial mode, without calling dataSet.
            If SagMeiboConst.p_DtKogamen.Rows.Count = 0 OrElse IsNothing(SagMeiboConst.p_DtKogamen) Then
                Exit Sub
            End If

            'データコードによる該当車両へ移動
            Call dataSet()

            '修正・削除へ移行
            lblMode.Text = "修正・削除モード"        'モード表示変更
            lblMode.ForeColor = Color.Red            'モード表示色変更
            ' The F9 button is enabled only after an existing vehicle has been loaded into the
            ' form.
            tspFunc9.Enabled = True

            '****項目参照モード設定*************************

            txtCarNo.Focus()                         '車番にフォーカス
            SagMeiboFunc.selectText(txtCarNo)        '車番を選択
            '************************************

        Catch ex As Exception
            'エラー発生時
            If bMDBConnected = True Then
                l_accessMdb.Disconnect()
            End If
            Throw
        Finally
            ' Dispose runs on both the success path and the failure path, after any Disconnect.
            l_accessMdb.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub InheritsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim p_control As System.Windows.Forms.Control

        Try
            ' Skipped in the designer; at run time the user cannot shrink the form below its
            ' designed size.
            If Not Me.DesignMode Then
                '最小フォームサイズはデフォルトのフォームサイズとする
                Me.MinimumSize = Me.Size
            End If

            'イベント処理の設定
            For Each p_control In Me.Controls
                ' Only the direct children in Me.Controls are passed to initializeControl here.
                initializeControl(p_control)
            Next

            Call clearHeader() 'ヘッダーのクリア
            Call clearFooter() 'フッターのクリア
            ' On load the message line shows message 00100 instead of the result of an operation.
            lblMsgCode.Text = SagMeiboConst.message.L_MessageId00100 'フォームロード時はメッセージ処理なし
            lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00100

        Catch ex As Exception
            ' Load errors are shown to the user and logged, not rethrown, so the form still opens.
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' ファンクションキーイベント
    ''' </summary>
    Protected Sub InheritsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim p_ctlSelect As Control

        Try
            ' Each F-key case runs its function only when the matching button is both visible and
            ' enabled. e.Handled is set either way, so the key never reaches the focused control.
            Select Case e.KeyCode
                Case Keys.F1
                    If tspFunc1.Visible = True And tspFunc1.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        ' Focusing the tool strip and selecting the button copies a mouse click.
                        ' The edited control loses focus first, so its Leave handling in
                        ' control_Leave runs before the function.
                        Call toolStrip.Focus()
                        Call tspFunc1.Select()
                        Call func1()
                    End If
                    e.Handled = True
                Case Keys.F2
                    If tspFunc2.Visible = True And tspFunc2.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc2.Select()
                        Call func2()
                    End If
                    e.Handled = True
                Case Keys.F3
                    If tspFunc3.Visible = True And tspFunc3.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        ' When the active control is one of these two grid editor types,
                        ' Parent.Parent is taken as the target: the editor sits inside the grid,
                        ' so the grid itself is passed to func3 and focused again afterwards.
                        If (Not Me.ActiveControl Is Nothing) AndAlso (Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.InputTextBox") OrElse Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                            p_ctlSelect = Me.ActiveControl.Parent.Parent

                        Else
                            If Not Me.ActiveControl Is Nothing Then
                                p_ctlSelect = Me.ActiveControl
                            Else
                                p_ctlSelect = Nothing
                            End If

                        End If
                        Call toolStrip.Focus()
                        Call tspFunc3.Select()

                        Call func3(p_ctlSelect)
                        ' Focus goes back to the control captured before func3 ran, because
                        ' toolStrip.Focus moved it away.
                        If p_ctlSelect IsNot Nothing Then
                            p_ctlSelect.Focus()
                        End If

                    End If
                    e.Handled = True
                Case Keys.F4
                    If tspFunc4.Visible = True And tspFunc4.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc4.Select()
                        Call func4()
                    End If
                    e.Handled = True
                Case Keys.F5
                    If tspFunc5.Visible = True And tspFunc5.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc5.Select()
                        Call func5()
                    End If
                    e.Handled = True
                Case Keys.F6
                    If tspFunc6.Visible = True And tspFunc6.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc6.Select()
                        Call func6()
                    End If
                    e.Handled = True
                Case Keys.F7
                    If tspFunc7.Visible = True And tspFunc7.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc7.Select()
                        Call func7()
                    End If
                    e.Handled = True
                Case Keys.F8
                    If tspFunc8.Visible = True And tspFunc8.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc8.Select()
                        Call func8()
                    End If
                    e.Handled = True
                Case Keys.F9
                    If tspFunc9.Visible = True And tspFunc9.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc9.Select()
                        Call func9()
                    End If
                    e.Handled = True
                Case Keys.F10
                    If tspFunc10.Visible = True And tspFunc10.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc10.Select()
                        Call func10()
                    End If
                    e.Handled = True
                Case Keys.F11
                    If tspFunc11.Visible = True And tspFunc11.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc11.Select()
                        Call func11()
                    End If
                    e.Handled = True
                Case Keys.F12
                    If tspFunc12.Visible = True And tspFunc12.Enabled = True Then
                        Me.Cursor = Cursors.WaitCursor
                        Call toolStrip.Focus()
                        Call tspFunc12.Select()
                        Call func12()
                    End If
                    e.Handled = True

                ' Shift reverses the direction. The other arguments keep to tab stops, enter
                ' nested containers and wrap at the ends. e.Handled is not set here.
                Case Keys.Enter
                    If e.Shift = False Then
                        SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
                Case Keys.Tab
                    If e.Shift = False Then
                        SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
                Case Keys.Delete

                    ' The type match is exact, so subclasses of TextBox are ignored.
                    If Me.ActiveControl.GetType Is GetType(TextBox) Then

                        If Not IsNothing(Me.ActiveControl.Tag) Then
                            ' Delete clears only a non-empty text box tagged "readOnly" named
                            ' txtUntenKanriName, and also clears its hidden worker code. The "" &
                            ' prefix forces a string comparison.
                            If ("" & Me.ActiveControl.Tag.ToString()).Equals("readOnly") AndAlso Not Me.ActiveControl.Text.Equals("") Then
                                If Me.ActiveControl.Name.Equals("txtUntenKanriName") Then
                                    Me.ActiveControl.Text = ""
                                    l_strKanriOpeCd = ""
                                End If
                            End If
                        End If

                    End If

                Case Else
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)

        Finally
            ' Every key press ends by resetting the cursor, including keys that never set the wait
            ' cursor and failing ones.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ファンクションボタンクリック
    ''' </summary>
    Private Sub tspFunc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    tspFunc1.Click, tspFunc2.Click, tspFunc3.Click, tspFunc4.Click, _
    tspFunc5.Click, tspFunc6.Click, tspFunc7.Click, tspFunc8.Click, tspFunc9.Click, _
    tspFunc10.Click, tspFunc11.Click, tspFunc12.Click

        Dim p_ctlSelect As Control

        Try
            Me.Cursor = Cursors.WaitCursor

            ' This resolves the focused control the same way as the F3 key path. It runs for every
            ' button, but only the F3 branch uses the result.
            If (Not Me.ActiveControl Is Nothing) AndAlso (Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.InputTextBox") OrElse Me.ActiveControl.GetType().FullName.Equals("FarPoint.Win.Spread.CellType.MultiColumnEditor")) Then
                p_ctlSelect = Me.ActiveControl.Parent.Parent

            Else
                If Not Me.ActiveControl Is Nothing Then
                    p_ctlSelect = Me.ActiveControl
                Else
                    p_ctlSelect = Nothing
                End If

            End If


            'ファンクションボタンにフォーカス
            Call toolStrip.Focus()

            '押されたファンクションに対して処理を行う
            'F1
            If (sender.Equals(tspFunc1)) Then
                Call func1()
                'F2
            ElseIf (sender.Equals(tspFunc2)) Then
                Call func2()
                'F3
            ElseIf (sender.Equals(tspFunc3)) Then
                Call func3(p_ctlSelect)
                If p_ctlSelect IsNot Nothing Then
                    p_ctlSelect.Focus()
                End If
            ElseIf (sender.Equals(tspFunc4)) Then
                Call func4()
            ElseIf (sender.Equals(tspFunc5)) Then
                Call func5()
            ElseIf (sender.Equals(tspFunc6)) Then
                Call func6()
            ElseIf (sender.Equals(tspFunc7)) Then
                Call func7()
            ElseIf (sender.Equals(tspFunc8)) Then
                Call func8()
            ElseIf (sender.Equals(tspFunc9)) Then
                Call func9()
            ElseIf (sender.Equals(tspFunc10)) Then
                Call func10()
            ElseIf (sender.Equals(tspFunc11)) Then
                Call func11()
            ElseIf (sender.Equals(tspFunc12)) Then
                Call func12()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    Private Sub prtDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try

            Dim data As IDataObject
            ' Prints the bitmap on the clipboard, if there is one; otherwise the page is left
            ' blank.
            data = Clipboard.GetDataObject()
            If data.GetDataPresent(DataFormats.Bitmap) Then
                Dim bmp As Bitmap = CType(data.GetData(DataFormats.Bitmap), Bitmap)
                With e
                    Dim w1 As Single = CType(.MarginBounds.Width() / bmp.Width, Single)
                    Dim h1 As Single = CType(.MarginBounds.Height() / bmp.Height, Single)
                    ' The smaller ratio fits the whole image inside the margins and keeps its
                    ' aspect ratio. For example, margins of 650x900 and a 1300x900 bitmap give w1
                    ' 0.5 and h1 1.0, so the image is drawn at 650x450.
                    Dim per As Single = Math.Min(w1, h1)
                    ' The rectangle starts at page coordinates (0,0), not at the top-left corner
                    ' of MarginBounds.
                    Dim rect As New RectangleF(0, 0, bmp.Width * per, bmp.Height * per)
                    .Graphics.DrawImage(bmp, rect)
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' フォーカスが移った時に変更した
    ''' 背景色を元に戻す
    ''' </summary>
    Private Sub control_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        MyBase.Leave, _
        txtColor.Leave, _
        txtShashu.Leave, _
        txtShoyushaName.Leave, _
        txtKatashiki.Leave, _
        txtUntenKanriName.Leave, _
        txtJiShokenNo.Leave, _
        txtJiCompName.Leave, _
        txtNiCompName.Leave, _
        txtNiTojosha.Leave, _
        txtNiTaibutsu.Leave, _
        txtNiTaijin.Leave, _
        txtNiShokenNo.Leave, _
        txtCarNo.Leave, _
        txtShHiTo.Leave, _
        txtShTsukiTo.Leave, _
        txtShNenTo.Leave, _
        txtShHiFrom.Leave, _
        txtShTsukiFrom.Leave, _
        txtShNenFrom.Leave, _
        txtJiHiTo.Leave, _
        txtJiTsukiTo.Leave, _
        txtJiNenTo.Leave, _
        txtJiHiFrom.Leave, _
        txtJiTsukiFrom.Leave, _
        txtJiNenFrom.Leave, _
        txtNiHiTo.Leave, _
        txtNiTsukiTo.Leave, _
        txtNiNenTo.Leave, _
        txtNiHiFrom.Leave, _
        txtNiTsukiFrom.Leave, _
        txtNiNenFrom.Leave
        Dim p_control As Control

        Try

            ' The sender can also be the form itself through MyBase.Leave. It matches none of the
            ' type branches below, but the message reset still runs.
            p_control = CType(sender, Control)

            'メッセージクリア 
            tspFunc3.Enabled = False
            lblMsgCode.Text = String.Empty
            lblMsgName.Text = String.Empty


            ' GetType Is checks the exact runtime type, so a subclass of any listed type gets no
            ' colour change.
            If p_control.GetType Is GetType(CheckBox) Then

                p_control.BackColor = Color.Honeydew

            ElseIf p_control.GetType Is GetType(ComboBox) Then

                p_control.BackColor = Color.GhostWhite

            ElseIf p_control.GetType Is GetType(RadioButton) Then

                p_control.BackColor = Color.Honeydew

            ElseIf p_control.GetType Is GetType(Panel) Then

                p_control.BackColor = Color.Honeydew


            ElseIf p_control.GetType Is GetType(ToolStrip) Then
                p_control.BackColor = Color.LightBlue

            ElseIf p_control.GetType Is GetType(TextBox) Then
                ' The colour is restored from the shared field l_BeforeBackColor.
                p_control.BackColor = l_BeforeBackColor

                If Not IsNothing(p_control.Tag) Then
                    If p_control.Tag.ToString() = "number" Then
                        'txtに入っている数量をカンマを付けた数値にして値を設定
                        If p_control.Text <> "" AndAlso p_control.Text.Length > 3 Then
                            Dim intSuuryou As Decimal = CType(p_control.Text, Decimal)
                            p_control.Text = intSuuryou.ToString("#,0")
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            L_log.Error(ex.Message)

        End Try

    End Sub

End Class
