' Handles the buttons of a date-entry helper form: a keypad that types digits into era-year, month
' and day boxes, era selection, backspace, clear, a calendar stepper and the confirm button that
' builds the final text. The keypad and backspace act on whichever box P_年月日Forcus names, so that
' field must stay current as focus moves between the boxes. The stepper keeps G_選択日 as an
' eight-digit yyyyMMdd string and mirrors it into txt日付.Number before redrawing the calendar.
' Confirm reads either txt日付, when visible, or the three boxes, formats by the checked opt日付形式
' option, writes G_貼付文字列 and G_日付形式, clears G_FlgCancel and closes the form.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frm入力補助日付
    Inherits System.Windows.Forms.Form

    Public WithEvents txt六曜 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three boxes are the keypad targets; the keypad never writes more than two characters
    ''' into any of them.
    ''' </summary>
    Private WithEvents txt日 As System.Windows.Forms.TextBox
    Private WithEvents txt月 As System.Windows.Forms.TextBox
    Private WithEvents txt和暦年 As System.Windows.Forms.TextBox
    Private WithEvents lbl日 As System.Windows.Forms.Label
    Private WithEvents lbl月 As System.Windows.Forms.Label
    Private WithEvents lbl年 As System.Windows.Forms.Label
    Private WithEvents lbl元号 As System.Windows.Forms.Label

	'/*******************************************************************/
	'/*日付文字列変数宣言                                               */
	'/*******************************************************************/

	'/*******************************************************************/
	'/*切替ボタン押下時の動作                                           */
	'/*******************************************************************/
	'/*表示切替動作                                                     */
	Private Sub cmd切替1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd切替1.Click
		
		' cmd切替2 passes 1 where this passes 2, so the two buttons switch Sub_表示設定 between the same
		' two display modes.
		Call Sub_表示設定(2)
		
	End Sub
	
	Private Sub cmd切替2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd切替2.Click
		
		Call Sub_表示設定(1)
		
	End Sub


    '/*******************************************************************/
    '/*入力ボタン押下時の動作                                           */
    '/*******************************************************************/
    '/*1から9までの数値ボタンを押した時に、入力項目１文字を入力する      */
    Private Sub cmd入力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd入力.Click
        ' GetIndex gives the clicked button's position in the cmd入力 control array; its caption is
        ' narrowed so a full-width digit becomes a half-width character before it is typed.
        Dim Index As Short = cmd入力.GetIndex(eventSender)
        Dim BTN_Moji As String = StrConv(cmd入力(Index).Text, VbStrConv.Narrow)


        ' Set before any Focus call below, so it is already raised by the time the focus changes.
        P_ボタン押下 = True
        ' Buttons are told apart by control name: _cmd入力_10, _11 and _12 only move focus to month,
        ' day and year and type nothing, while every other button types its digit.
        Select Case eventSender.name
            '月入力ボタンを押したら月入力項目にフォーカスを移動
            '日入力ボタンを押したら日入力項目にフォーカスを移動
            '年入力ボタンを押したら年入力項目にフォーカスを移動
            Case _cmd入力_10.Name
                txt月.Focus()
            Case _cmd入力_11.Name
                txt日.Focus()
            Case _cmd入力_12.Name
                txt和暦年.Focus()

            '数字ボタンを現在のフォーカス位置の項目に入力
            Case Else
                ' The target box comes from P_年月日Forcus rather than from which control currently
                ' has focus.
                Select Case P_年月日Forcus
                    Case txt和暦年.Name
                        ' A two-character selection is overwritten by the single digit.
                        If txt和暦年.SelectionLength = 2 Then
                            txt和暦年.Text = BTN_Moji
                            txt和暦年.SelectionStart = 2
                        ElseIf txt和暦年.SelectionLength = 1 Then
                            ' With one character selected, a one-character text is replaced
                            ' outright; in a two-character text the selected position is
                            ' overwritten, e.g. "05" with its second character selected and 8
                            ' pressed gives "08".
                            If txt和暦年.Text.Length = 1 Then
                                txt和暦年.Text = BTN_Moji
                            Else
                                If txt和暦年.SelectionStart = 0 Then
                                    txt和暦年.Text = BTN_Moji & Mid(txt和暦年.Text, 2)
                                ElseIf txt和暦年.SelectionStart = 1 Then
                                    txt和暦年.Text = Mid(txt和暦年.Text, 1, 1) & BTN_Moji
                                End If
                            End If
                            ' Moves the caret past the digit just written.
                            txt和暦年.SelectionStart = txt和暦年.SelectionStart + 1
                        Else
                            ' With no selection the digit is appended only while the text is
                            ' shorter than two characters; a full box ignores the press.
                            If txt和暦年.Text.Length < 2 Then
                                txt和暦年.Text = txt和暦年.Text & BTN_Moji
                                P_年月日Forcus = txt和暦年.Name
                            Else
                            End If
                        End If
                    ' Same overwrite and append rules as the year box.
                    Case txt月.Name
                        If txt月.SelectionLength = 2 Then
                            txt月.Text = BTN_Moji
                            txt月.SelectionStart = 2
                        ElseIf txt月.SelectionLength = 1 Then
                            If txt月.Text.Length = 1 Then
                                txt月.Text = BTN_Moji
                            Else
                                If txt月.SelectionStart = 0 Then
                                    txt月.Text = BTN_Moji & Mid(txt月.Text, 2)
                                ElseIf txt月.SelectionStart = 1 Then
                                    txt月.Text = Mid(txt月.Text, 1, 1) & BTN_Moji
                                End If
                            End If
                            txt月.SelectionStart = txt月.SelectionStart + 1
                        Else
                            If txt月.Text.Length < 2 Then
                                txt月.Text = txt月.Text & BTN_Moji
                            Else
                            End If
                        End If
                    ' Same overwrite and append rules as the year box.
                    Case txt日.Name
                        If txt日.SelectionLength = 2 Then
                            txt日.Text = BTN_Moji
                            txt日.SelectionStart = 2
                        ElseIf txt日.SelectionLength = 1 Then
                            If txt日.Text.Length = 1 Then
                                txt日.Text = BTN_Moji
                            Else
                                If txt日.SelectionStart = 0 Then
                                    txt日.Text = BTN_Moji & Mid(txt日.Text, 2)
                                ElseIf txt日.SelectionStart = 1 Then
                                    txt日.Text = Mid(txt日.Text, 1, 1) & BTN_Moji
                                End If
                            End If
                            txt日.SelectionStart = txt日.SelectionStart + 1
                        Else
                            If txt日.Text.Length < 2 Then
                                txt日.Text = txt日.Text & BTN_Moji
                            Else
                            End If
                        End If
                End Select
        End Select
    End Sub
	
	'/*元号入力ボタン押下動作                                           */
	'/*元号ボタンを押し、選択した項目をラベルに表示する                 */
	Private Sub cmd元号_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd元号.Click
		Dim Index As Short = cmd元号.GetIndex(eventSender)
		Dim BTN_Moji As String

		BTN_Moji = cmd元号(Index).Text

		'元号表示ラベルの移送
		Select Case eventSender.name
			' The era name is chosen by which button was clicked, not by the button's caption.
			Case _cmd元号_0.Name
				lbl元号.Text = "明治"
			Case _cmd元号_1.Name
				lbl元号.Text = "大正"
			Case _cmd元号_2.Name
				lbl元号.Text = "昭和"
			Case _cmd元号_3.Name
				lbl元号.Text = "平成"
		End Select
		
		'年入力ボックスにフォーカスを移す
		txt和暦年.Focus()
		
	End Sub
	
    '/*BSボタン押下時の動作                                            */
    Private Sub cmdBS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBS.Click
        '該当する項目の１文字を削除する

        Select Case P_年月日Forcus
            Case txt和暦年.Name
                ' Always removes the last character regardless of caret position; an empty box
                ' makes focus step back to the previous field instead.
                If txt和暦年.Text.Length = 0 Then
                    txt和暦年.Focus()
                Else
                    txt和暦年.Text = Mid(txt和暦年.Text, 1, txt和暦年.Text.Length - 1)
                    txt和暦年.SelectionStart = txt和暦年.Text.Length
                    txt和暦年.Focus()
                End If
            Case txt月.Name
                ' An empty month sends focus back to the year box with the caret at its end;
                ' nothing is deleted there by this press.
                If txt月.Text.Length = 0 Then
                    txt和暦年.SelectionStart = txt和暦年.Text.Length
                    txt和暦年.Focus()
                Else
                    txt月.Text = Mid(txt月.Text, 1, txt月.Text.Length - 1)
                    txt月.SelectionStart = txt月.Text.Length
                    txt月.Focus()
                End If
            Case txt日.Name
                ' An empty day steps back to the month box the same way, e.g. month "12" gets the
                ' caret at position 2.
                If txt日.Text.Length = 0 Then
                    txt月.SelectionStart = txt月.Text.Length
                    txt月.Focus()
                Else
                    txt日.Text = Mid(txt日.Text, 1, txt日.Text.Length - 1)
                    txt日.SelectionStart = txt日.Text.Length
                    txt日.Focus()
                End If

        End Select


    End Sub

    '/*クリアボタン押下時の動作                                        */
    '/*日付入力項目を空白にする                                       */
    Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click
        'ラベル・入力ボックスを初期化する
        lbl元号.Text = "平成"
        ' Only the era label and the three boxes are reset; txt日付, the format options and the
        ' checkbox keep their state.
        txt和暦年.Text = ""
        txt月.Text = ""
        txt日.Text = ""

        txt和暦年.Focus()

    End Sub

	'/*決定ボタン押下時の動作                                          */
	'/*     表示されている情報を決定する                               */
	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
		'日付を設定する変数を宣言する
		Dim P_日付 As String = ""

        ' When txt日付 is shown, the date comes from it, or from G_選択日 if its text is not a valid
        ' date. Only the first eight digits are then read, so a Number of yyyyMMdd followed by
        ' 000000, as the stepper writes it, becomes yyyy/MM/dd.
        If txt日付.Visible = True Then  '日付ボックスを表示中
            If IsDate(txt日付.Text) Then '日付に変換可能の場合
                '日付入力ボックスの値を設定する
                P_日付 = CStr(txt日付.Number)
            Else
                '選択されてた日付を設定する
                P_日付 = G_選択日
            End If

            '西暦４、５、６よりハイフンを追加する
            P_日付 = Mid(P_日付, 1, 4) & "/" & Mid(P_日付, 5, 2) & "/" & Mid(P_日付, 7, 2)

            '日付形式に変換する
            If G_西暦表示 = False Then '和暦表示
                ' VB6.Format takes gggee for era name plus two-digit era year and mm for month,
                ' while G_日付形式 stores the same layout with MM, the .NET month specifier; each pair
                ' must be changed together.
                If opt日付形式(0).Checked Then
                    P_日付 = VB6.Format(P_日付, "gggee年mm月dd日")
                    G_日付形式 = "gggee年MM月dd日"
                ElseIf opt日付形式(1).Checked Then
                    P_日付 = VB6.Format(P_日付, "gggee年mm月  日")
                    G_日付形式 = "gggee年MM月  日"
                ElseIf opt日付形式(2).Checked Then
                    P_日付 = VB6.Format(P_日付, "gggee年  月  日")
                    G_日付形式 = "gggee年  月  日"
                ElseIf opt日付形式(3).Checked Then
                    ' The era-only form keeps the era name but blanks year, month and day.
                    P_日付 = VB6.Format(P_日付, "ggg  年  月  日")
                    G_日付形式 = "ggg  年  月  日"
                ElseIf opt日付形式(4).Checked Then
                    P_日付 = "年月日不詳"
                    G_日付形式 = "年月日不詳"
                End If
            Else '西暦表示
                If opt日付形式(0).Checked Then
                    P_日付 = VB6.Format(P_日付, "yyyy年mm月dd日")
                    G_日付形式 = "yyyy年MM月dd日"
                ElseIf opt日付形式(1).Checked Then
                    P_日付 = VB6.Format(P_日付, "yyyy年mm月  日")
                    G_日付形式 = "yyyy年MM月  日"
                ElseIf opt日付形式(2).Checked Then
                    P_日付 = VB6.Format(P_日付, "yyyy年  月  日")
                    G_日付形式 = "yyyy年  月  日"
                ElseIf opt日付形式(3).Checked Then
                    ' The Western blank form has no era to keep, so it is a fixed template.
                    P_日付 = "    年  月  日"
                    G_日付形式 = "    年  月  日"
                ElseIf opt日付形式(4).Checked Then
                    P_日付 = "年月日不詳"
                    G_日付形式 = "年月日不詳"
                End If
            End If
            '日付形式に「不詳」の文字を追加する
            If chk日付形式.Visible = True And chk日付形式.Enabled = True And chk日付形式.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Appends 不詳 only when the checkbox is visible, enabled and checked; G_日付形式 keeps
                ' the value set above.
                P_日付 = P_日付 & "不詳"
            End If

        Else
            '項目のチェックを行い、日付と判断した場合は日付を完成する
            Select Case Disp_Type
                ' Disp_Type 1 always produces the full era date: every box must be numeric and
                ' nonzero, and the concatenated era string must pass IsDate.
                Case 1  '和暦入力だけの場合
                    If IsNumeric(txt和暦年.Text) = False Or IsNumeric(txt月.Text) = False Or IsNumeric(txt日.Text) = False Then
                        MsgBox("不正な日付です。", MsgBoxStyle.Exclamation)
                        Exit Sub
                    ElseIf CInt(txt和暦年.Text) = 0 Or CInt(txt月.Text) = 0 Or CInt(txt日.Text) = 0 Then
                        MsgBox("不正な日付です。", MsgBoxStyle.Exclamation)
                        Exit Sub
                    ElseIf IsDate(lbl元号.Text & txt和暦年.Text & "年" & txt月.Text & "月" & txt日.Text & "日") Then
                        '表示形式の日付を設定する
                        P_日付 = VB6.Format(lbl元号.Text & txt和暦年.Text & "年" & txt月.Text & "月" & txt日.Text & "日", "gggee年mm月dd日")
                        G_日付形式 = "gggee年MM月dd日"
                    Else
                        MsgBox("不正な日付です。", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Case Else
                    ' Other Disp_Type values follow the checked format option, and only the fields
                    ' that option shows are validated.
                    Dim P_元号 As String
                    Dim P_年 As String
                    Dim P_月 As String
                    Dim P_日 As String
                    P_元号 = lbl元号.Text
                    P_年 = txt和暦年.Text
                    P_月 = txt月.Text
                    P_日 = txt日.Text

                    If opt日付形式(0).Checked Then
                        '入力された値が正しい日付かチェックする
                        If IsDate(lbl元号.Text & txt和暦年.Text & "年" & txt月.Text & "月" & txt日.Text & "日") Then
                            '表示形式の日付を設定する
                            P_日付 = VB6.Format(lbl元号.Text & txt和暦年.Text & "年" & txt月.Text & "月" & txt日.Text & "日", "gggee年mm月dd日")
                            G_日付形式 = "gggee年MM月dd日"
                        Else
                            MsgBox("不正な日付です。", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    ElseIf opt日付形式(1).Checked Then
                        '入力された値が正しい日付かチェックする
                        Dim P_YYYYMM As String '日付と判断する文字
                        'チェック項目を連結する
                        P_YYYYMM = lbl元号.Text & txt和暦年.Text & "年" & txt月.Text & "月01日"
                        ' The day is fixed at 01 so only era, year and month are checked. Year and
                        ' month are then right-aligned to width two with spaces, e.g. "5" becomes
                        ' " 5".
                        If IsDate(P_YYYYMM) Then
                            '月の桁数を統一し表示形式の日付を設定する
                            P_日付 = P_元号 & Microsoft.VisualBasic.Right("  " & P_年, 2) & "年" & Microsoft.VisualBasic.Right("  " & P_月, 2) & "月  日"
                            G_日付形式 = "gggee年MM月  日"
                        Else
                            MsgBox("不正な日付です。", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    ElseIf opt日付形式(2).Checked Then
                        Dim P_YYYYMM As String
                        'チェック項目を連結する
                        P_YYYYMM = lbl元号.Text & txt和暦年.Text & "年01月01日"
                        ' Month and day are fixed at 01 so only era and year are checked.
                        If IsDate(P_YYYYMM) Then
                            '年の桁数を統一し表示形式の日付を設定する
                            P_日付 = P_元号 & Microsoft.VisualBasic.Right("  " & P_年, 2) & "年  月  日"
                            G_日付形式 = "gggee年  月  日"
                        Else
                            MsgBox("不正な日付です。", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    ElseIf opt日付形式(3).Checked Then
                        ' No validation here: year, month and day are blank whatever the boxes
                        ' hold.
                        P_日付 = P_元号 & "  年  月  日"
                        G_日付形式 = "ggg  年  月  日"

                    ElseIf opt日付形式(4).Checked Then
                        P_日付 = "年月日不詳"
                        G_日付形式 = "年月日不詳"

                    End If

                    '日付形式に「不詳」の文字を追加する
                    If chk日付形式.Enabled = True And chk日付形式.CheckState = System.Windows.Forms.CheckState.Checked Then
                        ' Unlike the txt日付 path, this check ignores Visible and also replaces
                        ' G_日付形式 with 不詳.
                        P_日付 = P_日付 & "不詳"
                        G_日付形式 = "不詳"
                    End If
            End Select
        End If

        '文字列を加工する
        If Disp_Type <> 1 Then
            ' Strips a zero that follows a non-digit first two characters, "年" or "月". Example:
            ' "平成05年03月07日" becomes "平成5年3月7日". Disp_Type 1 skips this and keeps the zero-padded
            ' form.
            If Not (Char.IsDigit(P_日付, 0) And Char.IsDigit(P_日付, 1)) Then
                ' The digit check protects a Western four-digit year: replacing its first two
                ' digits plus 0 would drop a zero from inside the year.
                P_日付 = P_日付.Replace(P_日付.Substring(0, 2) & "0", P_日付.Substring(0, 2) & "")
            End If
            P_日付 = P_日付.Replace("年0", "年").Replace("月0", "月")
            ' Collapses two-space blanks before 月 and 日, e.g. the year-only result "平成 5年  月  日"
            ' becomes "平成 5年月日".
            P_日付 = P_日付.Replace("  月", "月").Replace("  日", "日")
        End If


        '貼り付け値を設定する'
        G_貼付文字列 = P_日付
        ' Cleared only on a successful confirm; the Exit Sub paths after a validation message
        ' leave the flag as it was.
        G_FlgCancel = False
        '画面を閉じる'
        Me.Close()

    End Sub

	'/* カレンダーの月移動 */
    Private Sub cmd年月移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd年月移動.Click
        Dim Index As Short = cmd年月移動.GetIndex(eventSender)


        Dim P_日付 As Date
        Dim P_移動月数 As Integer
        Dim P_発行日付 As String
        ' Any failure, such as an unparseable G_選択日 or a shift beyond Date's range, is swallowed
        ' before G_選択日 is reassigned, so it stays unchanged and the calendar is not redrawn.
        Try
            '文字列を日付に変換する
            P_発行日付 = Mid(G_選択日, 1, 4) & "/" & Mid(G_選択日, 5, 2) & "/" & Mid(G_選択日, 7, 2)
            ' G_選択日 must be an eight-digit yyyyMMdd string; it is parsed with invariant culture so
            ' the slash pattern does not depend on the user's locale.
            P_日付 = Date.Parse(VB6.Format(P_発行日付, "yyyy/mm/dd"), System.Globalization.DateTimeFormatInfo.InvariantInfo)

            '移動月数を設定する
            P_移動月数 = 0
            ' Index 0 and 1 step one month forward and back, 2 and 3 a year, 4 and 5 five years, 6
            ' and 7 ten years; any other index moves zero months.
            Select Case Index
                Case 0
                    P_移動月数 = 1
                Case 1
                    P_移動月数 = -1
                Case 2
                    P_移動月数 = 12
                Case 3
                    P_移動月数 = -12
                Case 4
                    P_移動月数 = 60
                Case 5
                    P_移動月数 = -60
                Case 6
                    P_移動月数 = 120
                Case 7
                    P_移動月数 = -120
            End Select

            'カレンダーの日付に配置について、ヘッダーをセットする
            P_日付 = P_日付.AddMonths(P_移動月数)
            ' AddMonths clamps the day to the target month's length, e.g. day 31 moved into a
            ' 30-day month becomes 30, before the result is written back as yyyyMMdd.
            G_選択日 = P_日付.ToString("yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo)

            ' Fixed-width digit strings compare in the same order as the dates they encode, so
            ' this string comparison clamps G_選択日 to a lower bound.
            If "18681023" > G_選択日 Then
                G_選択日 = "18681023"
            End If
            ' Appending 000000 gives the fourteen-digit Number that cmd決定 later cuts back to its
            ' first eight digits.
            txt日付.Number = Long.Parse(G_選択日 & "000000")

            'カレンダー表示
            Call Sub_カレンダー表示(G_選択日)

        Catch ex As Exception
            '無視


        End Try

    End Sub
	
End Class
