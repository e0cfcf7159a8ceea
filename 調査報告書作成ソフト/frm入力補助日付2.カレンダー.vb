' Code-behind for a date-entry helper form that shows a month calendar and grids for month,
' Western-year prefix, year and Japanese era. Each grid's click handler highlights the chosen cell
' and refills any dependent grid. Unless P_処理フラグ is set, it then joins an era or year prefix with
' year, month and day into P_処理日 and calls Sub_日付設定. Sub_カレンダー表示 lays out the days of the month
' that Fun_西暦取得 returns. Fun_日付変換 pads a typed date into a fixed-position layout.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frm入力補助日付2
	Inherits System.Windows.Forms.Form
	
	Private Sub Sub_カレンダー表示()
		
		'カレンダーを表示
		Dim int日 As Short
		
		Dim str対象年月 As String
		
		str対象年月 = Fun_西暦取得()
		
		'月初めの曜日を取得
		Dim str月先頭 As String
		Dim dt月先頭 As Date
		Dim str月末尾 As String
		Dim dt月末尾 As Date
		
		' The first eight characters of the target string are taken as year and month, and day
		' "01" is appended, so the day part of the input is dropped.
		str月先頭 = VB6.Format(VB.Left(str対象年月, 8) & "01日", "yyyy/mm/dd")
		
		dt月先頭 = Date.Parse(VB6.Format(str月先頭, "yyyy/mm/dd"))
		
		dt月末尾 = dt月先頭
		' Adding one month to the 1st and then subtracting one day gives the last day of the
		' month, including 28 or 29 in February.
		dt月末尾 = dt月末尾.AddMonths(1)
		dt月末尾 = dt月末尾.AddDays(-1)
		str月末尾 = dt月末尾.ToString("yyyy/MM/dd")
		
		'整理
		With sprカレンダー.Sheets(0)
			' Six week rows are needed. A 31-day month that starts on a Saturday fills rows 0 to
			' 5: day 1 in row 0, days 2–8 in row 1, and days 30–31 in row 5.
			For int週 As Short = 0 To 5
				For int曜 As Short = 0 To 6
					.Cells(int週, int曜).Text = ""
					If int曜 = 0 Then
						.Cells(int週, int曜).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 221, 221))
					ElseIf int曜 = 6 Then 
						.Cells(int週, int曜).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(222, 224, 254))
					Else
						.Cells(int週, int曜).BackColor = System.Drawing.Color.White
					End If
				Next 
			Next 
			
			Dim cnt週 As Long
			Dim cnt日 As Integer
			cnt週 = 0
			cnt日 = dt月末尾.Subtract(dt月先頭).Days + 1
			For int日 = 1 To cnt日
				If int日 > 1 Then
					dt月先頭 = dt月先頭.AddDays(1)
				End If
				str月先頭 = dt月先頭.ToString("yyyy/MM/dd")
				Dim str比較 As String
				str比較 = dt月先頭.ToString("yyyy/MM/dd")
				Dim cnt曜日 As Long
				' Weekday with Sunday as the first day returns 1–7, so subtracting 1 gives the
				' column index 0–6 that matches the coloured Sunday and Saturday columns.
				cnt曜日 = VB.Weekday(CDate(str比較), FirstDayOfWeek.Sunday) - 1
				' A new row starts at each Sunday after day 1, so a month whose 1st falls on a
				' Sunday stays in row 0.
				If int日 > 1 And cnt曜日 = 0 Then
					cnt週 = cnt週 + 1
				End If
				.Cells(cnt週, cnt曜日).Text = int日
				
				' Characters 9–10 of the target string are read as the day, and that day's cell
				' becomes the active cell.
				If CShort(Mid(str対象年月, 9, 2)) = int日 Then
					.SetActiveCell(cnt週, cnt曜日)
				End If
			Next 
		End With
		
	End Sub
	
	
	
	
	
	
	''' <summary>
	''' Returns "" unless the text fits a fixed layout: a four-character year or era plus two
	''' digits, then 年 at position 5, 月 at position 8 and 日 at position 11. Because str処理日 is ByRef,
	''' padding is also written back to the caller, even when the check later fails. For example,
	''' "2020年3月5日" becomes "2020年03月05日".
	''' </summary>
	Private Function Fun_日付変換(ByRef str処理日 As String) As String
		
		Fun_日付変換 = ""
		
		'1)スペース区切りは西暦区切りにする
		If Mid(str処理日, 3, 1) = " " Then str処理日 = VB.Left(str処理日, 2) & Mid(str処理日, 4)
		'2)数字で始まる場合は西暦
		If IsNumeric(VB.Left(str処理日, 2)) = True Then
			If IsNumeric(VB.Left(str処理日, 4)) = False Then GoTo Exit_Function
			' Four-digit years are accepted only from 1804 to 2087 inclusive.
			If Val(VB.Left(str処理日, 4)) < 1804 Or Val(VB.Left(str処理日, 4)) > 2087 Then GoTo Exit_Function
			If Mid(str処理日, 5, 1) <> "年" Then GoTo Exit_Function
			' If the two characters are not numeric but the first one is, the value is a single
			' digit followed by the marker, and a "0" is inserted to keep the later positions
			' fixed.
			If IsNumeric(Mid(str処理日, 6, 2)) = False Then
				If IsNumeric(Mid(str処理日, 6, 1)) = False Then GoTo Exit_Function
				str処理日 = VB.Left(str処理日, 5) & "0" & Mid(str処理日, 6)
			End If
			If Mid(str処理日, 8, 1) <> "月" Then GoTo Exit_Function
			If IsNumeric(Mid(str処理日, 9, 2)) = False Then
				If IsNumeric(Mid(str処理日, 9, 1)) = False Then GoTo Exit_Function
				str処理日 = VB.Left(str処理日, 8) & "0" & Mid(str処理日, 9)
			End If
			If Mid(str処理日, 11, 1) <> "日" Then GoTo Exit_Function
		Else
			' Only these two-character era names are accepted. Any other non-numeric start fails.
			Select Case VB.Left(str処理日, 2)
				Case "平成", "昭和", "大正", "明治", "慶応", "元治", "文久", "万延", "安政", "嘉永", "弘化", "天保", "文政", "文化"
				Case Else
					GoTo Exit_Function
			End Select
			If IsNumeric(Mid(str処理日, 3, 2)) = False Then
				If IsNumeric(Mid(str処理日, 3, 1)) = False Then GoTo Exit_Function
				str処理日 = VB.Left(str処理日, 2) & "0" & Mid(str処理日, 3)
			End If
			If Mid(str処理日, 5, 1) <> "年" Then GoTo Exit_Function
			If IsNumeric(Mid(str処理日, 6, 2)) = False Then
				If IsNumeric(Mid(str処理日, 6, 1)) = False Then GoTo Exit_Function
				str処理日 = VB.Left(str処理日, 5) & "0" & Mid(str処理日, 6)
			End If
			If Mid(str処理日, 8, 1) <> "月" Then GoTo Exit_Function
			If IsNumeric(Mid(str処理日, 9, 2)) = False Then
				If IsNumeric(Mid(str処理日, 9, 1)) = False Then GoTo Exit_Function
				str処理日 = VB.Left(str処理日, 8) & "0" & Mid(str処理日, 9)
			End If
			If Mid(str処理日, 11, 1) <> "日" Then GoTo Exit_Function
		End If
		Fun_日付変換 = str処理日
		
Exit_Function: 
		
	End Function
	
	
	
	
	
	
	
	
	Private Sub sprカレンダー_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprカレンダー.CellClick
		
		'カレンダーをクリックした時
		
		Dim int年 As Integer
		Dim int月 As Integer
		Dim int日 As Integer
		Dim str元号 As String
		str元号 = ""
		With sprカレンダー.Sheets(0)
			' A negative row is not a day cell, so nothing changes.
			If e.Row < 0 Then Exit Sub
			If .Cells(e.Row, e.Column).Value = "" Then
				' A click on a blank cell selects the previous active cell again, so the selection
				' stays on a real day.
				.SetActiveCell(.ActiveRowIndex, .ActiveColumnIndex)
				Exit Sub
			End If
			' The whole grid is repainted with the weekday colours before the clicked day is
			' highlighted, which removes the previous highlight.
			.Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = System.Drawing.Color.White
			.Cells(0, 0, .RowCount - 1, 0).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 221, 221))
			.Cells(0, 6, .RowCount - 1, 6).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(224, 224, 255))
			.Cells(e.Row, e.Column).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 166, 166))
			int日 = .Cells(e.Row, e.Column).Text
		End With
		
		' P_処理フラグ is checked after the highlight, so the grid still shows the click while P_処理日 is
		' left unchanged.
		If P_処理フラグ = True Then Exit Sub
		
		' Row 0 of spr和暦西暦 selects era mode: the era label is used with the era year. Otherwise
		' the era is empty and the Western year is used alone.
		If spr和暦西暦.Sheets(0).ActiveRowIndex = 0 Then
			str元号 = lbl元号.Text
			If IsNumeric(txt和暦年.Text) = True Then int年 = txt和暦年.Text
			If int年 = 0 Then int年 = 1
		Else
			If IsNumeric(txt西暦年.Text) = True Then int年 = txt西暦年.Text
			If int年 = 0 Then int年 = 1
		End If
		If IsNumeric(txt月.Text) = True Then int月 = txt月.Text
		If int月 = 0 Then int月 = 1
		If int月 > 12 Then int月 = 12
		
		' Format "00" only pads, so era mode gives "平成05年03月07日" and Western mode gives
		' "2020年03月07日".
		P_処理日 = str元号 & VB6.Format(int年, "00") & "年" & VB6.Format(int月, "00") & "月" & VB6.Format(int日, "00") & "日"
		Call Sub_日付設定()
		
		
	End Sub
	
	''' <summary>
	''' A double click also raises CellClick, so the date is set before the paste handler runs.
	''' </summary>
	Private Sub sprカレンダー_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprカレンダー.CellDoubleClick
		
		'ダブルクリックの場合、貼付を行う
		Call cmd貼付_Click(cmd貼付, New System.EventArgs())
		
	End Sub
	
	Private Sub spr月_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr月.CellClick
		
		'月をクリックした時
		Dim int年 As Integer
		Dim int月 As Integer
		Dim int日 As Integer
		Dim str元号 As String
		str元号 = ""
		With spr月.Sheets(0)
			.Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = System.Drawing.Color.White
			.Cells(e.Row, e.Column).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 166, 166))
			int月 = .Cells(e.Row, e.Column).Text
		End With
		
		'画面修正中の場合は終了
		If P_処理フラグ = True Then Exit Sub
		
		If spr和暦西暦.Sheets(0).ActiveRowIndex = 0 Then
			str元号 = lbl元号.Text
			If IsNumeric(txt和暦年.Text) = True Then int年 = txt和暦年.Text
			If int年 = 0 Then int年 = 1
		Else
			If IsNumeric(txt西暦年.Text) = True Then int年 = txt西暦年.Text
			If int年 = 0 Then int年 = 1
		End If
		' Only zero is corrected here. A day above the month's length is passed through as typed.
		If IsNumeric(txt日.Text) = True Then int日 = txt日.Text
		If int日 = 0 Then int日 = 1
		
		P_処理日 = str元号 & VB6.Format(int年, "00") & "年" & VB6.Format(int月, "00") & "月" & VB6.Format(int日, "00") & "日"
		Call Sub_日付設定()
		
	End Sub
	
	Private Sub spr西暦_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr西暦.CellClick
		
		'西暦をクリックした時
		Dim int年 As Integer
		Dim int月 As Integer
		Dim int日 As Integer
		Dim int_cnt As Integer
		Dim str元号 As String
		With spr西暦.Sheets(0)
			.Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = System.Drawing.Color.White
			.Cells(e.Row, e.Column).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 166, 166))
			' The first two characters of the clicked cell become the prefix placed before the
			' year.
			str元号 = VB.Left(.Cells(e.Row, e.Column).Text, 2)
		End With
		
		With spr年.Sheets(0)
			.ClearRange(0, 0, 10, 10, True)
			' The year grid is filled with two-digit values at (n \ 10, n Mod 10). Row 2 starts at
			' 04, row 0 stops at 87, and any other row covers 00–99.
			For int_cnt = IIf(e.Row = 2, 4, 0) To IIf(e.Row = 0, 87, 99)
				.Cells(Int(int_cnt / 10), int_cnt Mod 10).Text = VB6.Format(int_cnt, "00")
			Next 
		End With
		
		'画面修正中の場合は終了
		If P_処理フラグ = True Then Exit Sub
		
		' Only the last two digits of the typed Western year are kept. With prefix "19" and text
		' "1985", the result is "1985年". There is no default here, so non-numeric text gives "00".
		If IsNumeric(txt西暦年.Text) = True Then int年 = VB.Right(txt西暦年.Text, 2)
		If IsNumeric(txt月.Text) = True Then int月 = txt月.Text
		If int月 = 0 Then int月 = 1
		If int月 > 12 Then int月 = 12
		If IsNumeric(txt日.Text) = True Then int日 = txt日.Text
		If int日 = 0 Then int日 = 1
		
		P_処理日 = str元号 & VB6.Format(int年, "00") & "年" & VB6.Format(int月, "00") & "月" & VB6.Format(int日, "00") & "日"
		Call Sub_日付設定()
		
	End Sub
	
	Private Sub spr年_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr年.CellClick
		
		'年をクリックした時
		Dim int年 As Integer
		Dim int月 As Integer
		Dim int日 As Integer
		Dim str元号 As String
		With spr年.Sheets(0)
			' The grid cells without a year value are ignored, and the previous selection is
			' restored.
			If .Cells(e.Row, e.Column).Text = "" Then
				.SetActiveCell(.ActiveRowIndex, .ActiveColumnIndex)
				Exit Sub
			End If
			.Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = System.Drawing.Color.White
			.Cells(e.Row, e.Column).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 166, 166))
			int年 = .Cells(e.Row, e.Column).Text
		End With
		
		'画面修正中の場合は終了
		If P_処理フラグ = True Then Exit Sub
		
		If spr和暦西暦.Sheets(0).ActiveRowIndex = 0 Then
			str元号 = lbl元号.Text
		Else
			With spr西暦.Sheets(0)
				' In Western mode the prefix is read from column 0 of the active spr西暦 row, not
				' from a clicked cell.
				str元号 = VB.Left(.Cells(.ActiveRowIndex, 0).Text, 2)
			End With
		End If
		If IsNumeric(txt月.Text) = True Then int月 = txt月.Text
		If int月 = 0 Then int月 = 1
		If int月 > 12 Then int月 = 12
		If IsNumeric(txt日.Text) = True Then int日 = txt日.Text
		If int日 = 0 Then int日 = 1
		
		P_処理日 = str元号 & VB6.Format(int年, "00") & "年" & VB6.Format(int月, "00") & "月" & VB6.Format(int日, "00") & "日"
		Call Sub_日付設定()
		' Sub_月表示 is called after Sub_日付設定, which has already received the new P_処理日.
		Call Sub_月表示()
		
	End Sub
	
	Private Sub spr和暦_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr和暦.CellClick
		
		'和暦をクリックした時
		Dim int年 As Integer
		Dim int月 As Integer
		Dim int日 As Integer
		Dim int_max As Integer
		Dim int_cnt As Integer
		Dim str元号 As String
		With spr和暦.Sheets(0)
			.Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = System.Drawing.Color.White
			.Cells(e.Row, e.Column).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 166, 166))
			str元号 = .Cells(e.Row, e.Column).Text
		End With
		
		' The year count comes from the clicked cell. An era that is not listed
		' leaves int_max at 0 and an empty year grid.
		Select Case str元号
			Case "平成" : int_max = 99
			Case "昭和" : int_max = 64
			Case "大正" : int_max = 15
			Case "明治" : int_max = 45
			Case "慶応" : int_max = 3
			Case "元治" : int_max = 1
			Case "文久" : int_max = 3
			Case "万延" : int_max = 1
			Case "安政" : int_max = 6
			Case "嘉永" : int_max = 6
			Case "弘化" : int_max = 4
			Case "天保" : int_max = 14
			Case "文政" : int_max = 12
			Case "文化" : int_max = 14
		End Select
		
		With spr年.Sheets(0)
			.ClearRange(0, 0, 10, 10, True)
			' Years go to (n \ 10, n Mod 10): year 64 lands in row 6 column 4, and cell (0,0)
			' stays blank, which the spr年 click handler rejects.
			For int_cnt = 1 To int_max
				.Cells(Int(int_cnt / 10), int_cnt Mod 10).Text = int_cnt
			Next 
		End With
		
		'画面修正中の場合は終了
		If P_処理フラグ = True Then Exit Sub
		
		' The year typed earlier is kept even if it exceeds the chosen era's count; only zero is
		' changed to 1.
		If IsNumeric(txt和暦年.Text) = True Then int年 = txt和暦年.Text
		If int年 = 0 Then int年 = 1
		If IsNumeric(txt月.Text) = True Then int月 = txt月.Text
		If int月 = 0 Then int月 = 1
		If int月 > 12 Then int月 = 12
		If IsNumeric(txt日.Text) = True Then int日 = txt日.Text
		If int日 = 0 Then int日 = 1
		
		P_処理日 = str元号 & VB6.Format(int年, "00") & "年" & VB6.Format(int月, "00") & "月" & VB6.Format(int日, "00") & "日"
		Call Sub_日付設定()
		
	End Sub
End Class
