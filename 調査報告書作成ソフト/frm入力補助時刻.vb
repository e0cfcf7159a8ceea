' A dialog for picking a time of day. On load it fills the hour and minute boxes from G_貼付文字列 when
' that holds a "HH:MM" value, and otherwise from the current clock time. Digit buttons and typed
' keys fill whichever box intFocus points to. The opt時間 options switch the hour list between
' 24-hour and 12-hour with a 午前/午後 choice. Load sets G_FlgCancel to True, and only 決定 writes the
' result to G_貼付文字列 and clears that flag before closing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frm入力補助時刻
	Inherits System.Windows.Forms.Form

	'|----------------------------------------------------------------------------
	'|概要：時刻入力フォーム
	'|----------------------------------------------------------------------------

	'-------------------------------------------------------
	'   モジュール変数定義
	'-------------------------------------------------------
	Dim blnロード中 As Boolean '**** ロード中フラグ ****
	''' <summary>
	''' 0 means the hour box and 1 the minute box; the Enter handlers set it, and the backspace and
	''' digit buttons read it.
	''' </summary>
	Dim intFocus As Short
	Dim bln初期化 As Boolean

	Private Sub cmb時間_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb時間.Enter

		cmb分.SelectionLength = 0
		cmb時間.SelectionStart = 0
		' Selecting both characters lets the next typed digit replace the value, because KeyPress
		' counts selected text as free space.
		cmb時間.SelectionLength = 2
		intFocus = 0
	End Sub

	Private Sub cmb分_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb分.Enter

		cmb時間.SelectionLength = 0
		cmb分.SelectionStart = 0
		cmb分.SelectionLength = 2
		intFocus = 1
	End Sub

	Private Sub cmb時間_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cmb時間.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii >= 48 And KeyAscii <= 57 Then
			' A digit is refused once two unselected characters remain: "12" with nothing selected
			' gives 2 and is rejected, but with both selected it gives 0 and is accepted. Keys 46
			' and 8 pass through, and every other key is zeroed.
			If Len(cmb時間.Text) - cmb時間.SelectionLength >= 2 Then
				KeyAscii = 0
			End If
		ElseIf KeyAscii = 46 Or KeyAscii = 8 Then
		Else
			KeyAscii = 0
		End If

		eventArgs.KeyChar = Chr(KeyAscii)
		' Marking the event handled stops the zeroed key from reaching the box.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub cmb分_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cmb分.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii >= 48 And KeyAscii <= 57 Then
			If Len(cmb分.Text) - cmb分.SelectionLength >= 2 Then
				KeyAscii = 0
			End If
		ElseIf KeyAscii = 46 Or KeyAscii = 8 Then
		Else
			KeyAscii = 0
		End If

		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub cmdBS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBS.Click
		' On an empty box the length becomes -1, which Left rejects; ignoring that error leaves
		' the box empty.
		On Error Resume Next

		If intFocus = 0 Then
			cmb時間.Text = VB.Left(cmb時間.Text, Len(cmb時間.Text) - 1)
		Else
			cmb分.Text = VB.Left(cmb分.Text, Len(cmb分.Text) - 1)
		End If

		On Error GoTo 0
	End Sub

	Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click

		cmb時間.Text = ""
		cmb分.Text = ""
	End Sub

	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
		Dim 時刻 As String

		If CType(opt時間(0).Checked, Boolean) Or cmb時間.Text = "" Then
			時刻 = VB6.Format(cmb時間.Text, "00") & ":" & VB6.Format(cmb分.Text, "00")
		Else
			If cmb午前午後.Text = "午前" Then
				時刻 = VB6.Format(CType(cmb時間.Text, Short), "00") & ":" & VB6.Format(cmb分.Text, "00")
			Else
				時刻 = VB6.Format(CType(cmb時間.Text, Short) + 12, "00") & ":" & VB6.Format(cmb分.Text, "00")
			End If
		End If

		' A text comparison of two-digit parts is enough here: "24:10" and "10:75" both become
		' blank.
		If VB.Left(時刻, 2) > "23" Or VB.Right(時刻, 2) > "59" Then 時刻 = ""
		If CType(opt時間(0).Checked, Boolean) Then
			Call Fun_設定値保存("時刻入力設定", "0")
		Else
			Call Fun_設定値保存("時刻入力設定", "1")
		End If

		G_貼付文字列 = 時刻
		G_FlgCancel = False
		Me.Close()
	End Sub

	Private Sub cmd数字_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd数字.Click
		Dim Index As Short = cmd数字.GetIndex(eventSender)
		' Button 10 only moves from the hour box to the minute box.
		If Index = 10 Then
			If intFocus = 0 Then
				cmb分.Focus()
			End If
		Else
			If intFocus = 0 Then
				cmb時間.Focus()
				' When a box already has two digits, a new digit starts a fresh value.
				If Len(cmb時間.Text) >= 2 Then
					cmb時間.Text = CStr(Index)
				Else
					cmb時間.Text = cmb時間.Text & CStr(Index)
				End If

				' The cursor moves to minutes once the hour is complete. That happens when it has
				' two digits or when its first digit cannot start a valid hour: "3" in 24-hour
				' mode or "2" in 12-hour mode is padded to "03" or "02".
				If Len(cmb時間.Text) >= 2 Or (CStr(Index) > "2" And CType(opt時間(0).Checked, Boolean)) Or (CStr(Index) > "1" And CType(opt時間(1).Checked, Boolean)) Then
					cmb時間.Text = VB6.Format(cmb時間.Text, "00")
					cmb分.Focus()
				End If
			Else
				cmb分.Focus()
				If Len(cmb分.Text) >= 2 Then
					cmb分.Text = CStr(Index)
				Else
					cmb分.Text = cmb分.Text & CStr(Index)
				End If
			End If
		End If
	End Sub


	Private Sub cmd戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd戻る.Click

		Me.Close()
	End Sub

	Private Sub frm入力補助時刻_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Dim 日付 As String
		'時刻入力アイコン設定
		Me.Icon = mdiMain.Icon
		日付 = ""

		Me.Icon = mdiMain.Icon '時刻入力アイコン設定

		blnロード中 = True

		' The stored position is in twips and is converted to pixels.
		Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
		Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)

		intFocus = 0
		G_FlgCancel = True

		' Only exactly five characters with a colon third, such as "09:30", are used; anything
		' else falls back to the current time.
		If Trim(G_貼付文字列) = "" Or (Len(G_貼付文字列) <> 5 Or Mid(G_貼付文字列, 3, 1) <> ":") Then
			cmb時間.Text = VB6.Format(Hour(TimeOfDay), "00")
			cmb分.Text = VB6.Format(Minute(TimeOfDay), "00")
		Else
			'       実行メモ部分の時刻型が時刻＋日付文字型に変更になったため
			cmb時間.Text = VB.Left(G_貼付文字列, 2)
			cmb分.Text = VB.Right(G_貼付文字列, 2)
		End If

		' If this changes the check state, opt時間_CheckedChanged rebuilds the hour list.
		opt時間(0).Checked = True
		blnロード中 = False
	End Sub

	Private Sub opt時間_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt時間.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = opt時間.GetIndex(eventSender)
			Dim i As Short
			' The hour is read before the list is cleared and refilled.
			Dim 時間 As String = VB6.Format(cmb時間.Text, "00")

			cmb時間.Items.Clear()
			If CType(opt時間(0).Checked, Boolean) Then
				cmb午前午後.Visible = False
				cmb時間.Items.Add("")
				For i = 0 To 23
					cmb時間.Items.Add(VB6.Format(i, "00"))
				Next 
				' Going back to 24-hour adds 12 to an afternoon hour, so "03" with 午後 becomes
				' "15".
				If cmb午前午後.Text = "午後" Then
					cmb時間.Text = VB6.Format(CType(時間, Short) + 12, "00")
				Else
					cmb時間.Text = 時間
				End If
			Else
				cmb午前午後.Visible = True
				cmb時間.Items.Add("")
				For i = 0 To 11
					cmb時間.Items.Add(VB6.Format(i, "00"))
				Next 
				' A two-digit text comparison splits the day: "15" becomes "03" with 午後 (index 1).
				If 時間 >= "12" Then
					cmb時間.Text = VB6.Format(CType(時間, Short) - 12, "00")
					cmb午前午後.SelectedIndex = 1
				Else
					cmb時間.Text = VB6.Format(CType(時間, Short), "00")
					cmb午前午後.SelectedIndex = 0
				End If
			End If
		End If
	End Sub
End Class
