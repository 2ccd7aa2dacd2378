' Drives an entry form: text boxes are highlighted on Enter and restored on Leave, and footer
' labels show a message code and text for the focused field. control_Enter records the entered
' text box in l_cCtrl and its original color in l_BeforeBackColor. Leave reads that color back and
' always turns F3 off, so only the next Enter can turn it on again. F3 calls dataSet, which runs
' SagMeiboFunc.dataSet and reads its results from the shared p_DtKogamen, p_IsEndFlg and
' p_IsExistsFlg. Matches go into the focused box, with company codes kept in l_CompCd and operator
' rows in l_dataTableOpe.
Option Strict Off
Option Explicit On

Imports log4net

Partial Public Class FormOutOperatorDir
	Inherits System.Windows.Forms.Form

#Region "定数定義"

	'2015/09/11 追加 ここから

#End Region

#Region "イベント定義"

	''' <summary>
	''' コントロールのLeaveイベントをインスタンスの内容に依存しない形で呼び出し可能とする。
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub control_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperator1.Leave, txtOperator2.Leave, txtOperator3.Leave, txtOperator4.Leave, txtOperator5.Leave, txtOperator6.Leave, txtOperator7.Leave, txtOperator8.Leave, txtOperator9.Leave, txtOperator10.Leave, txtTeishutsuTsuki.Leave, txtTeishutsuNen.Leave, txtTeishutsuHi.Leave, txtSakuseiTsuki.Leave, txtSakuseiNen.Leave, txtSakuseiHi.Leave, txtShochoName.Leave, txtNijiCompName.Leave, txtJigyoshoName.Leave
		' initializeControl attaches this handler to every control in the tree, so sender can be a
		' Panel or a ToolStrip as well as one of the listed text boxes.
		Try
			'フッダー部のメッセージを消す
			lblMsgCode.Text = String.Empty
			lblMsgName.Text = String.Empty

			Dim objControl As Control = sender
			tspFunc3.Enabled = False

			' Works late-bound under Option Strict Off, so sender only needs a BackColor member at
			' run time.
			sender.BackColor = l_BeforeBackColor

			'20110111 When "TextBox" 
			If sender.GetType Is GetType(TextBox) Then
				sender.BackColor = l_BeforeBackColor
			End If

			If sender.GetType Is GetType(Panel) Then
				' Panels and tool strips get fixed colors rather than the saved one, because their
				' color was never recorded by control_Enter.
				sender.BackColor = Color.Honeydew
			End If

			If sender.GetType Is GetType(ToolStrip) Then
				sender.BackColor = Color.LightBlue
			End If
		Catch ex As Exception
			'エラー発生時のエラーメッセージ表示
			MsgBox(ex.Message)
			L_log.Error(ex.Message)
		End Try
	End Sub

	Private Sub Got_Focus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSakuseiNengo.Enter
		'6.フォーカスが移った場合、変更後の項目に応じてフッダー部のメッセージは変わる
		'作成日　または　提出年月日の場合は、項目-00104、"作成日時期を入力して"を出す
		Dim ctl As Control = sender
		' The Handles clause names only this combo, so the name test always passes today and
		' guards only extra wiring.
		If ctl.Name.Equals("cmbSakuseiNengo") Then
			lblMsgCode.Text = SagMeiboConst.message.L_MessageId00104
			lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00104
		End If

	End Sub

	''' <summary>
	''' enter
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub control_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperator1.Enter, txtOperator2.Enter, txtOperator3.Enter, txtOperator4.Enter, txtOperator5.Enter, txtOperator6.Enter, txtOperator7.Enter, txtOperator8.Enter, txtOperator9.Enter, txtOperator10.Enter, txtTeishutsuTsuki.Enter, txtTeishutsuNen.Enter, txtTeishutsuHi.Enter, txtSakuseiTsuki.Enter, txtSakuseiNen.Enter, txtSakuseiHi.Enter, txtShochoName.Enter, txtNijiCompName.Enter, txtJigyoshoName.Enter
		Try

			'コントロールの元の色を保持する
			Dim objControl As Control = sender
			' A single shared field holds the color, so it stays correct only while each Leave
			' follows its own Enter.
			l_BeforeBackColor = objControl.BackColor

			'20110111 When "TextBox" 
			If sender.GetType Is GetType(TextBox) Then
				sender.BackColor = Color.LightSkyBlue
				'入力内容を選択状態にする
				selectText(sender)

				' dataSet acts on whichever text box was entered last, so F3 needs this set before
				' it runs.
				l_cCtrl = sender
			End If

			'6.フォーカスが移った場合、変更後の項目に応じてフッダー部のメッセージは変わる
			'(1)事業所名　または　所長名　または　作成年月　または　提出年月日の場合は、F3検索は無効にする
			If Not objControl.Name.Equals("txtJigyoshoName") Then
				If Not objControl.Name.Equals("txtShochoName") Then
					If Not objControl.Name.Equals("txtSakuseiNen") Then
						If Not objControl.Name.Equals("txtSakuseiTsuki") Then
							If Not objControl.Name.Equals("txtSakuseiHi") Then
								If Not objControl.Name.Equals("txtTeishutsuNen") Then
									If Not objControl.Name.Equals("txtTeishutsuTsuki") Then
										If Not objControl.Name.Equals("txtTeishutsuHi") Then
											tspFunc3.Enabled = True
										End If
									End If
								End If
							End If
						End If
					End If
				End If
			End If

			'2.コントロールが「備考」の場合
			'　　項目-00101、"備考を入力して"を出す
			If ("" & objControl.Tag).Equals("readOnly") Then
				lblMsgCode.Text = SagMeiboConst.message.L_MessageId00101
				lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00101
			End If

			'(4)作成年月の場合
			'　　項目-00104、"作成日時期を入力してを出す
			If ("" & objControl.Name).Equals("cmbSakuseiNengo") OrElse ("" & objControl.Name).Equals("txtSakuseiNen") OrElse ("" & objControl.Name).Equals("txtSakuseiTsuki") OrElse ("" & objControl.Name).Equals("txtSakuseiHi") Then
				lblMsgCode.Text = SagMeiboConst.message.L_MessageId00104
				lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00104
			End If

		Catch ex As Exception
			'エラー発生時のエラーメッセージ表示
			MsgBox(ex.Message)
			L_log.Error(ex.Message)

		End Try
	End Sub

	''' <summary>
	''' EnterへKey入力を移譲
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub control_Text(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOperator1.KeyPress, txtOperator2.KeyPress, txtOperator3.KeyPress, txtOperator4.KeyPress, txtOperator5.KeyPress, txtOperator6.KeyPress, txtOperator7.KeyPress, txtOperator8.KeyPress, txtOperator9.KeyPress, txtOperator10.KeyPress, txtTeishutsuTsuki.KeyPress, txtTeishutsuNen.KeyPress, txtTeishutsuHi.KeyPress, txtSakuseiTsuki.KeyPress, txtSakuseiNen.KeyPress, txtSakuseiHi.KeyPress, txtNijiCompName.KeyPress
		Try
			Dim objControl As Control = sender

			' Shared key handling runs first; the Backspace rule below applies afterwards to the
			' same key.
			textControl(objControl, e)

			If objControl.Tag.ToString().Equals("readOnly") Then
				If e.KeyChar = Chr(Keys.Back) Then
					' On a readOnly box one Backspace empties the whole value rather than one
					' character.
					objControl.Text = ""
					' The company's code goes with its name.
					If objControl Is txtNijiCompName Then l_CompCd = ""
				End If
			End If

		Catch ex As System.Exception

			'エラー発生時のエラーメッセージ表示
			MsgBox(ex.Message)
			L_log.Error(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' ラベル押下イベント
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub lblJalsaren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Has no Handles clause, so it runs only if attached with AddHandler.
		jumpIBHP(sender, e)
	End Sub

#End Region

#Region "ユーザー定義処理"

	''' <summary>
	''' F1:終了
	''' </summary>
	Protected Overridable Sub func1()

		'終了確認メッセージウィンドウを表示
		Dim CheckQuit As Integer
		' The result is compared with DialogResult.Yes; any other answer returns without closing.
		CheckQuit = MessageBox.Show("終了します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

		If CheckQuit = Windows.Forms.DialogResult.Yes Then
			Try

				'ログ出力定数
				L_log.Info("end 作業員名簿出力画面")

				'アプリケーション終了
				Me.Close()

				'2015/09/11 追加 ここから
			Catch ex As Exception
				' Rethrows unchanged, leaving display and logging of a close failure to the
				' caller.
				Throw
				'2015/09/11 追加 ここまで

			End Try
		Else
			Return
		End If

	End Sub

	''' <summary>
	''' F2:×××
	''' </summary>
	Protected Overridable Sub func2()

	End Sub

	''' <summary>
	''' F3:検索
	''' </summary>
	Protected Overridable Sub func3(ByVal activeControl As Control)

		'F3押下時の処理
		dataSet()

	End Sub

	''' <summary>
	''' F4:復元
	''' </summary>
	Protected Overridable Sub func4()

	End Sub

	''' <summary>
	''' F5:×××
	''' </summary>
	Protected Overridable Sub func5()

	End Sub

	''' <summary>
	''' F6:×××
	''' </summary>
	Protected Overridable Sub func6()

	End Sub

	''' <summary>
	''' F7:×××
	''' </summary>
	Protected Overridable Sub func7()

	End Sub

	''' <summary>
	''' F8:作業員金属名簿
	''' </summary>
	Protected Overridable Sub func8()

		'opeOutputボタン押下
		opeOutput()

	End Sub

	''' <summary>
	''' F9:×××
	''' </summary>
	Protected Overridable Sub func9()

	End Sub

	''' <summary>
	''' F10:×××
	''' </summary>
	Protected Overridable Sub func10()

	End Sub

	''' <summary>
	''' F11:ｸﾘｱ
	''' </summary>
	Protected Overridable Sub func11()
		'クリア確認メッセージウィンドウを表示
		Dim CheckClear As Integer
		CheckClear = MsgBox("クリアします。よろしいですか？", MsgBoxStyle.YesNo)
		' MsgBox returns a MsgBoxResult, which is compared with vbYes here.
		If CheckClear = vbYes Then
			Try
				'項目クリア処理
				clearHeader()
				clearFooter()
				allClear()
				' cmbSet runs after allClear, which has just set both combos to SelectedIndex -1.
				cmbSet()

				'2015/09/11 追加 ここから
			Catch ex As Exception
				Throw
				'2015/09/11 追加 ここまで
			End Try
		Else
			Return
		End If
	End Sub

	''' <summary>
	''' F12:前画面遷移
	''' </summary>
	Protected Overridable Sub func12()

	End Sub

	''' <summary>
	''' フォームクリア処理
	''' </summary>
	''' <remarks></remarks>
	Protected Overridable Sub clearHeader()
		Try

			'2015/09/11 変更 ここから
			'ヘッダー部タイトルバーのクリア
			Text = l_Title_FormName
			Dim fileLastUpdate As Date = System.IO.File.GetLastWriteTime(Me.GetType.Assembly.Location)
			' The title becomes the form name, three spaces, SagMeiboConst.Version, "  -  ", then
			' the last write time of the running assembly file formatted yyyy.MM.dd.
			Text = Me.Text + "   " + SagMeiboConst.Version + "  -  " + fileLastUpdate.ToString("yyyy.MM.dd")

			'ヘッダー部のクリア
			lblFormName.Text = l_Title_FormName
			lblDate.Text = DateTime.Now.ToString("yyyy/MM/dd")
			' Date and time are captured once per clear and are not refreshed afterwards.
			lblTime.Text = DateTime.Now.ToString("HH:mm")

			'2015/09/11 変更 ここまで
		Catch
			Throw
		End Try
	End Sub

	''' <summary>
	''' フッダー部クリア処理
	''' </summary>
	''' <remarks></remarks>
	Protected Overridable Sub clearFooter()

		Try
			'メッセージをクリア
			lblMsgCode.Text = String.Empty
			lblMsgName.Text = String.Empty
		Catch
			Throw
		End Try
	End Sub

	''' <summary>
	''' 全てのコントロールのイベントをコントロール
	''' </summary>
	''' <param name="control">フォーム上の親コントロール</param>
	''' <remarks></remarks>
	Protected Sub initializeControl(ByVal control As Control)
		Try

			'Leave時のイベントハンドル
			AddHandler control.Leave, AddressOf control_Leave

			'40.フォーカスが移った時、プログラムを起動時に全てのコントロールのイベントを書き換え
			If control.HasChildren Then
				' Recurses depth first, so every nested control, however deep, gets the Leave
				' handler.
				For Each childControl As Control In control.Controls
					'再帰呼び出しで全てのコントロールのイベントをコントロール
					initializeControl(childControl)
				Next
			End If

			'2015/09/11 追加 ここから
		Catch
			Throw
			'2015/09/11 追加 ここまで
		End Try
	End Sub
#End Region
#Region "ユーザー定義処理"


	''' <summary>
	''' 初期処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub iniForm()
		Try
			'ログ出力定数
			L_log.Info("start 作業員名簿出力画面")
			'項目クリア処理
			allClear()
			' Clearing runs before cmbSet and iniSet, so the initial values they set are not
			' wiped; any exception is shown, logged and rethrown to stop loading.
			cmbSet()
			'作業員初期セット
			iniSet()
		Catch ex As Exception
			'エラー発生時のエラーメッセージ表示
			MsgBox(ex.Message)
			L_log.Error(ex.Message)
			Throw
		End Try
	End Sub

	''' <summary>
	''' データセット処理
	''' </summary>
	Private Sub dataSet()
		Try
			'会社の場合
			If l_cCtrl.Name.Equals("txtNijiCompName") Then
				' The last two arguments pick the lookup: "0","0" for the company box here,
				' "0","1" for operator boxes below.
				SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "0")
				'存在チェック
				If IsNothing(p_DtKogamen) Then
					' Nothing means the lookup produced no table, so the box keeps whatever text
					' it had.
					Return
				End If
				If Not p_IsEndFlg Then
					'存在チェック区分がON の場合
					If p_IsExistsFlg Then
						'会社名を画面にセット
						l_cCtrl.Text = p_DtKogamen.Rows(0).Item("会社名")
						' Only row 0 is read; name and code are stored together so they stay in
						' step, as the Backspace rule in control_Text also keeps.
						l_CompCd = p_DtKogamen.Rows(0).Item("会社コード")
					End If
				End If
			Else
				SagMeiboFunc.dataSet(Me, l_cCtrl, "0", "1")
				'存在チェック
				If IsNothing(p_DtKogamen) Then
					Return
				End If
				If Not p_IsEndFlg Then
					'存在チェック区分がON の場合
					If p_IsExistsFlg Then
						'作業員名を画面にセット
						l_cCtrl.Text = p_DtKogamen.Rows(0).Item("氏名")

						' Box number N maps to index N-1: for example, txtOperator3 stores its
						' table in l_dataTableOpe(2). Other names leave the array unchanged.
						If l_cCtrl.Name.Equals("txtOperator1") Then
							l_dataTableOpe(0) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator2") Then
							l_dataTableOpe(1) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator3") Then
							l_dataTableOpe(2) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator4") Then
							l_dataTableOpe(3) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator5") Then
							l_dataTableOpe(4) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator6") Then
							l_dataTableOpe(5) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator7") Then
							l_dataTableOpe(6) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator8") Then
							l_dataTableOpe(7) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator9") Then
							l_dataTableOpe(8) = p_DtKogamen

						ElseIf l_cCtrl.Name.Equals("txtOperator10") Then
							l_dataTableOpe(9) = p_DtKogamen

						End If

					End If
				End If
			End If

		Catch ex As Exception
			'エラー発生時のエラーメッセージ表示
			MsgBox(ex.Message)
			L_log.Error(ex.Message)
			' The error is shown and logged here and still rethrown, so callers also see it.
			Throw

		End Try
	End Sub

	''' <summary>
	''' 全ての入力内容をクリアする
	''' </summary>
	''' <remarks></remarks>
	Private Sub allClear()
		Try
			txtJigyoshoName.Text = ""
			txtShochoName.Text = ""
			txtNijiCompName.Text = ""
			' Cleared with the company name so an old code never survives a blank name.
			l_CompCd = ""
			txtSakuseiNen.Text = ""
			txtSakuseiTsuki.Text = ""
			txtSakuseiHi.Text = ""
			txtTeishutsuNen.Text = ""
			txtTeishutsuTsuki.Text = ""
			txtTeishutsuHi.Text = ""
			txtOperator1.Text = ""
			txtOperator2.Text = ""
			txtOperator3.Text = ""
			txtOperator4.Text = ""
			txtOperator5.Text = ""
			txtOperator6.Text = ""
			txtOperator7.Text = ""
			txtOperator8.Text = ""
			txtOperator9.Text = ""
			txtOperator10.Text = ""

			' -1 leaves both combos with no selection until cmbSet fills them.
			cmbSakuseiNengo.SelectedIndex = -1
			cmbTeishutsuNengo.SelectedIndex = -1

			' F3 stays off until control_Enter re-enables it for an eligible box.
			tspFunc3.Enabled = False

			Dim i As Integer
			' l_isExists must hold at least as many elements as l_dataTableOpe, since both share
			' the same index.
			For i = 0 To l_dataTableOpe.Length - 1
				l_dataTableOpe(i) = Nothing
				l_isExists(i) = False
			Next

			' If focus really moves here, control_Enter runs for a box that is not eligible, so F3
			' stays disabled.
			txtJigyoshoName.Focus()

		Catch ex As Exception
			'エラー発生時のエラーメッセージ表示
			MsgBox(ex.Message)
			L_log.Error(ex.Message)
			Throw

		End Try

	End Sub

#End Region
End Class
