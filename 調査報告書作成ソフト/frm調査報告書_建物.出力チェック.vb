' Checks whether a block of sheet rows holds any entered data, scanning from a given row for as
' long as the data-number column keeps the same value. Fun_出力チェック returns True at the first
' visible, unlocked cell with input. Otherwise it moves the caller's Row to the block's last row.
Imports RLIBDEF
Imports DBUtil

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

#Region "シート行・列の変更確認"
    Private Function Fun_出力チェック(ByVal shtWork As FarPoint.Win.Spread.SheetView, ByRef Row As Integer, Optional ByVal COL_データ番号列 As Integer = -1) As Boolean
        Dim a_blnFlag As Boolean
        Dim Data_no As Integer = -1
        Dim r As Integer
        Dim cbp_data As FarPoint.Win.Spread.CellType.ButtonCellType
        Dim r_max As Integer, c_max As Integer
        Dim objCell As FarPoint.Win.Spread.Cell


        ' Val turns non-numeric text into 0, so blank data numbers count as number 0. Without this
        ' column, the scan runs to the sheet's last row.
        If COL_データ番号列 >= 0 Then
            Data_no = CInt(Val(shtWork.GetText(Row, COL_データ番号列)))
        End If

        a_blnFlag = False   'とりあえずデータ無しとする

        ' r holds the last row scanned. If Row is past the last row, the loop never runs and Row
        ' comes back unchanged.
        r = Row
        For r_max = Row To shtWork.RowCount - 1
            If COL_データ番号列 >= 0 Then
                'データ番号比較
                If Data_no <> CInt(Val(shtWork.GetText(r_max, COL_データ番号列))) Then
                    'データ番号一致しない
                    Exit For
                End If
            End If

            r = r_max
            For c_max = 0 To shtWork.ColumnCount - 1
                ' Hidden columns bypass the merge skip below, so each one is stepped over singly.
                If shtWork.Columns.Item(c_max).Visible = False Then
                    GoTo NEXT_COL       '非表示のクリアはしない
                End If
                ' After the check, c_max jumps past merged columns. A cell at column 2 spanning 3
                ' columns sets c_max to 4, and Next moves it to 5.
                objCell = shtWork.Cells(r_max, c_max)
                If objCell.Locked = True Then
                    'ロック中
                Else
                    ' Each Exit For here leaves only the column loop. The row loop stops at the
                    ' flag check below.
                    Select Case True
                        Case TypeOf objCell.CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType
                            If objCell.Value = True Then
                                a_blnFlag = True    'データがあったよう
                                Exit For
                            End If
                        Case TypeOf objCell.CellType Is FarPoint.Win.Spread.CellType.TextCellType
                            If objCell.Text.TrimEnd() <> "" Then
                                a_blnFlag = True    'データがあったよう
                                Exit For
                            End If
                        Case TypeOf objCell.CellType Is FarPoint.Win.Spread.CellType.PercentCellType
                            If objCell.Text.TrimEnd() <> "" Then
                                a_blnFlag = True    'データがあったよう
                                Exit For
                            End If
                        Case TypeOf objCell.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType
                            If objCell.Text.TrimEnd() <> "" Then
                                a_blnFlag = True    'データがあったよう
                                Exit For
                            End If
                        Case TypeOf objCell.CellType Is FarPoint.Win.Spread.CellType.ButtonCellType
                            cbp_data = CType(objCell.CellType, FarPoint.Win.Spread.CellType.ButtonCellType)
                            If cbp_data Is Nothing Then
                                '何もしない
                            ElseIf cbp_data.Text.TrimEnd() <> "" Then
                                ' A caption containing "なし" never counts, even if it also contains
                                ' "ファイル".
                                If cbp_data.Text.IndexOf("なし") >= 0 Then
                                    '何もしない
                                ElseIf cbp_data.Text.IndexOf("ファイル") >= 0 Then
                                    'ファイル添付
                                    a_blnFlag = True    'データがあったよう
                                    Exit For
                                End If
                            End If

                    End Select
                End If
                '結合処理
                c_max += objCell.ColumnSpan - 1
                objCell = Nothing
NEXT_COL:
            Next c_max
            If a_blnFlag = True Then
                Exit For
            End If
        Next r_max
        ' Rows 5–7 with number 3, then row 8 with 4, and no data: Row 5 becomes 7.
        If a_blnFlag = False Then
            Row = r
        End If
        Return a_blnFlag
    End Function

#End Region
End Class
