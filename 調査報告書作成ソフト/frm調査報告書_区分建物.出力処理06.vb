' Copies the non-blank rows of the analysis spread sheet (text in columns 1–3) into the Excel
' report, starting at row 107 shifted by the shared offset P_追加行数. A first pass counts the filled
' rows, and the template's four data rows are then deleted or extended to match. A second pass
' writes the cells. Finally P_追加行数 is changed by the same number of rows, so later sections land
' on the right rows.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form


#Region "Excel出力処理"
    '報告書06_分析
    Private Sub Sub_出力処理06_登記原因(ByRef mySht As Object)
        Dim myRow As Integer
        Dim myCol As Integer

        Dim Ti_Top As Integer
        Dim Ti_Btm As Integer

        myCol = 0
        Dim Flg As Boolean
        With Me.spr報告書06_分析.Sheets(0)

            myCol = 0
            ' First pass: myCol holds the count of rows where any of columns 1–3 has non-blank
            ' text.
            For i = 0 To .RowCount - 1
                Flg = True
                If .GetText(i, 1).TrimEnd <> "" Then
                ElseIf .GetText(i, 2).TrimEnd <> "" Then
                ElseIf .GetText(i, 3).TrimEnd <> "" Then
                Else
                    Flg = False
                End If
                If Flg = True Then
                    myCol = myCol + 1
                End If
            Next i

            ' The template holds four data rows, 107–110. With no data and chapter omission on,
            ' the whole six-row section, 105–110, is removed.
            If myCol = 0 And P_章省略 = True Then
                mySht.Range((105 + P_追加行数).ToString & ":" & (110 + P_追加行数).ToString).Delete()
            ElseIf myCol = 4 Then
            ElseIf myCol > 4 Then
                ' For example, 6 filled rows run this loop twice, copying row 110 below itself
                ' each time, so the data rows become 107–112.
                For Ti_Cnt As Integer = 5 To myCol
                    mySht.Range((110 + P_追加行数).ToString & ":" & (110 + P_追加行数).ToString).Copy()
                    mySht.Range((111 + P_追加行数).ToString & ":" & (111 + P_追加行数).ToString).Insert()
                    Call Sub_ExcelBorder(mySht, 111 + P_追加行数, 2, 111 + P_追加行数, 36, 9, 1, 2)
                Next
                ' Redraws the bottom border of the last data row with a different weight argument
                ' from the inserted rows.
                Call Sub_ExcelBorder(mySht, 110 + (myCol - 4) + P_追加行数, 2, 110 + (myCol - 4) + P_追加行数, 36, 9, 1, -4138)
            ElseIf myCol = 0 Then
                ' With no data and no omission, rows 107–109 are deleted and one row is left.
                Ti_Top = 107 + P_追加行数
                Ti_Btm = 110 + P_追加行数 - 1
                mySht.Range(Ti_Top.ToString & ":" & Ti_Btm.ToString).Delete()
            ElseIf myCol < 4 Then
                ' For example, 2 filled rows delete rows 109–110 and keep 107–108.
                Ti_Top = 107 + 1 * myCol + P_追加行数
                Ti_Btm = 110 + P_追加行数
                mySht.Range(Ti_Top.ToString & ":" & Ti_Btm.ToString).Delete()
            End If

            myCol = 0
            myRow = 107 + P_追加行数
            For i = 0 To .RowCount - 1

                If .GetText(i, 1).TrimEnd = "" AndAlso _
                    .GetText(i, 2).TrimEnd = "" AndAlso _
                     .GetText(i, 3).TrimEnd = "" Then

                    Flg = False
                Else
                    Flg = True
                End If

                If Flg = True Then
                    Dim myTXT As String = ""

                    myTXT = .Cells(i, 1).Text
                    Call Sub_EXCELCell(mySht, myRow + myCol, 2, myTXT, 1)

                    myTXT = .Cells(i, 2).Text
                    Call Sub_EXCELCell(mySht, myRow + myCol, 6, myTXT, 1)

                    myTXT = .Cells(i, 3).Text
                    Call Sub_EXCELCell(mySht, myRow + myCol, 16, myTXT, 1)

                    myCol = myCol + 1

                End If
            Next i

            ' The offset change equals the rows removed or added: −6, −3 or count−4. For example,
            ' 2 rows give −2.
            If myCol = 0 And P_章省略 = True Then
                P_追加行数 = P_追加行数 - 6
            ElseIf myCol = 0 Then
                P_追加行数 = P_追加行数 - 3
            Else
                P_追加行数 = P_追加行数 + 1 * (myCol - 4)
            End If

        End With

        ' DoEvents lets the wait form repaint its progress bar during the export.
        My.Forms.frmWait.ProgressBar1.Value += 1
        System.Windows.Forms.Application.DoEvents()
    End Sub
#End Region

End Class
