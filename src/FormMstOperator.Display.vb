' Fills the operator master form from the first row of p_DtKogamen, a joined record whose column
' names sometimes carry a table prefix. Seven date columns are passed through
' SagMeiboFunc.ConvDate and split into a leading part, matched against an era combo box, plus
' two-character year, month and day parts for text boxes. Zip codes and blood pressure are split
' at the hyphen. Plain text columns are copied straight into text boxes, while coded values are
' shown by stepping each combo box through its items until the text matches. The method also sets
' the l_strOpeCd and l_strCompCd fields, switches the mode label and enables tspFunc9; on any
' error it reports, logs, calls allClear and rethrows.
Partial Public Class FormMstOperator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 画面にデータをセットする
    ''' </summary>
    Private Sub dataSet()

        ' The counter i is shared by the date-splitting loop and every combo-box search below;
        ' each For loop resets it, so no later step depends on the value an earlier loop left
        ' behind.
        Dim i As Integer        '日付表示用ループ1

        ' Slots are fixed: 0 生年月日, 1 健康診断日, 2 特殊健康診断日, 3 雇入年月日, 4 運転免許有効期限, 5 一人親方労災保険有効期限, 6
        ' 健康保険有効期限. The display code below reads these slots by number, so adding a date means
        ' adding a slot here and reading the matching index further down.
        Dim aryTempDate(6) As String          '日付型比較データ
        ' The four arrays are sized from aryTempDate so that element i of each holds the prefix,
        ' year, month and day cut from date i.
        Dim aryYear(aryTempDate.Length() - 1) As String
        Dim aryTempDateY(aryTempDate.Length() - 1) As String
        Dim aryTempDateM(aryTempDate.Length() - 1) As String
        Dim aryTempDateD(aryTempDate.Length() - 1) As String
        ' These two-element arrays are replaced by the result of Split below; their final size
        ' comes from the ReDim Preserve after each Split.
        Dim aryTempZip(1) As String
        Dim aryTempChZip(1) As String
        Dim aryTempKetsuatsu(1) As String

        Try
            ' Every read uses Rows(0), so the table must hold at least one row, or the exception
            ' goes to the Catch below. The "" & prefix turns a DBNull column into an empty string
            ' before it is converted.
            aryTempDate(0) = SagMeiboFunc.ConvDate("" & p_DtKogamen.Rows(0).Item("生年月日"), False)
            aryTempDate(1) = SagMeiboFunc.ConvDate("" & p_DtKogamen.Rows(0).Item("健康診断日"), False)
            aryTempDate(2) = SagMeiboFunc.ConvDate("" & p_DtKogamen.Rows(0).Item("特殊健康診断日"), False)
            aryTempDate(3) = SagMeiboFunc.ConvDate("" & p_DtKogamen.Rows(0).Item("雇入年月日"), False)
            aryTempDate(4) = SagMeiboFunc.ConvDate("" & p_DtKogamen.Rows(0).Item("運転免許有効期限"), False)
            aryTempDate(5) = SagMeiboFunc.ConvDate("" & p_DtKogamen.Rows(0).Item("一人親方労災保険有効期限"), False)
            aryTempDate(6) = SagMeiboFunc.ConvDate("" & p_DtKogamen.Rows(0).Item("健康保険有効期限"), False)

            '日付を３分割する
            For i = 0 To aryTempDate.Length() - 1
                Dim tempdate As String = ""

                ' The last six characters are read as two-character year, month and day fields,
                ' and everything before them becomes the prefix compared with the era combo text.
                ' For a value of length 8 such as "AB051231", int is 2, the prefix is "AB", and
                ' the parts are "05", "12" and "31".
                tempdate = Strings.Right(aryTempDate(i), 6)
                ' An empty converted date yields an empty right part, so all four pieces become
                ' empty strings. Those empty pieces then clear the date text boxes.
                If Not tempdate.Equals("") Then
                    Dim int As Integer = aryTempDate(i).Length() - 6
                    aryYear(i) = Strings.Left(aryTempDate(i), int)
                    aryTempDateY(i) = Strings.Mid(tempdate, 1, 2)
                    aryTempDateM(i) = Strings.Mid(tempdate, 3, 2)
                    aryTempDateD(i) = Strings.Mid(tempdate, 5, 2)
                Else
                    aryYear(i) = ""
                    aryTempDateY(i) = ""
                    aryTempDateM(i) = ""
                    aryTempDateD(i) = ""
                End If
            Next i

            '郵便番号分割
            aryTempZip = Split("" & p_DtKogamen.Rows(0).Item("作業員詳細テーブル１.郵便番号"), "-")
            ' ReDim Preserve both pads and truncates: "123-4567" stays as ("123", "4567"), and a
            ' value with more hyphens keeps only its first two parts.
            ReDim Preserve aryTempZip(1)
            ' Both zip values are split at the hyphen. Each array is resized to two elements, so a
            ' value without a hyphen leaves the second part empty.
            aryTempChZip = Split("" & p_DtKogamen.Rows(0).Item("連絡先郵便番号"), "-")
            ReDim Preserve aryTempChZip(1)
            '血圧
            aryTempKetsuatsu = Split("" & p_DtKogamen.Rows(0).Item("血圧"), "-")
            ' Blood pressure uses the same split: "120-80" puts "120" in txtKetsuatsu1 and "80" in
            ' txtKetsuatsu2. Without a hyphen the padded second element is Nothing, and assigning
            ' Nothing to Text shows an empty box.
            ReDim Preserve aryTempKetsuatsu(1)

            '作業員コード表示
            l_strOpeCd = "" & p_DtKogamen.Rows(0).Item("作業員マスタ.作業員コード")

            '氏名関連
            txtName.Text = "" & p_DtKogamen.Rows(0).Item("氏名")
            txtNameKana.Text = "" & p_DtKogamen.Rows(0).Item("氏名カナ")

            '生年月日
            If Not aryTempDate(0).Equals("") Then
                ' SelectedIndex is moved through the items, and the loop stops at the first item
                ' whose text equals the date prefix. If no item matches, the loop ends with the
                ' last item selected. For an empty date the combo box is not touched and keeps its
                ' current selection.
                For i = 0 To Me.cmbSeiNengo.Items.Count() - 1
                    Me.cmbSeiNengo.SelectedIndex = i
                    If Me.cmbSeiNengo.Text.Equals(aryYear(0)) Then
                        Exit For
                    End If
                Next
            End If
            ' The year, month and day boxes are assigned even when the date is empty, so they are
            ' cleared while the era combo keeps its earlier selection.
            txtSeiNen.Text = aryTempDateY(0)
            txtSeiTsuki.Text = aryTempDateM(0)
            txtSeiHi.Text = aryTempDateD(0)

            '連絡先電話番号
            txtTelNo.Text = "" & p_DtKogamen.Rows(0).Item("作業員詳細テーブル１.電話番号")
            '郵便番号
            txtZip1.Text = "" & aryTempZip(0)
            ' The "" & guards the padded second element, which is Nothing when the zip has no
            ' hyphen.
            txtZip2.Text = "" & aryTempZip(1)
            '現住所
            txtAddress.Text = "" & p_DtKogamen.Rows(0).Item("現住所")

            '健康診断日
            If Not aryTempDate(1).Equals("") Then
                For i = 0 To Me.cmbKenNengo.Items.Count() - 1
                    Me.cmbKenNengo.SelectedIndex = i
                    If Me.cmbKenNengo.Text.Equals(aryYear(1)) Then
                        Exit For
                    End If
                Next
            End If
            txtKenNen.Text = aryTempDateY(1)
            txtKenTsuki.Text = aryTempDateM(1)
            txtKenHi.Text = aryTempDateD(1)

            '特殊健康診断日
            If Not aryTempDate(2).Equals("") Then
                ' The special health check date follows the same pattern using slot 2.
                For i = 0 To Me.cmbTKenNengo.Items.Count() - 1
                    Me.cmbTKenNengo.SelectedIndex = i
                    If Me.cmbTKenNengo.Text.Equals(aryYear(2)) Then
                        Exit For
                    End If
                Next i
            End If

            txtTKenNen.Text = aryTempDateY(2)
            txtTKenTsuki.Text = aryTempDateM(2)
            txtTKenHi.Text = aryTempDateD(2)

            '種類
            If Not ("" & p_DtKogamen.Rows(0).Item("種類")).Equals("") Then
                ' For coded columns, the value itself is compared with the combo text, using the
                ' same stepping search. An empty column skips the search entirely, so the combo
                ' keeps its current selection rather than being reset. The same pattern repeats
                ' for blood type, job type, special education, skills training, licences and
                ' insurance names below.
                For i = 0 To Me.cmbTKenShurui.Items.Count() - 1
                    Me.cmbTKenShurui.SelectedIndex = i
                    If Me.cmbTKenShurui.Text.Equals("" & p_DtKogamen.Rows(0).Item("種類")) Then
                        Exit For
                    End If
                Next
            End If
            '血液型
            If Not ("" & p_DtKogamen.Rows(0).Item("血液型")).Equals("") Then
                For i = 0 To Me.cmbBloodType.Items.Count() - 1
                    Me.cmbBloodType.SelectedIndex = i
                    If Me.cmbBloodType.Text.Equals("" & p_DtKogamen.Rows(0).Item("血液型")) Then
                        Exit For
                    End If
                Next
            End If

            '最高最低血圧
            txtKetsuatsu1.Text = aryTempKetsuatsu(0)
            txtKetsuatsu2.Text = aryTempKetsuatsu(1)

            '連絡先関連
            txtRenName.Text = "" & p_DtKogamen.Rows(0).Item("連絡先氏名")
            txtRenZip1.Text = "" & aryTempChZip(0)
            txtRenZip2.Text = "" & aryTempChZip(1)
            ' The literal "同上" in 連絡先住所 ticks chkRenAddress instead of filling txtRenAddress. In
            ' that branch txtRenAddress is not written, so it keeps whatever it already held.
            If Not ("" & p_DtKogamen.Rows(0).Item("連絡先住所")).Equals("同上") Then
                txtRenAddress.Text = "" & p_DtKogamen.Rows(0).Item("連絡先住所")
                chkRenAddress.Checked = False
            Else
                chkRenAddress.Checked = True
            End If
            txtZokugara.Text = "" & p_DtKogamen.Rows(0).Item("続柄")
            txtRenTelNo.Text = "" & p_DtKogamen.Rows(0).Item("連絡先電話番号")

            '会社関連
            If Not p_DtKogamen.Rows(0).Item("会社コード") Is System.DBNull.Value Then
                txtSyozokuComp.Text = "" & p_DtKogamen.Rows(0).Item("会社名")
                Me.l_strCompCd = "" & p_DtKogamen.Rows(0).Item("会社コード")
            End If

            '雇入れ
            If Not aryTempDate(3).Equals("") Then
                For i = 0 To Me.cmbKoyoNengo.Items.Count() - 1
                    Me.cmbKoyoNengo.SelectedIndex = i
                    If Me.cmbKoyoNengo.Text.Equals(aryYear(3)) Then
                        Exit For
                    End If
                Next
            End If

            txtKoyoNen.Text = aryTempDateY(3)
            txtKoyoTsuki.Text = aryTempDateM(3)
            txtKoyoHi.Text = aryTempDateD(3)

            '職種
            If Not ("" & p_DtKogamen.Rows(0).Item("職種")).Equals("") Then
                For i = 0 To Me.cmbShokushu.Items.Count - 1
                    Me.cmbShokushu.SelectedIndex = i
                    If Me.cmbShokushu.Text.Equals("" & p_DtKogamen.Rows(0).Item("職種")) Then
                        Exit For
                    End If
                Next
            End If

            '就労年齢
            If p_DtKogamen.Rows(0).Item("就労年齢") <> 0 Then
                ' A nonzero working age is shown as text, while zero is shown as an empty box
                ' rather than "0".
                Me.txtShurouNenrei.Text = "" & p_DtKogamen.Rows(0).Item("就労年齢")
            Else
                Me.txtShurouNenrei.Text = ""
            End If

            '特別教育１
            If Not ("" & p_DtKogamen.Rows(0).Item("特別教育１")).Equals("") Then
                ' Entries 1 to 5 use combo boxes; the sixth entry below is copied as free text
                ' into txtYatoi06.
                For i = 0 To Me.cmbYatoi01.Items.Count - 1
                    Me.cmbYatoi01.SelectedIndex = i
                    If Me.cmbYatoi01.Text.Equals("" & p_DtKogamen.Rows(0).Item("特別教育１")) Then
                        Exit For
                    End If
                Next
            End If
            '特別教育２
            If Not ("" & p_DtKogamen.Rows(0).Item("特別教育２")).Equals("") Then
                For i = 0 To Me.cmbYatoi02.Items.Count - 1
                    Me.cmbYatoi02.SelectedIndex = i
                    If Me.cmbYatoi02.Text.Equals("" & p_DtKogamen.Rows(0).Item("特別教育２")) Then
                        Exit For
                    End If
                Next
            End If
            '特別教育３
            If Not ("" & p_DtKogamen.Rows(0).Item("特別教育３")).Equals("") Then
                For i = 0 To Me.cmbYatoi03.Items.Count - 1
                    Me.cmbYatoi03.SelectedIndex = i
                    If Me.cmbYatoi03.Text.Equals("" & p_DtKogamen.Rows(0).Item("特別教育３")) Then
                        Exit For
                    End If
                Next
            End If
            '特別教育４
            If Not ("" & p_DtKogamen.Rows(0).Item("特別教育４")).Equals("") Then
                For i = 0 To Me.cmbYatoi04.Items.Count - 1
                    Me.cmbYatoi04.SelectedIndex = i
                    If Me.cmbYatoi04.Text.Equals("" & p_DtKogamen.Rows(0).Item("特別教育４")) Then
                        Exit For
                    End If
                Next
            End If
            '特別教育５
            If Not ("" & p_DtKogamen.Rows(0).Item("特別教育５")).Equals("") Then
                For i = 0 To Me.cmbYatoi05.Items.Count - 1
                    Me.cmbYatoi05.SelectedIndex = i
                    If Me.cmbYatoi05.Text.Equals("" & p_DtKogamen.Rows(0).Item("特別教育５")) Then
                        Exit For
                    End If
                Next
            End If
            '特別教育６
            Me.txtYatoi06.Text = "" & p_DtKogamen.Rows(0).Item("特別教育６")

            '技能講習１
            If Not ("" & p_DtKogamen.Rows(0).Item("技能講習１")).Equals("") Then
                ' Skills training uses the same split: five combo searches, then txtGinou06 for
                ' the sixth value as plain text.
                For i = 0 To Me.cmbGinou01.Items.Count - 1
                    Me.cmbGinou01.SelectedIndex = i
                    If Me.cmbGinou01.Text.Equals("" & p_DtKogamen.Rows(0).Item("技能講習１")) Then
                        Exit For
                    End If
                Next
            End If
            '技能講習２
            If Not ("" & p_DtKogamen.Rows(0).Item("技能講習２")).Equals("") Then
                For i = 0 To Me.cmbGinou02.Items.Count - 1
                    Me.cmbGinou02.SelectedIndex = i
                    If Me.cmbGinou02.Text.Equals("" & p_DtKogamen.Rows(0).Item("技能講習２")) Then
                        Exit For
                    End If
                Next
            End If
            '技能講習３
            If Not ("" & p_DtKogamen.Rows(0).Item("技能講習３")).Equals("") Then
                For i = 0 To Me.cmbGinou03.Items.Count - 1
                    Me.cmbGinou03.SelectedIndex = i
                    If Me.cmbGinou03.Text.Equals("" & p_DtKogamen.Rows(0).Item("技能講習３")) Then
                        Exit For
                    End If
                Next
            End If
            '技能講習４
            If Not ("" & p_DtKogamen.Rows(0).Item("技能講習４")).Equals("") Then
                For i = 0 To Me.cmbGinou04.Items.Count - 1
                    Me.cmbGinou04.SelectedIndex = i
                    If Me.cmbGinou04.Text.Equals("" & p_DtKogamen.Rows(0).Item("技能講習４")) Then
                        Exit For
                    End If
                Next
            End If
            '技能講習５
            If Not ("" & p_DtKogamen.Rows(0).Item("技能講習５")).Equals("") Then
                For i = 0 To Me.cmbGinou05.Items.Count - 1
                    Me.cmbGinou05.SelectedIndex = i
                    If Me.cmbGinou05.Text.Equals("" & p_DtKogamen.Rows(0).Item("技能講習５")) Then
                        Exit For
                    End If
                Next
            End If
            '技能講習６
            Me.txtGinou06.Text = "" & p_DtKogamen.Rows(0).Item("技能講習６")

            '免許
            If Not ("" & p_DtKogamen.Rows(0).Item("免許１")).Equals("") Then
                ' Licence entries 1 to 5 are combo searches, and 免許６ is written straight into
                ' txtMenkyo06.
                For i = 0 To Me.cmbMenkyo01.Items.Count - 1
                    Me.cmbMenkyo01.SelectedIndex = i
                    If Me.cmbMenkyo01.Text.Equals("" & p_DtKogamen.Rows(0).Item("免許１")) Then
                        Exit For
                    End If
                Next
            End If
            If Not ("" & p_DtKogamen.Rows(0).Item("免許２")).Equals("") Then
                For i = 0 To Me.cmbMenkyo02.Items.Count - 1
                    Me.cmbMenkyo02.SelectedIndex = i
                    If Me.cmbMenkyo02.Text.Equals("" & p_DtKogamen.Rows(0).Item("免許２")) Then
                        Exit For
                    End If
                Next
            End If
            If Not ("" & p_DtKogamen.Rows(0).Item("免許３")).Equals("") Then
                For i = 0 To Me.cmbMenkyo03.Items.Count - 1
                    Me.cmbMenkyo03.SelectedIndex = i
                    If Me.cmbMenkyo03.Text.Equals("" & p_DtKogamen.Rows(0).Item("免許３")) Then
                        Exit For
                    End If
                Next
            End If
            If Not ("" & p_DtKogamen.Rows(0).Item("免許４")).Equals("") Then
                For i = 0 To Me.cmbMenkyo04.Items.Count - 1
                    Me.cmbMenkyo04.SelectedIndex = i
                    If Me.cmbMenkyo04.Text.Equals("" & p_DtKogamen.Rows(0).Item("免許４")) Then
                        Exit For
                    End If
                Next
            End If
            If Not ("" & p_DtKogamen.Rows(0).Item("免許５")).Equals("") Then
                For i = 0 To Me.cmbMenkyo05.Items.Count - 1
                    Me.cmbMenkyo05.SelectedIndex = i
                    If Me.cmbMenkyo05.Text.Equals("" & p_DtKogamen.Rows(0).Item("免許５")) Then
                        Exit For
                    End If
                Next
            End If
            Me.txtMenkyo06.Text = "" & p_DtKogamen.Rows(0).Item("免許６")

            '健康保険
            If Not ("" & p_DtKogamen.Rows(0).Item("健康保険名称")).Equals("") Then
                For i = 0 To Me.cmbKenkoName.Items.Count - 1
                    Me.cmbKenkoName.SelectedIndex = i
                    If Me.cmbKenkoName.Text.Equals("" & p_DtKogamen.Rows(0).Item("健康保険名称")) Then
                        Exit For
                    End If
                Next
            End If

            Me.txtKenkoNo.Text = "" & p_DtKogamen.Rows(0).Item("健康保険下四桁番号")
            '健康保険有効期限
            If Not aryTempDate(6).Equals("") Then
                ' The health insurance expiry comes from slot 6, read here before slots 4 and 5.
                ' The slot numbers follow the order of the conversions at the top, not the order
                ' of the controls on the screen.
                For i = 0 To Me.cmbKenkoKigenNengo.Items.Count() - 1
                    Me.cmbKenkoKigenNengo.SelectedIndex = i
                    If Me.cmbKenkoKigenNengo.Text.Equals(aryYear(6)) Then
                        Exit For
                    End If
                Next
            End If
            Me.txtKenkoKigenNen.Text = aryTempDateY(6)
            Me.txtKenkoKigenTsuki.Text = aryTempDateM(6)
            Me.txtKenkoKigenHi.Text = aryTempDateD(6)
            '年金保険
            If Not ("" & p_DtKogamen.Rows(0).Item("年金保険")).Equals("") Then
                For i = 0 To Me.cmbNenkin.Items.Count - 1
                    Me.cmbNenkin.SelectedIndex = i
                    If Me.cmbNenkin.Text.Equals("" & p_DtKogamen.Rows(0).Item("年金保険")) Then
                        Exit For
                    End If
                Next
            End If
            Me.txtNenkinNo.Text = "" & p_DtKogamen.Rows(0).Item("年金保険番号")
            '雇用保険名称
            If Not ("" & p_DtKogamen.Rows(0).Item("雇用保険名称")).Equals("") Then
                For i = 0 To Me.cmbKoyoName.Items.Count - 1
                    Me.cmbKoyoName.SelectedIndex = i
                    If Me.cmbKoyoName.Text.Equals("" & p_DtKogamen.Rows(0).Item("雇用保険名称")) Then
                        Exit For
                    End If
                Next
            End If
            Me.txtKoyoNo.Text = "" & p_DtKogamen.Rows(0).Item("雇用保険下四桁番号")

            '運転免許種類
            Me.txtMenkyoSyurui.Text = "" & p_DtKogamen.Rows(0).Item("運転免許種類")
            '運転免許証番号
            If Not ("" & p_DtKogamen.Rows(0).Item("運転免許証番号")).Equals("") Then
                ' The licence number is shown only when it is longer than two characters. A
                ' shorter value leaves txtMenkyoNo unchanged.
                If Strings.Len(("" & p_DtKogamen.Rows(0).Item("運転免許証番号"))) > 2 Then
                    Me.txtMenkyoNo.Text = "" & p_DtKogamen.Rows(0).Item("運転免許証番号")
                End If
            End If
            '運転免許(有効期限)
            If Not aryTempDate(4).Equals("") Then
                ' The driving licence expiry uses slot 4 of the split dates.
                For i = 0 To Me.cmbUnNengo.Items.Count - 1
                    Me.cmbUnNengo.SelectedIndex = i
                    If Me.cmbUnNengo.Text.Equals(aryYear(4)) Then
                        Exit For
                    End If
                Next
            End If
            Me.txtUnNen.Text = aryTempDateY(4)
            Me.txtUnTsuki.Text = aryTempDateM(4)
            Me.txtUnHi.Text = aryTempDateD(4)
            '一人親方労災番号
            Me.txtOyaRousaiNo.Text = "" & p_DtKogamen.Rows(0).Item("一人親方労災保険番号")
            '一人親方労災整理番号
            Me.txtOyaRousaiSeiriNo.Text = "" & p_DtKogamen.Rows(0).Item("一人親方労災保険整理番号")

            '一人親方有効期限
            If Not aryTempDate(5).Equals("") Then
                ' Slot 5 holds 一人親方労災保険有効期限, handled the same way as the other dates.
                For i = 0 To Me.cmbOyaNengo.Items.Count - 1
                    Me.cmbOyaNengo.SelectedIndex = i
                    If Me.cmbOyaNengo.Text.Equals(aryYear(5)) Then
                        Exit For
                    End If
                Next
            End If
            Me.txtOyaNen.Text = aryTempDateY(5)
            Me.txtOyaTsuki.Text = aryTempDateM(5)
            Me.txtOyaHi.Text = aryTempDateD(5)

            '画面モードを「表示」に変更
            lblMode.Text = "修正・削除モード"
            lblMode.ForeColor = System.Drawing.Color.Red
            tspFunc9.Enabled = True

            ' Focus moves to the name box once all fields are filled, and SagMeiboFunc.selectText
            ' is called with that box.
            txtName.Focus()
            SagMeiboFunc.selectText(txtName)

        Catch ex As Exception
            ' The error message is shown and logged first. allClear then resets the form, so a
            ' partly filled screen is not left behind. Throw rethrows the same exception, keeping
            ' its stack, so the caller still has to handle the failure.
            MsgBox(ex.Message)

            L_log.Error(ex.Message)

            '画面を初期化
            Call allClear()

            Throw
        End Try

    End Sub

End Class
