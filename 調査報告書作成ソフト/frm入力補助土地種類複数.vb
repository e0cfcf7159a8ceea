' Lets the user pick a land-type string and passes it back through shared globals: the eight quick
' buttons, the paste button and a double-click on the list each put text into G_貼付文字列, clear
' G_FlgCancel and close the form. fpSpread1 is an index of kana row labels; clicking one scrolls
' the word list fpSpread2 to that group. Single-hiragana rows in fpSpread2 act as headings,
' painted yellow and refused by paste. Load sets G_FlgCancel to True, so closing by 中止 or the
' window frame leaves the caller seeing a cancel. The LeaveCell handlers move a highlight along
' with the active cell.
Option Strict On
Option Explicit On
Imports FarPoint.Win.Spread
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm入力補助土地種類複数
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each of the eight type buttons follows this pattern: its caption becomes the result, and
	''' clearing the cancel flag before Close tells the caller a value was chosen.
	''' </summary>
	Private Sub _cmd種類_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_0.Click
		G_貼付文字列 = _cmd種類_0.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	Private Sub _cmd種類_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_1.Click
		G_貼付文字列 = _cmd種類_1.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	Private Sub _cmd種類_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_2.Click
		G_貼付文字列 = _cmd種類_2.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	Private Sub _cmd種類_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_3.Click
		G_貼付文字列 = _cmd種類_3.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	Private Sub _cmd種類_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_4.Click
		G_貼付文字列 = _cmd種類_4.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	Private Sub _cmd種類_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_5.Click
		G_貼付文字列 = _cmd種類_5.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	Private Sub _cmd種類_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_6.Click
		G_貼付文字列 = _cmd種類_6.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	Private Sub _cmd種類_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd種類_7.Click
		G_貼付文字列 = _cmd種類_7.Text
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	''' <summary>
	''' Leaves G_FlgCancel as Load set it (True), so the caller treats this as a cancel and G_貼付文字列
	''' keeps whatever it already held.
	''' </summary>
	Private Sub cmd中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd中止.Click
		Me.Close()
	End Sub
	
	Private Sub cmd貼付_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd貼付.Click
		' Shared by the paste button and the list's double-click handler; the result is column 0
		' of fpSpread2's active row.
		Dim FPst As FarPoint.Win.Spread.SheetView = Me.fpSpread2.Sheets(0)
		' UPGRADE_WARNING: オブジェクト FPst.Cells(FPst.ActiveRowIndex, 0).Text の既定プロパティを解決できませんでした。
		If Fun_あかさたな判定(FPst.Cells(FPst.ActiveRowIndex, 0).Text) = True Then
			' A heading row such as a lone "か" is refused by returning with the form still open,
			' so nothing is passed back and the flag stays True.
			Exit Sub
		Else
			' UPGRADE_WARNING: オブジェクト FPst.Cells().Text の既定プロパティを解決できませんでした。
			G_貼付文字列 = CType(FPst.Cells(FPst.ActiveRowIndex, 0).Text, String)
		End If
		FPst = Nothing
		G_FlgCancel = False
		Me.Close()
	End Sub
	
	''' <summary>
	''' Returns True only for a one-character string from "あ" to "ん" in string order; "か" gives
	''' True, while "かき" (length 2) or "A" leave the function at its default False through Exit
	''' Function.
	''' </summary>
	Private Function Fun_あかさたな判定(ByVal str取得 As String) As Boolean
		Dim flg As Boolean = False
		If Len(str取得) <> 1 Then
			Exit Function
		End If
		If str取得 >= "あ" And str取得 <= "ん" Then
			flg = True
		Else
			Exit Function
		End If
		
		Fun_あかさたな判定 = flg
		
	End Function
	
	Private Sub frm入力補助土地種類複数_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' フォームアイコン
		Me.Icon = mdiMain.Icon
		On Error GoTo Form_Load_Err
		Dim i As Integer
		' The stored position globals are in twips and are converted to pixels before being
		' applied to the form.
		Me.Top = CInt(VB6.TwipsToPixelsY(G_入力支援Top))
		Me.Left = CInt(VB6.TwipsToPixelsX(G_入力支援Left))
		
		' 入力支援
		With Me.fpSpread1.Sheets(0)
			.SetActiveCell(0, 0)
			' Locking every row keeps both sheets read-only, so clicks select cells instead of
			' starting an edit.
			For i = 0 To .RowCount - 1
				.Rows(i).Locked = True
			Next 
		End With
		
		With Me.fpSpread2.Sheets(0)
			' 罫線設定
			' UPGRADE_WARNING: GridLine オブジェクト GridLine の新しい既定プロパティの設定がアプリケーションの異常終了を引き起こすことがあります
			Dim mygrid As New FarPoint.Win.Spread.GridLine(GridLineType.Flat, Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte), CType(192, Byte)))
			.HorizontalGridLine = mygrid
			' Making row 20 active and showing it at the top sets the first visible row; the
			' active cell then moves to row 22 with no further ShowActiveCell call.
			.SetActiveCell(20, 0)
			Me.fpSpread2.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Top, FarPoint.Win.Spread.HorizontalPosition.Left)
			.SetActiveCell(22, 0)
			For i = 0 To .RowCount - 1
				.Rows(i).Locked = True
			Next 
		End With
		
		' Set at the end of Load so that only the selection paths clear it.
		G_FlgCancel = True
		
		Exit Sub
		
Form_Load_Err: 
		' Load errors are shown with their number and description instead of being raised.
		MsgBox("Form_Load" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
		Exit Sub
	End Sub
	
	Private Sub fpSpread1_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles fpSpread1.CellClick
		Dim A1シート As FarPoint.Win.Spread.SheetView = Me.fpSpread1.Sheets(0)
		Dim strA1 As String = CType(A1シート.Cells(e.Row, 0).Text, String)
		A1シート = Nothing
		
		With Me.fpSpread2
			Dim SelRow As Integer

			' Maps an index label to the first row of its group in fpSpread2, e.g. "さ行" gives row
			' 13. Groups set to -1 are not scrolled, and a label matching no case leaves SelRow at
			' its default 0, the top of the list.
			Select Case strA1
				Case "あ行"
					SelRow = 0
				Case "か行"
					SelRow = 4
				Case "さ行"
					SelRow = 13
				Case "た行"
					SelRow = 20
				Case "な行"
					SelRow = -1
				Case "は行"
					SelRow = 29
				Case "ま行"
					SelRow = -1
				Case "や行"
					SelRow = 35
				Case "ら行"
					SelRow = -1
				Case "わ行"
					SelRow = -1
			End Select
			'20120612時点 仮の行選択処理
			If SelRow >= 0 Then
				.Sheets(0).SetActiveCell(SelRow, 0)
				Me.fpSpread2.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Top, FarPoint.Win.Spread.HorizontalPosition.Left)
			End If
		End With
		
		' Repaints column 0 of every row, yellow for headings and white otherwise, which also
		' overwrites the highlight that fpSpread2_LeaveCell1 placed on the active cell.
		With fpSpread2.Sheets(0)
			Dim k As Integer
			For k = 0 To .RowCount - 1
				If Fun_あかさたな判定(CType(.Cells(k, 0).Text, String)) Then
					.Cells(k, 0).BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
				Else
					.Cells(k, 0).BackColor = Color.White
				End If
			Next 
		End With
	End Sub
	
	Private Sub fpSpread1_LeaveCell1(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles fpSpread1.LeaveCell
		' 移動元と移動先のセルの背景色をもとにもどす
		With Me.fpSpread1.Sheets(0)
			' 先に全てクリア
			Dim i As Integer
			' Only column 0, which holds the index labels, is cleared.
			For i = 0 To .RowCount - 1
				.Cells(i, 0).BackColor = Color.White

			Next 

			' Both new indices being -1 means there is no destination cell, so the cell being left
			' keeps the highlight instead.
			If (e.NewRow = -1) And (e.NewColumn = -1) Then
				.Cells(e.Row, e.Column).BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
			Else
				.Cells(e.NewRow, e.NewColumn).BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
			End If
		End With
	End Sub

	Private Sub fpSpread2_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles fpSpread2.CellDoubleClick
		' Passes Nothing for both arguments, which cmd貼付_Click never reads.
		Call cmd貼付_Click(Nothing, Nothing)
	End Sub
	
	Private Sub fpSpread2_LeaveCell1(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles fpSpread2.LeaveCell
		' 移動元と移動先のセルの背景色をもとにもどす
		With Me.fpSpread2.Sheets(0)
			' Returns the cell being left to its resting color, using the same heading test as the
			' full repaint, before the cursor color is painted on the new cell.
			If Fun_あかさたな判定(CType(.Cells(e.Row, 0).Text, String)) Then
				' UPGRADE_WARNING: オブジェクト .Cells() の既定プロパティを解決できませんでした。
				.Cells(e.Row, 0).BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
			Else
				.Cells(e.Row, 0).BackColor = Color.White
			End If
			If (e.NewRow = -1) And (e.NewColumn = -1) Then
				' UPGRADE_WARNING: オブジェクト .Cells(e.Row, e.Column) の既定プロパティを解決できませんでした。
				.Cells(e.Row, e.Column).BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
			Else
				.Cells(e.NewRow, e.NewColumn).BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))

			End If
		End With
		Exit Sub

	End Sub
End Class
