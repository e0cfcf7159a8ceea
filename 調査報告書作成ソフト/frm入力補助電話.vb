' A phone-number entry pad that loads the shared paste string into the text box, appends
' characters on each button press, and on confirm writes the text back to G_貼付文字列. G_FlgCancel is
' set True on load and cleared only by the confirm button, so closing any other way leaves it
' True.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frm入力補助電話
    Inherits System.Windows.Forms.Form

	Private Sub cmdBS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBS.Click
		' Backspace drops the last character, and text of zero or one character becomes empty.
		If Len(txt補助.Text) > 1 Then
			txt補助.Text = Microsoft.VisualBasic.Left(txt補助.Text, Len(txt補助.Text) - 1)
		Else
			txt補助.Text = ""
		End If
		
	End Sub
	
	Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click
		txt補助.Text = ""
	End Sub
	
	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
		'貼り付け文字列を保存
		G_貼付文字列 = txt補助.Text
		
		'フラグを戻す
		G_FlgCancel = False
		
		'フォームを閉じる
		Me.Close()
		
	End Sub
	
	Private Sub cmd数字_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd数字.Click
		Dim Index As Short = cmd数字.GetIndex(eventSender)
		
		Dim str数字 As String
		
		str数字 = ""
		' Indexes 11 and 12 append a whole prefix such as "090-", and an unlisted index appends
		' nothing.
		Select Case Index
			Case 0 : str数字 = "0"
			Case 1 : str数字 = "1"
			Case 2 : str数字 = "2"
			Case 3 : str数字 = "3"
			Case 4 : str数字 = "4"
			Case 5 : str数字 = "5"
			Case 6 : str数字 = "6"
			Case 7 : str数字 = "7"
			Case 8 : str数字 = "8"
			Case 9 : str数字 = "9"
			Case 10 : str数字 = "-"
			Case 11 : str数字 = "090-"
			Case 12 : str数字 = "080-"
		End Select
		
		txt補助.Text = txt補助.Text & str数字
		
		Exit Sub
		
	End Sub
	
	
	Private Sub cmd戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd戻る.Click
		
		'フォームを閉じる
		Me.Close()
		
	End Sub
	
	Public Sub frm入力補助電話_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Icon = mdiMain.Icon
		' Size and position are given in twips and converted to pixels.
		Me.Height = VB6.TwipsToPixelsY(3690)
		Me.Width = VB6.TwipsToPixelsX(4200)

        Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
        Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)

		G_FlgCancel = True
		
		txt補助.Text = G_貼付文字列
	End Sub
End Class
