' A date-entry helper form that lets the user pick or type a date either as a Japanese era date or
' as a western date, then returns it as text in G_処理日. The active row of the spr和暦西暦 sheet chooses
' the mode in every handler. Load must run first: it reads any incoming G_処理日 into the shared
' working string P_処理日 and sets G_BolLoad済みFLG, which every TextChanged handler checks before
' acting. Each button and each completed text box rebuilds P_処理日 and then calls Sub_日付設定. 貼付 sets
' G_FlgCancel False before closing, while any other way of closing leaves it True.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frm入力補助日付2
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In every handler, row 0 of the spr和暦西暦 sheet means era mode (lbl元号 plus txt和暦年), and any
    ''' other row means western mode (txt西暦年).
    ''' </summary>
    Friend WithEvents sprカレンダー As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprカレンダー_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr月 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr月_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr和暦西暦 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr和暦西暦_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr西暦 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr西暦_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr和暦 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr和暦_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr年 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr年_Sheet1 As FarPoint.Win.Spread.SheetView

    '貼付
    Private Sub cmd貼付_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd貼付.Click

        ' Val turns the text into numbers, so leading zeros are dropped and non-numeric text
        ' becomes 0. For example, 平成 with "05", "03", "07" gives "平成5年3月7日".
        If spr和暦西暦.Sheets(0).ActiveRowIndex = 0 Then
            G_処理日 = lbl元号.Text & Val(txt和暦年.Text) & "年" & Val(txt月.Text) & "月" & Val(txt日.Text) & "日"
        Else
            G_処理日 = Val(txt西暦年.Text) & "年" & Val(txt月.Text) & "月" & Val(txt日.Text) & "日"
        End If
        ' Clearing the cancel flag is what tells the caller that G_処理日 holds an accepted value.
        G_FlgCancel = False
        Me.Close()

    End Sub
    Private Sub cmd年月移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd年月移動.Click
        ' The clicked button's position in the control array picks the step applied below.
        Dim Index As Short = cmd年月移動.GetIndex(eventSender)

        Dim 西暦 As String = Fun_西暦取得()

        ' The date text is formatted as yyyy/mm/dd and then parsed, and Date.Parse throws if the
        ' result is not a valid date.
        Dim d As Date = Date.Parse(VB6.Format(西暦, "yyyy/mm/dd"))
        Dim 処理月 As Integer

        処理月 = 0

        ' Index 0 goes back one month, 1 forward one month, 2 back one year (-12), and 3 forward
        ' one year (12). Any other index leaves the step at 0.
        Select Case Index
            Case 0
                処理月 = -1
            Case 1
                処理月 = 1
            Case 2
                処理月 = -12
            Case 3
                処理月 = 12
        End Select
        ' AddMonths keeps the day where it can and otherwise clamps it to the month's last day, so
        ' 2024/03/31 minus one month becomes 2024/02/29.
        d = d.AddMonths(処理月)

        西暦 = d.ToString("yyyy/MM/dd")
        西暦 = VB6.Format(西暦, "yyyy年mm月dd日")


        ' The moved date is put back in the form of the current mode, so in era mode the western
        ' string is passed through Fun_和暦変換.
        With spr和暦西暦.Sheets(0)
            If .ActiveRowIndex = 0 Then
                P_処理日 = Fun_和暦変換(西暦)
            Else
                P_処理日 = 西暦
            End If
        End With

        Sub_日付設定()

    End Sub
    '閉じる
    Private Sub cmd閉じる_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd閉じる.Click

        ' Closing without pasting reports a cancel, and G_処理日 is left as it was.
        G_FlgCancel = True
        Me.Close()

    End Sub
    '本日
    Private Sub cmd本日_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd本日.Click

        With spr和暦西暦.Sheets(0)
            If .ActiveRowIndex = 0 Then
                ' The gggee format gives the era name followed by a two-digit era year. The
                ' western branch uses a four-digit year instead.
                P_処理日 = VB6.Format(Today, "gggee年mm月dd日")
            Else
                P_処理日 = VB6.Format(Today, "yyyy年mm月dd日")
            End If
        End With

        Sub_日付設定()

    End Sub
    '------------------------------------------------------------------------------------
    ' 機能      : Loadイベント
    ' 返り値    : なし
    ' 機能説明  : フォームがロードされる時の処理
    ' 備考      : なし
    '------------------------------------------------------------------------------------
    Public Sub frm入力補助日付2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Icon = mdiMain.Icon

        ' The stored position is in twips and is converted to pixels. The size is fixed at 4680 by
        ' 5260 twips.
        Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
        Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)
        Me.Height = VB6.TwipsToPixelsY(4680)
        Me.Width = VB6.TwipsToPixelsX(5260)

        ' The TextChanged handlers all exit while this flag is False, so setting it here is what
        ' enables them.
        G_BolLoad済みFLG = True

        ' The default is cancel, so only 貼付 reports an accepted value.
        G_FlgCancel = True

        Dim 処理日 As String

        処理日 = G_処理日
        ' An incoming date is converted only when one was supplied. If P_処理日 is still empty after
        ' that, today's date in era form is used.
        If 処理日 <> "" Then
            P_処理日 = Fun_日付変換(処理日)
        End If
        If P_処理日 = "" Then
            P_処理日 = VB6.Format(Today, "gggee年mm月dd日")
        End If

        ' The date is set before the month view is shown.
        Sub_日付設定()
        Sub_月表示()

    End Sub
    '月表示
    Private Sub lbl月_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lbl月.Click
        Call Sub_月表示()
    End Sub
    '年表示
    Private Sub lbl元号_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lbl元号.Click
        Call Sub_年表示()
    End Sub
    '月表示
    Private Sub lbl日_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lbl日.Click
        ' Clicking the day label shows the month view, the same as clicking txt日.
        Call Sub_月表示()
    End Sub
    '年表示
    Private Sub lbl年_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lbl年.Click
        Call Sub_年表示()
    End Sub
    '------------------------------------------------------------------------------------
    ' 機能      : 月テキストの値が変わった時
    ' 返り値    : なし
    ' 機能説明  : 処理日, ボタン表示, 月表示
    ' 備考      : なし
    '------------------------------------------------------------------------------------
    Private Sub txt月_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt月.TextChanged

        Dim 処理年 As Integer
        Dim 月 As Integer
        Dim 日 As Integer
        ' Despite its name, this holds the era prefix taken from lbl元号 in era mode, and it stays
        ' empty in western mode.
        Dim 曜日 As String = ""

        ' Nothing happens before Load, until two characters are present, while the box is hidden,
        ' or while P_処理フラグ is True. The last case lets other code change the boxes without
        ' starting a rebuild.
        If G_BolLoad済みFLG = False Then Exit Sub
        If VB.Len(txt月.Text) < 2 Then Exit Sub
        If txt月.Visible = False Then Exit Sub

        If P_処理フラグ Then Exit Sub

        '曜日
        If spr和暦西暦.Sheets(0).ActiveRowIndex = 0 Then
            曜日 = lbl元号.Text

            ' Non-numeric text leaves the year at 0, which is then raised to 1.
            If IsNumeric(txt和暦年.Text) Then 処理年 = CInt(txt和暦年.Text)
            If 処理年 = 0 Then 処理年 = 1
        Else
            If IsNumeric(txt西暦年.Text) Then 処理年 = CInt(txt西暦年.Text)
            If 処理年 = 0 Then 処理年 = 1

        End If

        ' The month is kept within 1 to 12, so "15" becomes 12 and "00" becomes 1. The day is only
        ' raised from 0 to 1.
        If IsNumeric(txt月.Text) Then 月 = CInt(txt月.Text)
        If 月 = 0 Then 月 = 1
        If 月 > 12 Then 月 = 12

        If IsNumeric(txt日.Text) Then 日 = CInt(txt日.Text)
        If 日 = 0 Then 日 = 1

        ' The "00" format pads each part to two digits. For example, 平成, 5, 3, 7 gives
        ' "平成05年03月07日", and a four-digit western year keeps all four digits.
        P_処理日 = 曜日 & VB6.Format(処理年, "00") & "年" & VB6.Format(月, "00") & "月" & VB6.Format(日, "00") & "日"
        Call Sub_日付設定()
        ' Once the month is complete, focus moves on to the day.
        txt日.Focus()
    End Sub
    Private Sub txt月_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt月.Click
        Call Sub_月表示()
    End Sub
    Private Sub txt月_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt月.Enter

        ' The whole two-digit value is selected, so typing replaces it instead of adding to it.
        txt月.SelectionStart = 0
        txt月.SelectionLength = 2

    End Sub
    Private Sub txt月_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt月.KeyPress

        Dim ki As Short = Asc(eventArgs.KeyChar)

        ' Enter moves focus to the day box, and then, like every other non-digit, it is discarded
        ' by the filter below.
        If eventArgs.KeyChar = Chr(13) Then
            txt日.Focus()
        End If
        ' Every key outside 0 to 9, backspace included, is replaced with Chr(0) and marked
        ' handled, so it never reaches the box.
        If ki < Asc("0") Or ki > Asc("9") Then
            ki = 0
        End If

        eventArgs.KeyChar = Chr(ki)
        If ki = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    '------------------------------------------------------------------------------------
    ' 機能      : 西暦年テキストの値が変わった時
    ' 返り値    : なし
    ' 機能説明  : 処理日, ボタン表示, 月表示
    ' 備考      : なし
    '------------------------------------------------------------------------------------
    Private Sub txt西暦年_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt西暦年.TextChanged

        Dim 処理年 As Integer
        Dim 月 As Integer
        Dim 日 As Integer


        If G_BolLoad済みFLG = False Then Exit Sub
        ' The western year waits for four characters. No era prefix is added, and the year has no
        ' upper limit.
        If VB.Len(txt西暦年.Text) < 4 Then Exit Sub
        If txt西暦年.Visible = False Then Exit Sub

        If P_処理フラグ Then Exit Sub

        If IsNumeric(txt西暦年.Text) Then 処理年 = CInt(txt西暦年.Text)
        If 処理年 = 0 Then 処理年 = 1

        If IsNumeric(txt月.Text) Then 月 = CInt(txt月.Text)
        If 月 = 0 Then 月 = 1
        If 月 > 12 Then 月 = 12

        If IsNumeric(txt日.Text) Then 日 = CInt(txt日.Text)
        If 日 = 0 Then 日 = 1

        P_処理日 = VB6.Format(処理年, "00") & "年" & VB6.Format(月, "00") & "月" & VB6.Format(日, "00") & "日"
        Call Sub_日付設定()
        ' After the year, focus moves to the month and the month view is shown.
        txt月.Focus()
        Call Sub_月表示()
    End Sub
    Private Sub txt西暦年_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt西暦年.Click
        Call Sub_年表示()
    End Sub
    Private Sub txt西暦年_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt西暦年.Enter

        txt西暦年.SelectionStart = 0
        ' All four digits are selected, so typing replaces the whole year.
        txt西暦年.SelectionLength = 4

    End Sub
    Private Sub txt西暦年_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt西暦年.KeyPress

        Dim ki As Short = Asc(eventArgs.KeyChar)

        ' Enter moves on to the month box and shows the month view.
        If eventArgs.KeyChar = Chr(13) Then
            txt月.Focus()
            Call Sub_月表示()
        End If
        If ki < Asc("0") Or ki > Asc("9") Then
            ki = 0
        End If

        eventArgs.KeyChar = Chr(ki)
        If ki = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    '------------------------------------------------------------------------------------
    ' 機能      : 日テキストの値が変わった時
    ' 返り値    : なし
    ' 機能説明  : 処理日, ボタン表示
    ' 備考      : なし
    '------------------------------------------------------------------------------------
    Private Sub txt日_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt日.TextChanged

        Dim 処理年 As Integer
        Dim 月 As Integer
        Dim 日 As Integer

        Dim 曜日 As String = ""

        If G_BolLoad済みFLG = False Then Exit Sub
        ' Day entry also waits for two characters. For example, typing "7" alone does nothing,
        ' while "07" completes the day.
        If VB.Len(txt日.Text) < 2 Then Exit Sub
        If txt日.Visible = False Then Exit Sub

        If P_処理フラグ Then Exit Sub

        '曜日
        If spr和暦西暦.Sheets(0).ActiveRowIndex = 0 Then
            曜日 = lbl元号.Text

            If IsNumeric(txt和暦年.Text) Then 処理年 = CInt(txt和暦年.Text)
            If 処理年 = 0 Then 処理年 = 1
        Else
            If IsNumeric(txt西暦年.Text) Then 処理年 = CInt(txt西暦年.Text)
            If 処理年 = 0 Then 処理年 = 1

        End If

        If IsNumeric(txt月.Text) Then 月 = CInt(txt月.Text)
        If 月 = 0 Then 月 = 1
        If 月 > 12 Then 月 = 12

        If IsNumeric(txt日.Text) Then 日 = CInt(txt日.Text)
        If 日 = 0 Then 日 = 1

        P_処理日 = 曜日 & VB6.Format(処理年, "00") & "年" & VB6.Format(月, "00") & "月" & VB6.Format(日, "00") & "日"
        Call Sub_日付設定()
        ' Completing the day pastes right away, which sets G_処理日 and closes the form without a
        ' separate click.
        cmd貼付_Click(cmd貼付, New System.EventArgs())

    End Sub
    Private Sub txt日_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt日.Click
        Call Sub_月表示()
    End Sub
    Private Sub txt日_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt日.Enter

        txt日.SelectionStart = 0
        txt日.SelectionLength = 2

    End Sub
    Private Sub txt日_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt日.KeyPress

        Dim ki As Short = Asc(eventArgs.KeyChar)

        If eventArgs.KeyChar = Chr(13) Then
            ' Enter in the day box pastes and closes, whatever the box currently holds.
            cmd貼付_Click(cmd貼付, New System.EventArgs())
        End If
        If ki < Asc("0") Or ki > Asc("9") Then
            ki = 0
        End If

        eventArgs.KeyChar = Chr(ki)
        If ki = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    '------------------------------------------------------------------------------------
    ' 機能      : 和暦年テキストの値が変わった時
    ' 返り値    : なし
    ' 機能説明  : 処理日, ボタン表示, 月表示
    ' 備考      : なし
    '------------------------------------------------------------------------------------
    Private Sub txt和暦年_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt和暦年.TextChanged

        Dim 処理年 As Integer
        Dim 月 As Integer
        Dim 日 As Integer
        Dim 元号 As String
        Dim 最後年 As Integer

        If G_BolLoad済みFLG = False Then Exit Sub
        If VB.Len(txt和暦年.Text) < 2 Then Exit Sub
        If txt和暦年.Visible = False Then Exit Sub

        If P_処理フラグ Then Exit Sub

        元号 = lbl元号.Text
        ' 最後年 caps the typed year for the era shown, for example 64 for 昭和 and 15 for 大正.
        Select Case 元号
            Case "平成"
                最後年 = 99
            Case "昭和"
                最後年 = 64
            Case "大正"
                最後年 = 15
            Case "明治"
                最後年 = 45
            Case "慶応"
                最後年 = 3
            Case "元治"
                最後年 = 1
            Case "文久"
                最後年 = 3
            Case "万延"
                最後年 = 1
            Case "安政"
                最後年 = 6
            Case "嘉永"
                最後年 = 6
            Case "弘化"
                最後年 = 4
            Case "天保"
                最後年 = 14
            Case "文政"
                最後年 = 12
            Case "文化"
                最後年 = 14
        End Select

        If IsNumeric(txt和暦年.Text) Then 処理年 = CInt(txt和暦年.Text)
        If 処理年 = 0 Then 処理年 = 1
        ' The year is capped at the era's last year, so 大正 with "20" becomes 15 and gives
        ' "大正15年…".
        If 処理年 > 最後年 Then 処理年 = 最後年

        If IsNumeric(txt月.Text) Then 月 = CInt(txt月.Text)
        If 月 = 0 Then 月 = 1
        If 月 > 12 Then 月 = 12

        If IsNumeric(txt日.Text) Then 日 = CInt(txt日.Text)
        If 日 = 0 Then 日 = 1

        ' Unlike the other handlers, the era prefix is always added here, because this box is used
        ' only in era mode.
        P_処理日 = 元号 & VB6.Format(処理年, "00") & "年" & VB6.Format(月, "00") & "月" & VB6.Format(日, "00") & "日"
        Call Sub_日付設定()
        txt月.Focus()
        Call Sub_月表示()
    End Sub
    Private Sub txt和暦年_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt和暦年.Click
        Call Sub_年表示()
    End Sub
    Private Sub txt和暦年_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt和暦年.Enter

        txt和暦年.SelectionStart = 0
        ' The two-digit era year is selected, so typing replaces it.
        txt和暦年.SelectionLength = 2

    End Sub
    Private Sub txt和暦年_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt和暦年.KeyPress

        Dim ki As Short = Asc(eventArgs.KeyChar)
        Dim 年 As String = ""
        Dim txt As Integer

        If eventArgs.KeyChar = Chr(13) Then
            txt月.Focus()
            Call Sub_月表示()
        End If

        ' A letter key picks an era by its initial, upper or lower case, before the digit filter
        ' below drops the letter itself.
        Select Case Chr(ki)
            Case "H", "h"
                年 = "平成"
            Case "S", "s"
                年 = "昭和"
            Case "T", "t"
                年 = "大正"
            Case "M", "m"
                年 = "明治"
            Case "K", "k"
                年 = "慶応"
            Case "G", "g"
                年 = "元治"
            Case "B", "b"
                年 = "文久"
        End Select

        If 年 <> "" Then
            With spr和暦.Sheets(0)
                ' Only the first seven rows of the spr和暦 sheet are searched for a cell whose text
                ' matches the chosen era.
                For txt = 0 To 6
                    If .Cells(txt, 0).Text = 年 Then
                        ' A left-button cell click is built at the current mouse position and
                        ' passed straight to spr和暦_CellClick for the matching row, so choosing by
                        ' key acts the same as clicking that row.
                        spr和暦_CellClick(spr和暦, New FarPoint.Win.Spread.CellClickEventArgs(spr和暦.GetRootWorkbook, txt, 0, MousePosition.X, MousePosition.Y, Windows.Forms.MouseButtons.Left, False, False))
                        Exit For
                    End If
                Next
            End With
        End If

        ' Apart from the era letters handled above, only digits get through to the era year box.
        If ki < Asc("0") Or ki > Asc("9") Then
            ki = 0
        End If

        eventArgs.KeyChar = Chr(ki)
        If ki = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
End Class
