' Decides whether a sheet row, or a run of rows sharing one data number, holds any entered value.
' Scanning starts at Row. When a data-number column is given, it stops at the first row whose
' number differs; otherwise it runs to the end of the sheet. Only visible, unlocked cells count.
' When nothing is found, Row is moved to the last row scanned so the caller can continue after the
' group.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    ''データ出力チェック    ※ 要素が無ければ -1 とする
    Private Function Fun_出力チェック(ByVal shtWork As SheetView, ByRef Row As Integer _
                                , Optional ByVal COL_データ番号列 As Integer = -1) As Boolean

        Dim DateNO As Integer = -1
        Dim Col As Integer

        Dim Ret As Boolean
        Dim btnCell As ButtonCellType

        Dim SaveRow As Integer
        Dim SubRow As Integer
        Dim DataCell As FarPoint.Win.Spread.Cell

        '行の判定の場合
        If COL_データ番号列 >= 0 Then
            ' Val turns blank or non-numeric text into 0, so such rows group together under number
            ' 0.
            DateNO = Val(shtWork.GetText(Row, COL_データ番号列))
        End If

        'チェック
        Ret = False
        SaveRow = Row

        For SubRow = Row To shtWork.RowCount - 1

            '行の判定の場合
            If COL_データ番号列 >= 0 Then
                ' Grouping relies on contiguous rows: with numbers 2, 2, 3 in rows 3 to 5, a scan
                ' from row 3 covers rows 3 and 4 and, with no input, leaves Row at 4.
                If DateNO <> CInt(Val(shtWork.GetText(SubRow, COL_データ番号列))) Then Exit For
            End If
            SaveRow = SubRow

            '非表示以外の項目
            For Col = 0 To shtWork.ColumnCount - 1
                If shtWork.Columns(Col).Visible = True Then
                    ' Adding ColumnSpan - 1 to Col after each cell means a merged cell is tested
                    ' once.
                    DataCell = shtWork.Cells(SubRow, Col)
                    If DataCell.Locked = True Then
                    ElseIf TypeOf DataCell.CellType Is CheckBoxCellType Then
                        If DataCell.Value = True Then
                            Ret = True
                            Exit For
                        End If
                    ElseIf TypeOf DataCell.CellType Is TextCellType Then
                        If DataCell.Text.TrimEnd <> "" Then
                            Ret = True
                            Exit For
                        End If
                    ElseIf TypeOf DataCell.CellType Is PercentCellType Then
                        If DataCell.Text.TrimEnd <> "" Then
                            Ret = True
                            Exit For
                        End If
                    ElseIf TypeOf DataCell.CellType Is ComboBoxCellType Then
                        If DataCell.Text.TrimEnd <> "" Then
                            Ret = True
                            Exit For
                        End If
                    ElseIf TypeOf DataCell.CellType Is ButtonCellType Then
                        btnCell = DataCell.CellType
                        If btnCell Is Nothing Then
                        ElseIf btnCell.Text.TrimEnd <> "" Then
                            ' A button caption containing "なし" never counts as input; only one
                            ' containing "ファイル" does.
                            If btnCell.Text.IndexOf("なし") >= 0 Then
                            ElseIf btnCell.Text.IndexOf("ファイル") >= 0 Then
                                Ret = True
                                Exit For
                            End If
                        End If
                    End If
                    '次の項目の場合
                    Col += DataCell.ColumnSpan - 1
                    DataCell = Nothing
                End If
            Next

            ' The inner Exit For leaves only the column loop, so this ends the row scan.
            If Ret = True Then Exit For

        Next
        ' On a hit Row is left unchanged; if Row starts past the last row, the loop never runs and
        ' Row also stays as given.
        If Ret = False Then Row = SaveRow

        Return Ret

    End Function

End Class
