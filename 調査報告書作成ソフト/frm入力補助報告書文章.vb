' Lets the user pick, compose, edit, reorder and delete stored phrases from 入力補助文章 for the key
' G_種類, G_章, G_項目, and hands the chosen text back through G_貼付文字列. The caller sets the public
' fields before the form loads, because Load builds the caption and fills sprList from them
' through Sub_内容リスト表示. In the grid, column 1 shows the text, column 2 holds 枝番 and column 3 holds
' the text that the code reads. Selecting a row fills txt内容 and sets P_新規データ to False, so 登録 then
' updates that row's 枝番 instead of inserting. Moves swap two grid rows and then rewrite the whole
' key's rows through Sub_内容リスト登録.
Option Strict Off
Option Explicit On
Imports SP = FarPoint.Win.Spread
Imports SPS = FarPoint.Win.Spread.Model
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Public Class frm入力補助報告書文章
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' G_種類, G_章 and G_項目 together form the key that narrows every query and insert in this form.
	''' </summary>
	Public G_種類 As String
	Public G_章 As Byte
	Public G_項目 As String
	''' <summary>
	''' When non-empty, replaces G_項目 in the window caption.
	''' </summary>
	Public G_タイトル As String
	
	''' <summary>
	''' True makes 登録 insert a new row with the next 枝番, and False makes it update the active grid
	''' row. It is set True on load, on 新規 and after a delete, and False on any row selection.
	''' </summary>
	Dim P_新規データ As Boolean
	
	'固定セルコントロール用
	Dim cms As New ContextMenuStrip
	
	Private Sub chk複数選択_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk複数選択.CheckStateChanged
		Dim i As Integer
		
		' Unchecking clears the accumulated text and all highlights, so the next click starts a
		' fresh selection.
		If chk複数選択.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			txt内容.Text = ""
			With sprList.Sheets(0)
				For i = 0 To .RowCount - 1
					.Cells(i, 1).BackColor = System.Drawing.Color.White
				Next 
			End With
		End If
	End Sub
	
	Private Sub cmd下へ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd下へ.Click
		
		mnu下へ移動_Click(mnu下へ移動, New System.EventArgs())
	End Sub
	
	Private Sub cmd上へ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd上へ.Click
		mnu上へ移動_Click(mnu上へ移動, New System.EventArgs())
	End Sub
	
	Private Sub cmd新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd新規.Click
		Dim i As Integer
		
		With sprList.Sheets(0)
			For i = 0 To .RowCount - 1
				.Cells(i, 1).BackColor = System.Drawing.Color.White
			Next 
		End With
		
		txt内容.Text = ""
		' The active grid row is left as it is, but this flag makes 登録 ignore it and insert.
		P_新規データ = True
		
	End Sub
	
	Private Sub cmd転記_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd転記.Click
		
		G_貼付文字列 = txt内容.Text
		' False tells the caller to paste G_貼付文字列; every other way of closing leaves the True set
		' in Load.
		G_FlgCancel = False
		
		Close()
		
	End Sub
	
	Private Sub cmd登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd登録.Click
		Dim lngRtn As Integer
		Dim intMaxLen As Integer = 0
		Dim strSQL As String
		Dim strTxt As String = ""
		Dim dt As DataTable
		
		'データを１０００文字でカットする
		If txt内容.Text.Length < 1000 Then
			strTxt = txt内容.Text
		Else
			strTxt = txt内容.Text.Substring(0, 1000)
		End If
		
		If P_新規データ Then
			'入力補助文章の現在のMaxの枝番を取得
			strSQL = "SELECT 枝番 FROM 入力補助文章 WHERE " & _
					"種類 = '" & Replace(G_種類, "'", "''") & "'" & " AND " & _
					"章 = " & G_章 & " AND " & _
					"項目 = '" & Replace(G_項目, "'", "''") & "'" & _
					" ORDER BY 枝番 DESC"
			dt = Fun_GetTableDataMDB(strSQL)
			Try 
				If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
					intMaxLen = CInt(dt.Rows(0).Item("枝番"))
				End If
			Finally
				If Not dt Is Nothing Then dt.Dispose()
			End Try
			' With no existing rows the first phrase gets 枝番 1; if the highest is 5, the new one
			' gets 6.
			intMaxLen = intMaxLen + 1

			strSQL = "INSERT INTO 入力補助文章 (種類, 章, 項目, 枝番, 内容) VALUES (" & _
					"'" & Replace(G_種類, "'", "''") & "', " & G_章.ToString & ", " & _
					"'" & Replace(G_項目, "'", "''") & "', " & intMaxLen.ToString & ", " & _
					"'" & Replace(strTxt, "'", "''") & "')"
			lngRtn = Fun_ExcuteNonQuery(strSQL)
			
		Else 
			With sprList.Sheets(0)
				' The record that gets overwritten is the one whose 枝番 sits in column 2 of the
				' active row, so the row selected last decides the target.
				intMaxLen = CInt(.Cells(.ActiveRowIndex, 2).Text)
			End With
			strSQL = "UPDATE 入力補助文章 SET 内容 = '" & Replace(strTxt, "'", "''") & "' WHERE " & _
					"種類 = '" & Replace(G_種類, "'", "''") & "'" & " AND " & _
					"章 = " & G_章 & " AND " & _
					"項目 = '" & Replace(G_項目, "'", "''") & "'" & " AND " & _
					"枝番 = " & intMaxLen.ToString
			lngRtn = Fun_ExcuteNonQuery(strSQL)
		End If
		
		'リストに内容を表示
		Call Sub_内容リスト表示()
		
	End Sub
	
	Private Sub cmd閉じる_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd閉じる.Click
		
		Close()
		
	End Sub
	
	Public Sub frm入力補助文章_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.Icon = mdiMain.Icon
		' The right-click menu takes these items over; on Mono an item still held by the drop-down
		' that AddRange filled is not drawn there.
		mnu文章入力.DropDownItems.Clear()
		
		' The saved position is held in twips and converted to pixels here.
		Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
		Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)
		
		P_新規データ = True
		G_FlgCancel = True
		
		If G_タイトル <> "" Then
			Text = "文章入力 － " & G_タイトル
		Else
			Text = "文章入力 － " & G_項目
		End If
		
		'リストに内容を表示
		Call Sub_内容リスト表示()
		
	End Sub
	
	Public Sub mnu下へ移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu下へ移動.Click
		Dim intID1, intID2 As Integer
		Dim sngRowHeight1, sngRowHeight2 As Single
		Dim str内容1, str内容2 As String
		
		With sprList.Sheets(0)
			
			' The last row has nothing below it to swap with.
			If .ActiveRowIndex > .RowCount - 2 Then Exit Sub
			
			intID1 = CInt(.Cells(.ActiveRowIndex, 2).Text)
			str内容1 = .Cells(.ActiveRowIndex, 3).Text
			sngRowHeight1 = .Rows(.ActiveRowIndex).Height
			
			intID2 = CInt(.Cells(.ActiveRowIndex + 1, 2).Text)
			str内容2 = .Cells(.ActiveRowIndex + 1, 3).Text
			sngRowHeight2 = .Rows(.ActiveRowIndex + 1).Height
			
			' 枝番 travels with its text, and row heights are swapped too, so each row keeps the
			' height that fits its text.
			.Cells(.ActiveRowIndex, 2).Text = intID2
			.Cells(.ActiveRowIndex, 3).Text = str内容2
			.Cells(.ActiveRowIndex, 1).Text = str内容2
			.Rows(.ActiveRowIndex).Height = sngRowHeight2
			
			.Cells(.ActiveRowIndex + 1, 2).Text = intID1
			.Cells(.ActiveRowIndex + 1, 3).Text = str内容1
			.Cells(.ActiveRowIndex + 1, 1).Text = str内容1
			.Rows(.ActiveRowIndex + 1).Height = sngRowHeight1
			
			' The active cell follows the moved item, so repeated moves keep moving the same
			' phrase.
			.SetActiveCell(.ActiveRowIndex + 1, 1)
			
			Dim objSender As Object = New System.Object
			Dim objEventArgs As New FarPoint.Win.Spread.CellClickEventArgs(sprList.GetRootWorkbook, .ActiveRowIndex, 1, 0, 0, System.Windows.Forms.MouseButtons.Left, False, False, False)
			' A simulated left click re-highlights the moved row, resets or appends txt内容 as a
			' real click would, and sets P_新規データ to False.
			Me.sprList_CellClick(objSender, objEventArgs)
		End With
		
		' Without this renumbering the swap would exist only in the grid and be lost on the next
		' reload.
		Call Sub_内容リスト登録()
		
	End Sub
	
	Public Sub mnu上へ移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu上へ移動.Click
		Dim intID1, intID2 As Integer
		Dim sngRowHeight1, sngRowHeight2 As Single
		Dim str内容1, str内容2 As String
		
		With sprList.Sheets(0)
			
			' The top row has nothing above it to swap with.
			If .ActiveRowIndex < 1 Then Exit Sub
			
			intID1 = CInt(.Cells(.ActiveRowIndex - 1, 2).Text)
			str内容1 = .Cells(.ActiveRowIndex - 1, 3).Text
			sngRowHeight1 = .Rows(.ActiveRowIndex - 1).Height
			
			intID2 = CInt(.Cells(.ActiveRowIndex, 2).Text)
			str内容2 = .Cells(.ActiveRowIndex, 3).Text
			sngRowHeight2 = .Rows(.ActiveRowIndex).Height
			
			.Cells(.ActiveRowIndex - 1, 2).Text = intID2
			.Cells(.ActiveRowIndex - 1, 3).Text = str内容2
			.Cells(.ActiveRowIndex - 1, 1).Text = str内容2
			.Rows(.ActiveRowIndex - 1).Height = sngRowHeight2
			
			.Cells(.ActiveRowIndex, 2).Text = intID1
			.Cells(.ActiveRowIndex, 3).Text = str内容1
			.Cells(.ActiveRowIndex, 1).Text = str内容1
			.Rows(.ActiveRowIndex).Height = sngRowHeight1
			
			.SetActiveCell(.ActiveRowIndex - 1, 1)
			
			Dim objSender As Object = New System.Object
			Dim objEventArgs As New FarPoint.Win.Spread.CellClickEventArgs(sprList.GetRootWorkbook, .ActiveRowIndex, 1, 0, 0, System.Windows.Forms.MouseButtons.Left, False, False, False)
			Me.sprList_CellClick(objSender, objEventArgs)
		End With
		
		Call Sub_内容リスト登録()
		
	End Sub
	
	Public Sub mnu削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu削除.Click
		Dim lngRtn As Integer
		Dim intID As Integer
		Dim strSQL As String
		
		With sprList.Sheets(0)
			' Removes the active row's 枝番; the remaining rows keep their numbers, and gaps stay
			' until a move renumbers the key.
			intID = CInt(.Cells(.ActiveRowIndex, 2).Text)
		End With
		strSQL = "DELETE * FROM 入力補助文章 WHERE " & _
				"種類 = '" & Replace(G_種類, "'", "''") & "'" & " AND " & _
				"章 = " & G_章 & " AND " & _
				"項目 = '" & Replace(G_項目, "'", "''") & "'" & " AND " & _
				"枝番 =  " & intID.ToString
		lngRtn = Fun_ExcuteNonQuery(strSQL)
		
		'リストに内容を表示
		Call Sub_内容リスト表示()
		
		' After the reload the active row no longer matches the record that was edited, so the
		' next 登録 inserts.
		P_新規データ = True
		
	End Sub
	
	Private Sub sprList_ButtonClicked(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprList.ButtonClicked
		
		With sprList.Sheets(0)
			' A grid button returns its row's text directly and closes, bypassing txt内容.
			G_貼付文字列 = .Cells(e.Row, 3).Text
		End With
		
		G_FlgCancel = False
		Close()
		
	End Sub
	
	Private Sub sprList_CellClick(ByVal sender As Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
		Dim pt As System.Drawing.Point
		Dim i As Integer
		
		With EventArgs
			If .ColumnHeader Then Exit Sub
			If .Column < 0 Or .Row < 0 Then Exit Sub
			
			' The context menu is rebuilt on each right-click from the form's own menu items, so
			' the same handlers serve both the menu and the buttons.
			If .Button = System.Windows.Forms.MouseButtons.Right Then
				cms.Items.Clear()
				cms.Items.Add(mnu上へ移動)
				cms.Items.Add(mnu下へ移動)
				cms.Items.Add(mnuLine)
				cms.Items.Add(mnu削除)
				
				pt = System.Windows.Forms.Cursor.Position
				pt = Me.PointToClient(pt)
				cms.Show(Me, pt.X, pt.Y)
			Else
				If chk複数選択.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					txt内容.Text = ""
				End If
				With sprList.Sheets(0)
					For i = 0 To .RowCount - 1
						.Cells(i, 1).BackColor = System.Drawing.Color.White
					Next 
					.Cells(EventArgs.Row, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
					If txt内容.Text <> "" Then txt内容.Text = txt内容.Text & "　"
					txt内容.Text = txt内容.Text & .Cells(EventArgs.Row, 3).Text
				End With
				P_新規データ = False
			End If
		End With
	End Sub
	
	''' <summary>
	''' Runs on keyboard and mouse moves between cells. Unlike CellClick, it replaces txt内容 rather
	''' than appending, and with 複数選択 checked it only moves the highlight.
	''' </summary>
	Private Sub sprList_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles sprList.LeaveCell
		Dim intIdx As Integer
		
		' NewRow is negative when focus leaves the grid, and then there is no row to highlight.
		If e.NewRow < 0 Then Exit Sub
		
		If chk複数選択.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			txt内容.Text = ""
		End If
		With sprList.Sheets(0)
			
			'色の塗り替え
			For intIdx = 0 To .RowCount - 1
				.Cells(intIdx, 1).BackColor = System.Drawing.Color.White
			Next 
			.Cells(e.NewRow, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
			
			If chk複数選択.CheckState = System.Windows.Forms.CheckState.Unchecked Then
				txt内容.Text = .Cells(e.NewRow, 3).Text
			End If
		End With
		
		P_新規データ = False
		
	End Sub
	
	
	''' <summary>
	''' Rebuilds the grid from the table in ascending 枝番 order, so the grid order matches the stored
	''' order.
	''' </summary>
	Private Sub Sub_内容リスト表示()
		Dim intI As Integer
		Dim dt As DataTable
		Dim strSQL As String
		
		strSQL = "SELECT * FROM 入力補助文章 WHERE " & _
				"種類 = '" & Replace(G_種類, "'", "''") & "'" & " AND " & _
				"章 = " & G_章 & " AND " & _
				"項目 = '" & Replace(G_項目, "'", "''") & "'" & _
				" ORDER BY 枝番"
		
		With sprList.Sheets(0)
			'リストをクリア
			.RowCount = 0
			dt = Fun_GetTableDataMDB(strSQL)
			Try 
				If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
					.RowCount = dt.Rows.Count
					'リストに内容を書き込む
					For intI = 0 To dt.Rows.Count - 1
						.Cells(intI, 1).Text = dt.Rows(intI).Item("内容").ToString
						.Cells(intI, 2).Text = dt.Rows(intI).Item("枝番")
						.Cells(intI, 3).Text = dt.Rows(intI).Item("内容").ToString
					Next 
				End If
			Finally
				If Not dt Is Nothing Then dt.Dispose()
			End Try
			' Rows beyond 1000 are dropped from the grid only, not from the table.
			If .RowCount > 1000 Then .RowCount = 1000
		End With
	End Sub
	
	''' <summary>
	''' Persists the grid order by deleting the key's rows up to the grid's highest 枝番 and reinserting
	''' rows as 枝番 1..n in grid order. For example, rows holding 1, 3, 7 become 1, 2, 3. The delete must come first, or
	''' the reinserted numbers would collide with the old ones.
	''' </summary>
	Private Sub Sub_内容リスト登録()
		Dim SQLArray As New List(Of String)
		Dim intI As Integer
		Dim strTxt As String
		Dim ret As Integer
		
		Dim intMaxID As Integer = 0
		With sprList.Sheets(0)
			For intI = 0 To .RowCount - 1
				If CInt(.Cells(intI, 2).Text) > intMaxID Then intMaxID = CInt(.Cells(intI, 2).Text)
			Next
		End With
		'一旦全件削除
		SQLArray.Clear()
		SQLArray.Add("DELETE * FROM 入力補助文章 WHERE " & _
					"種類 = '" & Replace(G_種類, "'", "''") & "'AND " & _
					"章 = " & G_章 & " AND " & _
					"項目 = '" & Replace(G_項目, "'", "''") & "' AND " & _
					"枝番 <= " & intMaxID.ToString)
		
		With sprList.Sheets(0)
			For intI = 0 To .RowCount - 1
				strTxt = .Cells(intI, 3).Text
				' Column 2 is updated to the new number so that a later 登録 or 削除 targets the right
				' record.
				.Cells(intI, 2).Text = (intI + 1).ToString
				SQLArray.Add("INSERT INTO 入力補助文章 (種類, 章, 項目, 枝番, 内容) VALUES (" & _
						"'" & Replace(G_種類, "'", "''") & "', " & G_章.ToString & ", " & _
						"'" & Replace(G_項目, "'", "''") & "', " & (intI + 1).ToString & ", " & _
						"'" & Replace(strTxt, "'", "''") & "')")
			Next 
		End With
		
		'DB更新
		ret = Fun_ExcuteNonQuery(SQLArray)
	End Sub
	
End Class
