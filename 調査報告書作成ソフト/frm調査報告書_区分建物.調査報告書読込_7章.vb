' Rebuilds the chapter 7 spread sheet of spr報告書07_現地の状況 from the saved detail rows of one report.
' Sub_調査報告書読込_7章 queries 調査報告書詳細 once for the given ID and report number, then looks up every
' value in that in-memory table by its 行番号 and 項目 key. Row 0 holds sheet-wide settings: the 別紙のとおり
' flag, the block count 行数 and the image output size. Each row from 1 to 行数 describes one block,
' and its 調査内容 value of 1 to 4 chooses which template Sub_項目挿入_07 appends. Cells are addressed as
' offsets from the row count taken just before each append, plus any rows inserted for repeated
' list entries.
Option Strict Off
Option Explicit On
Imports System.Text
Imports ZendaNex
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 調査報告書読込み
    ''' 第7章
    ''' </summary>
    ''' <param name="str選択土地家屋調査士"></param>
    ''' <param name="str報告書番号"></param>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書読込_7章(ByVal str選択土地家屋調査士 As String, str報告書番号 As String)

        ' Inside this With, every .Sheets(0) is the first sheet of the spread control. The method
        ' never clears that sheet. Rows that are already there before the call stay on top, and
        ' each loaded block is added after whatever the sheet holds at that moment, so the method
        ' is meant to run on a freshly prepared sheet.
        With spr報告書07_現地の状況
            ' The query is built one line at a time. AppendLine puts a line break between
            ' fragments, and the SQL parser treats that break as whitespace. Each fragment also
            ' carries its own leading or trailing spaces, so a clause still parses if the breaks
            ' are changed.
            Dim strSQL As New StringBuilder()
            ' objRow is reused by every lookup in the method. Each DataTable.Select call replaces
            ' the whole array, so a lookup's result is valid only until the next Select. Every use
            ' below reads objRow(0) right after its own Select, never later.
            Dim objRow() As DataRow

            ' i is the block number. It also serves as the 行番号 value in every Select filter inside
            ' the loop and as the second argument to Fun_画像ファイル数, so block i on screen reads only
            ' the rows saved with 行番号 = i.
            Dim i As Integer = 0       '行番号

            strSQL.Length = 0
            strSQL.AppendLine("SELECT ")
            ' Only four columns are fetched. Every later lookup filters the in-memory table by 行番号
            ' and 項目 and reads 内容 as text, so nothing else from the table is needed.
            strSQL.AppendLine(" T7.章,T7.内容,T7.行番号,T7.項目 ")
            strSQL.AppendLine(" FROM 調査報告書詳細 AS T7 ")
            ' Val reads the leading numeric part of the selected ID and ToString turns it back
            ' into text, so only a number is placed in the SQL. For example "0012" becomes 12 and
            ' "12abc" becomes 12. Text with no leading digits becomes 0, which matches no saved
            ' report and leaves the sheet unchanged.
            strSQL.AppendLine("WHERE T7.ID = " & Val(str選択土地家屋調査士).ToString & " ")
            ' Restricting the query to chapter 7 means every row in dt07 already has 章 = 7. The
            ' extra 章 = 7 terms in the Select filters below therefore never exclude anything, and
            ' filters that omit the term return the same rows.
            strSQL.AppendLine("  AND T7.章 = 7 ")
            ' Single quotes in the report number are doubled so the value stays inside one SQL
            ' string literal. For example A'1 is sent as 'A''1'.
            strSQL.AppendLine("  AND T7.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' ")
            strSQL.AppendLine("ORDER BY ")
            ' Values are looked up by key with DataTable.Select rather than read in sequence. The
            ' sort order can only matter when several rows share the same 行番号 and 項目, because each
            ' lookup then takes the first row returned.
            strSQL.AppendLine(" T7.ID,T7.章,T7.行番号")

            ' All later reads come from this single table, so each lookup filters memory and does
            ' not query the database again. The result is checked for Nothing before use and
            ' disposed in the Finally block.
            Dim dt07 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

            ' The Try has a Finally but no Catch. Any exception, such as a failed implicit number
            ' conversion below, still reaches the caller after dt07 is disposed. Blocks appended
            ' before the failure stay on the sheet.
            Try
                ' All cell writes go through this reference. Sub_項目挿入_07 and the row-insert
                ' helpers grow the sheet while the loop runs, so RowCount is read fresh each time
                ' it is needed and never cached.
                Dim tmpSpreadSheet As FarPoint.Win.Spread.SheetView = .Sheets(0)

                ' With no matching rows, or no table at all, no blocks are added and the 別紙のとおり
                ' checkbox is left as it was. The image-size guard and the row-height pass below
                ' still run.
                If dt07 IsNot Nothing AndAlso dt07.Rows.Count > 0 Then
                    ' intCntRow stays 0 when no 行数 row exists. The For loop then runs zero times,
                    ' so a report saved without a block count loads only its row-0 settings.
                    Dim intCntRow As Integer = 0
                    ' intCntInsertRow holds the first sheet row of the block being loaded. It is
                    ' set to RowCount just before the template is appended, so the template's
                    ' first row lands exactly there. If the sheet has 10 rows, the new block
                    ' starts at row 10 and its offset +2 row is row 12.
                    Dim intCntInsertRow As Integer = 0                               '行追加した数

                    ' Row 0 carries settings that belong to the whole chapter rather than to one
                    ' block. This filter has no 章 term, which is enough because the query already
                    ' returned chapter 7 rows only.
                    objRow = dt07.Select("行番号 = 0 AND 項目 = '別紙のとおり'")
                    If objRow.Count > 0 Then
                        ' The checkbox is only ever set, never cleared. A value other than "1", or
                        ' no saved row at all, leaves whatever state the form already had.
                        If objRow(0)("内容").ToString = "1" Then
                            chk07_現地の状況_別紙のとおり.Checked = True
                        End If
                    End If

                    ' 行数 is the number of blocks saved for this chapter. Block rows are then
                    ' numbered 1 to 行数 in the detail table.
                    objRow = dt07.Select("行番号 = 0 AND 項目 = '行数'")
                    If objRow.Count > 0 Then
                        ' The conversion is implicit because Option Strict is Off. "3" becomes 3,
                        ' but a non-numeric or empty 内容 raises InvalidCastException here, which
                        ' leaves through the Finally block.
                        intCntRow = objRow(0)("内容")
                    End If

                    '行番号 =0に設定は一旦、別紙のとおりと行数を読込み

                    For i = 1 To intCntRow
                        ' The kind defaults to 0 for every block. If block i has no 調査内容 row, no
                        ' Case matches, nothing is appended for it, and the next block starts
                        ' where this one would have.
                        Dim intContentsKind As Integer = 0          '調査内容の種類

                        ' The filter is built fresh for each block. For i = 2 it reads 行番号 = 2 AND
                        ' 項目 = '調査内容'.
                        objRow = dt07.Select("行番号 = " & i.ToString & " AND 項目 = '調査内容'")
                        If objRow.Count > 0 Then
                            ' The same implicit conversion applies as for 行数. Values other than 1
                            ' to 4 are accepted here and then skipped by the Select Case.
                            intContentsKind = objRow(0)("内容")
                        End If

                        ' Each kind passes a different button to Sub_項目挿入_07: 1 申請敷地内の状況, 2
                        ' 滅失建物の特定, 3 一棟建物の状況, 4 専有部分の状況. The row and column offsets in each Case
                        ' must match the layout of the template that button appends, so changing a
                        ' template means updating the offsets here.
                        Select Case intContentsKind
                            ' Kind 1 uses fixed offsets only. Row +2 holds 未登記建物, +3 既登記建物 and +4
                            ' the 種類_構造_所有者等 text, and +5 holds the notes. No list rows are
                            ' inserted, so no correction for inserted rows is needed.
                            Case 1

                                ' RowCount must be read before the insert call. Reading it
                                ' afterwards would give the row below the new block, and every
                                ' offset would miss.
                                intCntInsertRow = tmpSpreadSheet.RowCount  'スプレット 書き込み行数設定&項目挿入
                                ' The code relies on this call appending the template at the end
                                ' of the sheet. Right after it, the column 2 text of the new rows,
                                ' from intCntInsertRow to the new last row, is assigned to column
                                ' 3 of the same rows. Earlier blocks are not touched.
                                Call Sub_項目挿入_07(cmd07申請敷地内の状況_項目挿入)

                                '値のコピー
                                tmpSpreadSheet.Cells(intCntInsertRow, 3, tmpSpreadSheet.RowCount - 1, 3).Text = tmpSpreadSheet.Cells(intCntInsertRow, 2, tmpSpreadSheet.RowCount - 1, 2).Text

                                '未登記建物_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '未登記建物_有'")
                                ' On row +2, columns 11, 12 and 13 take the 有 flag, the 無 flag and
                                ' the report text. With intCntInsertRow = 10 these cells are on
                                ' row 12.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    ' Only "1" ticks the box. Any other text leaves the template's
                                    ' default. The 有 and 無 flags are read independently, so if
                                    ' both are saved as "1", both boxes are ticked.
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 2, 11).Value = True
                                    End If
                                End If

                                '未登記建物_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '未登記建物_無'")
                                ' This 無 flag goes in column 12 of the same row as the 有 flag just
                                ' above.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 2, 12).Value = True
                                    End If
                                End If

                                '未登記建物_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '未登記建物_報告事項'")
                                ' The report text is copied as stored, so an empty saved value
                                ' overwrites the template cell with empty text.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 2, 13).Text = objRow(0)("内容").ToString
                                End If

                                '既登記建物_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '既登記建物_有'")
                                ' Row +3 repeats the same three-column layout for 既登記建物.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 3, 11).Value = True
                                    End If
                                End If

                                '既登記建物_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '既登記建物_無'")
                                ' The 既登記建物 無 flag goes in column 12 of row +3.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 3, 12).Value = True
                                    End If
                                End If

                                '既登記建物_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '既登記建物_報告事項'")
                                ' The 既登記建物 report text goes in column 13 of row +3.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 3, 13).Text = objRow(0)("内容").ToString
                                End If

                                '種類_構造_所有者等_調査結果
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_構造_所有者等_調査結果'")
                                ' On row +4, column 11 takes free text instead of a checkbox. The
                                ' 調査結果 text is written with .Text, as is the report in column 13.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 4, 11).Text = objRow(0)("内容").ToString
                                End If

                                '種類_構造_所有者等_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_構造_所有者等_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 4, 13).Text = objRow(0)("内容").ToString
                                End If

                                '注意点_問題点等
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '注意点_問題点等'")
                                ' The notes go in column 11 of row +5, the last row this Case
                                ' writes.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 5, 11).Text = objRow(0)("内容").ToString
                                End If

                            ' Kind 2 has four flag triples on rows +2 to +5, each with 有 in column
                            ' 11, 無 in column 12 and the report in column 13. The notes follow on
                            ' row +6. Like kind 1, it inserts no extra rows.
                            Case 2

                                intCntInsertRow = tmpSpreadSheet.RowCount  'スプレット 書き込み行数設定&項目挿入
                                ' The insert and the column 2 to column 3 copy follow the same
                                ' pattern as kind 1, using this kind's template.
                                Call Sub_項目挿入_07(cmd07滅失建物の特定_項目挿入)

                                '値のコピー
                                tmpSpreadSheet.Cells(intCntInsertRow, 3, tmpSpreadSheet.RowCount - 1, 3).Text = tmpSpreadSheet.Cells(intCntInsertRow, 2, tmpSpreadSheet.RowCount - 1, 2).Text

                                '所在地番変更_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '所在地番変更_有'")
                                ' Row +2 holds 所在地番変更.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 2, 11).Value = True
                                    End If
                                End If

                                '所在地番変更_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '所在地番変更_無'")
                                ' The 所在地番変更 無 flag goes in column 12.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 2, 12).Value = True
                                    End If
                                End If

                                '所在地番変更_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '所在地番変更_報告事項'")
                                ' The 所在地番変更 report text goes in column 13.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 2, 13).Text = objRow(0)("内容").ToString
                                End If

                                '増築_一部取壊_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '増築_一部取壊_有'")
                                ' Row +3 holds 増築_一部取壊 in the same three columns.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 3, 11).Value = True
                                    End If
                                End If

                                '増築_一部取壊_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '増築_一部取壊_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 3, 12).Value = True
                                    End If
                                End If

                                '増築_一部取壊_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '増築_一部取壊_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 3, 13).Text = objRow(0)("内容").ToString
                                End If

                                '曳行移転_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '曳行移転_有'")
                                ' Row +4 holds 曳行移転.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 4, 11).Value = True
                                    End If
                                End If

                                '曳行移転_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '曳行移転_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 4, 12).Value = True
                                    End If
                                End If

                                '曳行移転_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '曳行移転_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 4, 13).Text = objRow(0)("内容").ToString
                                End If

                                '種類_構造変更_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_構造変更_有'")
                                ' Row +5 holds 種類_構造変更.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 5, 11).Value = True
                                    End If
                                End If

                                '種類_構造変更_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_構造変更_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 5, 12).Value = True
                                    End If
                                End If

                                '種類_構造変更_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_構造変更_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 5, 13).Text = objRow(0)("内容").ToString
                                End If

                                '注意点_問題点等
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '注意点_問題点等'")
                                ' The notes move down to row +6 because this kind has one more
                                ' flag row than kind 1.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 6, 11).Text = objRow(0)("内容").ToString
                                End If

                            ' Kind 3 begins with fixed rows +1 to +8. After them come two
                            ' repeatable lists, the floor-area rows, a further two-row repeatable
                            ' list and the image button. From the first list onward, every row
                            ' offset also adds intInsertRowCnt, so rows inserted for extra list
                            ' entries push everything after them down.
                            Case 3

                                intCntInsertRow = tmpSpreadSheet.RowCount  'スプレット 書き込み行数設定&項目挿入
                                ' intInsertRowCnt counts the rows inserted beyond the template for
                                ' this block only. It restarts at 0 for every block, because
                                ' offsets are relative to this block's own first row.
                                Dim intInsertRowCnt As Integer = 0          '挿入した行数

                                ' The 一棟建物の状況 template is appended here, and the following
                                ' statement copies column 2 into column 3 of the new rows.
                                Call Sub_項目挿入_07(cmd07一棟建物の状況_項目挿入)

                                '値のコピー
                                tmpSpreadSheet.Cells(intCntInsertRow, 3, tmpSpreadSheet.RowCount - 1, 3).Text = tmpSpreadSheet.Cells(intCntInsertRow, 2, tmpSpreadSheet.RowCount - 1, 2).Text

                                '調査期間_開始
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '調査期間_開始'")
                                ' Row +1 holds the survey period: the start in column 11 and the
                                ' end in column 16, both as plain text.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 1, 11).Text = objRow(0)("内容").ToString
                                End If

                                '調査期間_終了
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '調査期間_終了'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 1, 16).Text = objRow(0)("内容").ToString
                                End If

                                '建物の認定_定着性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_定着性_有'")
                                ' Rows +3 to +7 hold the five 建物の認定 checks, namely 定着性, 外気分断性,
                                ' 用途性_人貨滞留性, 取引性 and 建物の完成度. Each has 有 in column 11, 無 in column
                                ' 12 and the report in column 13.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 3, 11).Value = True
                                    End If
                                End If

                                '建物の認定_定着性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_定着性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 3, 12).Value = True
                                    End If
                                End If

                                '建物の認定_定着性_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_定着性_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 3, 13).Text = objRow(0)("内容").ToString
                                End If

                                '建物の認定_外気分断性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_外気分断性_有'")
                                ' Row +4 holds 外気分断性.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 4, 11).Value = True
                                    End If
                                End If

                                '建物の認定_外気分断性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_外気分断性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 4, 12).Value = True
                                    End If
                                End If

                                '建物の認定_外気分断性_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_外気分断性_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 4, 13).Text = objRow(0)("内容").ToString
                                End If

                                '建物の認定_用途性_人貨滞留性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_用途性_人貨滞留性_有'")
                                ' Row +5 holds 用途性_人貨滞留性.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 5, 11).Value = True
                                    End If
                                End If

                                '建物の認定_用途性_人貨滞留性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_用途性_人貨滞留性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 5, 12).Value = True
                                    End If
                                End If

                                '建物の認定_用途性_人貨滞留性_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_用途性_人貨滞留性_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 5, 13).Text = objRow(0)("内容").ToString
                                End If

                                '建物の認定_取引性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_取引性_有'")
                                ' Row +6 holds 取引性.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 6, 11).Value = True
                                    End If
                                End If

                                '建物の認定_取引性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_取引性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 6, 12).Value = True
                                    End If
                                End If

                                '建物の認定_取引性_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_取引性_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 6, 13).Text = objRow(0)("内容").ToString
                                End If

                                '建物の認定_建物の完成度_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_建物の完成度_有'")
                                ' Row +7 holds 建物の完成度.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 7, 11).Value = True
                                    End If
                                End If

                                '建物の認定_建物の完成度_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_建物の完成度_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 7, 12).Value = True
                                    End If
                                End If

                                '建物の認定_建物の完成度_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_建物の完成度_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 7, 13).Text = objRow(0)("内容").ToString
                                End If

                                '建物の認定_注意点_問題点等
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '建物の認定_注意点_問題点等'")
                                ' The 建物の認定 notes go in column 11 of row +8, the last row before
                                ' the lists.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 8, 11).Text = objRow(0)("内容").ToString
                                End If

                                ' intCnt is the first row of the 構造_構成材料 list, which the template
                                ' provides as a single row. intInsertRowCnt is still 0 here, so
                                ' the anchor is intCntInsertRow + 9, and it stays fixed for the
                                ' whole loop.
                                Dim intCnt As Integer = intCntInsertRow + 9 + intInsertRowCnt
                                ' The default of 1 means the template row is filled from key _001
                                ' even when no 行数 row was saved.
                                Dim intCntRows As Integer = 1

                                '構造_構成材料_行数
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_行数'")
                                If objRow.Count > 0 Then
                                    ' Val returns 0 for empty or non-numeric text. In that case
                                    ' the loop below runs zero times, and even the template row is
                                    ' left unfilled. "3" gives three entries.
                                    intCntRows = Val(objRow(0)("内容").ToString)
                                End If

                                ' The first entry fills the template row. Each later entry first
                                ' inserts a row and bumps intInsertRowCnt, so entry k is written
                                ' to row intCntInsertRow + 8 + k. With three entries and a block
                                ' start of 10, entries land on rows 19, 20 and 21.
                                For intCntCols As Integer = 1 To intCntRows
                                    If intCntCols > 1 Then
                                        ' Sub_行挿入_07種類_構造 receives the list anchor and the new
                                        ' entry's row, with 10 as its third argument. Entry 2
                                        ' gives (anchor, anchor + 1) and entry 3 gives (anchor,
                                        ' anchor + 2). Every row below the insertion moves down by
                                        ' one, which the +1 on intInsertRowCnt accounts for.
                                        Call Sub_行挿入_07種類_構造(intCnt, intCnt + intCntCols - 1, 10)
                                        '行挿入したので行数を加算する
                                        intInsertRowCnt += 1
                                    End If

                                    ' Keys are numbered with three digits: entry 7 reads
                                    ' 構造_構成材料_007 and entry 12 reads _012. PadLeft never
                                    ' truncates, so entry 1000 would read _1000.
                                    Dim strCols As String = intCntCols.ToString.PadLeft(3, "0")

                                    '構造_構成材料_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        ' After any insertion the write row follows
                                        ' intInsertRowCnt. Entry 1 writes to anchor + 0, entry 2
                                        ' to anchor + 1, and so on. Column 11 takes the material,
                                        ' column 12 its 割合 and column 13 the report.
                                        tmpSpreadSheet.Cells(intCntInsertRow + 9 + intInsertRowCnt, 11).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_構成材料_割合_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_割合_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 9 + intInsertRowCnt, 12).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_構成材料_報告事項_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_報告事項_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 9 + intInsertRowCnt, 13).Text = objRow(0)("内容").ToString
                                    End If
                                Next

                                ' The roof list starts one row below the last material row. After
                                ' three materials, intInsertRowCnt is 2, so the anchor is
                                ' intCntInsertRow + 12 rather than the template's +10.
                                intCnt = intCntInsertRow + 10 + intInsertRowCnt
                                ' The roof count is reset to the default of 1, so a missing
                                ' 構造_屋根の種類_行数 does not inherit the material count.
                                intCntRows = 1

                                '構造_屋根の種類_行数
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_行数'")
                                If objRow.Count > 0 Then
                                    intCntRows = Val(objRow(0)("内容").ToString)
                                End If

                                ' The roof list follows the same insert-then-write pattern as the
                                ' material list. Each extra roof entry adds one more to
                                ' intInsertRowCnt for all later rows.
                                For intCntCols As Integer = 1 To intCntRows
                                    If intCntCols > 1 Then
                                        Call Sub_行挿入_07種類_構造(intCnt, intCnt + intCntCols - 1, 10)
                                        '行挿入したので行数を加算する
                                        intInsertRowCnt += 1
                                    End If

                                    Dim strCols As String = intCntCols.ToString.PadLeft(3, "0")

                                    '構造_屋根の種類_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 10 + intInsertRowCnt, 11).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_屋根の種類_割合_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_割合_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 10 + intInsertRowCnt, 12).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_屋根の種類_報告事項_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_報告事項_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 10 + intInsertRowCnt, 13).Text = objRow(0)("内容").ToString
                                    End If
                                Next

                                '構造_階数_調査結果
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_階数_調査結果'")
                                ' 構造_階数 goes on the row after the roof list, with the result in
                                ' column 11 and the report in column 13.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 11 + intInsertRowCnt, 11).Text = objRow(0)("内容").ToString
                                End If

                                '構造_階数_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_階数_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 11 + intInsertRowCnt, 13).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_吹抜_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_吹抜_有'")
                                ' The floor-area rows start at +12 plus the inserted rows. On each
                                ' of them, column 11 is 有, column 12 is 無, column 15 is 算入 or 不算入,
                                ' and columns 16 and 19 hold further flags for the item.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 12 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_吹抜_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_吹抜_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 12 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_吹抜_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_吹抜_床面積_不算入'")
                                ' 吹抜 has only a 不算入 flag, which goes in column 15.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 12 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_出窓_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_有'")
                                ' The 出窓 row is +13. It has 算入 in 15, 不算入 in 16, 高さ1.5m以上 in 19,
                                ' and 高さ1.5m未満 in the column given by INT_基本行高さ.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_出窓_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_出窓_高さ1.5m以上
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_高さ1.5m以上'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 19).Value = True
                                    End If
                                End If

                                '床面積_出窓_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        ' This column index comes from the shared constant
                                        ' INT_基本行高さ rather than a literal, so changing that
                                        ' constant also moves this write.
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, INT_基本行高さ).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面位置_同一面
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面位置_同一面'")
                                ' The next row, +14, holds the 出窓 floor-position pair: 同一面 in
                                ' column 15 and 非同一面 in column 16.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 14 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面位置_非同一面
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面位置_非同一面'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 14 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_出窓_その他
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_その他'")
                                ' Row +15 holds free text for 出窓_その他 in column 14.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 15 + intInsertRowCnt, 14).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_階段室_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_有'")
                                ' 階段室 on row +16 has 有 and 無 in 11 and 12, and 算入 and 不算入 in 15
                                ' and 16.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_階段室_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_階段室_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_階段室_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_有'")
                                ' ピロティ on row +17 adds the 外気分断性 pair: 有 in column 19 and 無 in the
                                ' INT_基本行高さ column.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_外気分断性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_外気分断性_有'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, 19).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_外気分断性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_外気分断性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, INT_基本行高さ).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_有'")
                                ' ベランダ等 on row +18 uses the same seven columns as ピロティ.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 18 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 18 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 18 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 18 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_外気分断性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_外気分断性_有'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 18 + intInsertRowCnt, 19).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_外気分断性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_外気分断性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 18 + intInsertRowCnt, INT_基本行高さ).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_有'")
                                ' The 特殊階 rows begin with ロフト on row +19: 有 in 11, 無 in 12, 不算入 in
                                ' 15, and the 高さ1.5m未満 value in the INT_基本行高さ column.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    ' The 高さ1.5m未満 value is written as text, not as a checkbox
                                    ' value.
                                    tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, INT_基本行高さ).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_小屋裏_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_有'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        ' The 小屋裏 row offset uses INT_基本行高さ in place of a literal,
                                        ' so its row is intCntInsertRow + INT_基本行高さ +
                                        ' intInsertRowCnt.
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_小屋裏_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_小屋裏_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_小屋裏_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, INT_基本行高さ).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_床下収納_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_有'")
                                ' 床下収納 is on row +21 and uses the same four cells as ロフト.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_床下収納_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_床下収納_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_床下収納_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, INT_基本行高さ).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_その他_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_有'")
                                ' 特殊階_その他 on row +22 uses the same cells, plus a free subtitle in
                                ' column 9.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_その他_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_その他_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_その他_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, INT_基本行高さ).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_その他_サブタイトル
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_サブタイトル'")
                                If objRow.Count > 0 Then
                                    ' The subtitle text goes in column 9 of the 特殊階_その他 row.
                                    tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 9).Text = objRow(0)("内容").ToString
                                End If

                                ' intCntColumn holds a row index, not a column index. It is the
                                ' first row of the 床面積_その他 list, placed after every row inserted
                                ' so far.
                                Dim intCntColumn As Integer = intCntInsertRow + 23 + intInsertRowCnt
                                ' One entry is read by default when no 床面積_その他_行数 row exists.
                                Dim intCntColumns As Integer = 1

                                '床面積_その他_行数
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_行数'")
                                If objRow.Count > 0 Then
                                    intCntColumns = Val(objRow(0)("内容").ToString)
                                End If

                                ' Each 床面積_その他 entry takes two rows: flags and detail on the
                                ' first, free text on the second. Entry k therefore starts at
                                ' anchor + 2(k - 1). With anchor 40, entries 1 and 2 start at rows
                                ' 40 and 42.
                                For intCntCols As Integer = 1 To intCntColumns
                                    If intCntCols > 1 Then
                                        ' Sub_行挿入_07床面積_その他 receives the anchor and the new
                                        ' entry's first row. Two rows are inserted per entry, so
                                        ' intInsertRowCnt grows by 2 to keep later rows aligned.
                                        Call Sub_行挿入_07床面積_その他(intCntColumn, intCntColumn + (intCntCols - 1) * 2)
                                        '行挿入したので行数を加算する
                                        intInsertRowCnt += 2
                                    End If

                                    Dim strCols As String = intCntCols.ToString.PadLeft(3, "0")

                                    '床面積_その他_詳細_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_詳細_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        ' On the entry's first row, the detail text goes in column
                                        ' 8. Columns 11 and 12 take 有 and 無, and columns 15 and 16
                                        ' take 算入 and 不算入.
                                        tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 8).Text = objRow(0)("内容").ToString
                                    End If

                                    '床面積_その他_有_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_有_" & strCols & "'")
                                    ' The 有 flag of entry k is read under the key 床面積_その他_有_
                                    ' followed by the three-digit number.
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 11).Value = True
                                        End If
                                    End If

                                    '床面積_その他_無_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_無_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 12).Value = True
                                        End If
                                    End If

                                    '床面積_その他_床面積_算入_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_床面積_算入_" & strCols & "'")
                                    ' The 算入 and 不算入 flags of the entry go in columns 15 and 16 of
                                    ' its first row.
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 15).Value = True
                                        End If
                                    End If

                                    '床面積_その他_床面積_不算入_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_床面積_不算入_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 16).Value = True
                                        End If
                                    End If

                                    '床面積_その他_詳細_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_詳細_" & strCols & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 8).Text = objRow(0)("内容").ToString
                                    End If

                                    '床面積_その他_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_" & strCols & "'")
                                    ' The entry's free text goes in column 14 of its second row,
                                    ' one row below the flags.
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 24 + intInsertRowCnt, 14).Text = objRow(0)("内容").ToString
                                    End If
                                Next

                                Dim intHenkoIndex As Integer

                                ' Fun_画像ファイル数 is called with the chapter number 7 and the block
                                ' number i. The count it returns decides the label of this block's
                                ' image button.
                                intHenkoIndex = Fun_画像ファイル数(7, i)

                                ' The image button row comes right after the second row of the
                                ' last 床面積_その他 entry. With no inserted rows, it is intCntInsertRow
                                ' + 25.
                                Dim intRowIndex As Integer = intCntInsertRow + 25 + intInsertRowCnt
                                ' A positive count is shown as text, so 3 becomes "3ファイル". Zero or
                                ' less shows "登録なし".
                                If intHenkoIndex > 0 Then
                                    Call Sub_SprButtonText(.Sheets(0), intRowIndex, 11, intHenkoIndex.ToString & "ファイル")
                                Else
                                    Call Sub_SprButtonText(.Sheets(0), intRowIndex, 11, "登録なし")
                                End If

                            ' Kind 4 has fixed rows +1 to +9, then three one-row lists (種類,
                            ' 構造_構成材料 and 構造_屋根の種類), then floor-area rows, then a two-row list and
                            ' the image button. Each row from the first list on adds
                            ' intInsertRowCnt.
                            Case 4

                                intCntInsertRow = tmpSpreadSheet.RowCount  'スプレット 書き込み行数設定&項目挿入
                                ' The inserted-row counter starts again at 0 for this block.
                                Dim intInsertRowCnt As Integer = 0          '挿入した行数

                                ' The 専有部分の状況 template is appended here, and the following
                                ' statement copies column 2 into column 3 of the new rows.
                                Call Sub_項目挿入_07(cmd07専有部分の状況_項目挿入)

                                '値のコピー
                                tmpSpreadSheet.Cells(intCntInsertRow, 3, tmpSpreadSheet.RowCount - 1, 3).Text = tmpSpreadSheet.Cells(intCntInsertRow, 2, tmpSpreadSheet.RowCount - 1, 2).Text

                                '調査期間_開始
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '調査期間_開始'")
                                ' Row +1 holds the survey period, with the start in column 11 and
                                ' the end in column 16.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 1, 11).Text = objRow(0)("内容").ToString
                                End If

                                '調査期間_終了
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '調査期間_終了'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 1, 16).Text = objRow(0)("内容").ToString
                                End If

                                '家屋番号
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '家屋番号'")
                                ' The 家屋番号 text goes in column 11 of row +3.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 3, 11).Text = objRow(0)("内容").ToString
                                End If

                                '主附の別及び符号_調査結果
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '主附の別及び符号_調査結果'")
                                ' Row +4 holds 主附の別及び符号, with the result in column 11 and the
                                ' report in column 13.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 4, 11).Text = objRow(0)("内容").ToString
                                End If

                                '主附の別及び符号_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '主附の別及び符号_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 4, 13).Text = objRow(0)("内容").ToString
                                End If

                                '附属建物_利用状況
                                objRow = dt07.Select("行番号 = " & i.ToString & " AND 項目 = '附属建物_利用状況'")
                                ' These three lookups leave out 章 = 7. They still find the same
                                ' rows, because dt07 only contains chapter 7. 利用状況, 位置 and 意志確認 go
                                ' in column 11 of rows +5 to +7.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 5, 11).Text = objRow(0)("内容").ToString
                                End If

                                '附属建物_位置
                                objRow = dt07.Select("行番号 = " & i.ToString & " AND 項目 = '附属建物_位置'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 6, 11).Text = objRow(0)("内容").ToString
                                End If

                                '附属建物_意志確認
                                objRow = dt07.Select("行番号 = " & i.ToString & " AND 項目 = '附属建物_意志確認'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 7, 11).Text = objRow(0)("内容").ToString
                                End If

                                '附属建物_建物の完成度_完成
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '附属建物_建物の完成度_完成'")
                                ' Row +8 holds 建物の完成度 of the attached building, with 完成 in column
                                ' 11 and 工事途中 in column 12.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 8, 11).Value = True
                                    End If
                                End If

                                '附属建物_建物の完成度_工事途中
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '附属建物_建物の完成度_工事途中'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 8, 12).Value = True
                                    End If
                                End If

                                '注意点_問題点等
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '注意点_問題点等'")
                                ' The notes go in column 11 of row +9.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 9, 11).Text = objRow(0)("内容").ToString
                                End If

                                ' The 種類 list anchor is intCntInsertRow + 11. intInsertRowCnt is
                                ' still 0 here, and the anchor stays fixed while that list's rows
                                ' are inserted.
                                Dim intCntColumn As Integer = intCntInsertRow + 11 + intInsertRowCnt
                                Dim intCntRows As Integer = 1

                                '種類_行数
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_行数'")
                                If objRow.Count > 0 Then
                                    intCntRows = Val(objRow(0)("内容").ToString)
                                End If

                                ' In this Case, intCnt is the entry number, not a row. Entry k is
                                ' written to intCntInsertRow + 10 + k.
                                For intCnt As Integer = 1 To intCntRows
                                    If intCnt > 1 Then
                                        ' Each extra 種類 entry inserts one row at anchor + (k - 1),
                                        ' and the counter is raised by one to match.
                                        Call Sub_行挿入_07種類_構造(intCntColumn, intCntColumn + (intCnt - 1), 10)
                                        '行挿入したので行数を加算する
                                        intInsertRowCnt += 1
                                    End If

                                    ' The entry number is padded to three digits, as in the kind 3
                                    ' lists, so entry 4 reads 種類_004.
                                    Dim strCnt As String = intCnt.ToString.PadLeft(3, "0")

                                    '種類_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        ' Column 11 takes the type, column 12 its 割合 and column 13
                                        ' the report.
                                        tmpSpreadSheet.Cells(intCntInsertRow + 11 + intInsertRowCnt, 11).Text = objRow(0)("内容").ToString
                                    End If

                                    '種類_割合_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_割合_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 11 + intInsertRowCnt, 12).Text = objRow(0)("内容").ToString
                                    End If

                                    '種類_報告事項_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '種類_報告事項_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 11 + intInsertRowCnt, 13).Text = objRow(0)("内容").ToString
                                    End If
                                Next

                                ' The materials list starts below the last type row. With two
                                ' types, intInsertRowCnt is 1, so the anchor is intCntInsertRow +
                                ' 13.
                                intCntColumn = intCntInsertRow + 12 + intInsertRowCnt
                                ' The materials count is reset to the default of 1 so it does not
                                ' inherit the type count.
                                intCntRows = 1

                                '構造_構成材料_行数
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_行数'")
                                If objRow.Count > 0 Then
                                    intCntRows = Val(objRow(0)("内容").ToString)
                                End If

                                ' Each material is written with the same insert-then-write steps
                                ' and three columns as the kind 3 list.
                                For intCnt As Integer = 1 To intCntRows
                                    If intCnt > 1 Then
                                        Call Sub_行挿入_07種類_構造(intCntColumn, intCntColumn + (intCnt - 1), 10)
                                        '行挿入したので行数を加算する
                                        intInsertRowCnt += 1
                                    End If

                                    Dim strCnt As String = intCnt.ToString.PadLeft(3, "0")

                                    '構造_構成材料_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 12 + intInsertRowCnt, 11).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_構成材料_割合_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_割合_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 12 + intInsertRowCnt, 12).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_構成材料_報告事項_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_構成材料_報告事項_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 12 + intInsertRowCnt, 13).Text = objRow(0)("内容").ToString
                                    End If
                                Next

                                ' The roof list anchor is +13 plus every row inserted for types
                                ' and materials.
                                intCntColumn = intCntInsertRow + 13 + intInsertRowCnt
                                intCntRows = 1

                                '構造_屋根の種類_行数
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_行数'")
                                If objRow.Count > 0 Then
                                    intCntRows = Val(objRow(0)("内容").ToString)
                                End If

                                ' Each extra roof entry adds one more row, and all floor-area rows
                                ' below move down with it.
                                For intCnt As Integer = 1 To intCntRows
                                    If intCnt > 1 Then
                                        Call Sub_行挿入_07種類_構造(intCntColumn, intCntColumn + (intCnt - 1), 10)
                                        '行挿入したので行数を加算する
                                        intInsertRowCnt += 1
                                    End If

                                    Dim strCnt As String = intCnt.ToString.PadLeft(3, "0")

                                    '構造_屋根の種類_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 11).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_屋根の種類_割合_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_割合_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 12).Text = objRow(0)("内容").ToString
                                    End If

                                    '構造_屋根の種類_報告事項_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_屋根の種類_報告事項_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 13 + intInsertRowCnt, 13).Text = objRow(0)("内容").ToString
                                    End If
                                Next

                                '構造_階数_調査結果
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_階数_調査結果'")
                                ' 構造_階数 goes on row +14 plus the inserted rows, with the result in
                                ' column 11 and the report in column 13.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 14 + intInsertRowCnt, 11).Text = objRow(0)("内容").ToString
                                End If

                                '構造_階数_報告事項
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '構造_階数_報告事項'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 14 + intInsertRowCnt, 13).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_吹抜_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_吹抜_有'")
                                ' The floor-area rows start at +15 and use the same columns as
                                ' kind 3. 吹抜 has only a 不算入 flag, in column 15.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 15 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_吹抜_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_吹抜_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 15 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_吹抜_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_吹抜_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 15 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_出窓_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_有'")
                                ' 出窓 on row +16 uses columns 11, 12, 15, 16 and 19 and the
                                ' INT_基本行高さ column, as in kind 3.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_出窓_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_出窓_高さ1.5m以上
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_高さ1.5m以上'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, 19).Value = True
                                    End If
                                End If

                                '床面積_出窓_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 16 + intInsertRowCnt, INT_基本行高さ).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面位置_同一面
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面位置_同一面'")
                                ' The 出窓 floor-position pair is on row +17.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_出窓_床面位置_非同一面
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_床面位置_非同一面'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 17 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_出窓_その他
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_出窓_その他'")
                                ' The 出窓_その他 free text goes in column 14 of row +18.
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 18 + intInsertRowCnt, 14).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_階段室_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_有'")
                                ' 階段室 is on row +19.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_階段室_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_階段室_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_階段室_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階段室_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 19 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_有'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        ' ピロティ takes its row offset from INT_基本行高さ, so its row is
                                        ' intCntInsertRow + INT_基本行高さ + intInsertRowCnt.
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_外気分断性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_外気分断性_有'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, 19).Value = True
                                    End If
                                End If

                                '床面積_ピロティ_外気分断性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ピロティ_外気分断性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + INT_基本行高さ + intInsertRowCnt, INT_基本行高さ).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_有'")
                                ' ベランダ等 is on row +21.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_床面積_算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_床面積_算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 16).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_外気分断性_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_外気分断性_有'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, 19).Value = True
                                    End If
                                End If

                                '床面積_ベランダ等_外気分断性_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_ベランダ等_外気分断性_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 21 + intInsertRowCnt, INT_基本行高さ).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_有'")
                                ' In this kind, the 特殊階 rows from ロフト at +22 to その他 at +25 take
                                ' their 高さ1.5m未満 text in column 18.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_ロフト_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_ロフト_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 22 + intInsertRowCnt, 18).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_小屋裏_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_有'")
                                ' 小屋裏 is on row +23.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_小屋裏_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_小屋裏_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_小屋裏_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_小屋裏_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 23 + intInsertRowCnt, 18).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_床下収納_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_有'")
                                ' 床下収納 is on row +24.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 24 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_床下収納_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 24 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_床下収納_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 24 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_床下収納_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_床下収納_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 24 + intInsertRowCnt, 18).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_その他_有
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_有'")
                                ' 特殊階_その他 is on row +25, with its subtitle in column 9.
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 25 + intInsertRowCnt, 11).Value = True
                                    End If
                                End If

                                '床面積_特殊階_その他_無
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_無'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 25 + intInsertRowCnt, 12).Value = True
                                    End If
                                End If

                                '床面積_特殊階_その他_床面積_不算入
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_床面積_不算入'")
                                If objRow.Count > 0 Then
                                    Dim strTemp As String = objRow(0)("内容").ToString
                                    If strTemp = "1" Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 25 + intInsertRowCnt, 15).Value = True
                                    End If
                                End If

                                '床面積_特殊階_その他_高さ1.5m未満
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_高さ1.5m未満'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 25 + intInsertRowCnt, 18).Text = objRow(0)("内容").ToString
                                End If

                                '床面積_特殊階_その他_サブタイトル
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_特殊階_その他_サブタイトル'")
                                If objRow.Count > 0 Then
                                    tmpSpreadSheet.Cells(intCntInsertRow + 25 + intInsertRowCnt, 9).Text = objRow(0)("内容").ToString
                                End If


                                ' The 床面積_その他 list anchor is +26 plus all rows inserted earlier in
                                ' this block.
                                intCntColumn = intCntInsertRow + 26 + intInsertRowCnt
                                ' One two-row entry is read by default when no 床面積_その他_行数 row
                                ' exists.
                                intCntRows = 1

                                '床面積_その他_行数
                                objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_行数'")
                                If objRow.Count > 0 Then
                                    intCntRows = Val(objRow(0)("内容").ToString)
                                End If

                                ' Entries take two rows each, as in kind 3. Entry k starts at
                                ' anchor + 2(k - 1) once its rows have been inserted.
                                For intCnt As Integer = 1 To intCntRows
                                    If intCnt > 1 Then
                                        ' Two rows are inserted for each extra entry, at anchor +
                                        ' (k - 1) * 2, and the counter is raised by two.
                                        Call Sub_行挿入_07床面積_その他(intCntColumn, intCntColumn + (intCnt - 1) * 2)
                                        intInsertRowCnt += 2
                                    End If

                                    Dim strCnt As String = intCnt.ToString.PadLeft(3, "0")

                                    '床面積_その他_詳細_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_詳細_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        ' On the entry's first row, the detail text goes in column
                                        ' 8. Columns 11, 12, 15 and 16 take the 有, 無, 算入 and 不算入
                                        ' flags.
                                        tmpSpreadSheet.Cells(intCntInsertRow + 26 + intInsertRowCnt, 8).Text = objRow(0)("内容").ToString
                                    End If

                                    '床面積_その他_有_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_有_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 26 + intInsertRowCnt, 11).Value = True
                                        End If
                                    End If

                                    '床面積_その他_無_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_無_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 26 + intInsertRowCnt, 12).Value = True
                                        End If
                                    End If

                                    '床面積_その他_床面積_算入_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_床面積_算入_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 26 + intInsertRowCnt, 15).Value = True
                                        End If
                                    End If

                                    '床面積_その他_床面積_不算入_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_床面積_不算入_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        Dim strTemp As String = objRow(0)("内容").ToString
                                        If strTemp = "1" Then
                                            tmpSpreadSheet.Cells(intCntInsertRow + 26 + intInsertRowCnt, 16).Value = True
                                        End If
                                    End If

                                    '床面積_その他_詳細_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_詳細_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        tmpSpreadSheet.Cells(intCntInsertRow + 26 + intInsertRowCnt, 8).Text = objRow(0)("内容").ToString
                                    End If

                                    '床面積_その他_000
                                    objRow = dt07.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_その他_" & strCnt & "'")
                                    If objRow.Count > 0 Then
                                        ' The entry's free text goes in column 14 of its second
                                        ' row.
                                        tmpSpreadSheet.Cells(intCntInsertRow + 27 + intInsertRowCnt, 14).Text = objRow(0)("内容").ToString
                                    End If
                                Next

                                Dim intHenkoIndex As Integer

                                ' The image file count is looked up for chapter 7 and this block
                                ' number.
                                intHenkoIndex = Fun_画像ファイル数(7, i)

                                ' The button row comes right after the last 床面積_その他 entry. With no
                                ' inserted rows, it is intCntInsertRow + 28.
                                Dim intRowIndex As Integer = intCntInsertRow + 28 + intInsertRowCnt
                                ' The label is "<count>ファイル" when the count is positive, for
                                ' example "2ファイル", and "登録なし" otherwise.
                                If intHenkoIndex > 0 Then
                                    Call Sub_SprButtonText(.Sheets(0), intRowIndex, 11, intHenkoIndex.ToString & "ファイル")
                                Else
                                    Call Sub_SprButtonText(.Sheets(0), intRowIndex, 11, "登録なし")
                                End If
                        End Select
                    Next
                End If

                ' This only drops the local reference. The sheet stays with the spread control,
                ' and the code below reaches it through .Sheets(0).
                tmpSpreadSheet = Nothing

                ' The guard is repeated because this lookup sits outside the block-loading branch.
                ' The image output size is a row-0 setting read once per report.
                If dt07 IsNot Nothing AndAlso dt07.Rows.Count > 0 Then
                    objRow = dt07.Select("章 = 7 AND 行番号 = 0 AND 項目 = '画像出力サイズ'")
                    If objRow.Count > 0 Then
                        ' The saved text is converted implicitly to an index, so "2" selects the
                        ' third item. Text that is not a number raises InvalidCastException, and a
                        ' number outside the list raises ArgumentOutOfRangeException. Either way
                        ' the Finally block still runs.
                        cmb画像出力サイズ.SelectedIndex = objRow(0)("内容").ToString
                    End If
                End If

                Dim sht24 As SheetView = .Sheets(0)
                ' The row count is evaluated once, when the For loop starts, and Sub_07_高さ変更 is
                ' called for every row. That includes rows that existed before this method and
                ' blocks added by it. The pass also runs when the query returned nothing.
                For intRow As Integer = 0 To .Sheets(0).RowCount - 1
                    Sub_07_高さ変更(intRow)                                 '列の高さ揃え
                Next
                sht24 = Nothing

            Finally
                ' The table is disposed whether loading completed or failed. It is tested for
                ' Nothing first, because the query result can be missing.
                If dt07 IsNot Nothing Then
                    dt07.Dispose()
                End If

            End Try
        End With
    End Sub
End Class
