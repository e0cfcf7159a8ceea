' Implements a dialog that checks the difference between a registered land area and a surveyed
' area against a tolerance for the chosen precision class. Callers fill the public G_ fields
' before showing the form, and Load copies them into the controls. Two buttons open the numeric
' input dialog through the shared G_貼付文字列 string. On 決定, Fun_公差計算 validates and normalises both
' areas and fills in the difference and tolerance. The results are then copied back to the G_
' fields together with a 要/否 verdict, and G_FlgCancel tells the caller whether the dialog was
' confirmed.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm入力補助公差
    Inherits System.Windows.Forms.Form
    Public G_精度区分 As String
    Public G_地番 As String
	Public G_登記地積 As String
	Public G_実測面積 As String
	Public G_較差 As String
	Public G_公差 As String
	Public G_地積更正要否 As String

	''' <summary>
	''' Set to True by any edit to either area or by a change of class, and cleared on Load and
	''' after a successful calculation.
	''' </summary>
	Private P_UpdateFlg As Boolean

	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click

		If Not Fun_公差計算() Then Exit Sub

		G_登記地積 = txt登記記録.Text
		G_実測面積 = txt実測値.Text
		G_較差 = txt差.Text
		G_公差 = txt公差.Text

		G_精度区分 = cmb精度区分.Text

		' The verdict is 要 only when the difference is strictly greater than the tolerance, so
		' equal values give 否.
		If IsNumeric(txt差.Text) And IsNumeric(txt公差.Text) Then
			If CDbl(txt差.Text) - CDbl(txt公差.Text) > 0 Then
				G_地積更正要否 = "要"
			Else
				G_地積更正要否 = "否"
			End If
		Else
			G_地積更正要否 = ""
		End If
		G_FlgCancel = False
		Me.Close()
	End Sub

	Private Sub cmd中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd中止.Click
		G_FlgCancel = True
		Me.Close()
	End Sub

	Private Sub frm入力補助交差_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Icon = mdiMain.Icon

		Call Sub_精度区分設定()
		Call Sub_初期値設定()
		' This is set after the initial values are filled in, so closing the form by any route
		' other than 決定 reports a cancel.
		G_FlgCancel = True
		P_UpdateFlg = False

	End Sub

	Private Sub Sub_精度区分設定()
		cmb精度区分.Items.Clear()
		cmb精度区分.Items.Add("甲１")
		cmb精度区分.Items.Add("甲２")
		cmb精度区分.Items.Add("甲３")
		cmb精度区分.Items.Add("乙１")
		cmb精度区分.Items.Add("乙２")
		cmb精度区分.Items.Add("乙３")

		' An empty G_精度区分 falls back to the first class.
		If G_精度区分 <> "" Then
			cmb精度区分.Text = G_精度区分
		Else
			cmb精度区分.Text = "甲１"
		End If

	End Sub

	Private Sub Sub_初期値設定()
		lbl地番.Text = G_地番
		txt登記記録.Text = G_登記地積
		txt実測値.Text = G_実測面積
		txt差.Text = G_較差
		txt公差.Text = G_公差
	End Sub

	Private Sub cmd登記記録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登記記録.Click
		frm入力補助数字.G_小数点表示 = True
		G_貼付文字列 = txt登記記録.Text
		Call Sub_入力補助画面座標設定(Me, frm入力補助数字, cmd登記記録.Name)
		frm入力補助数字.ShowDialog()
		Call Sub_入力補助画面座標保持(Me, frm入力補助数字, cmd登記記録.Name)
		frm入力補助数字.Dispose()
		If Not G_FlgCancel Then
			Dim nSt As String
			' Input is cut to two decimals only when more follow the point. For example, "123.456"
			' has its point at 4, and 4+2 is less than 7, so it becomes "123.45". "12.5" is kept
			' unchanged.
			If InStr(1, G_貼付文字列, ".") > 0 And InStr(1, G_貼付文字列, ".") + 2 < G_貼付文字列.Length Then
				nSt = VB6.Format(Strings.Left(G_貼付文字列, InStr(1, G_貼付文字列, ".") + 2), "#0.00")
			Else
				nSt = G_貼付文字列
			End If
			txt登記記録.Text = nSt
		End If

		' The shared string is cleared so the next dialog does not start from stale text.
		G_貼付文字列 = ""
	End Sub
	Private Sub cmd実測値_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd実測値.Click
		frm入力補助数字.G_小数点表示 = True
		G_貼付文字列 = txt実測値.Text
		Call Sub_入力補助画面座標設定(Me, frm入力補助数字, cmd実測値.Name)
		frm入力補助数字.ShowDialog()
		Call Sub_入力補助画面座標保持(Me, frm入力補助数字, cmd実測値.Name)
		frm入力補助数字.Dispose()
		If Not G_FlgCancel Then
			Dim nSt As String
			If InStr(1, G_貼付文字列, ".") > 0 And InStr(1, G_貼付文字列, ".") + 2 < G_貼付文字列.Length Then
				nSt = VB6.Format(Strings.Left(G_貼付文字列, InStr(1, G_貼付文字列, ".") + 2), "#0.00")
			Else
				nSt = G_貼付文字列
			End If
			txt実測値.Text = nSt
		End If

		G_貼付文字列 = ""
	End Sub

	Private Function Fun_公差計算() As Boolean
		Dim Kousa As Double
		Dim SngChikei As Double
		Dim SngJissoku As Double

		Fun_公差計算 = False
		Try

			'調査報告書画面で選択した精度区分と異なる場合、アラート出力する。
			If G_精度区分 <> "" And G_精度区分 <> cmb精度区分.Text Then
				If MsgBox("調査報告書画面と精度区分が異なっています。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
					Exit Function
				End If
			End If

			Dim SngKousa As Decimal

			If Not IsNumeric(txt登記記録.Text) Then
				MsgBox("数値を入力してください", MsgBoxStyle.Exclamation)
				txt登記記録.Focus()
				Exit Function
			End If

			If Not IsNumeric(txt実測値.Text) Then
				MsgBox("数値を入力してください", MsgBoxStyle.Exclamation)
				txt実測値.Focus()
				Exit Function
			End If

			SngChikei = Math.Round(CDbl(txt登記記録.Text), 2)
			SngJissoku = Math.Round(CDbl(txt実測値.Text), 2)

			' The area is rounded, then shown with as many decimals as were typed, up to two. For
			' example, "100.5" has 5−4=1 decimal and is formatted "#0.0".
			If InStr(txt登記記録.Text, ".") = 0 Then
				txt登記記録.Text = SngChikei.ToString
			ElseIf txt登記記録.Text.Length - InStr(txt登記記録.Text, ".") = 0 Then
				txt登記記録.Text = SngChikei.ToString
			ElseIf txt登記記録.Text.Length - InStr(txt登記記録.Text, ".") = 1 Then
				txt登記記録.Text = VB6.Format(SngChikei.ToString, "#0.0")
			Else
				txt登記記録.Text = VB6.Format(SngChikei.ToString, "#0.00")
			End If


			If InStr(txt実測値.Text, ".") = 0 Then
				txt実測値.Text = SngJissoku.ToString
			ElseIf txt実測値.Text.Length - InStr(txt実測値.Text, ".") = 0 Then
				txt実測値.Text = SngJissoku.ToString
			ElseIf txt実測値.Text.Length - InStr(txt実測値.Text, ".") = 1 Then
				txt実測値.Text = VB6.Format(SngJissoku.ToString, "#0.0")
			Else
				txt実測値.Text = VB6.Format(SngJissoku.ToString, "#0.00")
			End If

			' The positive check runs after reformatting, so it tests the rounded value.
			If CDbl(txt登記記録.Text) <= 0 Then
				MsgBox("０より大きい値を入力してください", MsgBoxStyle.Exclamation)
				txt登記記録.Focus()
				Exit Function
			End If

			If CDbl(txt実測値.Text) <= 0 Then
				MsgBox("０より大きい値を入力してください", MsgBoxStyle.Exclamation)
				txt実測値.Focus()
				Exit Function
			End If

			' The difference uses Decimal and is truncated, not rounded, to two places. For
			' example, 100.00 and 98.77 give 1.23.
			SngKousa = Math.Floor(Math.Abs(CDec(SngChikei) - CDec(SngJissoku)) * 100) / 100
			txt差.Text = SngKousa.ToString

			Select Case cmb精度区分.Text

				Case "甲１"
					' Every class uses the registered area with the same form, (a + b·A^0.25)·√A.
					' For 甲１ with A=100, (0.025+0.003·3.1623)·10 gives 0.3449, which truncates to
					' 0.34.
					Kousa = (0.025 + 0.003 * SngChikei ^ 0.25) * Math.Sqrt(SngChikei)
				Case "甲２"
					Kousa = (0.05 + 0.01 * SngChikei ^ 0.25) * Math.Sqrt(SngChikei)
				Case "甲３"
					Kousa = (0.1 + 0.02 * SngChikei ^ 0.25) * Math.Sqrt(SngChikei)
				Case "乙１"
					Kousa = (0.1 + 0.04 * SngChikei ^ 0.25) * Math.Sqrt(SngChikei)
				Case "乙２"
					Kousa = (0.25 + 0.07 * SngChikei ^ 0.25) * Math.Sqrt(SngChikei)
				Case "乙３"
					Kousa = (0.5 + 0.14 * SngChikei ^ 0.25) * Math.Sqrt(SngChikei)

			End Select

			Kousa = Math.Abs(Kousa)

			' The tolerance is truncated to two decimals, the same way as the difference.
			Kousa = Math.Floor(Kousa * 100) / 100

			txt公差.Text = Kousa.ToString

			P_UpdateFlg = False

			Fun_公差計算 = True

		Catch ex As Exception
			' Any conversion or math exception ends up here, and the function returns False, so 決定
			' leaves the form open.
			MsgBox("公差計算エラー " & vbNewLine & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
		End Try
	End Function

	Private Sub txt実測値_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt実測値.TextChanged
		P_UpdateFlg = True
	End Sub

	Private Sub txt登記記録_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登記記録.TextChanged
		P_UpdateFlg = True
	End Sub
	Private Sub cmb精度区分_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb精度区分.SelectedIndexChanged
		P_UpdateFlg = True
	End Sub
End Class
