''' <summary>
''' Edits the surveyor register table and two saved settings (a corporate/individual flag and the
''' report save folder), one register row per tab page. On load the settings are read into the
''' option buttons and path box, all register IDs and names are read into the typ代理人基本 array, and
''' one tab is built per entry. The array index and the tab index are kept in step, so each tab's
''' SelectedIndex picks the record ID used for every SELECT, UPDATE, INSERT and DELETE. Changing
''' tabs reloads the detail boxes, and the register button saves the settings and then upserts the
''' row for the current tab.
''' </summary>
Friend Class frmユーザー情報登録

	'   構造体　代理人基本台帳
	Private Structure typ代理人基本台帳
		Dim intID As Short               '   内部ID
		Dim str資格者氏名 As String                                 '   要素１
	End Structure
	''' <summary>
	''' Index i holds the ID and stripped name for tab i; adding and deleting tabs must change this
	''' array in the same way.
	''' </summary>
	Private typ代理人基本() As typ代理人基本台帳

	Dim bo処理中 As Boolean
	Private PreviousTab As Integer

	' 処理他
	Private Sub cmd登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd登録.Click
		Dim strValue As String

		If opt法人.Checked Then
			strValue = "1"
		Else
			strValue = "0"
		End If
		' Both settings are saved before the register-row checks, so they are stored even if
		' Fun_基本部登録 later rejects the input.
		Call Fun_設定値保存("法人", strValue)


		strValue = txt保存先.Text
		Call Fun_設定値保存("報告書保存先", strValue)


		If Fun_基本部登録(tab土地家屋調査士.SelectedIndex) = False Then Exit Sub

		' The success label is shown only when the row save returned True.
		lblメッセージ.Visible = True

	End Sub

	Private Sub cmd閉じる_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd閉じる.Click

		Me.Close()

	End Sub
	Private Sub frmユーザー情報登録_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' Enter moves focus to the next control as Tab does, and Shift+Enter moves it back; Enter
		' with Alt or Ctrl is left alone.
		If e.KeyCode = Keys.Enter AndAlso e.Alt = False AndAlso e.Control = False Then
			Me.ProcessTabKey(Not e.Shift)
			e.Handled = True
			e.SuppressKeyPress = True
		End If
	End Sub

	Private Sub frmユーザー情報登録_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Me.Icon = mdiMain.Icon

		Dim blnPassword As Boolean
		Dim strSQL As String
		Dim strValue As String

		blnPassword = False
		Try
			'   報告書保存先
			strValue = ""
			Call Fun_設定値取得("法人", strValue)
			If strValue = "1" Then
				opt法人.Checked = True
			Else
				opt個人.Checked = True
			End If

			strValue = ""
			Call Fun_設定値取得("報告書保存先", strValue)
			' An empty stored value falls back to a 調査報告書 folder under the application directory.
			If strValue = "" Then
				txt保存先.Text = My.Application.Info.DirectoryPath & "\調査報告書"
			Else
				txt保存先.Text = strValue
			End If

			Call Sub_代理人基本台帳読込()

			' The index is set explicitly and the detail load is then called directly, because
			' setting an unchanged index need not raise SelectedIndexChanged.
			tab土地家屋調査士.SelectedIndex = 0                 'パスワード取得のため

			Call Sub_代理人基本部設定()

			PreviousTab = 0

		Catch ex As Exception
			MsgBox("Form_Load" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
		End Try
	End Sub
	Private Sub Sub_代理人基本部設定()
		Dim blnPassword As Boolean
		Dim strSQL As String
		Dim strPassword As String

		blnPassword = False
		strPassword = ""
		Try
			' A negative index means no tab is selected, and the boxes are simply cleared in the
			' Else branch.
			If tab土地家屋調査士.SelectedIndex >= 0 Then
				strSQL = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = " & typ代理人基本(tab土地家屋調査士.SelectedIndex).intID & " "
				Using tblData As DataTable = Fun_GetTableDataMDB(strSQL)
					If tblData IsNot Nothing AndAlso tblData.Rows.Count > 0 Then
						txt登録名.Text = tblData.Rows(0).Item("出力資格者氏名").ToString
						txt電話番号.Text = tblData.Rows(0).Item("電話番号").ToString
						txt所属会.Text = tblData.Rows(0).Item("所属会").ToString
						txt登録番号.Text = tblData.Rows(0).Item("登録番号").ToString
						txt事務所名.Text = tblData.Rows(0).Item("事務所名").ToString
						strPassword = tblData.Rows(0).Item("パスワード").ToString
						blnPassword = True
					End If
				End Using
				' No row exists yet for this ID, so the form is prepared for a new entry with an
				' editable blank password.
				If blnPassword = False Then
					txt登録名.Text = ""
					txt電話番号.Text = ""
					txt所属会.Text = ""
					txt登録番号.Text = ""
					txt事務所名.Text = ""
					txtパスワード.Text = ""
					txtパスワード.Enabled = True
					lbl注釈.Visible = False

					'新規ユーザー登録用の初期値を取得
					strSQL = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = 1 "
					Using tblData As DataTable = Fun_GetTableDataMDB(strSQL)
						If tblData IsNot Nothing AndAlso tblData.Rows.Count > 0 Then
							txt登録名.Text = ""
							txt電話番号.Text = tblData.Rows(0).Item("電話番号").ToString
							txt所属会.Text = tblData.Rows(0).Item("所属会").ToString
							txt事務所名.Text = tblData.Rows(0).Item("事務所名").ToString
						End If
					End Using
				Else '登録済みの資格者データがある場合、パスワード変更権限を付与

					' The password can be seen and edited only for the row whose ID matches
					' G_選択土地家屋調査士, or for anyone when that value is 0; otherwise it is blanked,
					' disabled and the note label is shown.
					If typ代理人基本(tab土地家屋調査士.SelectedIndex).intID = G_選択土地家屋調査士 Then
						txtパスワード.Text = strPassword
						txtパスワード.Enabled = True
						lbl注釈.Visible = False
					ElseIf G_選択土地家屋調査士 = 0 Then 'スーパーユーザー
						txtパスワード.Text = strPassword
						txtパスワード.Enabled = True
						lbl注釈.Visible = False
					Else
						txtパスワード.Text = ""
						txtパスワード.Enabled = False
						lbl注釈.Visible = True
					End If
				End If
			Else
				txt登録名.Text = ""
				txt電話番号.Text = ""
				txt所属会.Text = ""
				txt登録番号.Text = ""
				txt事務所名.Text = ""
				txtパスワード.Text = ""
				txtパスワード.Enabled = True
				lbl注釈.Visible = False
			End If
			Me.Refresh()

		Catch ex As Exception
			MsgBox("Sub_代理人基本部設定" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
		End Try
	End Sub

	Private Sub Sub_代理人基本台帳読込()
		Dim strSQL As String
		Dim i As Integer
		Dim lngCount As Integer

		Try
			strSQL = "SELECT ID, 資格者氏名 FROM 土地家屋調査士台帳 ORDER BY ID"
			Using tblData As DataTable = Fun_GetTableDataMDB(strSQL)
				If tblData IsNot Nothing AndAlso tblData.Rows.Count > 0 Then
					' With three rows the array becomes indices 0 to 2, matching the ORDER BY ID
					' sequence.
					ReDim Preserve typ代理人基本(tblData.Rows.Count - 1)
					For i = 0 To tblData.Rows.Count - 1
						typ代理人基本(i).intID = tblData.Rows(i).Item("ID").ToString
						typ代理人基本(i).str資格者氏名 = tblData.Rows(i).Item("資格者氏名").ToString
					Next
				Else
					' An empty table still yields one entry with ID 1, so the form always has at
					' least one tab.
					ReDim Preserve typ代理人基本(0)
					typ代理人基本(0).intID = 1          'デフォルト代理人ＩＤ
					typ代理人基本(0).str資格者氏名 = ""
				End If
			End Using

			bo処理中 = True
			tab土地家屋調査士.TabPages.Clear()
			' After Clear the TabCount is 0, so this adds UBound+1 pages; the numeric captions
			' they get are replaced by the names in the next loop.
			For i = tab土地家屋調査士.TabCount To UBound(typ代理人基本)
				tab土地家屋調査士.TabPages.Add(i)
			Next i
			bo処理中 = False

			For lngCount = 0 To UBound(typ代理人基本)
				tab土地家屋調査士.TabPages(lngCount).Text = typ代理人基本(lngCount).str資格者氏名
			Next lngCount

			Me.Refresh()

		Catch ex As Exception
			MsgBox("Sub_代理人基本台帳読込" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
		End Try
	End Sub

	Private Sub tab土地家屋調査士_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tab土地家屋調査士.SelectedIndexChanged
		Call Sub_代理人基本部設定()
		PreviousTab = tab土地家屋調査士.SelectedIndex
	End Sub

	Private Function Fun_基本部登録(ByVal intTab As Short) As Boolean
		Dim intReturn As Integer
		Dim strSQL As String
		Dim strWork As String

		intReturn = 0
		Fun_基本部登録 = False
		Try
			If txt登録名.Text = "" Then
				MsgBox("資格者氏名を入力してください", MsgBoxStyle.Information)
				Exit Function
			End If

			If txt所属会.Text = "" Then
				MsgBox("所属会を入力してください", MsgBoxStyle.Information)
				Exit Function
			End If

			If txt登録番号.Text = "" Then
				MsgBox("登録番号を入力してください", MsgBoxStyle.Information)
				Exit Function
			End If

			If txt電話番号.Text = "" Then
				MsgBox("電話番号を入力してください", MsgBoxStyle.Information)
				Exit Function
			End If

			strSQL = "SELECT パスワード FROM 土地家屋調査士台帳 WHERE ID = " & typ代理人基本(intTab).intID & " "
			Using tblData As DataTable = Fun_GetTableDataMDB(strSQL)
				' The user is asked to confirm only when the box is editable, a stored password
				' exists, and the typed value differs from it.
				If txtパスワード.Enabled AndAlso tblData IsNot Nothing AndAlso tblData.Rows.Count > 0 Then
					If tblData.Rows(0).Item("パスワード").ToString <> "" Then
						If tblData.Rows(0).Item("パスワード").ToString <> txtパスワード.Text Then
							If MsgBox("登録済みのパスワードが変更されています。更新しますか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = MsgBoxResult.Cancel Then
								Exit Function
							End If
						End If
					End If
				End If
			End Using

			strWork = txt登録名.Text
			strWork = strWork.Replace("　", "").Replace(" ", "")
			typ代理人基本(intTab).str資格者氏名 = strWork

			strSQL = "UPDATE 土地家屋調査士台帳 SET 資格者氏名 = '" & strWork.Replace("'", "''") & "', 出力資格者氏名 = '" & txt登録名.Text.Replace("'", "''") & "', 電話番号 = '" & txt電話番号.Text.Replace("'", "''") & "', 所属会 = '" & txt所属会.Text.Replace("'", "''") & "', 登録番号 = '" & txt登録番号.Text.Replace("'", "''") & "', 事務所名 = '" & txt事務所名.Text.Replace("'", "''") & "'"
			' The password column is written only when the box is enabled, so a disabled blank box
			' does not wipe the stored password.
			If txtパスワード.Enabled Then
				strSQL = strSQL & ", パスワード = '" & txtパスワード.Text.Replace("'", "''") & "'"
			End If
			strSQL = strSQL & " WHERE ID = " & typ代理人基本(intTab).intID & ""
			intReturn = Fun_ExcuteNonQuery(strSQL)

			' A result of 0 is taken to mean that no row matched the ID, so the row is inserted
			' instead, this time always including the password box value.
			If intReturn = 0 Then 'insert
				strSQL = "INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, 出力資格者氏名, 電話番号, 所属会, 登録番号, 事務所名, パスワード) VALUES (" & typ代理人基本(intTab).intID.ToString & ", '" & strWork.Replace("'", "''") & "', '" & txt登録名.Text.Replace("'", "''") & "', '" & txt電話番号.Text.Replace("'", "''") & "', '" & txt所属会.Text.Replace("'", "''") & "', '" & txt登録番号.Text.Replace("'", "''") & "', '" & txt事務所名.Text.Replace("'", "''") & "', '" & txtパスワード.Text.Replace("'", "''") & "')"
				intReturn = Fun_ExcuteNonQuery(strSQL)
			End If

			Fun_基本部登録 = True

		Catch ex As Exception
			MsgBox("Fun_基本部登録" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
		End Try

	End Function

	Private Sub cmd資格者追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd資格者追加.Click

		Dim lngTabIndex As Integer

		' Ten tabs is the limit; a click beyond it is ignored without a message.
		If tab土地家屋調査士.TabCount >= 10 Then
			Exit Sub
		End If
        tab土地家屋調査士.TabPages.Add(tab土地家屋調査士.TabCount())

		lngTabIndex = tab土地家屋調査士.TabCount() - 1
		tab土地家屋調査士.TabPages.Item(lngTabIndex).Text = ""

		ReDim Preserve typ代理人基本(UBound(typ代理人基本) + 1)
		' The new ID is the last entry's ID plus one, for example IDs 1, 2, 5 give 6; no row is
		' written until the register button is used.
		typ代理人基本(UBound(typ代理人基本)).intID = typ代理人基本(UBound(typ代理人基本) - 1).intID + 1
		typ代理人基本(UBound(typ代理人基本)).str資格者氏名 = "（新規）"
		tab土地家屋調査士.SelectedIndex = tab土地家屋調査士.TabCount - 1

	End Sub

	Private Sub cmd資格者削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd資格者削除.Click

		Dim lngCount As Integer
		Dim lngIndex As Integer
		Dim strSQL As String

		If MsgBox("この資格者情報を削除しますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

		lngIndex = tab土地家屋調査士.SelectedIndex
		strSQL = "DELETE FROM 土地家屋調査士台帳 WHERE ID = " & typ代理人基本(lngIndex).intID & ""
		lngCount = Fun_ExcuteNonQuery(strSQL)

		' The later entries are shifted down one place to keep array and tab indices aligned, for
		' example removing index 1 from IDs 1, 2, 3 leaves 1, 3.
		For lngCount = lngIndex To UBound(typ代理人基本) - 1
			typ代理人基本(lngCount).intID = typ代理人基本(lngCount + 1).intID
			typ代理人基本(lngCount).str資格者氏名 = typ代理人基本(lngCount + 1).str資格者氏名
		Next
		ReDim Preserve typ代理人基本(UBound(typ代理人基本) - 1)

		bo処理中 = True
		tab土地家屋調査士.TabPages.Remove(tab土地家屋調査士.SelectedTab)
		bo処理中 = False

	End Sub

	Private Sub cmd参照_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd参照.Click
		Dim FolderBrowserDialog1 As New System.Windows.Forms.FolderBrowserDialog()

		FolderBrowserDialog1.Description = "調査報告書の保存先フォルダを指定してください"
		FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop

		' The dialog opens at the current path, and the box changes only when the user confirms
		' with OK.
		FolderBrowserDialog1.SelectedPath = txt保存先.Text

		If (FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
			txt保存先.Text = FolderBrowserDialog1.SelectedPath
		End If
		FolderBrowserDialog1.Dispose()

	End Sub
End Class
