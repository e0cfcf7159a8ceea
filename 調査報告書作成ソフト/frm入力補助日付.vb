' A date-picking dialog that reads and writes the shared selected date G_選択日. On load it turns
' whatever string arrives (an era form with blank fields, a slash form, a 年月日 form, or eight
' digits) into yyyymmdd, with any unusable input falling back to today. It then fills the date
' box, the era, year, month and day boxes, and a month calendar from that value. Clicking a
' calendar day rewrites G_選択日 and the date box, and double-clicking a filled day hands off to the
' 決定 handler. Closing the form for any reason clears G_選択日.
Option Strict Off
Option Explicit On

Imports System.Globalization
Imports GrapeCity.Win.Editors.ComponentModel
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frm入力補助日付
	Inherits System.Windows.Forms.Form

	Private Sub cmd本日_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd本日.Click
		G_選択日 = VB6.Format(Today, "yyyymmdd")
		' Number takes a yyyymmddHHmmss long, so six zeros are appended to set the time to
		' midnight.
		txt日付.Number = Long.Parse(String.Format("{0}", G_選択日) & "000000")
		Sub_カレンダー表示(G_選択日)
		' Keeps the hidden overlay box in step with the date box that is shown.
		txt日付2.Text = txt日付.Text
		' Only these five eras are recognised. For any other text, lbl元号 keeps its previous value.
		If InStr(txt日付.Text, "明治") > 0 Then
			lbl元号.Text = "明治"
		ElseIf InStr(txt日付.Text, "大正") > 0 Then
			lbl元号.Text = "大正"
		ElseIf InStr(txt日付.Text, "昭和") > 0 Then
			lbl元号.Text = "昭和"
		ElseIf InStr(txt日付.Text, "平成") > 0 Then
			lbl元号.Text = "平成"
		ElseIf InStr(txt日付.Text, "令和") > 0 Then
			lbl元号.Text = "令和"
		End If
		' The era year, month and day boxes are filled from the formatted text of the date box,
		' not from G_選択日.
		txt和暦年.Text = VB6.Format(txt日付.Text, "ee")
		txt月.Text = VB6.Format(txt日付.Text, "mm")
		txt日.Text = VB6.Format(txt日付.Text, "dd")
	End Sub

	Private Sub cmd戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd戻る.Click
		' Marks the dialog as cancelled before closing. FormClosing then clears G_選択日.
		G_FlgCancel = True
		Me.Close()
	End Sub

	Public Sub frm入力補助日付_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim strWork As String
		Dim n民歴年 As Integer
		Dim n民歴月 As Integer
		Dim n民歴日 As Integer

		Dim strColor As String
		Dim N_G As Integer
		Dim N_R As Integer
		Dim N_B As Integer
		Dim strTmp As String
		Dim semicolonPosition As Integer

		Me.Icon = mdiMain.Icon

		' strSelect keeps the raw incoming string because G_選択日 is normalised below. The
		' blank-field and 不詳 checks later need the original text, and Nothing becomes "" so InStr
		' and Length work on it.
		strSelect = G_選択日
		If strSelect = Nothing Then
			strSelect = ""
		End If

		' Height is given in twips and converted, while width is a fixed pixel value.
		Me.Height = VB6.TwipsToPixelsY(4710)

		Me.Width = 550

		' The saved position is held in twips.
		Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
		Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)

		' The alternate frame, the overlay date box and the separate era, year, month and day
		' controls are stacked on the primary controls' position and start hidden.
		Frame2.Top = Frame1.Top
		Frame2.Left = Frame1.Left
		Frame2.Visible = False

		txt日付2.Top = txt日付.Top
		txt日付2.Left = txt日付.Left
		txt日付2.Visible = False

		lbl元号.Top = txt日付2.Top
		lbl年.Top = txt日付2.Top
		lbl月.Top = txt日付2.Top
		lbl日.Top = txt日付2.Top
		txt和暦年.Top = txt日付2.Top
		txt月.Top = txt日付2.Top
		txt日.Top = txt日付2.Top

		lbl元号.Visible = False
		lbl年.Visible = False
		lbl月.Visible = False
		lbl日.Visible = False
		txt和暦年.Visible = False
		txt月.Visible = False
		txt日.Visible = False


		'２０１５．１０．２６ （初期表示）日付入力補助を編集ヘルパーコンボに変更
		strWork = ""
		'２０１８／１２／１２
		If Fun_設定値取得("日付入力補助初期表示", strWork) Then
			' A stored value of "0" selects display mode 2. Any other value, or a missing setting,
			' selects mode 1.
			If strWork = "0" Then
				Call Sub_表示設定(2)
			Else
				Call Sub_表示設定(1)
			End If
		Else
			Call Sub_表示設定(1)
		End If

		'２０１０．１１．３１追加
		If Fun_設定値取得("日付入力補助背景色", strWork) Then
			' The colour setting is "R,G,B", and semicolonPosition is really the zero-based index
			' of the next comma. For "255,221,221", InStr gives 4 and the index is 3, so R=255 and
			' the rest is "221,221", giving G=221 and B=221. Without the setting, Frame_BackColor
			' keeps its prior value.
			strColor = strWork
			semicolonPosition = InStr(strColor, ",") - 1
			N_R = CInt(strColor.Substring(0, semicolonPosition))
			strColor = strColor.Substring(semicolonPosition + 1)
			semicolonPosition = InStr(strColor, ",") - 1
			N_G = CInt(strColor.Substring(0, semicolonPosition))
			N_B = CInt(strColor.Substring(semicolonPosition + 1))
			Frame_BackColor = System.Drawing.ColorTranslator.FromOle(RGB(N_R, N_G, N_B))
		End If

		Me.BackColor = Frame_BackColor

		' The same background is pushed to the frames, the option buttons and the checkbox so they
		' blend with the form.
		Frame1.BackColor = Me.BackColor
		Frame2.BackColor = Me.BackColor

		_opt日付形式_0.BackColor = Me.BackColor
		_opt日付形式_1.BackColor = Me.BackColor
		_opt日付形式_2.BackColor = Me.BackColor
		_opt日付形式_3.BackColor = Me.BackColor
		_opt日付形式_4.BackColor = Me.BackColor
		chk日付形式.BackColor = Me.BackColor

		G_FlgCancel = True '//20100408 「エスケープ押すと画面が閉じます」に対する対応

		If G_選択日 = "" Then
			G_選択日 = VB6.Format(Today, "yyyymmdd")
		Else
			''=============  追加
			Dim str選択日 As String = G_選択日
			Try

				' Era form. A blank year becomes the current era year for 平成 and 01 for the other
				' eras, and blank month or day become today's month or day. The string is
				' zero-padded and parsed with the Japanese calendar, then reformatted as
				' yyyy/MM/dd.
				If G_選択日.Substring(0, 2) = "明治" Or G_選択日.Substring(0, 2) = "大正" Or G_選択日.Substring(0, 2) = "昭和" Or G_選択日.Substring(0, 2) = "平成" Or G_選択日.Substring(0, 2) = "令和" Then
					Dim jpCulture As System.Globalization.CultureInfo = New CultureInfo("ja-JP", True)
					jpCulture.DateTimeFormat.Calendar = New JapaneseCalendar
					If str選択日.Substring(0, 2) = "平成" Then
						' In "ggyy年MM月dd日" the era name takes the first two characters, so
						' Substring(2, 2) is the two-digit era year.
						str選択日 = str選択日.Replace("  年", DateTime.Today.ToString("ggyy年MM月dd日", jpCulture).Substring(2, 2) & "年")
					Else
						str選択日 = str選択日.Replace("  年", "01年")

					End If
					str選択日 = str選択日.Replace("  月", DateTime.Today.ToString("MM月dd日", jpCulture).Substring(0, 2) & "月")
					str選択日 = str選択日.Replace("  日", DateTime.Today.ToString("dd日", jpCulture).Substring(0, 2) & "日")
					str選択日 = str選択日.Replace(" ", "0")

					Dim ld As DateTime = Date.ParseExact(str選択日, "ggyy年MM月dd日", jpCulture)
					G_選択日 = ld.ToString("yyyy/MM/dd", DateTimeFormatInfo.InvariantInfo)
				Else
					' Slash form. Blank year, month or day are filled from today, and any other
					' spaces become zeros.
					If str選択日.Substring(4, 1) = "/" Then
						str選択日 = str選択日.Replace("    /", DateTime.Today.ToString("yyyy", DateTimeFormatInfo.InvariantInfo) & "/")
						str選択日 = str選択日.Replace("/  /", "/" & DateTime.Today.ToString("MM") & "/")
						str選択日 = str選択日.Replace("/  ", "/" & DateTime.Today.ToString("dd"))
						str選択日 = str選択日.Replace(" ", "0")

					Else
						' Kanji form. Blanks are filled from today, and 年 and 月 are then turned
						' into slashes with 日 dropped, so the result matches the slash form.
						str選択日 = str選択日.Replace("    年", DateTime.Today.ToString("yyyy", DateTimeFormatInfo.InvariantInfo) & "年")
						str選択日 = str選択日.Replace("  月", DateTime.Today.ToString("MM") & "月")
						str選択日 = str選択日.Replace("  日", DateTime.Today.ToString("dd") & "日")
						'UPGRADE_WARNING: オブジェクト str選択日 の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						str選択日 = str選択日.Replace(" ", "0")
						'UPGRADE_WARNING: オブジェクト str選択日 の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						str選択日 = str選択日.Replace("年", "/").Replace("月", "/").Replace("日", "")
					End If

					' Eight bare digits get slashes so IsDate can check them.
					If InStr(str選択日, "/") = 0 And str選択日.Length = 8 Then
						G_選択日 = str選択日.Substring(0, 4) & "/" & str選択日.Substring(4, 2) & "/" & str選択日.Substring(6, 2)

					Else
						G_選択日 = str選択日

					End If

				End If
				' Valid dates are stored as yyyymmdd by removing slashes. Invalid ones, and any
				' exception such as a Substring past the end of a short string, become today.
				If IsDate(G_選択日) Then
					G_選択日 = G_選択日.Replace("/", "")
				Else
					G_選択日 = DateTime.Today.ToString("yyyyMMdd", DateTimeFormatInfo.InvariantInfo)
				End If
			Catch ex As Exception
				G_選択日 = DateTime.Today.ToString("yyyyMMdd", DateTimeFormatInfo.InvariantInfo)
			End Try
		End If
		'============= 追加 終わり
		opt日付形式.Item(0).Checked = True

		If Disp_Type = 1 Then
		Else
			' Option 0 is the default. The longest blank pattern is tested first because "  年  月
			' 日" also contains "  月  日" and "  日".
			If InStr(strSelect, "  年  月  日") > 0 Then
				opt日付形式.Item(3).Checked = True
			ElseIf InStr(strSelect, "  月  日") > 0 Then
				opt日付形式.Item(2).Checked = True
			ElseIf InStr(strSelect, "  日") > 0 Then
				opt日付形式.Item(1).Checked = True
			End If

			'不詳タイプの設定
			If Disp_Type = 4 Or Disp_Type = 5 Then
				' The Length check guards Substring(11, 2), which reads the characters at
				' zero-based positions 11 and 12.
				If strSelect = "年月日不詳" Then
					opt日付形式.Item(4).Checked = True
				ElseIf strSelect.Length >= 13 Then
					If strSelect.Substring(11, 2) = "不詳" Then
						chk日付形式.Checked = True
					End If
				End If
			End If
		End If



		' Western display switches the date field format and the option captions from era to
		' four-digit years.
		If G_西暦表示 = True Then
			'UPGRADE_WARNING: オブジェクトtxt日付.Fields の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			txt日付.Fields.Clear()
			'UPGRADE_WARNING: オブジェクトtxt日付.Fields の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			txt日付.Fields.AddRange("yyyy年MM月dd日")
			'UPGRADE_WARNING: オブジェクトtxt日付.DisplayFields の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			txt日付.DisplayFields.Clear()
			'UPGRADE_WARNING: オブジェクトtxt日付.DisplayFields の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			txt日付.DisplayFields.AddRange("yyyy年MM月dd日")
			opt日付形式(0).Text = "○○○○年○○月○○日"
			opt日付形式(1).Text = "○○○○年○○月　　日"
			opt日付形式(2).Text = "○○○○年　　月　　日"
			opt日付形式(3).Text = "　　　　年　　月　　日"
		End If

		'UPGRADE_WARNING: オブジェクト G_選択日 の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		'UPGRADE_WARNING: オブジェクト txt日付.Number の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		txt日付.Number = Val(String.Format("{0:00000000}", G_選択日) & "000000")
		' The overlay box now holds the formatted text of G_選択日, and strWork is parsed below to
		' split it into era, year, month and day.
		txt日付2.Text = txt日付.Text
		strWork = txt日付2.Text

		'元号の設定
		If Mid(strWork, 1, 2) = "明治" Then
			lbl元号.Text = "明治"
		ElseIf Mid(strWork, 1, 2) = "大正" Then
			lbl元号.Text = "大正"
		ElseIf Mid(strWork, 1, 2) = "昭和" Then
			lbl元号.Text = "昭和"
		ElseIf Mid(strWork, 1, 2) = "平成" Then
			lbl元号.Text = "平成"
		ElseIf Mid(strWork, 1, 2) = "令和" Then
			lbl元号.Text = "令和"
		End If

		' Scans backwards from the character before 年 to the first non-numeric one, then takes the
		' digits up to 年. For "令和05年…", positions 4 and 3 are digits and 和 at 2 is not, so strTmp
		' is "05年…" and the year is "05". An all-digit prefix such as a four-digit year finds no
		' non-numeric character and leaves txt和暦年 unchanged.
		If InStr(strWork, "年") > 0 Then
			'西暦変換
			For n民歴年 = InStr(strWork, "年") - 1 To 1 Step -1
				If Not IsNumeric(Mid(strWork, n民歴年, 1)) Then
					strTmp = Mid(strWork, n民歴年 + 1)
					If InStr(strTmp, "年") > 1 Then
						txt和暦年.Text = Mid(strTmp, 1, InStr(strTmp, "年") - 1)
						Exit For
					End If
				End If
			Next n民歴年
		End If

		' The same scan stops at 年 before the month digits and extracts them.
		If InStr(strWork, "月") > 0 Then
			For n民歴月 = InStr(strWork, "月") - 1 To 1 Step -1
				If Not IsNumeric(Mid(strWork, n民歴月, 1)) Then
					strTmp = Mid(strWork, n民歴月 + 1)
					If InStr(strTmp, "月") > 1 Then
						txt月.Text = Mid(strTmp, 1, InStr(strTmp, "月") - 1)
						Exit For
					End If
				End If
			Next n民歴月
		End If

		' The same scan stops at 月 before the day digits.
		If InStr(strWork, "日") > 0 Then
			For n民歴日 = InStr(strWork, "日") - 1 To 1 Step -1
				If Not IsNumeric(Mid(strWork, n民歴日, 1)) Then
					strTmp = Mid(strWork, n民歴日 + 1)
					If InStr(strTmp, "日") > 1 Then
						txt日.Text = Mid(strTmp, 1, InStr(strTmp, "日") - 1)
						Exit For
					End If
				End If
			Next n民歴日
		End If


		' The calendar is drawn for the month of the normalised yyyymmdd value.
		Call Sub_カレンダー表示(G_選択日)

		txt六曜.Text = Fun_六曜取得(txt日付.Text)

	End Sub

	Private Sub frm入力補助日付_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' Cancel is read and written back unchanged, so closing is never blocked, and the shared
		' date is cleared for every close reason.
		G_選択日 = ""
		eventArgs.Cancel = Cancel
	End Sub

	Private Sub opt日付形式_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt日付形式.CheckedChanged
		' Only the button being checked reacts. Options 0 to 3 allow the 不詳 checkbox, while option
		' 4 unticks and disables it.
		If eventSender.Checked Then
			Dim Index As Short = opt日付形式.GetIndex(eventSender)
			If Index < 4 Then
				chk日付形式.Enabled = True
			Else
				chk日付形式.Checked = False
				chk日付形式.Enabled = False
			End If
		End If
	End Sub


	''' <summary>
	''' Expects yyyymmdd. Gets the first of the month, then adds a month and subtracts a day to
	''' reach the month's last day.
	''' </summary>
	Private Sub Sub_カレンダー表示(ByRef str年月日 As String)
		Dim List_Date As Date
		Dim st日付 As Date

		Dim n日付 As Integer
		Dim N_Cnt As Short
		Dim Day_Of_Week As Long
		Dim n_Gyou As Short

		Dim Main_Date As String
		Dim Main_Date_Day As Long
		Dim str年月 As String
		Dim strMonth_End As String


		Dim objFont_N As System.Drawing.Font
		Dim objFont_T As System.Drawing.Font
		Try

			'今月の末日を求める
			str年月 = Mid(str年月日, 1, 4) & "/" & Mid(str年月日, 5, 2) & "/01"

			List_Date = DateTime.Parse(VB6.Format(str年月, "yyyy/mm/dd"), DateTimeFormatInfo.InvariantInfo)

			st日付 = List_Date
			st日付 = st日付.AddMonths(1)
			st日付 = st日付.AddDays(-1)

			strMonth_End = st日付.ToString("yyyy/MM/dd", DateTimeFormatInfo.InvariantInfo)

			With sprカレンダー.Sheets.Item(0)

				' Clears the whole 6×7 grid, colours column 0 pink and column 6 blue, and makes
				' every cell unfocusable until a day is written into it.
				For n_Gyou = 0 To 5
					For N_Cnt = 0 To 6
						.Cells.Item(n_Gyou, N_Cnt).Text = ""
						If N_Cnt = 0 Then
							.Cells.Item(n_Gyou, N_Cnt).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 221, 221))
						ElseIf N_Cnt = 6 Then
							.Cells.Item(n_Gyou, N_Cnt).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(222, 224, 254))
						Else
							.Cells.Item(n_Gyou, N_Cnt).BackColor = System.Drawing.Color.White
						End If

						.Cells.Item(n_Gyou, N_Cnt).CanFocus = False

					Next

				Next

				Main_Date_Day = 0




				' Runs once per day of the month. For a 30-day month the span is 29 days, plus 1.
				For n日付 = 1 To (st日付.Subtract(List_Date).Days + 1)

					If n日付 > 1 Then
						List_Date = List_Date.AddDays(1)
					End If

					str年月 = List_Date.ToString("yyyy/MM/dd", DateTimeFormatInfo.InvariantInfo)
					Main_Date = List_Date.ToString("yyyy/MM/dd", DateTimeFormatInfo.InvariantInfo)

					' With Weekday's default first day, Sunday gives column 0 and Saturday gives
					' column 6.
					Day_Of_Week = Weekday(CDate(Main_Date)) - 1

					' A new row starts at each Sunday except when the month begins on one. Six
					' rows cover a 31-day month that starts on a Saturday.
					If n日付 > 1 And Day_Of_Week = 0 Then
						Main_Date_Day = Main_Date_Day + 1
						'UPGRADE_WARNING: オブジェクト .Cells().Text の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
					End If
					.Cells.Item(Main_Date_Day, Day_Of_Week).Text = n日付

					' The day taken from characters 7 and 8 of the input becomes the active cell.
					If CShort(Mid(str年月日, 7, 2)) = n日付 Then
						Call .SetActiveCell(Main_Date_Day, Day_Of_Week)
						'UPGRADE_WARNING: オブジェクト .Cells().CanFocus の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。

					End If

					.Cells.Item(Main_Date_Day, Day_Of_Week).CanFocus = True

					objFont_N = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular)

					objFont_T = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)

					' 大安 days are shown in bold dark red, and every other day in regular black.
					If Fun_六曜取得(Main_Date) = "大安" Then
						.Cells.Item(Main_Date_Day, Day_Of_Week).ForeColor = System.Drawing.Color.DarkRed
						'UPGRADE_WARNING: オブジェクト .Cells().Font の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						.Cells.Item(Main_Date_Day, Day_Of_Week).Font = objFont_T
					Else
						.Cells.Item(Main_Date_Day, Day_Of_Week).ForeColor = System.Drawing.Color.Black
						'UPGRADE_WARNING: オブジェクト .Cells().Font の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						.Cells.Item(Main_Date_Day, Day_Of_Week).Font = objFont_N
					End If


				Next

			End With

			' The caption uses the era form, with a fixed 明治０１年 prefix when "gggee" formats to
			' "1868", and is made full-width.
			If VB6.Format(str年月, "gggee") = "1868" Then
				lbl年月.Text = "明治０１年" & StrConv(VB6.Format(str年月, "mm月"), vbWide)
			Else

				lbl年月.Text = StrConv(VB6.Format(str年月, "gggee年mm月"), vbWide)
			End If


			lbl年月2.Text = StrConv(VB6.Format(str年月, "yyyy年"), vbWide)

		Catch ex As Exception
			' Any failure, for example an unparsable input, is shown with the input value instead
			' of being raised.
			MsgBox(ex.Message & ":年月日=" & str年月日)
		End Try
	End Sub

	Private Sub sprカレンダー_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprカレンダー.CellClick
		If e.ColumnHeader Then
		Else
			With Me.sprカレンダー.Sheets.Item(0)

				' Blank cells are outside the month and are ignored.
				If .Cells(e.Row, e.Column).Text = "" Then
					Exit Sub
				End If

				' The clicked day, padded to two digits, replaces the day of the current year and
				' month in G_選択日.
				G_選択日 = VB6.Format(Mid(G_選択日, 1, 4) & "/" & Mid(G_選択日, 5, 2) & "/" & VB6.Format(.Cells(e.Row, e.Column).Text, "00"), "yyyymmdd")

			End With

			' Both values are fixed-width yyyymmdd, so string comparison orders them like dates.
			' Earlier days are clamped up to this value.
			If "18681023" > G_選択日 Then
				G_選択日 = "18681023"
			End If

			' Only the date box is updated here. The calendar, era boxes and 六曜 are not refreshed.
			txt日付.Number = Val(G_選択日 & "000000")

		End If

	End Sub

	Private Sub sprカレンダー_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprカレンダー.CellDoubleClick
		If e.ColumnHeader Then
		Else
			With Me.sprカレンダー.Sheets.Item(0)
				' Double-clicking a blank cell does nothing, and a filled cell confirms through
				' the 決定 button's handler.
				If .Cells(e.Row, e.Column).Text = "" Then
					Exit Sub
				End If
			End With
			Call cmd決定_Click(cmd決定, New System.EventArgs())

		End If
	End Sub
End Class
