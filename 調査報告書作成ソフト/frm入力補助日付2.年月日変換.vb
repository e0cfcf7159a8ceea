' Fills a date-entry helper's pickers from a stored date string and converts between Japanese era
' dates and Western dates. Sub_日付設定 reads P_処理日 and selects the matching cells in the era/Western
' switch, the century or era list, and the year, month and calendar grids. After each selection it
' raises that grid's click handler as if the user had clicked, and sets the text boxes as it goes.
' Both date forms share one layout: a two-character prefix (century digits or era name), year
' digits at positions 3–4, month at 6–7 and day at 9–10. Fun_西暦取得 rebuilds a Western date from the
' era label and text boxes.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frm入力補助日付2
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Slides the month frame into the visible left position and parks the year frame at the right;
	''' Sub_年表示 does the reverse.
	''' </summary>
	Private Sub Sub_月表示()
		fra年.Left = VB6.TwipsToPixelsX(5400)
		fra月.Left = VB6.TwipsToPixelsX(120)
	End Sub

	Private Sub Sub_年表示()

		fra年.Left = VB6.TwipsToPixelsX(120)
		fra月.Left = VB6.TwipsToPixelsX(5400)

	End Sub

	Private Sub Sub_日付設定()

		Dim I As Integer
		Dim J As Integer
		Dim lngY As Integer
		Dim lngM As Integer
		Dim lngD As Integer
		Dim strg和暦 As String
		Dim WorkIdx As Integer
		Dim MaxRow As Integer
		Dim MaxHei As Integer
		Dim MaxWid As Integer
		Dim RowIdx As Integer
		Dim SearchIdx As Integer
		Dim lngStop As Boolean


		' The flag stays True across every simulated click below and is cleared only at the end of
		' the routine.
		P_処理フラグ = True

		' A digit prefix means a Western date such as "2023年05月10日"; otherwise the prefix is an
		' era name, as in "令和05年05月10日".
		If IsNumeric(Strings.Left(P_処理日, 2)) = True Then
			txt西暦年.Text = Strings.Left(P_処理日, 4)
			With spr和暦西暦.Sheets(0)
				.SetActiveCell(1, 0)
			End With

			' Row 1 of the switch grid is chosen for Western dates here, row 0 for era dates in
			' the other branch.
			spr和暦西暦_CellClick(spr和暦西暦, New FarPoint.Win.Spread.CellClickEventArgs(spr和暦西暦.GetRootWorkbook, 1, 0, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))

			With spr西暦.Sheets(0)
				For I = 0 To .RowCount - 1
					' Matches on the century digits only, e.g. "20" for 2023.
					If Strings.Left(.Cells(I, 0).Text, 2) = Strings.Left(P_処理日, 2) Then
						.SetActiveCell(I, 0)
						spr西暦_CellClick(spr西暦, New FarPoint.Win.Spread.CellClickEventArgs(spr西暦.GetRootWorkbook, I, 0, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))
						Exit For
					End If
				Next
			End With
			strg和暦 = Fun_和暦変換(P_処理日)
			lbl元号.Text = Strings.Left(strg和暦, 2)
			' Val drops the leading zero, so "05" shows as "5".
			txt和暦年.Text = CStr(Val(Mid(strg和暦, 3, 2)))
		Else
			lbl元号.Text = Strings.Left(P_処理日, 2)
			txt和暦年.Text = CStr(Val(Mid(P_処理日, 3, 2)))
			With spr和暦西暦.Sheets(0)
				.SetActiveCell(0, 0)
			End With

			spr和暦西暦_CellClick(spr和暦西暦, New FarPoint.Win.Spread.CellClickEventArgs(spr和暦西暦.GetRootWorkbook, 0, 0, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))
			With spr和暦.Sheets(0)
				For I = 0 To .RowCount - 1
					If .Cells(I, 0).Text = Strings.Left(P_処理日, 2) Then
						.SetActiveCell(I, 0)
						spr和暦_CellClick(spr和暦, New FarPoint.Win.Spread.CellClickEventArgs(spr和暦.GetRootWorkbook, I, 0, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))
						Exit For
					End If
				Next
			End With

			' Fun_西暦取得 reads the era label and year just set; txt月 and txt日 may still hold earlier
			' values, but only the four year digits are kept.
			txt西暦年.Text = Strings.Left(Fun_西暦取得(), 4)
		End If

		With spr年.Sheets(0)
			' The third and fourth characters pick row and column, so 2023 selects row 2, column
			' 3, and 令和05 row 0, column 5.
			.SetActiveCell(CDbl(Mid(P_処理日, 3, 1)), CDbl(Mid(P_処理日, 4, 1)))
		End With
		spr年_CellClick(spr年, New FarPoint.Win.Spread.CellClickEventArgs(spr年.GetRootWorkbook, CDbl(Mid(P_処理日, 3, 1)), CDbl(Mid(P_処理日, 4, 1)), MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))

		With spr月.Sheets(0)
			lngM = CInt(Val(Mid(P_処理日, 6, 2)))
			' Six months per row: May gives row 0, column 4; December gives row 1, column 5.
			.SetActiveCell(Int((lngM - 1) / 6), (lngM - 1) Mod 6)
		End With
		spr月_CellClick(spr月, New FarPoint.Win.Spread.CellClickEventArgs(spr月.GetRootWorkbook, Int((lngM - 1) / 6), (lngM - 1) Mod 6, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))

		txt月.Text = CStr(Val(Mid(P_処理日, 6, 2)))

		Call Sub_カレンダー表示()
		lngD = 0
		lngStop = False
		With sprカレンダー.Sheets(0)
			' Scans the 6×7 calendar once, tracking the largest day shown while looking for the
			' stored day; the loop does not stop at a match.
			For I = 0 To 5
				For J = 0 To 6
					If (Val(.Cells(I, J).Text)) > lngD Then
						lngD = CInt(Val(.Cells(I, J).Text))
					End If
					If .Cells(I, J).Text = CStr(Val(Mid(P_処理日, 9, 2))) Then
						.SetActiveCell(I, J)
						sprカレンダー_CellClick(sprカレンダー, New FarPoint.Win.Spread.CellClickEventArgs(sprカレンダー.GetRootWorkbook, I, J, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))
						lngStop = True
					End If
				Next J
			Next I
		End With
		' If the stored day was not found, such as 31 in a 30-day month, the largest day seen (30)
		' is selected and shown instead.
		If lngStop = True Then
			txt日.Text = CStr(Val(Mid(P_処理日, 9, 2)))
		Else
			With sprカレンダー.Sheets(0)
				For I = 0 To 5
					For J = 0 To 6
						If Val(.Cells(I, J).Text) = lngD Then
							.SetActiveCell(I, J)
							sprカレンダー_CellClick(sprカレンダー, New FarPoint.Win.Spread.CellClickEventArgs(sprカレンダー.GetRootWorkbook, I, J, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))
						End If
					Next J
				Next I
			End With
			txt日.Text = CStr(lngD)
		End If

		P_処理フラグ = False

	End Sub

	''' <summary>
	''' Relies on four-digit string comparison, so "1900" &gt; "1868" holds textually; later years
	''' use Format's era specifiers.
	''' </summary>
	Private Function Fun_和暦変換(ByRef str処理日 As String) As String
		Dim strg西暦 As String
		strg西暦 = Strings.Left(str処理日, 4)
		Select Case strg西暦
			Case Is > "1868" '明治以降
				Return VB6.Format(str処理日, "gggee年mm月dd日")
			Case "1868" '明治
				' With Option Strict Off the year string is coerced to a number; e.g. 1866 − 1864
				' = 2 gives "慶応02年".
				Return "明治" & VB6.Format(strg西暦 - 1867, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1865" To "1867" '慶応
				Return "慶応" & VB6.Format(strg西暦 - 1864, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1864" '元治
				Return "元治" & VB6.Format(strg西暦 - 1863, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1861" To "1863" '文久
				Return "文久" & VB6.Format(strg西暦 - 1860, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1860" '万延
				Return "万延" & VB6.Format(strg西暦 - 1859, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1854" To "1859" '安政
				Return "安政" & VB6.Format(strg西暦 - 1853, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1848" To "1853" '嘉永
				Return "嘉永" & VB6.Format(strg西暦 - 1847, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1844" To "1847" '弘化
				Return "弘化" & VB6.Format(strg西暦 - 1843, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1830" To "1843" '天保
				Return "天保" & VB6.Format(strg西暦 - 1829, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1818" To "1829" '文政
				Return "文政" & VB6.Format(strg西暦 - 1817, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			Case "1804" To "1817" '文化
				Return "文化" & VB6.Format(strg西暦 - 1803, "00") & "年" & VB6.Format(str処理日, "mm月dd日")
			' Years before 1804 fall back to a Western-formatted date.
			Case Else
				Return VB6.Format(str処理日, "yyyy年mm月dd日")
		End Select
	End Function
	Private Function Fun_西暦変換(ByRef str処理日 As String) As String
		Dim lngY As Integer
		Dim lngC As Integer
		Dim strg元号 As String
		strg元号 = Strings.Left(str処理日, 2)

		Select Case strg元号
			Case "令和" : lngC = 2019
			Case "平成" : lngC = 1989
			Case "昭和" : lngC = 1926
			Case "大正" : lngC = 1912
			Case "明治" : lngC = 1868
			Case "慶応" : lngC = 1865
			Case "元治" : lngC = 1864
			Case "文久" : lngC = 1861
			Case "万延" : lngC = 1860
			Case "安政" : lngC = 1854
			Case "嘉永" : lngC = 1848
			Case "弘化" : lngC = 1844
			Case "天保" : lngC = 1830
			Case "文政" : lngC = 1818
			Case "文化" : lngC = 1804
		End Select

		' Western year is the era's first year plus era year minus one: 平成05 gives 1989 + 5 − 1 =
		' 1993. An unrecognised era leaves lngC at 0.
		lngY = CInt(Val(Mid(str処理日, 3, 2)))

		'月年度から西暦の年号の作成
		Fun_西暦変換 = VB6.Format((lngC + lngY - 1), "0000") & "年" & VB6.Format(Mid(str処理日, 6), "mm月dd日")

	End Function
	Public Function Fun_西暦取得() As String
		Dim lngY As Integer
		Dim lngM As Integer
		Dim lngD As Integer
		Dim lngC As Integer
		Dim strg元号 As String
		Dim WorkStr(5) As String

		strg元号 = lbl元号.Text

		Select Case strg元号
			Case "令和" : lngC = 2019
			Case "平成" : lngC = 1989
			Case "昭和" : lngC = 1926
			Case "大正" : lngC = 1912
			Case "明治" : lngC = 1868
			Case "慶応" : lngC = 1865
			Case "元治" : lngC = 1864
			Case "文久" : lngC = 1861
			Case "万延" : lngC = 1860
			Case "安政" : lngC = 1854
			Case "嘉永" : lngC = 1848
			Case "弘化" : lngC = 1844
			Case "天保" : lngC = 1830
			Case "文政" : lngC = 1818
			Case "文化" : lngC = 1804
		End Select
		If IsNumeric(txt和暦年.Text) = True Then
			lngY = CInt(Val(txt和暦年.Text))
		End If
		' An empty, non-numeric or zero year, month or day defaults to 1, so 令和 with year "5" and
		' empty month and day yields "2023年01月01日".
		If lngY = 0 Then
			lngY = 1
		End If
		If IsNumeric(txt月.Text) = True Then
			lngM = CInt(Val(txt月.Text))
		End If
		If lngM = 0 Then
			lngM = 1
		End If
		If IsNumeric(txt日.Text) = True Then
			lngD = CInt(Val(txt日.Text))
		End If
		If lngD = 0 Then
			lngD = 1
		End If
		'月年度から西暦の年号の作成
		WorkStr(0) = VB6.Format((lngC + lngY - 1), "0000")
		WorkStr(1) = "年"
		WorkStr(2) = VB6.Format(lngM, "00")
		WorkStr(3) = "月"
		WorkStr(4) = VB6.Format(lngD, "00")
		WorkStr(5) = "日"
		Fun_西暦取得 = WorkStr(0) & WorkStr(1) & WorkStr(2) & WorkStr(3) & WorkStr(4) & WorkStr(5)
	End Function
End Class
