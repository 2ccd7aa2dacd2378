Imports System.Text

Partial Public Class FormCsv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ファイル指定：取込は既存のファイル、CSV出力は書き出すファイルを選ぶ
    ''' </summary>
    Private Sub btnFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFile.Click
        ' A save dialog is used for CSV output because the file will be written, and an open
        ' dialog for imports because they read a file that already exists.
        Dim dlg As FileDialog
        If rbtOutput.Checked Then
            dlg = New SaveFileDialog()
        Else
            dlg = New OpenFileDialog()
        End If
        Try
            dlg.Filter = "CSVファイル (*.csv)|*.csv"
            ' The current entry is offered as the default only when it has no invalid path
            ' characters, and only its file-name part is passed to the dialog.
            If Trim(txtFileName.Text).IndexOfAny(System.IO.Path.GetInvalidPathChars()) < 0 Then
                dlg.FileName = System.IO.Path.GetFileName(Trim(txtFileName.Text))
            End If
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                txtFileName.Text = dlg.FileName
            End If
        Finally
            ' Disposing in Finally releases the dialog even if ShowDialog throws.
            dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 実行：l_SelProc は 処理（1 CSV出力、2 上書き更新、3 総入れ替え）× 10 ＋ 対象（1 作業員、2 車両、3 二次会社）
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The tens digit is the operation and the units digit is the target, so update plus
            ' vehicle gives 20 + 2 = 22. When neither of the first two radio buttons in a group is
            ' checked, the third choice is used: 30 for the operation, 3 for the target.
            l_SelProc = If(rbtOutput.Checked, 10, If(rbtUpdate.Checked, 20, 30)) + If(rbtOperator.Checked, 1, If(rbtCar.Checked, 2, 3))
            l_FilePath = Trim(txtFileName.Text)
            l_CsvErr = ""

            Select Case l_SelProc
                Case 11 : csvProc11()
                Case 12 : csvProc12()
                Case 13 : csvProc13()
                ' Overwrite (2x) and full replacement (3x) on the same target call the same
                ' procedure, while l_SelProc still holds which of the two was chosen.
                Case 21, 31 : csvProc21()
                Case 22, 32 : csvProc22()
                Case 23, 33 : csvProc23()
            End Select

            ' The errors an import found go beside the CSV, one line each.
            If Not l_CsvErr.Equals("") Then
                ' GetDirectoryName returns the folder without a trailing separator, and L_ERR_TXT
                ' is appended directly with nothing added between them.
                Dim errPath As String = System.IO.Path.GetDirectoryName(l_FilePath) & L_ERR_TXT
                ' Code page 932 is Shift_JIS, the same encoding the CSV output uses.
                System.IO.File.WriteAllText(errPath, l_CsvErr, Encoding.GetEncoding(932))
                MessageBox.Show("取込エラーの内容を、" & vbCrLf & errPath & vbCrLf & "に出力しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' The procedures have already shown and logged their error.
        Finally
            ' The cursor is restored in Finally, so it is reset even after a procedure rethrows.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 作業員データのCSV出力（csvProc21 が読む並び）
    ''' </summary>
    Private Sub csvProc11()
        csvOutput("作業員データ", "select * from ((((作業員マスタ inner join 作業員詳細テーブル１ on 作業員マスタ.作業員コード = 作業員詳細テーブル１.作業員コード)" &
                  " inner join 作業員詳細テーブル２ on 作業員マスタ.作業員コード = 作業員詳細テーブル２.作業員コード)" &
                  " inner join 作業員詳細テーブル３ on 作業員マスタ.作業員コード = 作業員詳細テーブル３.作業員コード)" &
                  " inner join 作業員詳細テーブル４ on 作業員マスタ.作業員コード = 作業員詳細テーブル４.作業員コード)" &
                  " left join 二次会社マスタ on 作業員マスタ.所属会社コード = 二次会社マスタ.会社コード order by 作業員マスタ.作業員コード",
                  {"氏名", "氏名カナ", "会社名", "生年月日", "就労年齢", "職種", "雇入年月日", "作業員詳細テーブル１.郵便番号", "現住所", "作業員詳細テーブル１.電話番号",
                   "連絡先郵便番号", "連絡先住所", "続柄", "連絡先氏名", "連絡先電話番号", "健康診断日", "血圧", "血液型", "特殊健康診断日", "種類",
                   "健康保険名称", "健康保険下四桁番号", "健康保険有効期限", "年金保険", "年金保険番号", "雇用保険名称", "雇用保険下四桁番号", "運転免許種類", "運転免許証番号", "運転免許有効期限",
                   "一人親方労災保険番号", "一人親方労災保険整理番号", "一人親方労災保険有効期限",
                   "特別教育１", "特別教育２", "特別教育３", "特別教育４", "特別教育５", "特別教育６",
                   "技能講習１", "技能講習２", "技能講習３", "技能講習４", "技能講習５", "技能講習６",
                   "免許１", "免許２", "免許３", "免許４", "免許５", "免許６"})
    End Sub

    ''' <summary>
    ''' 車両データのCSV出力（csvProc22 が読む並び、安全運転管理者は氏名）
    ''' </summary>
    Private Sub csvProc12()
        csvOutput("車輌データ", "select * from (車輌マスタ left join 作業員マスタ 作業員２ on 作業員２.作業員コード = 車輌マスタ.安全運転管理者コード) order by 車輌マスタ.車輌コード",
                  {"所有者氏名", "氏名", "型式", "車輌番号", "車種", "色", "車検期間　自", "車検期間　至", "自賠責保険会社名", "自賠責証券番号",
                   "自賠責保険期間　自", "自賠責保険期間　至", "任意保険会社名", "任意保険証券番号", "任意保険対人価格", "任意保険対物価格", "任意保険搭乗者価格",
                   "任意保険保険期間　自", "任意保険保険期間　至"})
    End Sub

    ''' <summary>
    ''' 二次会社データのCSV出力（csvProc23 が読む並び、自社 000000 は除く）
    ''' </summary>
    Private Sub csvProc13()
        csvOutput("二次会社データ", "select * from 二次会社マスタ where 会社コード <> '000000' order by 会社コード",
                  {"会社名", "会社名カナ", "代表者名", "郵便番号", "住所", "電話番号", "FAX", "メールアドレス",
                   "取引業種１", "建設業許可１", "許可区分１", "許可番号１", "許可年月日１", "取引業種２", "建設業許可２", "許可区分２", "許可番号２", "許可年月日２",
                   "組織種別", "会員種別", "労災加入有無", "特別労災加入有無", "健康保険加入有無", "健康保険事業所整理記号等", "健康保険種別",
                   "厚生年金保険加入有無", "厚生年金事業所整理記号等", "年金種別", "雇用保険加入有無", "雇用保険事業所整理記号等", "雇用保険種別",
                   "定期健康診断受診", "特殊健康診断受診", "役員数", "事務員数", "技術員数", "作業員数"})
    End Sub

    ''' <summary>
    ''' 全行を Shift_JIS のCSV（見出し行なし、各項目を "" で囲む）で l_FilePath に書く
    ''' </summary>
    Private Sub csvOutput(ByVal dataName As String, ByVal sql As String, ByVal columns As String())
        Dim accessDb As New AccessMdb()
        Dim connected As Boolean = False
        Try
            accessDb.Connect(SagMeiboConst.DbPath & SagMeiboConst.DbName, -1)
            ' This flag tells the Catch block whether the connection is still open, so Disconnect
            ' is called only when needed.
            connected = True
            Dim dt As DataTable = accessDb.ExecuteSql(sql, -1)
            ' All rows are already in dt at this point, so the connection is closed before the
            ' file is built and written.
            accessDb.Disconnect()
            connected = False

            Dim csv As New StringBuilder()
            For Each dr As DataRow In dt.Rows
                Dim fields As New List(Of String)
                ' Columns are read by name in the order given, and that order is the CSV column
                ' order. A name that is not in the query result throws and stops the export.
                For Each col As String In columns
                    ' Every field is quoted and embedded quotes are doubled, so a value 12"3 is
                    ' written as "12""3".
                    fields.Add("""" & ("" & dr(col).ToString()).Replace("""", """""") & """")
                Next
                ' Every row, including the last one, ends with CRLF, and no header line is
                ' written.
                csv.Append(String.Join(",", fields)).Append(vbCrLf)
            Next
            ' WriteAllText replaces any existing file at l_FilePath.
            System.IO.File.WriteAllText(l_FilePath, csv.ToString(), Encoding.GetEncoding(932))

            lblErrMes.Text = dataName & "のCSV出力が、完了しました。"

        Catch ex As Exception
            If connected Then
                accessDb.Disconnect()
            End If
            lblErrMes.Text = dataName & "のCSV出力が、できませんでした。"
            MsgBox(ex.Message)
            L_log.Error(ex.Message)
            ' The exception is rethrown so btnNext_Click skips writing the error file. The caller
            ' does nothing more because the message and the log entry are already done here.
            Throw
        Finally
            ' Dispose runs on both the success path and the failure path, after any Disconnect.
            accessDb.Dispose()
        End Try
    End Sub

End Class
