' Small date helper form that returns a string to its caller through shared globals. Load seeds
' the box from G_貼付文字列 and sets G_FlgCancel to True. Only 決定 or a 数字 button writes the text back
' and clears that flag before closing. Closing through 戻る leaves the flag True, so the caller can
' detect a cancel.
Imports Microsoft.VisualBasic.Compatibility

Friend Class frm入力補助日付
	Inherits System.Windows.Forms.Form


	Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click
		txt日付.Text = ""
	End Sub

	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
		G_貼付文字列 = txt日付.Text
		G_FlgCancel = False
		Me.Close()
	End Sub

	Private Sub cmd数字_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd数字.Click
		Dim Index As Short = cmd数字.GetIndex(eventSender)
		Dim strNum As String = ""
		Dim ChangeValue As Double
		Dim KeyCode As System.Windows.Forms.Keys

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
				strNum = "00000000"
			Case 11
				strNum = "0000"
			Case 12
				strNum = "00"
		End Select
		' A digit button replaces the whole text rather than appending to it, and commits at once.
		' For example, index 11 returns "0000" and closes the form.
		txt日付.Text = strNum
		G_貼付文字列 = txt日付.Text
		G_FlgCancel = False
		Me.Close()
	End Sub

	Private Sub cmd戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd戻る.Click
		Me.Close()
	End Sub

	Public Sub frm入力補助_日付_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Icon = mdiMain.Icon
		Me.Height = VB6.TwipsToPixelsY(3090)
		Me.Width = VB6.TwipsToPixelsX(4200)
		Me.Top = VB6.TwipsToPixelsY((G_入力支援Top))
		Me.Left = VB6.TwipsToPixelsX((G_入力支援Left))
		txt日付.Text = G_貼付文字列
		G_FlgCancel = True
	End Sub

End Class
