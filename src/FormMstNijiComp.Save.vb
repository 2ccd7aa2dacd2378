' Validates the company edit form and saves it as one row of an Access database table, choosing
' the secondary-company or prime-contractor master by l_Kbn. Field checks run first; each failure
' shows an error box, focuses the field and returns False before any database access. The four
' Japanese-era dates are built from their era, year, month and day boxes, converted and checked in
' two passes. Inside the Try block, the code asks for confirmation, assigns a new six-digit code
' when l_strCompCd is empty, and then deletes and reinserts the row in one transaction. On success
' it clears the form, shows a message, clears lv_UpdateFlg and returns True.
Imports log4net

Partial Public Class FormMstNijiComp
    Inherits System.Windows.Forms.Form

#Region "変数"
#End Region

#Region "update処理"
	'********************************************************************************
	'*  処理概要）ＭＤＢ更新処理
	'*  引数説明）
	'*  備考　　）
	'********************************************************************************
	Private Function MdbUpdate() As Boolean
		Dim MDB As AccessMdb              'AccessMdb型
		Dim dt As System.Data.DataTable   'DataTable型
		Dim dt2 As System.Data.DataTable
		Dim dt3 As System.Data.DataTable
		Dim sqlstr As String
		Dim sqlstr2 As String
		Dim sqlstr3 As String
		Dim sqlstr4 As String
		Dim DBPath As String
		Dim bConnectFlg As Boolean
		Dim genDateKai1 As String
		Dim genDateKai2 As String
		' Holds the four converted dates (upper permit, lower permit, regular checkup, special
		' checkup) at the same indexes as strTitle; an entry stays "" when that date is left
		' blank, and the "" is inserted as is.
		Dim constTitle(3) As String
		Dim strTitle(3) As String
		Dim genDateKenko As String
		Dim genDateToku As String
		Dim i As Integer
		Dim rtnCode As String
		Dim autherid As String = ""
		Dim wksysdate As String = ""

		Dim sqladd As String = ""
		' Only the Try block below connects this object; its Finally block disconnects it when
		' needed and disposes it.
		MDB = New AccessMdb
		dt3 = New DataTable()
		bConnectFlg = False

		strTitle(0) = "許可年月日(上段)"
		strTitle(1) = "許可年月日(下段)"
		strTitle(2) = "定期健康診断受信日"
		strTitle(3) = "特殊健康診断受信日"

		For i = 0 To constTitle.Length - 1
			constTitle(i) = ""
		Next i


		' False is the result of every validation failure and every declined confirmation; only
		' the success path after the commit sets True.
		MdbUpdate = False

		'ベースとなる会社は更新ができないようにする。
		If l_strCompCd.Equals("000000") Then
			MessageBox.Show("ベースとなる会社は、" & vbCrLf & "会社情報登録で、更新を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtCompName.Focus()
			Exit Function
		End If

		' Name and kana are the only required fields; the other text fields may be empty.
		If txtCompName.Text.Equals("") = True Then
			MessageBox.Show("会社名が入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtCompName.Focus()
			Exit Function
		End If

		' Text fields concatenated into the SQL without escaping are rejected when they hold an
		' apostrophe, because an apostrophe ends an Access string literal.
		If txtCompName.Text.Contains("'") = True Then
			MessageBox.Show("会社名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtCompName.Focus()
			Exit Function
		End If

		If txtCompNameKana.Text.Equals("") = True Then
			MessageBox.Show("会社名カナが入力されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtCompNameKana.Focus()
			Exit Function
		End If

		If txtCompNameKana.Text.Contains("'") = True Then
			MessageBox.Show("会社名カナに禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtCompNameKana.Focus()
			Exit Function
		End If

		If txtDaihyoName.Text.Contains("'") = True Then
			MessageBox.Show("代表者氏名に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtDaihyoName.Focus()
			Exit Function
		End If


		'郵便番号
		If txtZip1.Text.Equals("") = True Then
			If Not txtZip2.Text.Equals("") Then
				MessageBox.Show("郵便番号の入力形式に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtZip1.Focus()
				Exit Function
			End If
		Else
			If txtZip2.Text.Equals("") Then
				MessageBox.Show("郵便番号の入力形式に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtZip2.Focus()
				Exit Function
			End If
		End If
		' CheckNumber is called with 3 and 4 as the digit counts for the two halves.
		If Not SagMeiboFunc.CheckNumber(txtZip1.Text, 3) Then
			MessageBox.Show("郵便番号の桁数に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtZip1.Focus()
			Exit Function
		End If
		If Not SagMeiboFunc.CheckNumber(txtZip2.Text, 4) Then
			MessageBox.Show("郵便番号の桁数に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtZip2.Focus()
			Exit Function
		End If


		If txtAddress.Text.Contains("'") = True Then
			MessageBox.Show("住所に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtAddress.Focus()
			Exit Function
		End If
		If txtMailAddress.Text.Contains("'") = True Then
			MessageBox.Show("メールアドレスに禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtMailAddress.Focus()
			Exit Function
		End If
		If txtKyokaNo1.Text.Contains("'") = True Then
			MessageBox.Show("許可番号１に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtKyokaNo1.Focus()
			Exit Function
		End If
		If txtKyokaNo2.Text.Contains("'") = True Then
			MessageBox.Show("許可番号２に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtKyokaNo2.Focus()
			Exit Function
		End If

		'上段の許可年月日の入力チェック
		If (cmbKyokaNengo1.Text.Equals("") = False And txtKyokaNen1.Text.Equals("") = False) Then

			' An era and a year together mean the date is used: genCheck returning 1 rejects the
			' pair; otherwise the parts are zero-padded, so year 5, month 4, day 1 gives the era
			' text followed by "050401", and ConvDateJp converts that into constTitle(0).
			If SagMeiboFunc.genCheck(cmbKyokaNengo1.Text, CInt(txtKyokaNen1.Text)) = 1 Then
				MessageBox.Show(strTitle(0) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtKyokaNen1.Focus()
				Exit Function
			Else
				genDateKai1 = cmbKyokaNengo1.Text & Microsoft.VisualBasic.Right("00" & txtKyokaNen1.Text, 2) & Microsoft.VisualBasic.Right("00" & txtKyokaTsuki1.Text, 2) & Microsoft.VisualBasic.Right("00" & txtKyokaHi1.Text, 2)
				constTitle(0) = SagMeiboFunc.ConvDateJp(genDateKai1)
			End If

		Else

			' Only one of era and year given is an error; both empty leaves constTitle(0) as "".
			If (cmbKyokaNengo1.Text & txtKyokaNen1.Text).Equals("") = False Then

				MessageBox.Show(strTitle(0) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtKyokaNen1.Focus()
				Exit Function
			End If

		End If

		'下段の許可年月日の入力チェック
		If (cmbKyokaNengo2.Text.Equals("") = False And txtKyokaNen2.Text.Equals("") = False) Then

			' Same pattern for the lower permit date, stored in constTitle(1).
			If SagMeiboFunc.genCheck(cmbKyokaNengo2.Text, CInt(txtKyokaNen2.Text)) = 1 Then
				MessageBox.Show(strTitle(1) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtKyokaNen2.Focus()
				Exit Function
			Else
				genDateKai2 = cmbKyokaNengo2.Text & Microsoft.VisualBasic.Right("00" & txtKyokaNen2.Text, 2) & Microsoft.VisualBasic.Right("00" & txtKyokaTsuki2.Text, 2) & Microsoft.VisualBasic.Right("00" & txtKyokaHi2.Text, 2)
				constTitle(1) = SagMeiboFunc.ConvDateJp(genDateKai2)
			End If


		Else

			If (cmbKyokaNengo2.Text & txtKyokaNen2.Text).Equals("") = False Then

				MessageBox.Show(strTitle(1) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtKyokaNen2.Focus()
				Exit Function
			End If

		End If

		' The three insurance office codes are inserted unescaped, so an apostrophe is rejected
		' here.
		If txtKenpoKigou.Text.Contains("'") = True Then
			MessageBox.Show("健康保険事業所整理記号等に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtKenpoKigou.Focus()
			Exit Function
		End If
		If txtKouseiKigou.Text.Contains("'") = True Then
			MessageBox.Show("厚生年金事業所整理記号等に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtKouseiKigou.Focus()
			Exit Function
		End If
		If txtKoyoKigou.Text.Contains("'") = True Then
			MessageBox.Show("雇用保険事業所整理記号等に禁止文字「'」が入力されています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
			txtKoyoKigou.Focus()
			Exit Function
		End If


		'定期健康診断
		If (cmbKenkoNengo.Text.Equals("") = False And txtKenkoNen.Text.Equals("") = False) Then

			' Same pattern for the regular health checkup date, stored in constTitle(2).
			If SagMeiboFunc.genCheck(cmbKenkoNengo.Text, CInt(txtKenkoNen.Text)) = 1 Then
				MessageBox.Show(strTitle(2) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtKenkoNen.Focus()
				Exit Function
			Else
				genDateKenko = cmbKenkoNengo.Text & Microsoft.VisualBasic.Right("00" & txtKenkoNen.Text, 2) & Microsoft.VisualBasic.Right("00" & txtKenkoTsuki.Text, 2) & Microsoft.VisualBasic.Right("00" & txtKenkoHi.Text, 2)
				constTitle(2) = SagMeiboFunc.ConvDateJp(genDateKenko)
			End If

		Else
			If (cmbKenkoNengo.Text & txtKenkoNen.Text).Equals("") = False Then

				MessageBox.Show(strTitle(2) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtKenkoNen.Focus()
				Exit Function
			End If

		End If

		'特殊健康診断
		If (cmbTokushuNengo.Text.Equals("") = False And txtTokushuNen.Text.Equals("") = False) Then

			' Same pattern for the special health checkup date, stored in constTitle(3).
			If SagMeiboFunc.genCheck(cmbTokushuNengo.Text, CInt(txtTokushuNen.Text)) = 1 Then
				MessageBox.Show(strTitle(3) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtTokushuNen.Focus()
				Exit Function
			Else
				genDateToku = cmbTokushuNengo.Text & Microsoft.VisualBasic.Right("00" & txtTokushuNen.Text, 2) & Microsoft.VisualBasic.Right("00" & txtTokushuTsuki.Text, 2) & Microsoft.VisualBasic.Right("00" & txtTokushuHi.Text, 2)
				constTitle(3) = SagMeiboFunc.ConvDateJp(genDateToku)
			End If
		Else

			If (cmbTokushuNengo.Text & txtTokushuNen.Text).Equals("") = False Then

				MessageBox.Show(strTitle(3) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtTokushuNen.Focus()
				Exit Function
			End If

		End If


		' Second pass over the converted dates: a non-blank entry for which CheckDate8 returns
		' "Error" is reported with the label at the same index, and the matching year box gets
		' focus. The first pass only tested the era and year through genCheck.
		For i = 0 To constTitle.Length - 1


			'日付文字列のチェック
			If constTitle(i).Equals("") = False Then
				rtnCode = SagMeiboFunc.CheckDate8(constTitle(i))

				If rtnCode.Equals("Error") Then
					MessageBox.Show(strTitle(i) & "の日付に誤りがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
					If i = 0 Then
						txtKyokaNen1.Focus()
					ElseIf i = 1 Then
						txtKyokaNen2.Focus()
					ElseIf i = 2 Then
						txtKenkoNen.Focus()
					ElseIf i = 3 Then
						txtTokushuNen.Focus()
					End If
					Exit Function
				Else
					If i = 5 Then
						If constTitle(i - 1).Equals("") = False And constTitle(i).Equals("") = False Then
							If constTitle(i - 1).CompareTo(constTitle(i)) > 0 Then
								MessageBox.Show(strTitle(i) & "の日付が、" & strTitle(i - 1) & "以前になっています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
								Exit Function
							End If
						End If
					End If
				End If

			End If

		Next

		'*** 2019/05/23 ADD 健管システムの登録と仕様を合わせる修正 Start ***

		'会社名の重複チェックを追加
		'登録チェック
		Try

			' bConnectFlg is set right after Connect so that the Catch and Finally blocks know
			' whether a disconnect is due.
			DBPath = SagMeiboConst.DbPath & SagMeiboConst.DbName

			'MDBオープン
			MDB.Connect(DBPath, -1)

			bConnectFlg = True

			' The duplicate check runs only when the mode label reads registration mode. It
			' matches both name and kana, and it continues only on Yes. l_Kbn "0" selects the
			' secondary-company master, and any other value selects the prime-contractor master,
			' in every query here.
			If lblMode.Text.Equals("登録モード") Then
				'２次会社マスタか元請会社マスタかを判定
				If l_Kbn.Equals("0") Then
					sqlstr3 = "select * from 二次会社マスタ" & " where 会社名 = " & "'" & txtCompName.Text & "' "
				Else
					sqlstr3 = "select * from 元請会社マスタ" & " where 会社名 = " & "'" & txtCompName.Text & "' "
				End If
				sqlstr3 = sqlstr3 & "and 会社名カナ = " & "'" & txtCompNameKana.Text & "' "
				dt3 = MDB.ExecuteSql(sqlstr3, -1)
				If dt3.Rows.Count >= 1 Then
					If MessageBox.Show("同じ会社名、同じ会社名カナの会社が存在します。" & vbCrLf & "それでも登録しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then
						Exit Function
					End If
				End If
			End If

			'*** 2019/05/23 ADD 健管システムの登録と仕様を合わせる修正 End ***

			If MessageBox.Show("登録します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then
				Exit Function
			End If

			'２次会社マスタか元請会社マスタかを判定
			If l_Kbn.Equals("0") Then
				' dt2 is read with the code as it stands before any new code is assigned; the
				' delete below runs only when this lookup returned rows.
				sqlstr = "select * from 二次会社マスタ where 会社コード = " & "'" & l_strCompCd & "'"
			Else
				sqlstr = "select * from 元請会社マスタ where 会社コード = " & "'" & l_strCompCd & "'"
			End If

			dt2 = MDB.ExecuteSql(sqlstr, -1)

			'更新者IDと更新日時用（作成者IDと作成日時は変えない）

			If l_strCompCd.Equals("") = True Then

				' A new code is the largest existing code plus one, formatted as six digits; for
				' example "000041" becomes 41 + 1 = 42, which gives "000042".
				If l_Kbn.Equals("0") = True Then
					sqlstr4 = "select MAX(会社コード) as コード from 二次会社マスタ"
				Else
					sqlstr4 = "select MAX(会社コード) as コード from 元請会社マスタ"
				End If

				dt = MDB.ExecuteSql(sqlstr4, -1)
				' An empty table has no MAX: the first company gets 000001.
				If dt.Rows(0)("コード") Is DBNull.Value Then
					l_strCompCd = "000001"
				Else
					l_strCompCd = (CInt(dt.Rows(0)("コード")) + 1).ToString("000000")
				End If

			Else

				' For an existing code, the creator ID and creation time are read so that the
				' reinserted row keeps them.
				If l_Kbn.Equals("0") = True Then
					sqlstr4 = "select * from 二次会社マスタ where 会社コード = " & "'" & l_strCompCd & "'"
				Else
					sqlstr4 = "select * from 元請会社マスタ where 会社コード = " & "'" & l_strCompCd & "'"
				End If

				dt = MDB.ExecuteSql(sqlstr4, -1)
				autherid = dt.Rows(0)("作成者ID").ToString
				wksysdate = dt.Rows(0)("作成日時").ToString

			End If

			'２次会社マスタか元請会社マスタかを判定
			If l_Kbn.Equals("0") = True Then
				' The delete and the insert target the same table and code, so saving replaces the
				' row rather than updating it in place.
				sqlstr2 = "delete from 二次会社マスタ where 会社コード = " & "'" & l_strCompCd & "'"
				'２次会社マスタに対するINSERT
				sqladd = sqladd & "insert into 二次会社マスタ ("
			Else
				sqlstr2 = "delete from 元請会社マスタ where 会社コード = " & "'" & l_strCompCd & "'"
				'元請会社マスタに対するINSERT
				sqladd = sqladd & "insert into 元請会社マスタ ("
			End If

			' The 42 columns listed here must stay in the same order as the 42 values appended
			' below; adding a column means adding a value at the matching position.
			sqladd = sqladd & "会社コード, "
			sqladd = sqladd & "会社名, "
			sqladd = sqladd & "会社名カナ, "
			sqladd = sqladd & "代表者名, "
			sqladd = sqladd & "郵便番号, "
			sqladd = sqladd & "住所, "
			sqladd = sqladd & "電話番号, "
			sqladd = sqladd & "FAX, "
			sqladd = sqladd & "メールアドレス, "
			sqladd = sqladd & "取引業種１, "
			sqladd = sqladd & "建設業許可１, "
			sqladd = sqladd & "許可区分１, "
			sqladd = sqladd & "許可番号１, "
			sqladd = sqladd & "許可年月日１, "
			sqladd = sqladd & "取引業種２, "
			sqladd = sqladd & "建設業許可２, "
			sqladd = sqladd & "許可区分２, "
			sqladd = sqladd & "許可番号２, "
			sqladd = sqladd & "許可年月日２, "
			sqladd = sqladd & "組織種別, "
			sqladd = sqladd & "会員種別, "
			sqladd = sqladd & "労災加入有無, "
			sqladd = sqladd & "特別労災加入有無, "
			sqladd = sqladd & "健康保険加入有無, "
			sqladd = sqladd & "健康保険事業所整理記号等, "
			sqladd = sqladd & "健康保険種別, "
			sqladd = sqladd & "厚生年金保険加入有無, "
			sqladd = sqladd & "厚生年金事業所整理記号等, "
			sqladd = sqladd & "年金種別, "
			sqladd = sqladd & "雇用保険加入有無, "
			sqladd = sqladd & "雇用保険事業所整理記号等, "
			sqladd = sqladd & "雇用保険種別, "
			sqladd = sqladd & "定期健康診断受診, "
			sqladd = sqladd & "特殊健康診断受診, "
			sqladd = sqladd & "役員数, "
			sqladd = sqladd & "事務員数, "
			sqladd = sqladd & "技術員数, "
			sqladd = sqladd & "作業員数, "
			sqladd = sqladd & "作成者ID, "
			sqladd = sqladd & "作成日時, "
			sqladd = sqladd & "更新者ID, "
			sqladd = sqladd & "更新日時) values ("

			' Values from combos, phone, fax and person counts have each apostrophe doubled, which
			' is how Access SQL writes a quote inside a string literal; the other text values were
			' checked for apostrophes earlier.
			sqladd = sqladd & "'" & l_strCompCd & "'"
			sqladd = sqladd & ", '" & txtCompName.Text & "'"
			sqladd = sqladd & ", '" & txtCompNameKana.Text & "'"
			sqladd = sqladd & ", '" & txtDaihyoName.Text & "'"
			' Stored as "zip1-zip2"; when both halves are blank the stored value is "-".
			sqladd = sqladd & ", '" & txtZip1.Text & "-" & txtZip2.Text & "'"
			sqladd = sqladd & ", '" & txtAddress.Text & "'"
			sqladd = sqladd & ", '" & txtTelNo.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & txtFaxNo.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & txtMailAddress.Text & "'"
			sqladd = sqladd & ", '" & cmbToriGyoshu1.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & cmbKenKyoka1.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & cmbKyokaKbn1.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & txtKyokaNo1.Text & "'"
			sqladd = sqladd & ", '" & constTitle(0) & "'"
			sqladd = sqladd & ", '" & cmbToriGyoshu2.Text.Replace("'", "''") & "'"

			sqladd = sqladd & ", '" & cmbKenKyoka2.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & cmbKyokaKbn2.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & txtKyokaNo2.Text & "'"
			sqladd = sqladd & ", '" & constTitle(1) & "'"
			sqladd = sqladd & ", '" & cmbSoskiSbt.Text.Replace("'", "''") & "'"
			sqladd = sqladd & ", '" & cmbKaiSbt.Text.Replace("'", "''") & "'"

			' Radio buttons become '有' or '無'; for an insurance that is not joined, its office
			' code and type are stored as empty strings even if the boxes hold text.
			If rdoRousaiYes.Checked = True Then
				sqladd = sqladd & ", '有'"
			Else
				sqladd = sqladd & ", '無'"
			End If
			If rdoTokuRousaiYes.Checked = True Then
				sqladd = sqladd & ", '有'"
			Else
				sqladd = sqladd & ", '無'"
			End If
			If rdoKenpoYes.Checked = True Then
				sqladd = sqladd & ", '有'"
				sqladd = sqladd & ", '" & txtKenpoKigou.Text & "'"
				sqladd = sqladd & ", '" & cmbKenpoName.Text.Replace("'", "''") & "'"
			Else
				sqladd = sqladd & ", '無'"
				sqladd = sqladd & ", ''"
				sqladd = sqladd & ", ''"
			End If

			If rdoKouseiYes.Checked = True Then
				sqladd = sqladd & ", '有'"
				sqladd = sqladd & ", '" & txtKouseiKigou.Text & "'"
				sqladd = sqladd & ", '" & cmbKouseiName.Text.Replace("'", "''") & "'"
			Else
				sqladd = sqladd & ", '無'"
				sqladd = sqladd & ", ''"
				sqladd = sqladd & ", ''"
			End If

			If rdoKoyoYes.Checked = True Then
				sqladd = sqladd & ", '有'"
				sqladd = sqladd & ", '" & txtKoyoKigou.Text & "'"
				sqladd = sqladd & ", '" & cmbKoyoName.Text.Replace("'", "''") & "'"
			Else
				sqladd = sqladd & ", '無'"
				sqladd = sqladd & ", ''"
				sqladd = sqladd & ", ''"
			End If

			sqladd = sqladd & ", '" & constTitle(2) & "'"
			sqladd = sqladd & ", '" & constTitle(3) & "'"

			' An empty count is written as an unquoted 0; otherwise the text goes in as a quoted
			' literal.
			If txtYakuinSu.Text.Equals("") = False Then
				sqladd = sqladd & ", '" & txtYakuinSu.Text.Replace("'", "''") & "'"
			Else
				sqladd = sqladd & ", " & 0
			End If

			If txtJimuinSu.Text.Equals("") = False Then
				sqladd = sqladd & ", '" & txtJimuinSu.Text.Replace("'", "''") & "'"
			Else
				sqladd = sqladd & ", " & 0
			End If

			If txtGijutsuinSu.Text.Equals("") = False Then
				sqladd = sqladd & ", '" & txtGijutsuinSu.Text.Replace("'", "''") & "'"
			Else
				sqladd = sqladd & ", " & 0
			End If

			If txtSagyoinSu.Text.Equals("") = False Then
				sqladd = sqladd & ", '" & txtSagyoinSu.Text.Replace("'", "''") & "'"
			Else
				sqladd = sqladd & ", " & 0
			End If

			' A blank autherid means a new record or a stored empty creator; either way the
			' machine name and the current time become the creator values.
			If autherid = "" Then
				sqladd = sqladd & ", '" & SagMeiboConst.P_MachineName & "'"
				sqladd = sqladd & ", '" & DateTime.Now & "'"
			Else
				sqladd = sqladd & ", '" & autherid & "'"
				sqladd = sqladd & ", '" & wksysdate & "'"
			End If

			' The updater is always this machine and the current time; DateTime.Now is
			' concatenated using the current culture's date format.
			sqladd = sqladd & ", '" & SagMeiboConst.P_MachineName & "'"
			sqladd = sqladd & ", '" & DateTime.Now & "')"

			'2次会社マスタ、元請会社マスタ更新（同じレコードがある時はDELETE・INSERT）
			MDB.BeginTransaction()
			' The delete and insert share one transaction, so if the insert throws, the rollback
			' in Catch also restores the deleted row.
			If dt2.Rows.Count <> 0 Then
				MDB.ExecuteSql(sqlstr2, -1)
			End If
			MDB.ExecuteSql(sqladd, -1)
			MDB.CommitTransaction()
			MDB.Disconnect()
			bConnectFlg = False

			' Success path: the form is cleared, the success message is shown, the result becomes
			' True and lv_UpdateFlg is cleared, so the form no longer counts as changed.
			allClear()
			lblMsgCode.Text = SagMeiboConst.message.L_MessageId00001
			lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00001
			MdbUpdate = True
			lv_UpdateFlg = False

			txtCompName.SelectAll()

		Catch ex As Exception
			' On any failure after connecting, the transaction is rolled back and the connection
			' is closed. The error is shown, logged and rethrown, so the caller also sees the
			' exception.
			If bConnectFlg = True Then
				MDB.RollbackTransaction()
				MDB.Disconnect()
				bConnectFlg = False
			End If
			txtCompName.Focus()
			lblMsgCode.Text = SagMeiboConst.message.L_MessageId00002
			lblMsgName.Text = SagMeiboConst.message.L_MessageInfo00002
			MsgBox(ex.Message)
			L_log.Error(ex.Message)
			Throw
		Finally
			' Finally also runs for the Exit Function calls after a declined confirmation, which
			' leave the connection open. It disconnects in that case and always disposes the
			' object.
			If bConnectFlg = True Then
				MDB.Disconnect()
			End If

			MDB.Dispose()
		End Try

	End Function
#End Region


End Class
