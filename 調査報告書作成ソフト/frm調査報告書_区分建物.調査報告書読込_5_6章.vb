' Loads chapters 5 and 6 of a saved report from the report detail table into two spreadsheet
' controls on the form. Each method queries by ID, chapter number and report number, then looks up
' one entry per grid row by chapter, row number and item name. The content of the first match goes
' into a fixed column. Chapter 5 fills rows up to the sheet's existing row count, plus one
' separate confirmation row stored under row number 0. Chapter 6 first reads a stored row count,
' also under row number 0, and resizes its sheet from row 0's layout before filling rows and
' resetting heights.
Option Explicit On

Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Win.Editors

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    '05資料等

    Private Sub Sub_調査報告書読込_5章(str選択土地家屋調査士 As String, _
                                 str報告書番号 As String)
        Dim strSQL As New System.Text.StringBuilder
        Dim int行番号 As Integer
        Dim rowsFind() As DataRow        'MOD 2014/04/20 rows追加

        With spr報告書05_資料

            strSQL.Length = 0
            strSQL.AppendLine("SELECT ")
            strSQL.AppendLine(" T5.章,T5.内容,T5.行番号,T5.項目 ")
            strSQL.AppendLine(" FROM 調査報告書詳細 AS T5 ")
            strSQL.AppendLine("WHERE T5.ID = " & str選択土地家屋調査士 & " ")
            strSQL.AppendLine("  AND T5.章 = 5 ")
            ' Single quotes in the report number are doubled so the value stays one SQL string
            ' literal, e.g. O'Neil becomes 'O''Neil'.
            strSQL.AppendLine("  AND T5.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

            '読込
            Using dtw05資料 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

                With .Sheets(0)
                    ' With a Nothing or empty table no cell is written, so the sheet keeps
                    ' whatever it already showed.
                    If Not dtw05資料 Is Nothing Then
                        ' Stored row numbers start at 1 while sheet rows start at 0, so stored row
                        ' 3 lands in sheet row 2; stored rows beyond the sheet's current RowCount
                        ' are never read.
                        If dtw05資料.Rows.Count > 0 Then
                            '資料の入力範囲
                            For int行番号 = 1 To .RowCount
                                '資料等番号の取得
                                rowsFind = dtw05資料.Select("章 = 5 AND 行番号 = " & int行番号.ToString & " AND 項目 = '資料等番号'") 'MOD 2014/04/20
                                ' If several entries match, only the first returned by Select is
                                ' used.
                                If rowsFind.Count > 0 Then
                                    .Cells(int行番号 - 1, 1).Text = rowsFind(0).Item("内容") 'FORMAT  'MOD 2014/04/20
                                End If
                                '資料の取得
                                rowsFind = dtw05資料.Select("章 = 5 AND 行番号 = " & int行番号.ToString & " AND 項目 = '資料選択'") 'MOD 2014/04/20
                                If rowsFind.Count > 0 Then
                                    ' The check column is ticked only when the stored content is
                                    ' exactly "1"; any other text clears it.
                                    .Cells(int行番号 - 1, 2).Value = IIf(rowsFind(0).Item("内容") = "1", True, False)  'MOD 2014/04/20
                                End If
                                '資料等名の取得
                                rowsFind = dtw05資料.Select("章 = 5 AND 行番号 = " & int行番号.ToString & " AND 項目 = '資料等名'") 'MOD 2014/04/20
                                If rowsFind.Count > 0 Then
                                    .Cells(int行番号 - 1, 3).Text = rowsFind(0).Item("内容") 'FORMAT  'MOD 2014/04/20
                                End If
                                '補足事項の取得
                                rowsFind = dtw05資料.Select("章 = 5 AND 行番号 = " & int行番号.ToString & " AND 項目 = '補足事項'") 'MOD 2014/04/20
                                If rowsFind.Count > 0 Then
                                    .Cells(int行番号 - 1, 4).Text = rowsFind(0).Item("内容") 'FORMAT  'MOD 2014/04/20
                                End If
                            Next
                        End If
                    End If

                    '内容があれば

                    If Not dtw05資料 Is Nothing Then
                        ' The confirmation result is kept under row number 0, outside the numbered
                        ' rows, and goes to the fixed sheet row ROW_05資料等_原本確認結果.
                        If dtw05資料.Rows.Count > 0 Then
                            '原本確認結果
                            rowsFind = dtw05資料.Select("章 = 5 AND 行番号 = 0 AND 項目 = '原本確認結果'") 'MOD 2014/04/20
                            If rowsFind.Count > 0 Then
                                .Cells(ROW_05資料等_原本確認結果, 1).Text = rowsFind(0).Item("内容") 'FORMAT  'MOD 2014/04/20
                            End If
                            ' The height of that merged row is set only when data was found, so an
                            ' empty load leaves it untouched.
                            Call Sub_Spread行高さ設定_結合あり(spr報告書05_資料, ROW_05資料等_原本確認結果, _
                                                                   ROW_05資料等_原本確認結果_高さ, Nothing)
                        End If
                    End If

                End With

            End Using

        End With
    End Sub

    '結果となる内容
    Private Sub Sub_調査報告書読込_6章(str選択土地家屋調査士 As String, _
                                 str報告書番号 As String)
        Dim strSQL As New System.Text.StringBuilder
        Dim int行数 As Integer
        Dim rowsFind() As DataRow

        Dim int行 As Integer
        Dim int行番号 As Integer
        Dim int最終行 As Integer
        Dim i As Integer

        With spr報告書06_分析

            strSQL.Length = 0
            strSQL.AppendLine("SELECT ")
            strSQL.AppendLine(" T6.章,T6.内容,T6.行番号,T6.項目 ")
            strSQL.AppendLine(" FROM 調査報告書詳細 AS T6 ")
            strSQL.AppendLine("WHERE T6.ID = " & str選択土地家屋調査士 & " ")
            strSQL.AppendLine("  AND T6.章 = 6 ")
            strSQL.AppendLine("  AND T6.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

            '読込
            Using dtw06分析 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

                '行数の代入
                int行数 = 0
                ' int行数 stays 0 unless the table holds a '行数' entry under row number 0.
                If Not dtw06分析 Is Nothing Then
                    If dtw06分析.Rows.Count > 0 Then
                        '入力行数の代入
                        rowsFind = dtw06分析.Select("章 = 6 AND 行番号 = 0 AND 項目 = '行数'") 'MOD 2014/04/20
                        If rowsFind.Count > 0 Then
                            ' Val takes the leading number of the text: "8" gives 8, while
                            ' non-numeric text gives 0, which the minimum below raises.
                            int行数 = Val(rowsFind(0).Item("内容")) 'FORMAT  'MOD 2014/04/20
                            Me.txt06分析項目数.Text = int行数.ToString
                        End If
                    End If
                End If

                ' The sheet always has at least five rows: a stored count of 3, or no count,
                ' becomes 5, and the text box is updated to match.
                If int行数 < 5 Then
                    int行数 = 5
                    Me.txt06分析項目数.Text = int行数.ToString
                End If


                '行数の代入
                With .Sheets(0)
                    ' Setting RowCount both grows and truncates the sheet, so rows past int行数 are
                    ' dropped.
                    .RowCount = int行数
                    For int行 = 2 To int行数
                        ' Row 0 is copied across all columns into each row from 1 to int行数-1;
                        ' because the dataOnly argument is False, formatting is copied as well as
                        ' data.
                        .CopyRange(0, 0, int行 - 1, 0, 1, .ColumnCount, False)
                    Next
                End With

                'データ入力部分
                With spr報告書06_分析.Sheets(0)
                    If Not dtw06分析 Is Nothing Then
                        ' The .ToString calls below turn a DBNull content into an empty string
                        ' instead of assigning the raw value.
                        If dtw06分析.Rows.Count > 0 Then
                            '分析の入力範囲
                            For int行番号 = 1 To int行数
                                '資料等番号
                                rowsFind = dtw06分析.Select("章 = 6 AND 行番号 = " & int行番号.ToString & " AND 項目 = '資料等番号'") 'MOD 2014/04/20
                                If rowsFind.Count > 0 Then
                                    .Cells(int行番号 - 1, 1).Text = rowsFind(0).Item("内容").ToString     'MOD 2014/04/20
                                End If
                                '調査項目
                                rowsFind = dtw06分析.Select("章 = 6 AND 行番号 = " & int行番号.ToString & " AND 項目 = '調査項目'") 'MOD 2014/04/20
                                If rowsFind.Count > 0 Then
                                    .Cells(int行番号 - 1, 2).Text = rowsFind(0).Item("内容").ToString     'MOD 2014/04/20
                                End If
                                '調査結果及び報告事項
                                rowsFind = dtw06分析.Select("章 = 6 AND 行番号 = " & int行番号.ToString & " AND 項目 = '調査結果及び報告事項'") 'MOD 2014/04/20
                                If rowsFind.Count > 0 Then
                                    .Cells(int行番号 - 1, 3).Text = rowsFind(0).Item("内容").ToString     'MOD 2014/04/20
                                End If
                            Next

                        End If
                    End If

                    '行の高さ、行番号の初期化
                    int最終行 = .RowCount - 1
                    ' Every row from 0 to the last is reset to INT_基本行高さ after all text is
                    ' written, with no merged-cell handling.
                    For i = 0 To int最終行
                        Call Sub_Spread行高さ設定_結合なし(spr報告書06_分析, i, INT_基本行高さ)
                    Next

                End With

            End Using

        End With

    End Sub


End Class
