Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the land report form from two tables. 調査報告書台帳 gives the date and title. 調査報告書詳細 gives
    ''' everything else as one row per value, keyed by 章 (section), 行番号 (1-based grid row, with 0
    ''' for section-wide items) and 項目 (item name), with the value stored in 内容. A value with no
    ''' stored row is never written, so its cell keeps whatever the grid already shows.
    ''' </summary>
    Private Sub Sub_調査報告書読込(ByVal str報告書番号 As String)

        ' 前処理
        txt報告書番号.Text = str報告書番号

        ' ここから読込処理開始
        Dim dr() As DataRow
        ' The one query string is rebuilt before every call to Fun_GetTableDataMDB: the header,
        ' the details, one image count per loaded row of section 7, and the section-wide image
        ' counts for 9, 11 and 12. Each call must get its own assignment, because the text is
        ' overwritten each time rather than appended to.
        Dim sql As String
        ' Holds three different things in turn: the 報告年月日本日 setting, then the report date string,
        ' and later each image count read back as text. Each use assigns it again before reading
        ' it.
        Dim strValue As String
        ' int行数 is shared by every section. It holds a grid's row count and, in sections 7, 11 and
        ' 12, the 別紙 flag. It is set to 0 before every count lookup. i walks the 1-based 行番号
        ' values. ii walks owners and then witnesses. iii is the row offset inside a 7-row witness
        ' block. intSet人数 holds the owner count and is then overwritten with the witness count of
        ' the same parcel.
        Dim int行数 As Integer, i As Integer, ii As Integer, iii As Integer, intSet人数 As Integer, intMove As Integer
        ' Receives the era-formatted form of the report date. It is passed to the date setter
        ' together with the raw string.
        Dim str和暦日付 As String
        ' A Single that receives the preferred height measured on the helper sheet. It is set to 0
        ' before each measurement, so a value from an earlier row cannot carry over.
        Dim lng行高 As Single
        ' Created fresh for each loaded row of section 7 and filled with that row's file-count
        ' caption. It is cloned into the cell and then released, so no cell holds the template
        ' object itself.
        Dim myFPボタンセル As FarPoint.Win.Spread.CellType.ButtonCellType

        ' The report number has its single quotes doubled so it stays inside the SQL string
        ' literal.
        sql = "SELECT * FROM 調査報告書台帳 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'"
        ' The header table lives only inside this Using block. The date and title are copied into
        ' controls before End Using disposes it. A Nothing result is handled by the check just
        ' below.
        Using dtMyTable As DataTable = Fun_GetTableDataMDB(sql)
            ' If no header row matches, the date and title controls are left unchanged while the
            ' detail sections are still loaded.
            If Not (dtMyTable Is Nothing) Then
                ' Only Rows(0) is read. If several header rows matched the ID and report number,
                ' the first one returned supplies both the date and the title.
                If dtMyTable.Rows.Count > 0 Then

                    ' 報告年月日
                    strValue = ""
                    ' When the setting 報告年月日本日 is "1", today's date replaces the saved report
                    ' date.
                    Call Fun_設定値取得("報告年月日本日", strValue)
                    ' Only the exact string "1" switches to today's date. Any other setting value
                    ' falls through to the date stored in the header row.
                    If strValue = "1" Then
                        ' Today's date is formatted with the era name, era year, month and day,
                        ' the same form Fun_和暦日付書式作成 receives below.
                        strValue = VB6.Format(Today.ToString, "gggee年mm月dd日")
                    Else
                        ' ToString turns a DBNull column into an empty string. That is the case
                        ' the emptiness check below then skips.
                        strValue = dtMyTable.Rows(0)("報告年月日").ToString
                    End If
                    ' An empty date leaves the date control as it was.
                    If strValue <> "" Then
                        ' Builds the era-style text from the raw date string. The raw string is
                        ' not replaced, and both forms go to the date control setter on the next
                        ' line.
                        str和暦日付 = Fun_和暦日付書式作成(strValue)
                        ' Passes the date control, the formatted era date and the original string
                        ' together. This sub is the only place that writes the control here.
                        Call Sub_GcDate日付設定処理(imd報告年月日, str和暦日付, strValue)
                    End If

                    ' タイトル
                    txtタイトル.Text = dtMyTable.Rows(0)("タイトル").ToString

                End If
            End If
        End Using

        ' All detail rows for the report are read in one query. Each cell is then looked up in
        ' memory with DataTable.Select. The report number has its single quotes doubled so it
        ' stays inside the SQL string literal.
        sql = "SELECT * FROM 調査報告書詳細 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'"
        ' This table stays open until the End Using at the very bottom of the method. Every
        ' section below filters this same in-memory table with Select, so the only further
        ' database reads are the image-count queries.
        Using dt_My As DataTable = Fun_GetTableDataMDB(sql)

            ' (1) 土地の表示
            int行数 = 0
            ' If the detail table is missing or empty, every grid below is still resized to its
            ' minimum row count. The grids then keep their template contents.
            If Not (dt_My Is Nothing) Then
                ' This Nothing/empty guard is repeated before every lookup block below. A missing
                ' or empty detail table therefore skips all value writes while the grids are still
                ' resized.
                If dt_My.Rows.Count > 0 Then
                    ' DataTable.Select filter syntax: text values such as the item name go in
                    ' single quotes, and the numeric 章 and 行番号 do not. The result is an array of
                    ' matching rows, empty when nothing matches.
                    dr = dt_My.Select("章 = 1 AND 行番号 = 0 AND 項目 = '行数'")
                    If dr.Count > 0 Then
                        ' Val reads only a leading number, so text that is not numeric gives 0,
                        ' which the minimum below then raises.
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            ' The grid always shows at least 3 entries, even when fewer were saved.
            If int行数 < 3 Then
                ' Worked example: a stored 行数 of 2 is raised to 3, so the sheet below gets 6 rows.
                ' A stored 行数 of 5 is kept and gives 10 rows.
                int行数 = 3
            End If
            ' Each entry takes two sheet rows. Entry i uses rows (i-1)*2 and (i-1)*2+1. For
            ' example, entry 3 uses rows 4 and 5, and its header label sits on row 4.
            With spr報告書01.Sheets(0)
                '−印の行数を2倍の行数にする

                .RowCount = int行数 * 2
                '行データをコピーする
                For i = 2 To int行数
                    ' Copies the two template rows 0 and 1 into each new pair. This runs before
                    ' any values are written, so the new pairs receive the template and not entry
                    ' 1's data.
                    .CopyRange(0, 0, (i - 1) * 2, 0, 2, .ColumnCount, False)
                    ' The row header of each pair is merged over both rows and labelled with the
                    ' 1-based entry number.
                    .RowHeader.Cells((i - 1) * 2, 0).RowSpan = 2
                    ' Only the first row of each pair is labelled. Row 0's header keeps whatever
                    ' label and span the form already gives it, because the loop starts at 2.
                    .Rows((i - 1) * 2).Label = i
                Next
                ' Values are read only for 行番号 1 to int行数. Detail rows stored with a higher 行番号
                ' are never looked up.
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        ' Each iteration runs one Select per item against the whole detail table,
                        ' so the cost grows with both the number of entries and the table size.
                        For i = 1 To int行数
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '申請番号'")
                            If dr.Count > 0 Then
                                ' 申請番号 is placed through a column constant. The checkbox items of
                                ' this first row use the fixed column numbers 1 to 6 and 8
                                ' instead.
                                .Cells((i - 1) * 2, COL_01_申請番号).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '表題'")
                            If dr.Count > 0 Then
                                ' Checkboxes are ticked only when the stored value is exactly "1".
                                ' Any other stored value clears them.
                                .Cells((i - 1) * 2, 1).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '分筆'")
                            If dr.Count > 0 Then
                                .Cells((i - 1) * 2, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '合筆'")
                            If dr.Count > 0 Then
                                .Cells((i - 1) * 2, 3).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '所在'")
                            If dr.Count > 0 Then
                                .Cells((i - 1) * 2, 4).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '地目'")
                            If dr.Count > 0 Then
                                .Cells((i - 1) * 2, 5).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '地積'")
                            If dr.Count > 0 Then
                                .Cells((i - 1) * 2, 6).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '地図訂正'")
                            If dr.Count > 0 Then
                                ' 地図訂正 goes to column 8. Column 7 of the first row of a pair is
                                ' not written by this loop.
                                .Cells((i - 1) * 2, 8).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '測量図訂正'")
                            If dr.Count > 0 Then
                                ' From here on the items go in the second row of each pair.
                                .Cells((i - 1) * 2 + 1, 1).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '所在図訂正'")
                            If dr.Count > 0 Then
                                .Cells((i - 1) * 2 + 1, 3).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = 'その他'")
                            If dr.Count > 0 Then
                                .Cells((i - 1) * 2 + 1, 5).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = 'その他内容'")
                            If dr.Count > 0 Then
                                ' The free text for その他 goes in column 7 of the second row, next
                                ' to its checkbox in column 5 of the same row.
                                .Cells((i - 1) * 2 + 1, 7).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '変更'")
                            If dr.Count > 0 Then
                                ' 変更 and 更正 use the same column, 変更 in the first row of the pair
                                ' and 更正 in the second.
                                .Cells((i - 1) * 2, COL_01_変更更正).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '更正'")
                            If dr.Count > 0 Then
                                ' With the first-row write above, this keeps 変更 and 更正 apart only
                                ' by row parity. Moving either to the other row of the pair would
                                ' make one overwrite the other.
                                .Cells((i - 1) * 2 + 1, COL_01_変更更正).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                        Next
                    End If
                End If
            End With

            ' (2) 所在地番の表示
            int行数 = 0
            ' Section 2 uses one sheet row per entry, with no pairing. Row i-1 holds 行番号 i.
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 2 AND 行番号 = 0 AND 項目 = '行数'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            ' This grid keeps at least 5 rows, where most other grids keep 3.
            If int行数 < 5 Then
                int行数 = 5
            End If
            With spr報告書02.Sheets(0)
                ' Worked example: a stored 行数 of 7 gives 7 rows. Rows 1 to 6 are then filled from
                ' row 0, and a stored 行数 of 2 still gives 5 rows.
                .RowCount = int行数
                For i = 2 To int行数
                    ' Copies one row across all columns from row 0 into row i-1. Because row 0 is
                    ' copied before any value is written, the new rows receive the template and
                    ' not entry 1's text.
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                    ' The copied row gets the height of row 0 as a separate step from the cell
                    ' copy.
                    .Rows(i - 1).Height = .Rows(0).Height
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '申請番号'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_申請番号).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '所在'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_所在).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '地番'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_地番).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '地目'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_地目).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '地積'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_地積).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '第三者'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_第三者).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '利用状況'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_利用状況).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '測量図'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_02_測量図).Text = dr(0)("内容")
                            End If
                            '2行の高さに自動調整
                            If .GetPreferredRowHeight(i - 1) > 40 Then
                                ' The preferred height is read only after all eight text cells of
                                ' the row are written, so it reflects the loaded text. Worked
                                ' example: a preferred height of 55 is applied as 55, while 25 is
                                ' raised to 40.
                                .Rows(i - 1).Height = .GetPreferredRowHeight(i - 1)
                            Else
                                .Rows(i - 1).Height = 40
                            End If
                        Next
                    End If
                End If
            End With

            ' (3) 立会状況等の表示
            int行数 = 0
            ' Section 3 keeps a 3-parcel minimum like section 1. Each parcel starts as one 14-row
            ' block before owner and witness rows are inserted.
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 3 AND 行番号 = 0 AND 項目 = '行数'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            ' intMove is set to zero once for the whole section and is never reset per parcel. It
            ' collects every row inserted for extra owners (5 each) and extra witnesses (7 each),
            ' so each later 14-row block starts lower by that total. Example: parcel 1 with 2
            ' owners and 3 witnesses gives intMove = 5 + 7 + 7 = 19, so parcel 2 starts at row 14
            ' + 19 = 33, not 14.
            intMove = 0
            ' Block offsets relative to (i-1)*14 + intMove: 0 立会人 checkbox; 1 地番 plus the first
            ' owner's address; 2 to 5 the owner's name, ID choices, ownership and contact; 7 to 13
            ' the first witness. Offset 6 is never written by this method.
            With spr報告書03.Sheets(0)
                ' 14行単位で拡大

                .RowCount = int行数 * 14
                '行データをコピーする
                For i = 2 To int行数
                    ' Blocks are copied from the design-time block at rows 0 to 13. This happens
                    ' before any value is written, so row data from parcel 1 is not duplicated
                    ' into the new blocks.
                    .CopyRange(0, 0, (i - 1) * 14, 0, 14, .ColumnCount, False)
                    ' Only the last row of each copied block gets the template height. The other
                    ' rows keep their current heights unless text is loaded into them below.
                    .Rows((i - 1) * 14 + 13).Height = .Rows(13).Height
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数

                            '立会人
                            dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人'")
                            If dr.Count > 0 Then
                                ' The 立会人 checkbox is written once per parcel at offset 0, before
                                ' any rows are inserted for this parcel. Only earlier parcels'
                                ' inserts shift it, through intMove.
                                .Cells((i - 1) * 14 + intMove, 3).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If

                            '地番
                            dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '地番'")
                            If dr.Count > 0 Then
                                ' The parcel number shares row offset 1 with the first owner's
                                ' address in column 2. It is written once, not once per owner.
                                .Cells((i - 1) * 14 + 1 + intMove, 0).Text = dr(0)("内容")
                            End If

                            '名義人数
                            dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '名義人数'")
                            If dr.Count > 0 Then
                                ' Val returns a Double, and it is stored in the Integer here. A
                                ' fractional count is therefore rounded on assignment before it
                                ' drives the insert and write loops.
                                intSet人数 = Val(dr(0)("内容"))
                            Else
                                ' A missing owner count means one owner. A stored value of 0 (or
                                ' text that Val reads as 0) makes the loop below skip, so no owner
                                ' fields are loaded and no rows are shifted.
                                intSet人数 = 1
                            End If
                            '名義人数が２人以上の場合
                            If intSet人数 > 1 Then
                                ' Worked example for 3 owners: two passes each insert 5 rows at
                                ' offset 6. The second insert pushes the first copy down to offset
                                ' 11. Both copies take their cells from the first owner's rows at
                                ' offsets 1 to 5, which are still unfilled template rows at this
                                ' point.
                                For ii = 2 To intSet人数
                                    '行作成
                                    .Rows.Add((i - 1) * 14 + 6 + intMove, 5)
                                    ' Copies the owner rows at offsets 1 to 5 into the new group.
                                    ' Column 0 is left out of the copy, so the parcel number cell
                                    ' at offset 1 is not repeated.
                                    .CopyRange((i - 1) * 14 + 1 + intMove, 1, (i - 1) * 14 + 6 + intMove, 1, 5, .ColumnCount - 1, False)
                                Next
                            End If

                            ' All extra owner rows are inserted before this loop starts. Writing
                            ' happens only after that, so the inserts do not shift rows that were
                            ' already filled.
                            For ii = 1 To intSet人数
                                '移動分
                                If ii > 1 Then
                                    ' The second and later owners are written 5 rows further down
                                    ' each time. This increment also shifts every row that
                                    ' follows, including this parcel's witness rows and all later
                                    ' parcels.
                                    intMove = intMove + 5
                                End If

                                '住所
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '住所" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Owner ii's rows begin at offset 1 plus the intMove already
                                    ' raised for this owner. With intMove 0 before the parcel,
                                    ' owner 2's address goes to offset 6, which is the first
                                    ' inserted row.
                                    .Cells((i - 1) * 14 + 1 + intMove, 2).Text = dr(0)("内容")

                                    ' 行の高さ調整
                                    lng行高 = 0
                                    ' Inside this nested With block, a leading dot refers to the
                                    ' helper sheet. After End With it refers to spr報告書03's sheet
                                    ' again, so the height below is applied to the report grid.
                                    With spr報告書03_行高取得用.Sheets(0)
                                        ' The height is measured on cell (0,0) of the separate
                                        ' sheet spr報告書03_行高取得用, not on this sheet's row. The
                                        ' result therefore follows that sheet's column width and
                                        ' font. Keep them matching the address column here.
                                        .Cells(0, 0).Text = dr(0)("内容")
                                        ' Measures how tall the row must be for this text in the
                                        ' helper sheet's cell. Only this number is kept. The
                                        ' helper cell keeps the last address until the next
                                        ' measurement overwrites it.
                                        lng行高 = .GetPreferredRowHeight(0)
                                    End With
                                    ' Address rows are never lower than 20 and grow to fit longer
                                    ' text.
                                    If lng行高 > 20 Then
                                        ' The measured height goes to the report row that received
                                        ' the address. Worked example: a height of 34 is used as
                                        ' 34, and 15 becomes the floor of 20.
                                        .Rows((i - 1) * 14 + 1 + intMove).Height = lng行高
                                    Else
                                        .Rows((i - 1) * 14 + 1 + intMove).Height = 20
                                    End If
                                End If

                                '氏名
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '氏名" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 2 is the owner's name row. Unlike the address row,
                                    ' its height is not adjusted.
                                    .Cells((i - 1) * 14 + 2 + intMove, 2).Text = dr(0)("内容")
                                End If

                                '運転免許証
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '運転免許証" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 3 holds the ID choices: 運転免許証 in column 2, then
                                    ' 個人番号カード, 面識あり and その他 in columns 4, 7 and 10, with the その他
                                    ' text in column 12.
                                    .Cells((i - 1) * 14 + 3 + intMove, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '個人番号カード
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '個人番号カード" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 3 + intMove, 4).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '面識あり
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '面識あり" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 3 + intMove, 7).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                'その他②
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = 'その他" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 3 + intMove, 10).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                'その他内容②
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = 'その他内容" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 3 + intMove, 12).Text = dr(0)("内容")
                                End If

                                '単有
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '単有" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 4 holds 単有 and 共有 as checkboxes in columns 2 and 3,
                                    ' with the 共有持分 text in column 5.
                                    .Cells((i - 1) * 14 + 4 + intMove, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '共有
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '共有" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 4 + intMove, 3).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '共有持分
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '共有持分" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 4 + intMove, 5).Text = dr(0)("内容")
                                End If

                                '連絡先
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '連絡先" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 5 is the owner's contact row. It is the last of the
                                    ' five rows that the owner inserts copy.
                                    .Cells((i - 1) * 14 + 5 + intMove, 2).Text = dr(0)("内容")
                                End If

                            Next


                            '立会人数
                            dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人数'")
                            ' intSet人数 is overwritten here with the witness count, so the owner
                            ' count is no longer available after this point. The Val and rounding
                            ' rules match the owner count.
                            If dr.Count > 0 Then
                                intSet人数 = Val(dr(0)("内容"))
                            Else
                                ' A missing witness count means one witness. A value of 0 skips
                                ' the witness fields for this parcel entirely.
                                intSet人数 = 1
                            End If
                            '立会人数が２人以上の場合
                            If intSet人数 > 1 Then
                                ' Worked example for 2 witnesses, with intMove 5 after 2 owners: 7
                                ' rows are inserted at offset 12. The template witness rows move
                                ' from 12 to 18, and they are copied into 12 to 18 with column 0
                                ' excluded. Their heights are then copied row by row.
                                For ii = 2 To intSet人数
                                    '行作成
                                    .Rows.Add((i - 1) * 14 + 7 + intMove, 7)
                                    ' After the insert, the template witness rows have moved from
                                    ' offset 7 down to offset 14, so the source is read from +14
                                    ' and written into the new rows at +7. For a third witness the
                                    ' source at +14 is the copy made in the previous pass.
                                    .CopyRange((i - 1) * 14 + 14 + intMove, 1, (i - 1) * 14 + 7 + intMove, 1, 7, .ColumnCount - 1, False)
                                    '14行目の高さを2行目にコピー
                                    For iii = 0 To 6
                                        ' Row heights are set one by one from the shifted template
                                        ' rows, because the copied cells do not bring their rows'
                                        ' heights with them.
                                        .Rows((i - 1) * 14 + 7 + intMove + iii).Height = .Rows((i - 1) * 14 + 14 + intMove + iii).Height
                                    Next
                                Next
                            End If


                            ' Witness ii's rows run from offset 7 to 13 plus the current intMove:
                            ' address, name, ID choices, relationship, contact, dates and
                            ' confirmation method.
                            For ii = 1 To intSet人数
                                '移動分
                                If ii > 1 Then
                                    ' Each extra witness moves the write position 7 rows down.
                                    ' Like the owner increment, this carries into all later
                                    ' parcels.
                                    intMove = intMove + 7
                                End If


                                '住所
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人住所" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' The witness address uses the same measuring scheme as the
                                    ' owner address. The measurement is taken on the helper sheet
                                    ' and has a floor of 20.
                                    .Cells((i - 1) * 14 + 7 + intMove, 2).Text = dr(0)("内容")

                                    ' 行の高さ調整
                                    lng行高 = 0
                                    ' The same helper cell (0,0) is reused for every measurement
                                    ' in this section. Each Text assignment replaces the previous
                                    ' one before GetPreferredRowHeight reads it.
                                    With spr報告書03_行高取得用.Sheets(0)
                                        .Cells(0, 0).Text = dr(0)("内容")
                                        lng行高 = .GetPreferredRowHeight(0)
                                    End With
                                    If lng行高 > 20 Then
                                        .Rows((i - 1) * 14 + 7 + intMove).Height = lng行高
                                    Else
                                        .Rows((i - 1) * 14 + 7 + intMove).Height = 20
                                    End If

                                End If
                                '氏名
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人氏名" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 8 is the witness name row. Its height is left as
                                    ' copied or as designed.
                                    .Cells((i - 1) * 14 + 8 + intMove, 2).Text = dr(0)("内容")
                                End If
                                '運転免許証
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人運転免許証" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 9 mirrors the owner ID row. The same columns 2, 4, 7,
                                    ' 10 and 12 are used, under item names with the 立会人 prefix.
                                    .Cells((i - 1) * 14 + 9 + intMove, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '個人番号カード
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人個人番号カード" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 9 + intMove, 4).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '面識あり
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人面識あり" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 9 + intMove, 7).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                'その他②
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人その他" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 9 + intMove, 10).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                'その他内容②
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人その他内容" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 9 + intMove, 12).Text = dr(0)("内容")
                                End If
                                '親族
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '親族" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 10 holds the relationship checkboxes 親族, 管理者, 代表者 and
                                    ' その他 in columns 2, 5, 9 and 10. The matching text fields sit
                                    ' in columns 3, 6 and 12.
                                    .Cells((i - 1) * 14 + 10 + intMove, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '親族内容
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '親族内容" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 10 + intMove, 3).Text = dr(0)("内容")
                                End If
                                '管理者
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '管理者" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 10 + intMove, 5).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                '管理者内容
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '管理者内容" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 10 + intMove, 6).Text = dr(0)("内容")
                                End If
                                '代表者
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '代表者" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 10 + intMove, 9).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                'その他②
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '関係その他" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 10 + intMove, 10).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If
                                'その他内容②
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '関係その他内容" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 10 + intMove, 12).Text = dr(0)("内容")
                                End If

                                '連絡先
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会人連絡先" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 11 is the witness contact row. The item name 立会人連絡先
                                    ' keeps it apart from the owner's 連絡先 items of the same
                                    ' parcel.
                                    .Cells((i - 1) * 14 + 11 + intMove, 2).Text = dr(0)("内容")
                                End If

                                '立会日
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会日" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Both dates are copied as stored text into columns 3 and 7 of
                                    ' offset 12. They are not parsed or reformatted.
                                    .Cells((i - 1) * 14 + 12 + intMove, 3).Text = dr(0)("内容")
                                End If
                                '確認日
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '確認日" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    .Cells((i - 1) * 14 + 12 + intMove, 7).Text = dr(0)("内容")
                                End If
                                '※１と同一
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会日と同一" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' The 立会日と同一 checkbox sits in column 11 of the same date row.
                                    .Cells((i - 1) * 14 + 12 + intMove, 11).Value = IIf(dr(0)("内容") = "1", True, False)
                                End If


                                '立会確認方法
                                dr = dt_My.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '立会確認方法" & ii.ToString & "'")
                                If dr.Count > 0 Then
                                    ' Offset 13 is the last row of the witness block. Its height
                                    ' is measured with a 40 floor, because the method text may
                                    ' need more than one line.
                                    .Cells((i - 1) * 14 + 13 + intMove, 2).Text = dr(0)("内容")

                                    ' 行の高さ調整
                                    lng行高 = 0
                                    With spr報告書03_行高取得用.Sheets(0)
                                        .Cells(0, 0).Text = dr(0)("内容")
                                        lng行高 = .GetPreferredRowHeight(0)
                                    End With
                                    ' Confirmation-method rows have a floor of 40, twice the floor
                                    ' of the address rows.
                                    If lng行高 > 40 Then
                                        ' Worked example: a measured height of 62 is applied as
                                        ' 62, and a height of 30 is raised to 40.
                                        .Rows((i - 1) * 14 + 13 + intMove).Height = lng行高
                                    Else
                                        .Rows((i - 1) * 14 + 13 + intMove).Height = 40
                                    End If

                                End If

                            Next
                        Next
                    End If
                End If
            End With

            ' (4) 資料等番号の表示
            int行数 = 0
            ' Section 4 returns to one row per entry with a 3-row minimum.
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 4 AND 行番号 = 0 AND 項目 = '行数'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            With spr報告書04.Sheets(0)
                .RowCount = int行数
                For i = 2 To int行数
                    ' Unlike sections 2 and 7, row heights are not copied from row 0 here. Each
                    ' loaded row's height is set after its text is written.
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            dr = dt_My.Select("章 = 4 AND 行番号 = " & i.ToString & " AND 項目 = '申請番号'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_04_申請番号).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 4 AND 行番号 = " & i.ToString & " AND 項目 = '地番'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_04_地番).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 4 AND 行番号 = " & i.ToString & " AND 項目 = '原因日付'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_04_原因日付).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 4 AND 行番号 = " & i.ToString & " AND 項目 = '原因'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_04_原因).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 4 AND 行番号 = " & i.ToString & " AND 項目 = '登記原因'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_04_登記原因).Text = dr(0)("内容")
                            End If
                            ' Rows are at least 20 high and grow to fit wrapped text.
                            If .GetPreferredRowHeight(i - 1) > 20 Then
                                ' Worked example: a row whose text wraps to a preferred height of
                                ' 36 gets 36, and a single-line row is set to 20. Rows are only
                                ' measured when the detail table has rows.
                                .Rows(i - 1).Height = .GetPreferredRowHeight(i - 1)
                            Else
                                .Rows(i - 1).Height = 20
                            End If
                        Next
                    End If
                End If
            End With

            ' (5) 資料等一覧表の表示
            With spr報告書05.Sheets(0)
                ' Row 38 is written below as well as rows 0 to 37, so this sheet must already have
                ' at least 39 rows. Nothing in this method resizes it.
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        ' This grid has no stored row count. Rows 0 to 37 are always read for 行番号
                        ' 1 to 38, and the grid is not resized.
                        For i = 1 To 38
                            dr = dt_My.Select("章 = 5 AND 行番号 = " & i.ToString & " AND 項目 = '資料等番号'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_05_資料等番号).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 5 AND 行番号 = " & i.ToString & " AND 項目 = '資料選択'")
                            If dr.Count > 0 Then
                                ' The stored item is named 資料選択 while its column constant is
                                ' COL_05_資料等選択. Both names must stay as they are for saved reports
                                ' to load.
                                .Cells(i - 1, COL_05_資料等選択).Value = IIf(dr(0)("内容") = "1", True, False)
                            End If
                            dr = dt_My.Select("章 = 5 AND 行番号 = " & i.ToString & " AND 項目 = '資料等名'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_05_資料等名).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 5 AND 行番号 = " & i.ToString & " AND 項目 = '補足事項'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_05_補足事項).Text = dr(0)("内容")
                            End If

                            ' Rows are at least 20 high and grow to fit the text.
                            If .GetPreferredRowHeight(i - 1, True, True) > 20 Then
                                ' This section measures with the three-argument overload, and the
                                ' others pass only the row index. The result is again floored at
                                ' 20.
                                .Rows(i - 1).Height = .GetPreferredRowHeight(i - 1, True, True)
                            Else
                                .Rows(i - 1).Height = 20
                            End If
                        Next
                    End If
                End If

                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        ' The result text is a section-wide item at 行番号 0, but it is written to
                        ' sheet row 38.
                        dr = dt_My.Select("章 = 5 AND 行番号 = 0 AND 項目 = '原本確認結果'")
                        If dr.Count > 0 Then
                            ' The original-document check result is kept in row 38, just below the
                            ' 38 list rows, at 行番号 0.
                            .Cells(38, 1).Text = dr(0)("内容")
                            '幅を大きくして高さを自動調整
                            .Columns(COL_05_資料等番号).Width = 818
                            ' A measured height above 20 is used as it is. Otherwise the row is
                            ' set to 40.
                            If .GetPreferredRowHeight(38) > 20 Then
                                ' The height is measured while COL_05_資料等番号 is temporarily 818
                                ' wide, so the wrap is worked out on the wider column. Worked
                                ' example: a measured height of 28 is kept, and 16 becomes 40.
                                .Rows(38).Height = .GetPreferredRowHeight(38)
                            Else
                                .Rows(38).Height = 40
                            End If
                            ' Restores the width of 100 after measuring. Without this step the
                            ' column would stay 818 wide. The list rows above were measured before
                            ' the widening, so they are not affected.
                            .Columns(COL_05_資料等番号).Width = 100
                        End If
                    End If
                End If

            End With

            ' (6) 分析結果等の表示
            int行数 = 0
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 6 AND 行番号 = 0 AND 項目 = '行数'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            ' Section 6 uses one row per entry with a 3-row minimum, and its rows are copied from
            ' row 0 without a height copy.
            With spr報告書06.Sheets(0)
                .RowCount = int行数
                For i = 2 To int行数
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            dr = dt_My.Select("章 = 6 AND 行番号 = " & i.ToString & " AND 項目 = '資料等番号'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_06_資料等番号).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 6 AND 行番号 = " & i.ToString & " AND 項目 = '地番'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_06_地番).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 6 AND 行番号 = " & i.ToString & " AND 項目 = '分析手法'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_06_分析手法).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 6 AND 行番号 = " & i.ToString & " AND 項目 = '作成年月日'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_06_作成年月日).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 6 AND 行番号 = " & i.ToString & " AND 項目 = '求積方法'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_06_求積方法).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 6 AND 行番号 = " & i.ToString & " AND 項目 = '証言者'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_06_証言者).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 6 AND 行番号 = " & i.ToString & " AND 項目 = '補足'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_06_補足).Text = dr(0)("内容")
                            End If

                            '資料が複数行に登録する場合、2行の高さに自動調整
                            If .GetPreferredRowHeight(i - 1) > 20 Then
                                ' There is no floor here. Rows only grow, and a row whose
                                ' preferred height is 20 or less keeps its copied or designed
                                ' height.
                                .Rows(i - 1).Height = .GetPreferredRowHeight(i - 1)
                            End If

                        Next
                    End If
                End If
            End With

            ' (7) 調査資料等諸申請書及び添付書類の表示
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    ' The 別紙 item sits at 行番号 0 of section 7, next to the grid's own 行数 item. It
                    ' is read first, which is why int行数 is reset right after.
                    dr = dt_My.Select("章 = 7 AND 行番号 = 0 AND 項目 = '別紙'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                        ' A 別紙 value of 1 ticks the checkbox, any other number clears it, and a
                        ' missing item leaves it unchanged.
                        If int行数 = 1 Then
                            chk別紙のとおり07.Checked = True
                        Else
                            chk別紙のとおり07.Checked = False
                        End If
                    End If
                End If
            End If

            ' int行数 still holds the 別紙 flag from just above. It must be reset to zero here,
            ' otherwise a stored flag of 1 would be used as the row count when no 行数 item exists.
            int行数 = 0
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 7 AND 行番号 = 0 AND 項目 = '行数'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            ' Section 7 copies both the cells and the height of row 0 into each new row, like
            ' section 2. Its heights are not measured afterwards.
            With spr報告書07.Sheets(0)
                .RowCount = int行数
                For i = 2 To int行数
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                    .Rows(i - 1).Height = .Rows(0).Height
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            ' 点名, 境界標, 境界標区分 and 確認状況 are plain text writes into their column
                            ' constants.
                            dr = dt_My.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '点名'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_07_点名).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '境界標'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_07_境界標).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '境界標区分'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_07_境界標区分).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 7 AND 行番号 = " & i.ToString & " AND 項目 = '確認状況'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_07_確認状況).Text = dr(0)("内容")
                            End If
                            '画像ファイル数
                            sql = "SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' AND 章 = 7 AND 行番号 = " & i.ToString & " "
                            ' One count query runs per loaded row, filtered by 章 7 and that row's
                            ' 行番号. A stored count of 5 rows means five extra database reads.
                            Using dt画像情報 As DataTable = Fun_GetTableDataMDB(sql)
                                If Not (dt画像情報 Is Nothing) Then
                                    If dt画像情報.Rows.Count > 0 Then
                                        ' COUNT always returns one row, so the button text is set
                                        ' for every loaded row, including "ファイルなし" when no image
                                        ' is attached.
                                        strValue = dt画像情報.Rows(0)("ファイル数").ToString
                                        ' A new button cell type is created for every row inside
                                        ' the loop. Its caption depends only on that row's count.
                                        myFPボタンセル = New FarPoint.Win.Spread.CellType.ButtonCellType
                                        Select Case strValue
                                            Case "0"
                                                myFPボタンセル.Text = "ファイルなし"
                                            Case Else
                                                ' Example: 3 attached images give the button text
                                                ' "3ファイル".
                                                myFPボタンセル.Text = strValue & "ファイル"
                                        End Select
                                        ' Turns off the visual-style background for the button
                                        ' before it is cloned into the cell.
                                        myFPボタンセル.UseVisualStyleBackColor = False
                                        ' Each cell gets its own clone of the button cell type, so
                                        ' setting one row's text does not change any other row.
                                        .Cells(i - 1, COL_07_画像登録).CellType = myFPボタンセル.Clone
                                        ' The alignment is set on the cell after the cell type is
                                        ' assigned, so it applies to the button cell.
                                        .Cells(i - 1, COL_07_画像登録).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                                        ' Releases the local reference. The cell keeps only its
                                        ' clone.
                                        myFPボタンセル = Nothing
                                    End If
                                End If
                            End Using

                            ' Stores the 1-based 行番号 this row was loaded from.
                            .Cells(i - 1, COL_07_変更前行番号).Text = i
                        Next
                    End If
                End If
            End With
            ' This and the next block read section-wide items at 行番号 0 after the grid is filled.
            ' Their order relative to the grid does not matter.
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 7 AND 行番号 = 0 AND 項目 = '画像出力サイズ'")
                    ' Val of text that is not numeric gives 0, which selects the first combo
                    ' entry.
                    If dr.Count > 0 Then
                        ' The stored number is used directly as the combo index, so it must be a
                        ' valid index in the combo's item list.
                        cmb画像出力サイズ07.SelectedIndex = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 7 AND 行番号 = 0 AND 項目 = 'その他事項'")
                    If dr.Count > 0 Then
                        ' The その他事項 text box receives the stored text unchanged.
                        txtその他事項.Text = dr(0)("内容")
                    End If
                End If
            End If

            ' (8) 境界標認識の凡例の表示
            With spr報告書08.Sheets(0)
                ' Section 8 has a fixed layout. Row 0 holds the three area checkboxes in columns
                ' 0, 2 and 4, and row 1 holds the seven material checkboxes in columns 0 to 6. No
                ' rows are added or measured.
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        '（区分による凡例）
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '市街地地域'")
                        If dr.Count > 0 Then
                            .Cells(0, 0).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '村落農地地域'")
                        If dr.Count > 0 Then
                            .Cells(0, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '山林原野地域'")
                        If dr.Count > 0 Then
                            .Cells(0, 4).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        '（材質の種別による凡例）
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '甲１'")
                        If dr.Count > 0 Then
                            .Cells(1, 0).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '甲２'")
                        If dr.Count > 0 Then
                            .Cells(1, 1).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '甲３'")
                        If dr.Count > 0 Then
                            .Cells(1, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '乙１'")
                        If dr.Count > 0 Then
                            .Cells(1, 3).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '乙２'")
                        If dr.Count > 0 Then
                            .Cells(1, 4).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = '乙３'")
                        If dr.Count > 0 Then
                            .Cells(1, 5).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 8 AND 行番号 = 0 AND 項目 = 'なし'")
                        If dr.Count > 0 Then
                            .Cells(1, 6).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                    End If
                End If
            End With

            ' (9) トータルステーション等による測定記録の表示
            With spr報告書09_1.Sheets(0)
                ' This sheet has a fixed layout of five rows. Row 0 is the coordinate system, row
                ' 1 the instruments, rows 2 and 3 the two observation-method groups, and row 4 the
                ' two observation dates. Checkbox cells and their その他 text cells share a row.
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        '座標系の測量成果を得たもの
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '世界測地系'")
                        If dr.Count > 0 Then
                            .Cells(0, 0).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '変換パラメータ'")
                        If dr.Count > 0 Then
                            .Cells(0, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '変換パラメータ内容'")
                        If dr.Count > 0 Then
                            .Cells(0, 4).Text = dr(0)("内容")
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '任意座標'")
                        If dr.Count > 0 Then
                            .Cells(0, 7).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '任意座標内容'")
                        If dr.Count > 0 Then
                            .Cells(0, 8).Text = dr(0)("内容")
                        End If
                        'TS
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = 'TS'")
                        If dr.Count > 0 Then
                            .Cells(1, 0).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        'GNSS
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = 'GNSS'")
                        If dr.Count > 0 Then
                            .Cells(1, 1).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        'その他
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '使用機器その他'")
                        If dr.Count > 0 Then
                            .Cells(1, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '使用機器その他内容'")
                        If dr.Count > 0 Then
                            .Cells(1, 3).Text = dr(0)("内容")
                        End If

                        '観測方法
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '放射'")
                        If dr.Count > 0 Then
                            .Cells(2, 0).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '結合'")
                        If dr.Count > 0 Then
                            .Cells(2, 1).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '閉合'")
                        If dr.Count > 0 Then
                            .Cells(2, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '交会'")
                        If dr.Count > 0 Then
                            .Cells(2, 3).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '単回'")
                        If dr.Count > 0 Then
                            .Cells(2, 4).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '対回'")
                        If dr.Count > 0 Then
                            .Cells(2, 5).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '平均'")
                        If dr.Count > 0 Then
                            .Cells(2, 6).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '観測方法1その他'")
                        If dr.Count > 0 Then
                            .Cells(2, 7).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '観測方法1その他内容'")
                        If dr.Count > 0 Then
                            .Cells(2, 8).Text = dr(0)("内容")
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = 'スタティック'")
                        If dr.Count > 0 Then
                            .Cells(3, 0).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '短縮スタティック'")
                        If dr.Count > 0 Then
                            .Cells(3, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = 'RTK'")
                        If dr.Count > 0 Then
                            .Cells(3, 4).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = 'ネットワーク型RTK'")
                        If dr.Count > 0 Then
                            .Cells(3, 5).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '観測方法2その他'")
                        If dr.Count > 0 Then
                            .Cells(3, 7).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '観測方法2その他内容'")
                        If dr.Count > 0 Then
                            .Cells(3, 8).Text = dr(0)("内容")
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '観測日1'")
                        If dr.Count > 0 Then
                            ' The two observation dates are copied as stored text into columns 0
                            ' and 4 of row 4.
                            .Cells(4, 0).Text = dr(0)("内容")
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '観測日2'")
                        If dr.Count > 0 Then
                            .Cells(4, 4).Text = dr(0)("内容")
                        End If
                    End If
                End If
            End With

            ' Reset before the first point grid. The count comes from 行数1, not 行数, because section
            ' 9 holds several grids.
            int行数 = 0
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    ' The three point grids all use section 9 with the same 行番号 values. Their
                    ' items are told apart by the suffix 1, 2 or 3, and each grid has its own
                    ' count item, 行数1 to 行数3.
                    dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '行数1'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            ' The three point grids are sized and filled the same way: a 3-row minimum, and rows
            ' copied from row 0 before any value is written.
            With spr報告書09_2.Sheets(0)
                .RowCount = int行数
                For i = 2 To int行数
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '点名1'")
                            If dr.Count > 0 Then
                                ' All three point grids share the COL_09_ column constants. Only
                                ' the item suffix chooses which grid a stored value belongs to.
                                .Cells(i - 1, COL_09_点名).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '種別1'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_種別).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '標識1'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_標識).Text = dr(0)("内容")
                            End If
                        Next
                    End If
                End If
            End With

            ' Resets the count so that 行数1's value cannot carry into this grid when no 行数2 item is
            ' stored.
            int行数 = 0
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '行数2'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            With spr報告書09_3.Sheets(0)
                .RowCount = int行数
                For i = 2 To int行数
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '点名2'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_点名).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '種別2'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_種別).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '標識2'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_標識).Text = dr(0)("内容")
                            End If
                        Next
                    End If
                End If
            End With

            ' Same reset for the third grid, which is read through 行数3.
            int行数 = 0
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '行数3'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            With spr報告書09_4.Sheets(0)
                .RowCount = int行数
                For i = 2 To int行数
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '点名3'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_点名).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '種別3'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_種別).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '標識3'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, COL_09_標識).Text = dr(0)("内容")
                            End If
                        Next
                    End If
                End If
            End With

            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '測量不能理由'")
                    If dr.Count > 0 Then
                        ' The 測量不能理由 text box is filled from a section-wide item of section 9.
                        txt測量不能理由.Text = dr(0)("内容")
                    End If
                End If
            End If

            '画像ファイル数
            sql = "SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' AND 章 = 9 AND 行番号 = 0 "
            ' A single count covers all section 9 images stored at 行番号 0. Unlike section 7, the
            ' result becomes a button caption and not a cell type.
            Using dt画像情報 As DataTable = Fun_GetTableDataMDB(sql)
                If Not (dt画像情報 Is Nothing) Then
                    If dt画像情報.Rows.Count > 0 Then
                        ' The count is shown in the button caption, with "ファイルなし" when it is 0.
                        strValue = dt画像情報.Rows(0)("ファイル数").ToString
                        Select Case strValue
                            ' Worked example: a count of 2 gives the caption "画像登録（2ファイル）", and 0
                            ' gives "画像登録（ファイルなし）".
                            Case "0" : cmd画像登録09.Text = "画像登録（ファイルなし）"
                            Case Else : cmd画像登録09.Text = "画像登録（" & strValue & "ファイル）"
                        End Select
                    End If
                End If
            End Using

            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '画像出力サイズ'")
                    If dr.Count > 0 Then
                        ' The stored index picks the section 9 output size, under the same rule as
                        ' section 7's combo.
                        cmb画像出力サイズ09.SelectedIndex = Val(dr(0)("内容"))
                    End If
                End If
            End If


            '(10) トータルステーション等による測定記録（様式1）の表示
            ' 一筆地区画線　
            ' 一筆地その他（　）
            With spr報告書09_5.Sheets(0)
                ' Although headed as item (10), every lookup in this block uses 章 9. Its
                ' checkboxes sit in row 0, columns 0 to 2, with the text in column 4, and its two
                ' dates sit in row 1, columns 0 and 4.
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '一筆地TS'")
                        If dr.Count > 0 Then
                            .Cells(0, 0).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '一筆地GNSS'")
                        If dr.Count > 0 Then
                            .Cells(0, 1).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '一筆地その他'")
                        If dr.Count > 0 Then
                            .Cells(0, 2).Value = IIf(dr(0)("内容") = "1", True, False)
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '一筆地その他内容'")
                        If dr.Count > 0 Then
                            .Cells(0, 4).Text = dr(0)("内容")
                        End If
                        '観測日
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '一筆地観測日1'")
                        If dr.Count > 0 Then
                            .Cells(1, 0).Text = dr(0)("内容")
                        End If
                        dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '一筆地観測日2'")
                        If dr.Count > 0 Then
                            .Cells(1, 4).Text = dr(0)("内容")
                        End If

                    End If
                End If
            End With

            ' The count for this area grid is reset and then read from 行数4.
            int行数 = 0
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    ' This grid also uses section 9 with unsuffixed item names and its own count
                    ' item 行数4. Its cells are addressed by column position.
                    dr = dt_My.Select("章 = 9 AND 行番号 = 0 AND 項目 = '行数4'")
                    If dr.Count > 0 Then
                        int行数 = Val(dr(0)("内容"))
                    End If
                End If
            End If
            If int行数 < 3 Then
                int行数 = 3
            End If
            With spr報告書09_6.Sheets(0)
                .RowCount = int行数
                For i = 2 To int行数
                    .CopyRange(0, 0, i - 1, 0, 1, .ColumnCount, False)
                Next
                If Not (dt_My Is Nothing) Then
                    If dt_My.Rows.Count > 0 Then
                        For i = 1 To int行数
                            ' These items share 章 9 and the 行番号 values with the point grids. They
                            ' stay separate only because their names, such as 地番 and 登記地積, differ
                            ' from 点名1 to 標識3.
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '地番'")
                            If dr.Count > 0 Then
                                ' 地番, 登記地積, 実測面積, 較差, 公差 and 地積更正 are written as text into columns
                                ' 0 to 5 in that order.
                                .Cells(i - 1, 0).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '登記地積'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, 1).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '実測面積'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, 2).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '較差'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, 3).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '公差'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, 4).Text = dr(0)("内容")
                            End If
                            dr = dt_My.Select("章 = 9 AND 行番号 = " & i.ToString & " AND 項目 = '地積更正'")
                            If dr.Count > 0 Then
                                .Cells(i - 1, 5).Text = dr(0)("内容")
                            End If
                        Next
                    End If
                End If
            End With

            '補足特記事項
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    ' The supplementary notes are stored under section 10, between the measurement
                    ' records and the boundary stone section.
                    dr = dt_My.Select("章 = 10 AND 行番号 = 0 AND 項目 = '補足特記事項'")
                    If dr.Count > 0 Then
                        ' The text box receives the section 10 value as stored. A missing item
                        ' leaves its current text.
                        txt補足特記事項.Text = dr(0)("内容")
                    End If
                End If
            End If

            '(11) 境界石の表示
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    dr = dt_My.Select("章 = 11 AND 行番号 = 0 AND 項目 = '別紙'")
                    If dr.Count > 0 Then
                        ' int行数 only carries the 別紙 flag here. 1 ticks the checkbox and any other
                        ' number clears it.
                        int行数 = Val(dr(0)("内容"))
                        ' Worked example: a stored 別紙 value of "1" ticks the checkbox, while "0"
                        ' or "2" clears it.
                        If int行数 = 1 Then
                            chk別紙のとおり11.Checked = True
                        Else
                            chk別紙のとおり11.Checked = False
                        End If
                    End If
                End If
            End If

            '画像ファイル数
            sql = "SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' AND 章 = 11 AND 行番号 = 0 "
            ' Counts the section 11 images stored at 行番号 0 for the caption of cmd画像登録11.
            Using dt画像情報 As DataTable = Fun_GetTableDataMDB(sql)
                If Not (dt画像情報 Is Nothing) Then
                    If dt画像情報.Rows.Count > 0 Then
                        strValue = dt画像情報.Rows(0)("ファイル数").ToString
                        Select Case strValue
                            Case "0" : cmd画像登録11.Text = "画像登録（ファイルなし）"
                            Case Else : cmd画像登録11.Text = "画像登録（" & strValue & "ファイル）"
                        End Select
                    End If
                End If
            End Using

            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    ' The stored number becomes the selected index of the section 11 output-size
                    ' combo.
                    dr = dt_My.Select("章 = 11 AND 行番号 = 0 AND 項目 = '画像出力サイズ'")
                    If dr.Count > 0 Then
                        cmb画像出力サイズ11.SelectedIndex = Val(dr(0)("内容"))
                    End If
                End If
            End If

            ' (12) 境界石間の計算面積の表示 
            If Not (dt_My Is Nothing) Then
                If dt_My.Rows.Count > 0 Then
                    ' The section 12 別紙 item is read into int行数, which is not used again after
                    ' this section.
                    dr = dt_My.Select("章 = 12 AND 行番号 = 0 AND 項目 = '別紙'")
                    If dr.Count > 0 Then
                        ' The 別紙 flag works as in section 11. 1 ticks the checkbox, and a missing
                        ' item leaves it unchanged.
                        int行数 = Val(dr(0)("内容"))
                        If int行数 = 1 Then
                            chk別紙のとおり12.Checked = True
                        Else
                            chk別紙のとおり12.Checked = False
                        End If
                    End If
                End If
            End If
            '画像ファイル数
            sql = "SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' AND 章 = 12 AND 行番号 = 0 "
            ' Counts the images for the whole section at 行番号 0 and shows the count on the image
            ' button.
            Using dt画像情報 As DataTable = Fun_GetTableDataMDB(sql)
                ' The caption follows the same rule as sections 9 and 11. 0 gives "ファイルなし", and
                ' any other count is shown with "ファイル" appended.
                If Not (dt画像情報 Is Nothing) Then
                    If dt画像情報.Rows.Count > 0 Then
                        strValue = dt画像情報.Rows(0)("ファイル数").ToString
                        Select Case strValue
                            Case "0" : cmd画像登録12.Text = "画像登録（ファイルなし）"
                            Case Else : cmd画像登録12.Text = "画像登録（" & strValue & "ファイル）"
                        End Select
                    End If
                End If
            End Using

        End Using

    End Sub

End Class
