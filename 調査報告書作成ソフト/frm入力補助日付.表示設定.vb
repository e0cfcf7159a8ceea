' Switches a date-entry helper form between a single-box date view and a split era-year/month/day
' view, and drives keyboard entry in the split view. Sub_表示設定 picks the frame and text boxes for
' the screen mode, then uses the shared Disp_Type value to choose which year/month buttons,
' date-format options and format checkbox appear. In the split view, each keypress is limited to
' digits and clears the shared P_ボタン押下 flag. Once a box holds two characters, focus moves on from
' year to month to day and back to year, unless that flag is True.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frm入力補助日付
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gamen 1 shows Frame1 and txt日付 with the six-day label box, and Gamen 2 shows Frame2 with the
    ''' era, year, month and day boxes; any other value changes nothing. Controls that a branch or
    ''' Disp_Type case leaves alone keep whatever visibility they already had.
    ''' </summary>
    Private Sub Sub_表示設定(ByVal Gamen As Integer)
        'Gamen =1 通常の日付表示
        'Gamen =2  和暦入力
        If Gamen = 1 Then
            Frame1.Visible = True
            Frame2.Visible = False
            txt日付.Visible = True
            txt日付2.Visible = False
            lbl出力形式.Visible = True
            lbl元号.Visible = False
            lbl年.Visible = False
            lbl月.Visible = False
            lbl日.Visible = False
            txt和暦年.Visible = False
            txt月.Visible = False
            txt日.Visible = False

            '利用目的に沿った表示
            Select Case Disp_Type
                ' Disp_Type values outside 1 to 7 skip every case, so the buttons and format
                ' options stay as they were. Case 1 hides the format label and all year/month
                ' buttons and format controls.
                Case 1  '日付なし
                    lbl出力形式.Visible = False
                    _cmd年月移動_7.Visible = False
                    _cmd年月移動_5.Visible = False
                    _cmd年月移動_4.Visible = False
                    _cmd年月移動_6.Visible = False
                    _opt日付形式_0.Visible = False
                    _opt日付形式_1.Visible = False
                    _opt日付形式_2.Visible = False
                    _opt日付形式_3.Visible = False
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
                ' Case 2 offers the first four format options with no year/month buttons.
                Case 2  '日付入力画面
                    _cmd年月移動_7.Visible = False
                    _cmd年月移動_5.Visible = False
                    _cmd年月移動_4.Visible = False
                    _cmd年月移動_6.Visible = False
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
                ' Case 3 shows the same four format options as case 2, plus buttons 4 and 6.
                Case 3 '日付入力（上額処理があるため年月が変わっていないと有無等は対応）

                    _cmd年月移動_7.Visible = False
                    _cmd年月移動_5.Visible = False
                    _cmd年月移動_4.Visible = True
                    _cmd年月移動_6.Visible = True
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False

                ' Case 7 shows the same four format options, plus buttons 7 and 5.
                Case 7 '日付入力（源泉徴収から再呼出時）

                    _cmd年月移動_7.Visible = True
                    _cmd年月移動_5.Visible = True
                    _cmd年月移動_4.Visible = False
                    _cmd年月移動_6.Visible = False
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
                ' Cases 5 and 4 are the only ones that show option 4 and the format checkbox. They
                ' differ only in the buttons: case 4 also shows buttons 7 and 5, and case 5 shows
                ' none.
                Case 5  '和暦選択のフレームを表示
                    _cmd年月移動_7.Visible = False
                    _cmd年月移動_5.Visible = False
                    _cmd年月移動_4.Visible = False
                    _cmd年月移動_6.Visible = False
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = True
                    chk日付形式.Visible = True
                Case 4  '和暦選択のフレームを表示
                    _cmd年月移動_7.Visible = True
                    _cmd年月移動_5.Visible = True
                    _cmd年月移動_4.Visible = False
                    _cmd年月移動_6.Visible = False
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = True
                    chk日付形式.Visible = True
                ' Case 6 hides every format control and the output-format label but keeps buttons
                ' 4 and 6, the same pair as case 3.
                Case 6
                    lbl出力形式.Visible = False
                    _cmd年月移動_7.Visible = False
                    _cmd年月移動_5.Visible = False
                    _cmd年月移動_4.Visible = True
                    _cmd年月移動_6.Visible = True
                    _opt日付形式_0.Visible = False
                    _opt日付形式_1.Visible = False
                    _opt日付形式_2.Visible = False
                    _opt日付形式_3.Visible = False
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
            End Select

            ' The six-day label box shows only in the single-box view and is hidden again by the
            ' split view.
            txt六曜.Visible = True

        ElseIf Gamen = 2 Then
            ' The split view never touches the year/month buttons, so they keep the state the last
            ' Gamen 1 call gave them.
            Frame1.Visible = False
            Frame2.Visible = True
            txt日付.Visible = False
            txt日付2.Visible = True
            lbl出力形式.Visible = True
            txt日付2.Visible = False
            lbl元号.Visible = True
            lbl年.Visible = True
            lbl月.Visible = True
            lbl日.Visible = True
            txt和暦年.Visible = True
            txt月.Visible = True
            txt日.Visible = True
            ' Giving the year box focus here runs its GotFocus and Enter handlers, which select
            ' its first two characters so typing replaces the old year.
            txt和暦年.Focus()
            '利用目的に沿った表示
            Select Case Disp_Type
                ' This Select sets the same format controls as the Gamen 1 branch, case for case,
                ' without the buttons.
                Case 1  '日付なし
                    lbl出力形式.Visible = False
                    _opt日付形式_0.Visible = False
                    _opt日付形式_1.Visible = False
                    _opt日付形式_2.Visible = False
                    _opt日付形式_3.Visible = False
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
                Case 2  '日付入力画面
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
                Case 3 '日付入力（上額処理があるため年月が変わっていないと有無等は対応）
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
                Case 7  '源泉徴収から再呼出
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
                Case 5 '他処理用で和暦選択のフレームを表示させる場合
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = True
                    chk日付形式.Visible = True
                Case 4  '他処理用で和暦選択のフレームを表示させる場合
                    _opt日付形式_0.Visible = True
                    _opt日付形式_1.Visible = True
                    _opt日付形式_2.Visible = True
                    _opt日付形式_3.Visible = True
                    _opt日付形式_4.Visible = True
                    chk日付形式.Visible = True
                Case 6
                    lbl出力形式.Visible = False
                    _opt日付形式_0.Visible = False
                    _opt日付形式_1.Visible = False
                    _opt日付形式_2.Visible = False
                    _opt日付形式_3.Visible = False
                    _opt日付形式_4.Visible = False
                    chk日付形式.Visible = False
            End Select

            ' The six-day label box is hidden in the split view.
            txt六曜.Visible = False
        End If
    End Sub

    Private Sub txt日付_TextChanged(sender As Object, e As EventArgs) Handles txt日付.TextChanged
        ' The lookup reads the shared G_選択日 value, not the box's text, so it only tracks the box
        ' if G_選択日 is up to date when the text changes.
        txt六曜.Text = Fun_六曜取得(G_選択日)
    End Sub

    '年月日の入力処理

    Private Sub txt和暦年_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt和暦年.GotFocus, txt月.GotFocus, txt日.GotFocus

        ' This handler serves all three split boxes, and the name of whichever box got focus is
        ' stored in P_年月日Forcus for other code to read.
        P_年月日Forcus = CStr(sender.name)    '年月日のどの項目がフォーカスされているか

        Select Case sender.name
            Case txt和暦年.Name
                ' Selecting the first two characters lets a two-digit entry overwrite the old
                ' value without deleting it first.
                Me.txt和暦年.SelectionStart = 0
                Me.txt和暦年.SelectionLength = 2
            Case txt月.Name
                Me.txt月.SelectionStart = 0
                Me.txt月.SelectionLength = 2
            Case txt日.Name
                Me.txt日.SelectionStart = 0
                Me.txt日.SelectionLength = 2
        End Select
    End Sub

    Private Sub txt和暦年_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt和暦年.TextChanged
        ' Auto-advance waits for two characters. For example, typing "0" leaves focus here, and
        ' then "5" makes "05" and moves on to the month box.
        If Len(Me.txt和暦年.Text) < 2 Then
            Exit Sub
        End If

        ' Text set while the split boxes are hidden, as in Gamen 1, must not pull focus into a
        ' hidden box.
        If Me.txt和暦年.Visible = False Then
            Exit Sub
        End If
        ' While P_ボタン押下 is True, text changes do not move focus. The next keypress in any split
        ' box sets it back to False.
        If P_ボタン押下 = True Then Exit Sub

        Me.txt月.Focus()
    End Sub

    Private Sub txt和暦年_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt和暦年.Enter
        Me.txt和暦年.SelectionStart = 0
        Me.txt和暦年.SelectionLength = 2
    End Sub
    Private Sub txt和暦年_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt和暦年.KeyPress
        ' KeyChar is turned into its character code so the old-style checks below can compare
        ' numbers and reject a key by setting the code to 0.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        P_ボタン押下 = False
        ' Enter moves focus to the month box, but the Enter character itself is then cancelled by
        ' the digit filter below.
        If KeyAscii = 13 Then  'EnterKey
            Me.txt月.Focus()
        End If

        ' The letters H, S, T and M (either case) change the era label. This runs before the digit
        ' filter, so the letter sets the era but never appears in the box.
        Select Case Chr(KeyAscii)
            Case "H"c, "h"c
                lbl元号.Text = "平成"
            Case "S"c, "s"c
                lbl元号.Text = "昭和"
            Case "T"c, "t"c
                lbl元号.Text = "大正"
            Case "M"c, "m"c
                lbl元号.Text = "明治"
        End Select

        ' Every key outside "0" to "9" becomes code 0, and Handled = True cancels it, so only
        ' digits reach the text.
        If KeyAscii < Asc("0") Or KeyAscii > Asc("9") Then
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Two characters in the month box move focus to the day box, with the same visibility and flag
    ''' checks as the year box.
    ''' </summary>
    Private Sub txt月_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt月.TextChanged
        If Len(Me.txt月.Text) < 2 Then
            Exit Sub
        End If

        If Me.txt月.Visible = False Then
            Exit Sub
        End If
        If P_ボタン押下 = True Then Exit Sub

        Me.txt日.Focus()
    End Sub

    ''' <summary>
    ''' Selecting both month characters on entry lets a new two-digit month replace the old one.
    ''' </summary>
    Private Sub txt月_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt月.Enter
        Me.txt月.SelectionStart = 0
        Me.txt月.SelectionLength = 2

    End Sub
    Private Sub txt月_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt月.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' The keypress clears P_ボタン押下 so the TextChanged that follows can auto-advance to the day
        ' box.
        P_ボタン押下 = False
        If KeyAscii = 13 Then  'EnterKey
            Me.txt日.Focus()
        End If

        ' Only digits get through. Enter is still cancelled after it has moved focus to the day
        ' box.
        If KeyAscii < Asc("0") Or KeyAscii > Asc("9") Then
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A full two-character day sends focus back to the year box, which closes the year, month, day
    ''' loop.
    ''' </summary>
    Private Sub txt日_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt日.TextChanged
        If Len(Me.txt日.Text) < 2 Then
            Exit Sub
        End If

        If Me.txt日.Visible = False Then
            Exit Sub
        End If
        If P_ボタン押下 = True Then Exit Sub

        Me.txt和暦年.Focus()
    End Sub

    ''' <summary>
    ''' Selecting both day characters on entry lets a new two-digit day replace the old one.
    ''' </summary>
    Private Sub txt日_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt日.Enter
        Me.txt日.SelectionStart = 0
        Me.txt日.SelectionLength = 2

    End Sub

    ''' <summary>
    ''' Unlike the year and month boxes, the day box has no Enter or era-letter handling. Every
    ''' non-digit key, Enter included, is simply cancelled.
    ''' </summary>
    Private Sub txt日_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt日.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Clearing the flag lets the TextChanged that follows send focus back to the year box.
        P_ボタン押下 = False

        If KeyAscii < Asc("0") Or KeyAscii > Asc("9") Then
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


End Class
