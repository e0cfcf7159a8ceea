' Loads the site (敷地) part of chapter 2 of a saved report into the form's site spreadsheet and its
' site-count box. One query pulls every detail row for the chosen ID and report number whose item
' key starts with 敷地_. Each value is then found with DataTable.Select by row number and item key.
' Row number 0 holds the site count, and rows 1 to n each hold one site. For each site a row block
' is inserted by Sub_項目挿入_02敷地 and filled at fixed offsets from its first row, and each extra
' owner pushes the later offsets down by three rows.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports System.Text
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "当フォーム上のコントロール"
#End Region

#Region "2.敷地　関連処理"
    '------------------------------------------------------------------------------------
    '   2.敷地の読込み
    '------------------------------------------------------------------------------------
    Private Sub Sub_調査報告書読込_2章_敷地(ByVal str選択土地家屋調査士 As String, _
                                          ByVal str報告書番号 As String)
        ' Setting Length to 0 on a new builder has no effect, but it keeps the same pattern as
        ' builders that get reused.
        Dim SQLstr As New StringBuilder
        SQLstr.Length = 0
        SQLstr.AppendLine("SELECT ")
        SQLstr.AppendLine(" T2.章,T2.内容,T2.行番号,T2.項目 ")
        SQLstr.AppendLine(" FROM 調査報告書詳細 AS T2 ")
        ' The ID is passed through Val and CLng, so a non-numeric string becomes 0 and matches no
        ' rows instead of breaking the SQL.
        SQLstr.AppendLine("WHERE T2.ID = " & CLng(Val(str選択土地家屋調査士)).ToString & " ")
        SQLstr.AppendLine("  AND T2.章 = 2 ")
        ' LEFT(...,3) compares the three characters 敷, 地 and _, so only this section's keys are
        ' read, whatever the row number.
        SQLstr.AppendLine("  AND LEFT(T2.項目,3) = '敷地_' ")
        ' Doubling single quotes keeps a quote in the report number inside the literal, and
        ' appending "" turns Nothing into an empty string.
        SQLstr.AppendLine("  AND T2.報告書番号 = '" & Replace(str報告書番号 & "", "'", "''") & "'")

        Dim dt1 As DataTable = Fun_GetTableDataMDB(SQLstr.ToString())

        ' There is no Catch, so a spreadsheet or conversion error still reaches the caller after
        ' the Finally block disposes the table.
        Try
            Dim 敷地数 As Integer = 0

            If dt1 IsNot Nothing AndAlso dt1.Rows.Count > 0 Then
                Dim foundRows() As System.Data.DataRow
                ' The site count is stored as a header-style row with row number 0, apart from the
                ' per-site rows numbered from 1.
                foundRows = dt1.Select("行番号 = 0 AND 項目 = '敷地_行数'")
                If foundRows.Count > 0 Then
                    敷地数 = Val(foundRows(0)("内容"))
                    Me.txt02敷地数.Text = 敷地数.ToString
                End If
            End If

            ' オブジェクト変数に Worksheet オブジェクトをバインド 
            With spr報告書02_建物敷地.Sheets(0)
                Dim i As Integer

                If dt1 IsNot Nothing AndAlso dt1.Rows.Count > 0 Then
                    Dim foundRows() As DataRow

                    ' Before rebuilding, every row but the first is dropped, but only when the
                    ' query returned data; otherwise the sheet is left as it was.
                    .RowCount = 1
                    Dim row_num As Integer

                    For row_num = 1 To 敷地数
                        ' The current RowCount is the index where the new block will start, so it
                        ' is saved before the insert grows the sheet.
                        Dim Row_From As Integer = .RowCount
                        Sub_項目挿入_02敷地(.RowCount)


                        ' The offset starts at 0 for each site, so the owner shifts of one site
                        ' never carry over into the next.
                        Dim ゲタ As Integer = 0
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_符号'")
                        If foundRows.Count > 0 Then
                            .Cells(Row_From + 0, 7).Text = foundRows(0)("内容").ToString
                        End If
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_所在地番'")
                        If foundRows.Count > 0 Then
                            .Cells(Row_From + 1, 7).Text = foundRows(0)("内容").ToString
                        End If
                        Sub_Spread行高さ設定_結合あり(spr報告書02_建物敷地, Row_From + 1, 21, Nothing)
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_地目'")
                        If foundRows.Count > 0 Then
                            .Cells(Row_From + 2, 7).Text = foundRows(0)("内容").ToString
                        End If
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_地積'")
                        If foundRows.Count > 0 Then
                            .Cells(Row_From + 3, 7).Text = foundRows(0)("内容").ToString
                        End If
                        ' A check box is set only when the stored value is exactly "1"; any other
                        ' value leaves the cell as Sub_項目挿入_02敷地 created it.
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地権の有無_有'")
                        If foundRows.Count > 0 Then
                            Dim val As String = foundRows(0)("内容").ToString
                            If val = "1" Then
                                .Cells(Row_From + 4, 7).Value = True
                            End If
                        End If
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地権の有無_無'")
                        If foundRows.Count > 0 Then
                            Dim val As String = foundRows(0)("内容").ToString
                            If val = "1" Then
                                .Cells(Row_From + 4, 8).Value = True
                            End If
                        End If
                        ' 規約敷地 and 法定敷地 share block row 5, in columns 7 and 9.
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_規約敷地'")
                        If foundRows.Count > 0 Then
                            Dim val As String = foundRows(0)("内容").ToString
                            If val = "1" Then
                                .Cells(Row_From + 5, 7).Value = True
                            End If
                        End If
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_法定敷地'")
                        If foundRows.Count > 0 Then
                            Dim val As String = foundRows(0)("内容").ToString
                            If val = "1" Then
                                .Cells(Row_From + 5, 9).Value = True
                            End If
                        End If
                        ' The date and the cause share block row 6, in columns 9 and 14, and the
                        ' row-height call runs after each one is filled.
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_登記原因_日付'")
                        If foundRows.Count > 0 Then
                            .Cells(Row_From + 6, 9).Text = foundRows(0)("内容").ToString
                        End If
                        Sub_Spread行高さ設定_結合あり(spr報告書02_建物敷地, Row_From + 6, 21, Nothing)
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_登記原因'")
                        If foundRows.Count > 0 Then
                            .Cells(Row_From + 6, 14).Text = foundRows(0)("内容").ToString
                        End If
                        Sub_Spread行高さ設定_結合あり(spr報告書02_建物敷地, Row_From + 6, 21, Nothing)
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地の利用権原'")
                        If foundRows.Count > 0 Then
                            ' This is written at offset 10 before any owner rows are inserted; the
                            ' same key is written again after the owner loop at the shifted row.
                            .Cells(Row_From + 10, 7).Text = foundRows(0)("内容").ToString
                        End If
                        Sub_Spread行高さ設定_結合あり(spr報告書02_建物敷地, Row_From + 10, 42, Nothing)


                        ' The count defaults to 1, so the first owner slot is always read, even
                        ' when no owner count row was saved.
                        Dim 敷地所有者数 As Integer = 1
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地所有者_行数'")
                        If foundRows.Count > 0 Then
                            敷地所有者数 = Val(foundRows(0)("内容"))
                        End If

                        Dim 敷地所有者 As Integer
                        For 敷地所有者 = 1 To 敷地所有者数
                            If 敷地所有者 > 1 Then
                                ' Only owners after the first need new rows, because the inserted
                                ' block already has one owner slot at offsets 7 to 9.
                                Sub_行挿入_02建物敷地_敷地所有者(Row_From + 7, -1)
                                ゲタ = ゲタ + 3
                            End If
                            ' Owner keys end in a three-digit index, so owner 2 reads
                            ' 敷地_敷地所有者_住所_002. With three owners the offset is 6, and the third
                            ' owner's address, name and share rows land at Row_From+13, +14 and
                            ' +15.
                            foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地所有者_住所_" & 敷地所有者.ToString.PadLeft(3, "0"c) & "'")
                            If foundRows.Count > 0 Then
                                .Cells(Row_From + ゲタ + 7, 7).Text = foundRows(0)("内容").ToString
                            End If
                            Sub_Spread行高さ設定_結合あり(spr報告書02_建物敷地, Row_From + ゲタ + 7, 21, Nothing)


                            foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地所有者_氏名_" & 敷地所有者.ToString.PadLeft(3, "0"c) & "'")
                            If foundRows.Count > 0 Then
                                .Cells(Row_From + ゲタ + 8, 7).Text = foundRows(0)("内容").ToString
                            End If
                            Sub_Spread行高さ設定_結合あり(spr報告書02_建物敷地, Row_From + ゲタ + 8, 21, Nothing)


                            ' The share text goes in column 10 of the share row, and the sole and
                            ' joint check boxes go in columns 7 and 8 of that same row.
                            foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地所有者_持分_" & 敷地所有者.ToString.PadLeft(3, "0"c) & "'")
                            If foundRows.Count > 0 Then
                                .Cells(Row_From + ゲタ + 9, 10).Text = foundRows(0)("内容").ToString
                            End If

                            foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地所有者_持分_単有_" & 敷地所有者.ToString.PadLeft(3, "0"c) & "'")
                            If foundRows.Count > 0 Then
                                Dim val As String = foundRows(0)("内容").ToString
                                If val = "1" Then
                                    .Cells(Row_From + ゲタ + 9, 7).Value = True
                                End If
                            End If
                            foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地所有者_持分_共有_" & 敷地所有者.ToString.PadLeft(3, "0"c) & "'")
                            If foundRows.Count > 0 Then
                                Dim val As String = foundRows(0)("内容").ToString
                                If val = "1" Then
                                    .Cells(Row_From + ゲタ + 9, 8).Value = True
                                End If
                            End If
                        Next

                        ' After the owners, later fields use offset+10 and offset+11, so with
                        ' three owners they land at Row_From+16 and +17.
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_敷地の利用権原'")
                        If foundRows.Count > 0 Then
                            .Cells(Row_From + ゲタ + 10, 7).Text = foundRows(0)("内容").ToString
                        End If

                        ' The yes and no boxes are read on their own, so both, one or neither can
                        ' end up checked, depending on the stored flags.
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_分離処分可能規約の有無_有'")
                        If foundRows.Count > 0 Then
                            Dim val As String = foundRows(0)("内容").ToString
                            If val = "1" Then
                                .Cells(Row_From + ゲタ + 11, 7).Value = True
                            End If
                        End If
                        foundRows = dt1.Select("行番号 = " & row_num.ToString & " AND 項目 = '敷地_分離処分可能規約の有無_無'")
                        If foundRows.Count > 0 Then
                            Dim val As String = foundRows(0)("内容").ToString
                            If val = "1" Then
                                .Cells(Row_From + ゲタ + 11, 8).Value = True
                            End If
                        End If
                    Next

                End If
                ' The number in column 0 of the last row is read, and a block is appended for each
                ' number from that value plus 1 up to 3; at 3 or above nothing is added.
                i = Val(.GetText(.RowCount - 1, 0))
                Dim j As Integer
                ' 上記での行数を足しこむ
                For j = (i + 1) To 3
                    Call Sub_項目挿入_02敷地(.RowCount)
                Next j
                ' When fewer than three sites are shown, the count box is overwritten with the
                ' GetHashCode value of ROW_02建物敷地.初期データ表示数.
                If Val(txt02敷地数.Text) < 3 Then
                    Me.txt02敷地数.Text = (ROW_02建物敷地.初期データ表示数).GetHashCode.ToString
                End If
            End With


        Finally
            ' dt1 can be Nothing if the query helper returned no table, so it is checked before
            ' Dispose.
            If dt1 IsNot Nothing Then
                dt1.Dispose()
            End If
        End Try

    End Sub
#End Region


End Class
