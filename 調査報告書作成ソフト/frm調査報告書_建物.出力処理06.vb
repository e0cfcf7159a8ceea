' Copies the non-blank rows of spr報告書06_資料分析 into a worksheet table whose five template rows start
' at row 97 plus P_追加行数, first resizing the table to the row count. P_追加行数 then shifts by the net
' rows added or deleted, so later sections using it as an offset still line up.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Partial Public Class frm調査報告書_建物
	Inherits System.Windows.Forms.Form

	Private WithEvents spr報告書06_資料分析 As FpSpread

	Private P_章省略 As Boolean


	Private Sub Sub_出力処理06_資料_分析(ByRef mySht As Object)

		Dim k As Integer
		Dim M As Integer
		Dim J As Integer
		Dim L As Integer

		Dim Cnt As Integer

		Dim MSEL As FarPoint.Win.Spread.SheetView
		MSEL = Me.spr報告書06_資料分析.Sheets(0)

		Dim b() As Boolean
		ReDim b(MSEL.RowCount - 1)

		Cnt = 0
		' A row counts as data when any of its first four columns is non-blank after trimming; b
		' marks those rows for the write loop.
		For k = 0 To MSEL.RowCount - 1
			Dim DataFlg As Boolean
			DataFlg = True
			Select Case True
				Case MSEL.GetText(k, 0).TrimEnd() <> ""
				Case MSEL.GetText(k, 1).TrimEnd() <> ""
				Case MSEL.GetText(k, 2).TrimEnd() <> ""
				Case MSEL.GetText(k, 3).TrimEnd() <> ""
				Case Else
					DataFlg = False
			End Select

			If DataFlg = True Then
				b(k) = True
				Cnt = Cnt + 1
			End If
		Next k


		' With no data and P_章省略 set, the whole seven-row section 95–101 is removed.
		If Cnt = 0 And P_章省略 Then  '00件
			'行削除
			mySht.Range((95 + P_追加行数).ToString & ":" & (101 + P_追加行数).ToString).Delete()

		ElseIf Cnt = 5 Then
			'5件の時はそのまま処理へ
		Else
			Dim RowFrom As Integer
			Dim i As Integer

			If Cnt > 5 Then
				'追加
				For i = 6 To Cnt
					' Each pass duplicates row 101 below itself; Cnt 8 inserts three rows, filling
					' rows 97–104.
					mySht.Range((101 + P_追加行数).ToString & ":" & (101 + P_追加行数).ToString).Copy()
					mySht.Range((102 + P_追加行数).ToString & ":" & (102 + P_追加行数).ToString).Insert()
					Sub_ExcelBorder(mySht, 102 + P_追加行数, 2, 102 + P_追加行数, 41, 9, 1, 2)
				Next i
				Sub_ExcelBorder(mySht, 101 + (Cnt - 5) + P_追加行数, 2, 101 + (Cnt - 5) + P_追加行数, 41, 9, 1, -4138)

			ElseIf Cnt = 0 Then
				'データなし
				RowFrom = 98 + P_追加行数
				i = 101 + P_追加行数
				'削除実施
				mySht.Range(RowFrom.ToString & ":" & i.ToString).Delete()
			ElseIf Cnt < 5 Then
				'足りない時、該当行を削除
				L = 97 + 1 * Cnt + P_追加行数
				J = 101 + P_追加行数
				'削除実施
				mySht.Range(L.ToString & ":" & J.ToString).Delete()
			End If

		End If

		Cnt = 0


		Dim StartRow As Integer
		StartRow = 97 + P_追加行数
		For M = 0 To MSEL.RowCount - 1
			If b(M) = True Then
				Dim Temp As String
				Temp = ""

				Temp = MSEL.Cells(M, 0).Text
				Sub_EXCELCell(mySht, CShort(StartRow + Cnt), CShort(2), Temp, 1)

				Temp = MSEL.Cells(M, 1).Text
				Sub_EXCELCell(mySht, CShort(StartRow + Cnt), CShort(6), Temp, 1)

				Temp = MSEL.Cells(M, 2).Text
				Sub_EXCELCell(mySht, CShort(StartRow + Cnt), CShort(10), Temp, 1)

				Temp = MSEL.Cells(M, 3).Text
				Sub_EXCELCell(mySht, CShort(StartRow + Cnt), CShort(20), Temp, 1)

				Cnt = Cnt + 1
			End If
		Next M

		' The offset change matches the rows removed: −7, −4 when only row 97 stays, otherwise Cnt
		' − 5.
		If Cnt = 0 And P_章省略 Then
			P_追加行数 = P_追加行数 - 7
		ElseIf Cnt = 0 Then
			P_追加行数 = P_追加行数 + (-4)
		Else
			P_追加行数 = P_追加行数 + (Cnt - 5)
		End If

		MSEL = Nothing
	End Sub

End Class
