' Dialog for entering an ownership share as a Japanese fraction. The denominator goes into txt持分
' and the numerator into txt分の, either typed or built with digit and 億/万 buttons that append to
' whichever box bo分子入力 marks as active. Every text change reparses both boxes into numbers,
' handling 兆, 億, 万 and 千 groups, and rewrites txtサンプル as denominator & "分の" & numerator in the
' format chosen by str持分の出力設定. The two checkboxes instead switch the result to a fixed phrase. On
' 決定 the result is validated and handed back through G_貼付文字列 with G_FlgCancel cleared; Load sets
' G_FlgCancel to True first, so closing any other way reports a cancel.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm入力補助持分
	Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' When True, Sub_サンプル設定 shows a numerator that parses to zero as "0" instead of blanking it.
  ''' </summary>
  Public flg分子０入力 As Boolean = False
  ''' <summary>
  ''' When True, Load hides the group holding the two phrase checkboxes and shrinks the form by that
  ''' group's height.
  ''' </summary>
  Public flg後記の通り非表示 As Boolean = False
  ''' <summary>
  ''' Selects which stored setting Load reads into str持分の出力設定: 1 reads "持分の出力設定", 2 reads "不動敷地割合",
  ''' and any other value keeps "0".
  ''' </summary>
  Public int出力設定 As Integer = Nothing

  ''' <summary>
  ''' Output format code held as text. "0" shows plain digits. "1" passes the parsed numbers through
  ''' Fun_str漢字数値変換 for the sample and back through Fun_漢数値を数値に変換 on 決定. "2" copies the boxes' raw
  ''' text and forces 2 and 1 so the numeric checks pass.
  ''' </summary>
  Dim str持分の出力設定 As String
	''' <summary>
	''' True while the numerator box txt分の is the entered box; the Enter handlers set it, and the
	''' digit and unit buttons use it to choose which box to append to.
	''' </summary>
	Dim bo分子入力 As Boolean
	Dim lng出力設定 As Integer
	''' <summary>
	''' Re-entry guard, True while Sub_サンプル設定 runs, so that TextChanged events raised in the
	''' meantime don't rebuild the sample again.
	''' </summary>
	Dim bo処理中 As Boolean

	''' <summary>
	''' Appends 億 to the active box only if it holds no 億, 万 or 千 yet, so the unit never repeats or
	''' follows a smaller one. Focus then returns to the box with the caret at the end so typing can
	''' continue.
	''' </summary>
	Private Sub cmd億_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd億.Click
		Dim bo重複 As Boolean
    If bo分子入力 Then
			bo重複 = InStr(txt分の.Text, "億") > 0 Or InStr(txt分の.Text, "万") > 0 Or InStr(txt分の.Text, "千") > 0
			If bo重複 = True Then
				
			Else
				txt分の.Text = txt分の.Text & "億"
			End If
			txt分の.Focus()
			txt分の.SelectionStart = Len(txt分の.Text)
		Else
			
			bo重複 = InStr(txt持分.Text, "億") > 0 Or InStr(txt持分.Text, "万") > 0 Or InStr(txt持分.Text, "千") > 0
			If bo重複 = True Then
				
			Else
				txt持分.Text = txt持分.Text & "億"
			End If
			txt持分.Focus()
			txt持分.SelectionStart = Len(txt持分.Text)
			
		End If
	End Sub

	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
    Try

      Dim str分母 As String = ""
      Dim str分子 As String = ""

      ' With nothing entered and no phrase checked, the dialog closes returning an empty string as
      ' a confirmed result, not a cancel.
      If txtサンプル.Text.TrimEnd = "" And chk後記のとおり.Checked = False And chk後記の通り.Checked = False Then
        G_貼付文字列 = ""

        G_FlgCancel = False

        Me.Close()
        Exit Sub
      End If

      If chk後記のとおり.Checked = False And chk後記の通り.Checked = False Then


        ' The sample is split at "分の": the left part is the denominator and the right part the
        ' numerator, so "3分の1" gives 3 and 1. Without "分の", for example after the sample was
        ' cleared by hand, there is nothing to validate.
        Dim intStart As Integer = InStr(txtサンプル.Text, "分の")
        If intStart = 0 Then
          MsgBox("分母、分子に値を入れて下さい。", vbExclamation, "2in1不動産")
          Exit Sub
        Else
          str分母 = Microsoft.VisualBasic.Left(txtサンプル.Text, intStart - 1)
          str分子 = Microsoft.VisualBasic.Mid(txtサンプル.Text, intStart + 2)
        End If
        ' In format "1" the sample holds kanji numerals, so they are turned back into digits
        ' before checking. In format "2" it holds raw text, so the fixed values 2 and 1 let it
        ' through the checks unchanged.
        Select Case str持分の出力設定
          Case CStr(0)

          Case CStr(1)
            str分母 = Fun_漢数値を数値に変換(str分母)
            str分子 = Fun_漢数値を数値に変換(str分子)
          Case CStr(2)
            str分母 = "2"
            str分子 = "1"


        End Select


        If str分母 = "" Then
          MsgBox("分母に数値を入れて下さい。", vbExclamation, "2in1不動産")
          Exit Sub
        End If
        If str分子 = "" Then
          MsgBox("分子に数値を入れて下さい。", vbExclamation, "2in1不動産")
          Exit Sub
        End If

        If IsNumeric(str分母) = False Then
          MsgBox("分母には数値を入れて下さい。", vbExclamation, "2in1不動産")
          Exit Sub
        End If

        If IsNumeric(str分子) = False Then
          MsgBox("分子には数値を入れて下さい。", vbExclamation, "2in1不動産")
          Exit Sub
        End If

        ' The numerator must be strictly smaller, so equal values such as 3分の3 are rejected too.
        If Int(str分母) <= Int(str分子) Then
          MsgBox("分母より分子が大きいので修正してください", vbExclamation, "2in1不動産")
          Exit Sub
        End If
      End If
      ' Both checkboxes return the phrase in txt後記のとおり, which Sub_コントロール設定 fills with the matching
      ' wording.
      If chk後記のとおり.CheckState = System.Windows.Forms.CheckState.Checked Then

        G_貼付文字列 = txt後記のとおり.Text.TrimEnd
      ElseIf chk後記の通り.CheckState = System.Windows.Forms.CheckState.Checked Then
        G_貼付文字列 = txt後記のとおり.Text.TrimEnd
      Else
        G_貼付文字列 = txtサンプル.Text
      End If


      G_FlgCancel = False

      Me.Close()
    Catch ex As Exception
      MsgBox("入力補助 決定ボタンクリック" & vbCrLf & ex.Message & vbCrLf & Replace(ex.StackTrace, "場所", vbCrLf & "場所"), MsgBoxStyle.Exclamation)

    End Try
	End Sub
	
	''' <summary>
	''' The digit buttons form a control array. The clicked caption is narrowed to half-width before
	''' it is appended, so full-width captions still give digits that Val can read.
	''' </summary>
	Private Sub cmd数字_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd数字.Click
		Dim Index As Short = cmd数字.GetIndex(eventSender)

    Dim str名前 As String = StrConv(cmd数字(Index).Text, VbStrConv.Narrow)
    If bo分子入力 Then
      txt分の.Text = txt分の.Text & str名前
      txt分の.Focus()
      txt分の.SelectionStart = Len(txt分の.Text)
    Else
      txt持分.Text = txt持分.Text & str名前
      txt持分.Focus()
      txt持分.SelectionStart = Len(txt持分.Text)
    End If

	End Sub

	Private Sub cmd中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd中止.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Toggles the caption and jumps to the other box. The GotFocus handlers then set the caption
	''' again and the Enter handlers update bo分子入力, so the caption "分子" means the button will move
	''' to the numerator.
	''' </summary>
	Private Sub cmd分子_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd分子.Click
    If cmd分子.Text = "分子" Then
      cmd分子.Text = "分母"
      txt分の.Focus()
    Else
      cmd分子.Text = "分子"
      txt持分.Focus()
    End If


	End Sub
	
	''' <summary>
	''' Same rule as the 億 button, one level down: 万 is added only when neither 万 nor 千 is present.
	''' </summary>
	Private Sub cmd万_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd万.Click
		Dim bo重複 As Boolean
    If bo分子入力 Then
      bo重複 = InStr(txt分の.Text, "万") > 0 Or InStr(txt分の.Text, "千") > 0
      If bo重複 = True Then

      Else
        txt分の.Text = txt分の.Text & "万"
      End If
      txt分の.Focus()
      txt分の.SelectionStart = Len(txt分の.Text)
    Else

      bo重複 = InStr(txt持分.Text, "万") > 0 Or InStr(txt持分.Text, "千") > 0
      If bo重複 = True Then

      Else
        txt持分.Text = txt持分.Text & "万"
      End If
      txt持分.Focus()
      txt持分.SelectionStart = Len(txt持分.Text)

    End If
	End Sub
	
	'UPGRADE_WARNING: イベント frm入力補助持分.Activate は頻繁に発生することがあります。 詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'をクリックしてください。
	Private Sub frm入力補助持分_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
    ' On activation, input resumes in the numerator when a denominator exists and otherwise in the
    ' denominator, with the caret at the end.
    If txt持分.Text <> "" Then
      txt分の.Focus()
      txt分の.SelectionStart = Len(txt分の.Text)
    Else
      txt持分.Focus()
      txt持分.SelectionStart = Len(txt持分.Text)
    End If
  End Sub

	Private Sub frm入力補助持分_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
		Me.Icon = My.Forms.mdiMain.Icon
		' The stored position is in twips and is converted to pixels; the size is fixed.
		Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
		Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)
    Me.Width = 322
    Me.Height = 455
    str持分の出力設定 = "0"

    Select Case int出力設定
      Case 1
        Fun_設定値取得("持分の出力設定", str持分の出力設定)

      Case 2
        Fun_設定値取得("不動敷地割合", str持分の出力設定)
    End Select


    Dim WS1a As String
    WS1a = ""
    ' The incoming text is narrowed to half-width and, if it contains 分の, split back into the two
    ' boxes. Assigning the boxes fires TextChanged, which rebuilds the sample, so "１０分の３" fills 10
    ' and 3.
    WS1a = StrConv(G_貼付文字列, VbStrConv.Narrow)

    If InStr(WS1a, "分の") > 0 Then

      txt持分.Text = Microsoft.VisualBasic.Left(WS1a, InStr(WS1a, "分の") - 1)
      txt分の.Text = Microsoft.VisualBasic.Mid(WS1a, InStr(WS1a, "分の") + 2)
    Else


      ' Otherwise only an exact match to one of the two phrases restores a checkbox; its
      ' CheckedChanged then disables the numeric boxes.
      If WS1a.Trim <> "" Then
        If WS1a.Trim = "後記のとおり" Then
          chk後記のとおり.Checked = True
        ElseIf WS1a.Trim = "後記の通り" Then
          chk後記の通り.Checked = True

        End If
      End If
    End If

    If flg後記の通り非表示 = True Then
      grp後記のとおり.Visible = False
      Me.Height = Me.Height - grp後記のとおり.Height
    End If
		' The cancel flag stays True unless 決定 completes.
		G_FlgCancel = True


		bo分子入力 = False
		bo処理中 = False
	End Sub
	
	
	Private Sub txt持分_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt持分.GotFocus
		cmd分子.Text = "分子"
	End Sub
	
	
	'UPGRADE_WARNING: イベント txt持分.TextChanged は頻繁に発生することがあります。 詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'をクリックしてください。
	Private Sub txt持分_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt持分.TextChanged

    Dim strValue As String
    strValue = txt持分.Text

    ' Kanji-unit input such as "3万5" becomes "30005" for the length test. A result over 14 digits
    ' replaces the box with its first 14 converted digits, and that assignment raises TextChanged
    ' again, which rebuilds the sample; hence the early exit. Text that is still not numeric is
    ' limited to 17 characters.
    If Not IsNumeric(strValue) Then
      strValue = Fun_漢数値を数値に変換(strValue)


    End If
    If IsNumeric(strValue) Then '数字に変換可能な文字だけなら14桁に制御
      If strValue.Length > 14 Then
        MsgBox("14桁を超える入力はできません。", vbExclamation, "2in1不動産")
        txt持分.Text = Mid(strValue, 1, 14)

        Exit Sub
      End If
    Else

      If txt持分.Text.Length > 17 Then
        txt持分.Text = Mid(txt持分.Text, 1, 17)
        MsgBox("17文字を超える入力はできません。", vbExclamation, "2in1不動産")
        Exit Sub
      End If

    End If

    ' The rebuild is skipped while Sub_サンプル設定 is already running and while the 後記のとおり phrase is
    ' active.
    If bo処理中 = True Then
      Exit Sub
    End If
    If chk後記のとおり.Checked = False Then


      Sub_サンプル設定()
    End If
	End Sub
	
	'UPGRADE_WARNING: イベント txt持分.Enter は頻繁に発生することがあります。 詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'をクリックしてください。
	Private Sub txt持分_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt持分.Enter
		bo分子入力 = False
	End Sub
	
	Private Sub txt持分_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt持分.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter moves to the numerator box instead of submitting.
		If KeyAscii = 13 Then
      txt分の.Focus()
      txt分の.SelectionStart = Len(txt分の.Text)
    End If
    eventArgs.KeyChar = Chr(KeyAscii)
    If KeyAscii = 0 Then
      eventArgs.Handled = True
    End If

	End Sub
	
	Private Sub txt分の_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分の.GotFocus
		cmd分子.Text = "分母"
	End Sub
	
	
	'UPGRADE_WARNING: イベント txt分の.TextChanged は頻繁に発生することがあります。 詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'をクリックしてください。
	Private Sub txt分の_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt分の.TextChanged
		
    Dim strValue As String
    strValue = txt分の.Text

    If Not IsNumeric(strValue) Then
      strValue = Fun_漢数値を数値に変換(strValue)
    End If
    If IsNumeric(strValue) Then '数字に変換可能な文字だけなら14桁に制御
      If strValue.Length > 14 Then
        MsgBox("14桁を超える入力はできません。", vbExclamation, "2in1不動産")
        txt分の.Text = Mid(strValue, 1, 14)

        Exit Sub
      End If
    Else

      If txt分の.Text.Length > 17 Then
        txt分の.Text = Mid(txt分の.Text, 1, 17)
        MsgBox("17文字を超える入力はできません。", vbExclamation, "2in1不動産")
      End If

    End If

    If bo処理中 = True Then

      Exit Sub

    End If
    If chk後記のとおり.Checked = False Then

      Sub_サンプル設定()
    End If
	End Sub
	
	'UPGRADE_WARNING: イベント txt分の.Enter は頻繁に発生することがあります。 詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'をクリックしてください。
	Private Sub txt分の_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt分の.Enter
		bo分子入力 = True
	End Sub
	
	Private Sub txt分の_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt分の.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
    ' Enter in the numerator box acts as pressing 決定.
    If KeyAscii = 13 Then
      cmd決定_Click(cmd決定, New System.EventArgs())

    End If
    eventArgs.KeyChar = Chr(KeyAscii)
    If KeyAscii = 0 Then
      eventArgs.Handled = True
    End If
	End Sub
	
	''' <summary>
	''' Parses each box by peeling off 兆, 億, 万 and 千 in that order. The text before a unit is scaled
	''' by appending zeros and added to the running total, and the remainder is parsed further. For
	''' "3万5", 万 is found at position 2, "3"&amp;"0000" gives 30000, and the remainder "5" adds 5
	''' for a total of 30005. A zero total leaves the denominator blank.
	''' </summary>
	Private Sub Sub_サンプル設定()
		Dim lngPos1, lngPos2 As Integer
		Dim WS1 As String
		Dim WS2 As String
		Dim WS4 As String

    Dim strMtarget As String = ""


    bo処理中 = True


    WS1 = txt持分.Text
    WS2 = "0"
    strMtarget = "0"
    lngPos1 = InStr(WS1, "兆")
		If lngPos1 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos1 - 1)
      strMtarget = WS2 & "000000000000"
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos1 + 1)

    End If
		lngPos1 = InStr(WS1, "億")
		If lngPos1 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos1 - 1)
      strMtarget = CStr(Val(strMtarget) + Val(WS2 & "00000000"))
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos1 + 1)
    End If
		lngPos1 = InStr(WS1, "万")
		If lngPos1 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos1 - 1)
      strMtarget = CStr(Val(strMtarget) + Val(WS2 & "0000"))
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos1 + 1)
    End If
		lngPos1 = InStr(WS1, "千")
		If lngPos1 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos1 - 1)
      strMtarget = CStr(Val(strMtarget) + Val(WS2 & "000"))
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos1 + 1)
    End If
    If WS1 <> "" Then
      strMtarget = CStr(Val(strMtarget) + Val(WS1))
    End If
    If Val(strMtarget) = 0 Then
      strMtarget = ""
    End If
    WS1 = txt分の.Text
    WS2 = "0"
    WS4 = "0"
    lngPos2 = InStr(WS1, "兆")
    If lngPos2 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos2 - 1)
      WS4 = WS2 & "000000000000"
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos2 + 1)

    End If
    lngPos2 = InStr(WS1, "億")
    If lngPos2 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos2 - 1)
      WS4 = CStr(Val(WS4) + Val(WS2 & "00000000"))
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos2 + 1)
    End If
    lngPos2 = InStr(WS1, "万")
    If lngPos2 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos2 - 1)
      WS4 = CStr(Val(WS4) + Val(WS2 & "0000"))
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos2 + 1)
    End If
    lngPos2 = InStr(WS1, "千")
    If lngPos2 > 0 Then
      WS2 = Microsoft.VisualBasic.Left(WS1, lngPos2 - 1)
      WS4 = CStr(Val(WS4) + Val(WS2 & "000"))
      WS1 = Microsoft.VisualBasic.Mid(WS1, lngPos2 + 1)
    End If
    If WS1 <> "" Then
      WS4 = CStr(Val(WS4) + Val(WS1))
    End If

    ' With flg分子０入力 set, a zero numerator is kept as "0" only when digits were left after the last
    ' unit. So "0" stays "0", but an empty box or a bare "万" gives a blank. Without the flag,
    ' every zero numerator is blanked.
    If flg分子０入力 = True Then
      If Val(WS4) = 0 Then
        If WS1 = "" Then
          WS4 = ""
        Else
          WS4 = "0"
        End If

      End If
    Else

      If Val(WS4) = 0 Then
        WS4 = ""
      End If
    End If

Select Case str持分の出力設定
  Case CStr(0)

  Case CStr(1)
    strMtarget = Fun_str漢字数値変換(strMtarget)
    WS4 = Fun_str漢字数値変換(WS4)
  ' Format "2" discards the parsed numbers and shows the boxes' text exactly as typed.
  Case CStr(2)
    strMtarget = txt持分.Text
    WS4 = txt分の.Text
End Select
    bo処理中 = False
		txtサンプル.Text = strMtarget & "分の" & WS4
	End Sub

  ''' <summary>
  ''' Clearing the two boxes fires their TextChanged, which can rebuild the sample, so the sample is
  ''' cleared after them. Unchecking the phrases then runs Sub_コントロール設定, which finds both boxes
  ''' empty and clears everything again.
  ''' </summary>
  Private Sub cmdクリア_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdクリア.Click
    txt持分.Text = ""
    txt分の.Text = ""
    txtサンプル.Text = ""


    txt後記のとおり.Clear()
    cmd分子.Text = "分子"

    chk後記のとおり.Checked = False
    chk後記の通り.Checked = False
    txt持分.Focus()

  End Sub

  ''' <summary>
  ''' Checking one phrase unchecks the other, which raises that box's CheckedChanged too.
  ''' Sub_コントロール設定 may therefore run twice, but it reads only the final checkbox states.
  ''' </summary>
  Private Sub chk後記のとおり_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk後記のとおり.CheckedChanged
    If chk後記のとおり.CheckState = Windows.Forms.CheckState.Checked Then
      chk後記の通り.Checked = False
    Else

    End If
    Call Sub_コントロール設定()
  End Sub

  Private Sub chk後記の通り_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk後記の通り.CheckedChanged
    If chk後記の通り.CheckState = Windows.Forms.CheckState.Checked Then
      chk後記のとおり.Checked = False
    Else

    End If
    Call Sub_コントロール設定()
  End Sub

  ''' <summary>
  ''' With a phrase checked, the numeric boxes are cleared before txtサンプル. Clearing them can trigger
  ''' a sample rebuild, because the TextChanged check looks only at chk後記のとおり, so clearing the
  ''' sample last is what leaves it empty. With neither checked, the inputs are re-enabled and the
  ''' sample is rebuilt from whatever remains.
  ''' </summary>
  Private Sub Sub_コントロール設定()
    If chk後記のとおり.Checked = True Then
      txt持分.Clear()
      txt持分.Enabled = False
      txt分の.Clear()
      txt分の.Enabled = False

      txtサンプル.Enabled = False
      txtサンプル.Clear()

      txt後記のとおり.Enabled = True
      txt後記のとおり.Text = "後記のとおり"

    ElseIf chk後記の通り.Checked = True Then
      txt持分.Clear()
      txt持分.Enabled = False
      txt分の.Clear()
      txt分の.Enabled = False

      txtサンプル.Enabled = False
      txtサンプル.Clear()

      txt後記のとおり.Enabled = True
      txt後記のとおり.Text = "後記の通り"

    Else
      txt持分.Enabled = True
      txt分の.Enabled = True
      txtサンプル.Enabled = True

      txt後記のとおり.Enabled = False
      txt後記のとおり.Clear()

      If txt持分.Text.Trim = "" And txt分の.Text.Trim = "" Then
        txt持分.Clear()
        txt分の.Clear()
        txtサンプル.Clear()

      Else
        txtサンプル.Clear()
        Sub_サンプル設定()
      End If
    End If

  End Sub

  ''' <summary>
  ''' Applies the same unit parsing as Sub_サンプル設定 to a single string, so "1億2千" gives 100000000 +
  ''' 2000 = 100002000. If the total is zero or an exception occurs, the input is returned
  ''' unchanged; "abc" comes back as "abc", and callers still see non-numeric text.
  ''' </summary>
  Private Function Fun_漢数値を数値に変換(ByVal str漢数値 As String) As String
    Dim int相対 As Integer
    Dim strBuffer As String

    Dim strMtarget As String = ""
    Dim strBtarget As String = ""
    Dim str戻り値 As String
    Try
      strMtarget = str漢数値
      strBuffer = "0"
      strBtarget = "0"
      int相対 = InStr(strMtarget, "兆")
      If int相対 > 0 Then
        strBuffer = Microsoft.VisualBasic.Left(strMtarget, int相対 - 1)
        strBtarget = strBuffer & "000000000000"
        strMtarget = Microsoft.VisualBasic.Mid(strMtarget, int相対 + 1)  '1以降をとる

      End If
      int相対 = InStr(strMtarget, "億")
      If int相対 > 0 Then
        strBuffer = Microsoft.VisualBasic.Left(strMtarget, int相対 - 1)
        strBtarget = CStr(Val(strBtarget) + Val(strBuffer & "00000000"))
        strMtarget = Microsoft.VisualBasic.Mid(strMtarget, int相対 + 1)  '1以降をとる
      End If
      int相対 = InStr(strMtarget, "万")
      If int相対 > 0 Then
        strBuffer = Microsoft.VisualBasic.Left(strMtarget, int相対 - 1)
        strBtarget = CStr(Val(strBtarget) + Val(strBuffer & "0000"))
        strMtarget = Microsoft.VisualBasic.Mid(strMtarget, int相対 + 1)  '1以降をとる
      End If
      int相対 = InStr(strMtarget, "千")
      If int相対 > 0 Then
        strBuffer = Microsoft.VisualBasic.Left(strMtarget, int相対 - 1)
        strBtarget = CStr(Val(strBtarget) + Val(strBuffer & "000"))
        strMtarget = Microsoft.VisualBasic.Mid(strMtarget, int相対 + 1)  '1以降をとる
      End If
      If strMtarget <> "" Then
        strBtarget = CStr(Val(strBtarget) + Val(strMtarget))
      End If
      If Val(strBtarget) = 0 Then
        strBtarget = ""
      End If

      If strBtarget <> "" Then
        str戻り値 = strBtarget
      Else
        str戻り値 = str漢数値
      End If
      Return str戻り値
    Catch ex As Exception
      str戻り値 = str漢数値
      Return str戻り値

    End Try

  End Function
End Class
