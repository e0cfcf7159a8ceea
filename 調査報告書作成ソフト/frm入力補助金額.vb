' Amount helper form that builds a number with on-screen buttons and hands it back through
' G_貼付文字列. Load seeds the box from that global and sets G_FlgCancel to True until 決定 commits the
' text. Every button edit reparses the text and rewrites it with thousands separators, keeping the
' value below ten digits.
Imports Microsoft.VisualBasic.Compatibility

Friend Class frm入力補助金額
	Inherits System.Windows.Forms.Form


	Private Sub cmdBS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBS.Click
		Dim ChangeValue As Decimal
		' Drops the last character and reparses. A one-character text, or a remainder that is not
		' numeric, gives 0.
		If Len(txt補助.Text) > 1 AndAlso IsNumeric(Microsoft.VisualBasic.Left(txt補助.Text, Len(txt補助.Text) - 1)) Then
			ChangeValue = CDec(Microsoft.VisualBasic.Left(txt補助.Text, Len(txt補助.Text) - 1))
		Else
			ChangeValue = 0
		End If
		' Clamps to the ten-digit maximum so the format mask below still fits.
		If ChangeValue > 10000000000# Then
			ChangeValue = 9999999999#
		End If
		txt補助.Text = Microsoft.VisualBasic.Compatibility.VB6.Format(ChangeValue, "#,###,###,##0")
	End Sub

	Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click
		txt補助.Text = ""
	End Sub

	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
		G_貼付文字列 = txt補助.Text
		G_FlgCancel = False
		Me.Close()
	End Sub

	Private Sub cmd数字_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd数字.Click
		Dim Index As Short = cmd数字.GetIndex(eventSender)
		Dim strNum As String = ""
		Dim ChangeValue As Decimal

		Select Case Index
			Case 0
				strNum = "0"
			Case 1
				strNum = "1"
			Case 2
				strNum = "2"
			Case 3
				strNum = "3"
			Case 4
				strNum = "4"
			Case 5
				strNum = "5"
			Case 6
				strNum = "6"
			Case 7
				strNum = "7"
			Case 8
				strNum = "8"
			Case 9
				strNum = "9"
			Case 10
				strNum = "00"
			Case 11
				strNum = "000"
			Case 12
				strNum = "0000"
		End Select
		' Appends the digit run to the current text and parses the result. For example, an empty
		' box plus "5" gives 5, and "5" plus "000" gives "5,000".
		ChangeValue = CDec(txt補助.Text & strNum)
		' A press that would reach ten or more digits is ignored by reverting to the previous
		' value.
		If Math.Abs(ChangeValue) >= 10000000000# Then
			ChangeValue = CDec(txt補助.Text)
		End If
		txt補助.Text = Microsoft.VisualBasic.Compatibility.VB6.Format(ChangeValue, "#,###,###,##0")
	End Sub

	Private Sub cmd符号_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd符号.Click
		Dim ChangeValue As Decimal
		If IsNumeric(txt補助.Text) Then
			' Flips the sign only when the text parses. Otherwise the text is left unchanged.
			ChangeValue = CDec(txt補助.Text) * -1
			txt補助.Text = Microsoft.VisualBasic.Compatibility.VB6.Format(ChangeValue, "#,###,###,##0")
		End If
	End Sub

	Private Sub cmd戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd戻る.Click
		Me.Close()
	End Sub

	Public Sub frm入力補助金額_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Icon = mdiMain.Icon
		Me.Height = VB6.TwipsToPixelsY(3690)
		Me.Width = VB6.TwipsToPixelsX(4200)
		Me.Top = VB6.TwipsToPixelsY((G_入力支援Top))
		Me.Left = VB6.TwipsToPixelsX((G_入力支援Left))
		G_FlgCancel = True
		' The sign button is shown only when the caller sets G_符号切替.
		If G_符号切替 = True Then
			cmd符号.Visible = True
		Else
			cmd符号.Visible = False
		End If

		txt補助.Text = G_貼付文字列
	End Sub

	''' <summary>
	''' Typed keys are filtered. Top-row digits fall through the empty case, and the listed
	''' navigation and editing keys exit early, so both reach the box. Every other key, including
	''' numpad digits, is swallowed.
	''' </summary>
	Private Sub txt補助_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt補助.KeyDown
		Dim KeyCode As System.Windows.Forms.Keys = e.KeyCode
		Select Case KeyCode
			Case System.Windows.Forms.Keys.D0, System.Windows.Forms.Keys.D1, System.Windows.Forms.Keys.D2, System.Windows.Forms.Keys.D3, System.Windows.Forms.Keys.D4, System.Windows.Forms.Keys.D5, System.Windows.Forms.Keys.D6, System.Windows.Forms.Keys.D7, System.Windows.Forms.Keys.D8, System.Windows.Forms.Keys.D9
			Case System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Decimal, System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Oemcomma
				Exit Sub
			Case Else
				e.Handled = True
				e.SuppressKeyPress = True
		End Select
	End Sub

End Class
