Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports ZendaNex

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

#Region "調査報告書の読込 第7章"
    '''<summary>
    '''調査報告書の読込 第7章
    '''</summary>
    Private Sub Sub_調査報告書読込_7章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)
        ' Loads the saved chapter 7 rows for one surveyor ID and report number, and rebuilds the
        ' site-condition grid from them. Nothing here clears the sheet. Each block is placed from
        ' the sheet's current row count, so saved blocks are added after any rows the sheet
        ' already holds.
        Dim spr As FpSpread = spr報告書07_現地の状況
        Dim udtSb As New System.Text.StringBuilder

        udtSb.Length = 0
        ' Only four columns are read, and every later DataTable.Select filter names 行番号, 項目 or 章
        ' while every value read comes from 内容. All four must stay in this select list, because a
        ' row filter that names a column the table lacks throws instead of matching nothing.
        udtSb.AppendLine("SELECT ")
        udtSb.AppendLine(" T7.章,T7.内容,T7.行番号,T7.項目 ")
        ' The alias T7 qualifies every column in the select list, in the conditions and in the
        ' ORDER BY. Renaming the alias means changing each of those references together, or the
        ' query text no longer names a valid source.
        udtSb.AppendLine(" FROM 調査報告書詳細 AS T7 ")
        ' Val keeps only the leading number of the surveyor ID, so the condition always compares
        ' against a number, and non-numeric text becomes 0.
        udtSb.AppendLine("WHERE T7.ID = " & Val(str選択土地家屋調査士) & " ")
        ' This condition already limits the result to chapter 7. The 章 = 7 terms in the per-item
        ' filters below therefore match every row in dt and do not narrow the lookups any further.
        udtSb.AppendLine("  AND T7.章 = 7 ")
        ' Single quotes in the report number are doubled so the value stays inside one quoted SQL
        ' string.
        udtSb.AppendLine("  AND T7.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' ")
        ' ID and 章 are both fixed by the WHERE conditions, so this sort in effect orders by 行番号
        ' alone. Nothing below depends on row order, because every value is found by its 行番号 and
        ' 項目 key rather than by its position in dt.
        udtSb.AppendLine("ORDER BY ")
        udtSb.AppendLine(" T7.ID,T7.章,T7.行番号")

        ' Each stored item is one row keyed by 行番号 and 項目. Every lookup below takes only drs(0),
        ' so if an item is stored twice under one 行番号, only one of the rows is used.
        Dim dt As DataTable = mod共通関数.Fun_GetTableDataMDB(udtSb.ToString)

        Try
            ' drs is reused for every lookup in this method. DataTable.Select returns a fresh
            ' array of matching rows on each call, and an empty array when nothing matches, which
            ' is why a Count check before reading drs(0) is enough to guard each read.
            Dim drs() As DataRow
            ' i holds the number of saved blocks, read from the 行数 item on 行番号 0. It is the upper
            ' bound of the loop that walks the block numbers from 1 upward.
            Dim i As Integer
            '現在処理中の行
            Dim j As Integer
            ' k holds the type of the block being rebuilt. A value of 1, 2 or 3 selects one of the
            ' three layouts in the Select Case, and each layout is inserted by a different add
            ' button.
            Dim k As Integer
            Dim int行数種類 As Integer
            ' i2 is the sheet row where the current block begins. It is captured from RowCount
            ' just before that block's rows are inserted, and every fixed cell of the block is
            ' then written at a constant offset from it.
            Dim i2 As Integer
            Dim str2 As String
            ' i4 counts the extra rows inserted inside the current type-3 block so far. Every
            ' fixed row that follows a repeated section adds i4 to its offset, so the count must
            ' be raised each time a row is inserted.
            Dim i4 As Integer
            Dim str4 As String
            Dim i3 As Integer
            ' int行数構成材料, int行数屋根 and the type count i6 each hold how many entries one repeated
            ' section of a type-3 block has. Each is set to 1 before its lookup, so a block that
            ' stores no count still reads entry 001 into its single template row.
            Dim int行数構成材料 As Integer
            Dim i5 As Integer
            Dim str5 As String
            Dim int行数屋根 As Integer
            Dim i6 As Integer
            Dim str6 As String
            Dim i8 As Integer
            Dim str8 As String
            Dim i7 As Integer
            Dim str7 As String
            Dim int行数その他 As Integer
            Dim i9 As Integer
            Dim str9 As String
            Dim CellRange As FarPoint.Win.Spread.CellRange
            ' sht07 refers to the first sheet of spr, and every cell write below goes through it.
            ' It is released after the row-height pass, and the image-size step that follows reads
            ' only dt and the combo box.
            Dim sht07 As SheetView
            ' i10 has two roles. Inside a type-3 block it is the anchor row passed to the
            ' row-insert helpers, and it is recomputed before each repeated section. Afterwards it
            ' becomes the counter of the row-height loop over the whole sheet.
            Dim i10 As Integer
            '現在行
            Dim i11 As Integer
            '高さを設定する行
            Dim blnセルの結合あり As Boolean
            Dim i1, blnグループ数 As Integer '種類 | 構造 | 屋根

            Dim str別紙のとおり As String
            Dim int行数 As Integer
            Dim int調査期間開始行 As Integer
            Dim int申請番号行 As Integer
            Dim int種類1行 As Integer
            Dim int構造1行 As Integer
            Dim int屋根1行 As Integer
            Dim int床面積吹抜行 As Integer
            Dim int床面積ピロティ行 As Integer
            Dim int床面積その他行 As Integer
            Dim str調査開始 As String
            Dim str調査内容 As String
            Dim str未登記建物_有 As String
            Dim str未登記建物_無 As String
            Dim str未登記建物_報告事項 As String
            Dim str既登記建物_有 As String
            Dim str既登記建物_無 As String
            Dim str既登記建物_報告事項 As String
            Dim str種類_構造_所持者等_調査結果 As String
            Dim str種類_構造_所持者等_報告事項 As String
            Dim str注意点_問題点 As String
            Dim str所在地番変更_有 As String
            Dim str所在地番変更_無 As String
            Dim str所在地番変更_報告事項 As String
            Dim str増築_一部取壊_有 As String
            Dim str増築_一部取壊_無 As String
            Dim str増築_一部取壊_報告事項 As String
            Dim str曳行移転_有 As String
            Dim str曳行移転_無 As String
            Dim str曳行移転_報告事項 As String
            Dim str構造変更_有 As String
            Dim str構造変更_無 As String
            Dim str構造変更_報告事項 As String
            Dim str種類 As String
            Dim str割合 As String
            Dim str種類_報告事項 As String
            Dim str構成材料 As String
            Dim str構造_構成材料_割合 As String
            Dim str構造_構成材料_報告事項 As String
            Dim str屋根の種類 As String
            Dim str構造_屋根の種類_割合 As String
            Dim str構造_屋根の種類_報告事項 As String
            Dim str構造_階数_調査結果 As String
            Dim str構造_階数_報告事項 As String
            Dim str調査期間終了 As String
            '調査期間_終了
            Dim str申請番号 As String
            '申請番号
            Dim str主附の別及び符号_調査結果 As String
            '主附の別及び符号_調査結果
            Dim str主附の別及び符号_報告事項 As String
            '主附の別及び符号_報告事項
            Dim str附属建物_利用状況_調査結果 As String
            '附属建物_利用状況_調査結果
            Dim str附属建物_利用状況_報告事項 As String
            '附属建物_利用状況_報告事項
            Dim str附属建物_位置_調査結果 As String
            '附属建物_位置_調査結果
            Dim str附属建物_位置_報告事項 As String
            '附属建物_位置_報告事項
            Dim str附属建物_意志確認_調査結果 As String
            '附属建物_意志確認_調査結果
            Dim str附属建物_意志確認_報告事項 As String
            '附属建物_意志確認_報告事項
            Dim str建物の認定_定着性 As String
            '建物の認定_定着性
            Dim str建物の認定_定着性_報告事項 As String
            '建物の認定_定着性_報告事項
            Dim str建物の認定_外気分断性 As String
            '建物の認定_外気分断性
            Dim str建物の認定_外気分断性_報告事項 As String
            '建物の認定_外気分断性_報告事項
            Dim str建物の認定_用途性_人貨滞留性 As String
            '建物の認定_用途性_人貨滞留性
            Dim str建物の認定_用途性_人貨滞留性_報告事項 As String
            '建物の認定_用途性_人貨滞留性_報告事項
            Dim str建物の認定_取引性 As String
            '建物の認定_取引性
            Dim str建物の認定_取引性_報告事項 As String
            '建物の認定_取引性_報告事項
            Dim str建物の認定_建物の完成度_有 As String
            '建物の認定_建物の完成度_有
            Dim str建物の認定_建物の完成度_無 As String
            '建物の認定_建物の完成度_無
            Dim str建物の認定_建物の完成度_報告事項 As String
            '建物の認定_建物の完成度_報告事項
            Dim str建物の認定_注意点_問題点等 As String
            '建物の認定_注意点_問題点等
            Dim str床面積_吹抜_有 As String
            Dim str床面積_吹抜_無 As String
            Dim str床面積_吹抜_床面積_不算入 As String
            Dim str床面積_出窓_有 As String
            Dim str床面積_出窓_無 As String
            Dim str床面積_出窓_床面積_算入 As String
            Dim str床面積_出窓_床面積_不算入 As String
            Dim str床面積_出窓_高さ1_5m以上 As String
            Dim str床面積_出窓_高さ1_5m未満 As String
            Dim str床面積_出窓_床面位置_同一面 As String
            Dim str床面積_出窓_床面位置_非同一面 As String
            Dim str床面積_出窓_報告事項 As String
            Dim str床面積_階段室_有 As String
            Dim str床面積_階段室_無 As String
            Dim str床面積_階段室_床面積_算入 As String
            Dim str床面積_階段室_床面積_不算入 As String
            Dim str床面積_ピロティ_有 As String
            Dim str床面積_ピロティ_無 As String
            Dim str床面積_ピロティ_床面積_算入 As String
            Dim str床面積_ピロティ_床面積_不算入 As String
            Dim str床面積_ピロティ_外気分断性_有 As String
            Dim str床面積_ピロティ_外気分断性_無 As String
            Dim str床面積_ベランダ等_有 As String
            Dim str床面積_ベランダ等_無 As String
            Dim str床面積_ベランダ等_床面積_算入 As String
            Dim str床面積_ベランダ等_床面積_不算入 As String
            Dim str床面積_ベランダ等_外気分断性_有 As String
            Dim str床面積_ベランダ等_外気分断性_無 As String
            Dim str床面積_特殊階_ロフト_有 As String
            Dim str床面積_特殊階_ロフト_無 As String
            Dim str床面積_特殊階_ロフト_床面積_不算入 As String
            Dim str床面積_特殊階_小屋裏_有 As String
            Dim str床面積_特殊階_小屋裏_無 As String
            Dim str床面積_特殊階_小屋裏_床面積_不算入 As String
            Dim str床面積_特殊階_床下収納_有 As String
            Dim str床面積_特殊階_床下収納_無 As String
            Dim str床面積_特殊階_床下収納_床面積_不算入 As String
            Dim str床面積_特殊階_その他_有 As String
            Dim str床面積_特殊階_その他_無 As String
            Dim str床面積_特殊階_その他_床面積_不算入 As String
            Dim str床面積_特殊階_その他_詳細 As String
            ' int床面積_その他_行数 holds the number of 床面積_その他 entries in a type-3 block. Unlike the
            ' type, material and roof sections, each of these entries spans two sheet rows, so its
            ' inserts raise i4 by two.
            Dim int床面積_その他_行数 As Integer
            Dim str床面積_その他_詳細 As String
            Dim str床面積_その他_有 As String
            Dim str床面積_その他_無 As String
            Dim str床面積_その他_床面積_算入 As String
            Dim str床面積_その他_床面積_不算入 As String
            Dim str床面積_その他_報告事項 As String
            ' int画像数 receives the file count that Fun_画像ファイル数 reports for chapter 7 and the
            ' current block number. It drives only the caption of the block's photo button.
            Dim int画像数 As Integer

            ' The sheet is taken once here. The later button-caption and row-height calls pass
            ' spr.Sheets(0) directly, which names the same first sheet that sht07 refers to.
            sht07 = spr.Sheets(0)

            ' If the result is Nothing or empty, no block is added, the 別紙のとおり box and the
            ' output-size selection stay as they were, and the row-height pass below still runs.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                ' i starts at zero, so when no 行数 row is stored the block loop runs no iterations.
                ' In that case only the sheet-level items on 行番号 0 are applied to the form.
                i = 0
                i2 = 0
                int行数 = 0
                int調査期間開始行 = 0
                int申請番号行 = 0
                int種類1行 = 0
                int構造1行 = 0
                int屋根1行 = 0
                int床面積吹抜行 = 0
                int床面積ピロティ行 = 0
                int床面積その他行 = 0
                ' Row 0 holds sheet-level values that belong to no block: 別紙のとおり, 行数 and 画像出力サイズ.
                ' Only "1" checks this box, and no value ever unchecks it here.
                drs = dt.Select("行番号 = 0 AND 項目 = '別紙のとおり'")
                If drs.Count > 0 Then
                    ' The stored 内容 is turned into text before the comparison. The match against
                    ' "1" is an exact string match, so values such as "01" or " 1" do not check
                    ' the box.
                    str別紙のとおり = drs(0)("内容").ToString
                    If str別紙のとおり = "1" Then
                        ' Setting Checked raises the check box's CheckedChanged event when the
                        ' state actually changes. Any handler attached to this box therefore runs
                        ' during the load, before any block has been added.
                        chk07_現地の状況_別紙のとおり.Checked = True
                    End If
                End If
                '*****************************************************************************
                '　行数
                '*****************************************************************************
                drs = dt.Select("行番号 = 0 AND 項目 = '行数'")
                ' The stored count goes into the Integer i by implicit conversion. "3" gives three
                ' blocks, and a fraction such as "2.5" is rounded to even, giving 2. A database
                ' null or non-numeric text throws before any block is added.
                If drs.Count > 0 Then
                    '行数
                    i = drs(0)("内容")
                End If
                ' Blocks are appended in 行番号 order, so their order on the sheet follows the stored
                ' numbering, not the order of the rows in dt.
                For j = 1 To i Step 1
                    ' k is reset for every block so a block without 調査内容 does not reuse the
                    ' previous block's type. A value other than 1, 2 or 3 matches no Case, and
                    ' that block adds no rows.
                    k = 0
                    '*****************************************************************************
                    '　調査内容
                    '*****************************************************************************
                    drs = dt.Select("行番号 = " & j.ToString() & " AND 項目 = '調査内容'")
                    ' Every lookup pairs 行番号 with 項目, so the same item name under different block
                    ' numbers stays separate. The 調査内容 of block 2, for example, is found only with
                    ' 行番号 = 2.
                    If drs.Count > 0 Then
                        ' With Option Strict Off, 内容 is converted to Integer implicitly. Text that
                        ' is not a number raises an exception here. It leaves through Finally to
                        ' the caller, and the grid stays partly filled.
                        k = drs(0)("内容")
                    End If
                    '*****************************************************************************
                    '　項目_追加
                    '*****************************************************************************
                    Select Case k
                        ' Type 1 is the shortest layout. Apart from the 申請番号 line, it has two 有/無
                        ' lines with reports, one free-text finding with its report, and a notes
                        ' line, all at fixed offsets from i2 with nothing inserted inside the
                        ' block.
                        Case 1
                            '未登記建物、既登記建物
                            i2 = sht07.RowCount()
                            ' Each case passes a different add button to Sub_項目挿入07, and the
                            ' offsets that follow depend on the layout of the block that call
                            ' adds.
                            Sub_項目挿入07(cmd07申請敷地内の状況_項目追加, -1)
                            ' Column 3 of the new rows takes column 2's text. The range runs from
                            ' i2 to the sheet's new last row, so it covers only the rows just
                            ' added.
                            sht07.Cells(i2, 3, sht07.RowCount() - 1, 3).Text = sht07.Cells(i2, 2, sht07.RowCount() - 1, 2).Text
                            '*****************************************************************************
                            '　申請番号
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '申請番号'")
                            ' Layout of this block: row +1 holds 申請番号; rows +3 and +4 hold 有/無
                            ' boxes in columns 11 and 12 with report text in column 13; row +5
                            ' holds the finding in column 11 and its report in column 13; row +6
                            ' holds the notes. Row +2 is not written.
                            If drs.Count > 0 Then
                                str申請番号 = drs(0)("内容").ToString
                                ' Text items are written through the cell's Text property, and
                                ' check-box items through Value = True. Keeping that split matters
                                ' when an item is added: a check-box cell expects a Boolean value,
                                ' not the stored "1" string.
                                sht07.Cells(i2 + 1, 11).Text = str申請番号
                            End If
                            '*****************************************************************************
                            '　未登記建物_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '未登記建物_有'")
                            If drs.Count > 0 Then
                                str未登記建物_有 = drs(0)("内容").ToString
                                ' Check boxes are only ever set to True. A stored value other than
                                ' "1", or a missing row, leaves the cell as the inserted block had
                                ' it.
                                If str未登記建物_有 = "1" Then
                                    ' The 有 and 無 items are read independently of each other. If
                                    ' both are stored as "1", both boxes end up ticked, because
                                    ' nothing in this loader makes the pair exclusive.
                                    sht07.Cells(i2 + 3, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　未登記建物_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '未登記建物_無'")
                            If drs.Count > 0 Then
                                str未登記建物_無 = drs(0)("内容").ToString
                                If str未登記建物_無 = "1" Then
                                    sht07.Cells(i2 + 3, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　未登記建物_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '未登記建物_報告事項'")
                            ' Report text is copied with ToString, so a database null in 内容
                            ' becomes an empty string. A present but null item therefore writes
                            ' empty text into column 13 rather than leaving the inserted cell
                            ' untouched.
                            If drs.Count > 0 Then
                                str未登記建物_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 3, 13).Text = str未登記建物_報告事項
                            End If
                            '*****************************************************************************
                            '　既登記建物_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '既登記建物_有'")
                            If drs.Count > 0 Then
                                str既登記建物_有 = drs(0)("内容").ToString
                                If str既登記建物_有 = "1" Then
                                    sht07.Cells(i2 + 4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　既登記建物_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '既登記建物_無'")
                            If drs.Count > 0 Then
                                str既登記建物_無 = drs(0)("内容").ToString
                                If str既登記建物_無 = "1" Then
                                    sht07.Cells(i2 + 4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　既登記建物_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '既登記建物_報告事項'")
                            If drs.Count > 0 Then
                                str既登記建物_報告事項 = drs(0)("内容").ToString
                                ' The 既登記建物 report sits one row below the 未登記建物 report, in the
                                ' same column 13. The two 有/無 lines share columns 11 and 12, so
                                ' they differ only by row.
                                sht07.Cells(i2 + 4, 13).Text = str既登記建物_報告事項
                            End If
                            '*****************************************************************************
                            '　種類_構造_所持者等_調査結果
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_構造_所有者等_調査結果'")
                            ' This lookup key is spelled 所有者等, while the variable says 所持者等. Only
                            ' the key spelling decides which stored row is found.
                            If drs.Count > 0 Then
                                str種類_構造_所持者等_調査結果 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 5, 11).Text = str種類_構造_所持者等_調査結果
                            End If
                            '*****************************************************************************
                            '　種類_構造_所持者等_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_構造_所有者等_報告事項'")
                            If drs.Count > 0 Then
                                str種類_構造_所持者等_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 5, 13).Text = str種類_構造_所持者等_報告事項
                            End If
                            '*****************************************************************************
                            '　注意点_問題点等
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '注意点_問題点等'")
                            If drs.Count > 0 Then
                                str注意点_問題点 = drs(0)("内容").ToString
                                ' 注意点_問題点等 uses the same key in type-1 and type-2 blocks, but it
                                ' lands on row +6 here and on row +7 in type 2. Type 2 has one
                                ' more 有/無 line, which pushes its notes down by one row.
                                sht07.Cells(i2 + 6, 11).Text = str注意点_問題点
                            End If
                        ' Type 2 is added through the 滅失建物の特定 add button. Its 申請番号 is on row +1
                        ' like type 1, and it has four 有/無 lines with reports on rows +3 to +6,
                        ' followed by notes on row +7.
                        Case 2
                            '滅失以外
                            i2 = sht07.RowCount()
                            Sub_項目挿入07(cmd07滅失建物の特定_項目追加, -1)
                            ' As in the other cases, the copy from column 2 to column 3 spans from
                            ' i2 to the new last row. Blocks added earlier in this loop, and rows
                            ' the sheet held before, keep their own column 3 text.
                            sht07.Cells(i2, 3, sht07.RowCount() - 1, 3).Text = sht07.Cells(i2, 2, sht07.RowCount() - 1, 2).Text
                            '*****************************************************************************
                            '　申請番号
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '申請番号'")
                            If drs.Count > 0 Then
                                str申請番号 = drs(0)("内容").ToString
                                ' 申請番号 is on row +1 in type-1 and type-2 blocks. In type 3 it
                                ' moves to row +2, because row +1 there holds the survey period.
                                sht07.Cells(i2 + 1, 11).Text = str申請番号
                            End If
                            '*****************************************************************************
                            '　所在地番変更_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '所在地番変更_有'")
                            If drs.Count > 0 Then
                                str所在地番変更_有 = drs(0)("内容").ToString
                                If str所在地番変更_有 = "1" Then
                                    ' 所在地番変更 opens the 有/無 lines of a type-2 block on row +3, the
                                    ' same row and columns that 未登記建物 uses in type 1.
                                    sht07.Cells(i2 + 3, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　所在地番変更_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '所在地番変更_無'")
                            If drs.Count > 0 Then
                                str所在地番変更_無 = drs(0)("内容").ToString
                                If str所在地番変更_無 = "1" Then
                                    sht07.Cells(i2 + 3, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　所在地番変更_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '所在地番変更_報告事項'")
                            If drs.Count > 0 Then
                                str所在地番変更_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 3, 13).Text = str所在地番変更_報告事項
                            End If
                            '*****************************************************************************
                            '　増築_一部取壊_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '増築_一部取壊_有'")
                            If drs.Count > 0 Then
                                str増築_一部取壊_有 = drs(0)("内容").ToString
                                If str増築_一部取壊_有 = "1" Then
                                    sht07.Cells(i2 + 4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　増築_一部取壊_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '増築_一部取壊_無'")
                            If drs.Count > 0 Then
                                str増築_一部取壊_無 = drs(0)("内容").ToString
                                If str増築_一部取壊_無 = "1" Then
                                    sht07.Cells(i2 + 4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　増築_一部取壊_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '増築_一部取壊_報告事項'")
                            If drs.Count > 0 Then
                                str増築_一部取壊_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 4, 13).Text = str増築_一部取壊_報告事項
                            End If
                            '*****************************************************************************
                            '　曳行移転_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '曳行移転_有'")
                            If drs.Count > 0 Then
                                str曳行移転_有 = drs(0)("内容").ToString
                                If str曳行移転_有 = "1" Then
                                    ' 曳行移転 is on row +5 with a 有/無 pair in columns 11 and 12. In a
                                    ' type-1 block the same row holds a free-text finding in
                                    ' column 11 instead of check boxes.
                                    sht07.Cells(i2 + 5, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　曳行移転_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '曳行移転_無'")
                            If drs.Count > 0 Then
                                str曳行移転_無 = drs(0)("内容").ToString
                                If str曳行移転_無 = "1" Then
                                    sht07.Cells(i2 + 5, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　曳行移転_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '曳行移転_報告事項'")
                            If drs.Count > 0 Then
                                str曳行移転_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 5, 13).Text = str曳行移転_報告事項
                            End If
                            '*****************************************************************************
                            '　種類_構造変更_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_構造変更_有'")
                            ' The stored keys for this line carry the 種類_ prefix, as in 種類_構造変更_有,
                            ' while the variables drop it. Only the key text has to match the
                            ' saved item name.
                            If drs.Count > 0 Then
                                str構造変更_有 = drs(0)("内容").ToString
                                If str構造変更_有 = "1" Then
                                    sht07.Cells(i2 + 6, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　種類_構造変更_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_構造変更_無'")
                            If drs.Count > 0 Then
                                str構造変更_無 = drs(0)("内容").ToString
                                If str構造変更_無 = "1" Then
                                    sht07.Cells(i2 + 6, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　種類_構造変更_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_構造変更_報告事項'")
                            If drs.Count > 0 Then
                                str構造変更_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 6, 13).Text = str構造変更_報告事項
                            End If
                            '*****************************************************************************
                            '　注意点_問題点等
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '注意点_問題点等'")
                            If drs.Count > 0 Then
                                str注意点_問題点 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 7, 11).Text = str注意点_問題点
                            End If
                        ' Type 3 is the largest layout. It has fixed rows from +1 to +13, then
                        ' type, material and roof sections starting at +15. These are followed by
                        ' fixed 階数 and floor-area rows shifted by i4, a repeated 床面積_その他 section,
                        ' and finally the photo button row.
                        Case 3
                            '申請建物の表示
                            i2 = sht07.RowCount()
                            ' i4 restarts at zero for each type-3 block because its offsets count
                            ' from that block's own i2.
                            i4 = 0
                            ' The block is added through the 申請建物の状況 add button. Every offset in
                            ' this case relies on the inserted block holding one template row for
                            ' each repeated section, which the entry loops fill before they insert
                            ' anything.
                            Sub_項目挿入07(cmd07申請建物の状況_項目追加, -1)
                            sht07.Cells(i2, 3, sht07.RowCount() - 1, 3).Text = sht07.Cells(i2, 2, sht07.RowCount() - 1, 2).Text
                            '*****************************************************************************
                            '　調査期間_開始
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '調査期間_開始'")
                            If drs.Count > 0 Then
                                str調査開始 = drs(0)("内容").ToString
                                ' The survey period shares row +1: the start goes to column 11 and
                                ' the end to column 16.
                                sht07.Cells(i2 + 1, 11).Text = str調査開始
                            End If
                            '*****************************************************************************
                            '　調査期間_終了
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '調査期間_終了'")
                            If drs.Count > 0 Then
                                str調査期間終了 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 1, 16).Text = str調査期間終了
                            End If
                            '*****************************************************************************
                            '　申請番号
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '申請番号'")
                            If drs.Count > 0 Then
                                str申請番号 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 2, 11).Text = str申請番号
                            End If
                            '*****************************************************************************
                            '　主附の別及び符号_調査結果
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '主附の別及び符号_調査結果'")
                            If drs.Count > 0 Then
                                str主附の別及び符号_調査結果 = drs(0)("内容").ToString
                                ' Rows +4 to +7 each pair a finding in column 11 with a report in
                                ' column 13. Row +3 is not written by this loader, so whatever the
                                ' inserted block puts there stays as it is.
                                sht07.Cells(i2 + 4, 11).Text = str主附の別及び符号_調査結果
                            End If
                            '*****************************************************************************
                            '　主附の別及び符号_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '主附の別及び符号_報告事項'")
                            If drs.Count > 0 Then
                                str主附の別及び符号_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 4, 13).Text = str主附の別及び符号_報告事項
                            End If
                            '*****************************************************************************
                            '　附属建物_利用状況_調査結果
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '附属建物_利用状況_調査結果'")
                            If drs.Count > 0 Then
                                str附属建物_利用状況_調査結果 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 5, 11).Text = str附属建物_利用状況_調査結果
                            End If
                            '*****************************************************************************
                            '　附属建物_利用状況_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '附属建物_利用状況_報告事項'")
                            If drs.Count > 0 Then
                                str附属建物_利用状況_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 5, 13).Text = str附属建物_利用状況_報告事項
                            End If
                            '*****************************************************************************
                            '　附属建物_位置_調査結果
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '附属建物_位置_調査結果'")
                            If drs.Count > 0 Then
                                str附属建物_位置_調査結果 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 6, 11).Text = str附属建物_位置_調査結果
                            End If
                            '*****************************************************************************
                            '　附属建物_位置_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '附属建物_位置_報告事項'")
                            If drs.Count > 0 Then
                                str附属建物_位置_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 6, 13).Text = str附属建物_位置_報告事項
                            End If
                            '*****************************************************************************
                            '　附属建物_意志確認_調査結果
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '附属建物_意志確認_調査結果'")
                            If drs.Count > 0 Then
                                str附属建物_意志確認_調査結果 = drs(0)("内容").ToString
                                ' 意志確認 on row +7 closes the 附属建物 findings. The recognition rows
                                ' that follow, starting at +8, switch from free-text findings to
                                ' check boxes in column 11.
                                sht07.Cells(i2 + 7, 11).Text = str附属建物_意志確認_調査結果
                            End If
                            '*****************************************************************************
                            '　附属建物_意志確認_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '附属建物_意志確認_報告事項'")
                            If drs.Count > 0 Then
                                str附属建物_意志確認_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 7, 13).Text = str附属建物_意志確認_報告事項
                            End If
                            '*****************************************************************************
                            '　建物の認定_定着性
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_定着性'")
                            ' Rows +8 to +11 each have a single check box in column 11 and a
                            ' report in column 13. Only 建物の完成度 on row +12 has a 有/無 pair in
                            ' columns 11 and 12.
                            If drs.Count > 0 Then
                                str建物の認定_定着性 = drs(0)("内容").ToString
                                If str建物の認定_定着性 = "1" Then
                                    sht07.Cells(i2 + 8, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　建物の認定_定着性_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_定着性_報告事項'")
                            If drs.Count > 0 Then
                                str建物の認定_定着性_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 8, 13).Text = str建物の認定_定着性_報告事項
                            End If
                            '*****************************************************************************
                            '　建物の認定_外気分断性
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_外気分断性'")
                            If drs.Count > 0 Then
                                str建物の認定_外気分断性 = drs(0)("内容").ToString
                                If str建物の認定_外気分断性 = "1" Then
                                    sht07.Cells(i2 + 9, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　建物の認定_外気分断性_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_外気分断性_報告事項'")
                            If drs.Count > 0 Then
                                str建物の認定_外気分断性_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 9, 13).Text = str建物の認定_外気分断性_報告事項
                            End If
                            '*****************************************************************************
                            '　建物の認定_用途性_人貨滞留性
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_用途性_人貨滞留性'")
                            If drs.Count > 0 Then
                                str建物の認定_用途性_人貨滞留性 = drs(0)("内容").ToString
                                If str建物の認定_用途性_人貨滞留性 = "1" Then
                                    sht07.Cells(i2 + 10, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　建物の認定_用途性_人貨滞留性_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_用途性_人貨滞留性_報告事項'")
                            If drs.Count > 0 Then
                                str建物の認定_用途性_人貨滞留性_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 10, 13).Text = str建物の認定_用途性_人貨滞留性_報告事項
                            End If
                            '*****************************************************************************
                            '　建物の認定_取引性
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_取引性'")
                            If drs.Count > 0 Then
                                str建物の認定_取引性 = drs(0)("内容").ToString
                                If str建物の認定_取引性 = "1" Then
                                    sht07.Cells(i2 + 11, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　建物の認定_取引性_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_取引性_報告事項'")
                            If drs.Count > 0 Then
                                str建物の認定_取引性_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 11, 13).Text = str建物の認定_取引性_報告事項
                            End If
                            '*****************************************************************************
                            '　建物の認定_建物の完成度_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_建物の完成度_有'")
                            If drs.Count > 0 Then
                                str建物の認定_建物の完成度_有 = drs(0)("内容").ToString
                                If str建物の認定_建物の完成度_有 = "1" Then
                                    sht07.Cells(i2 + 12, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　建物の認定_建物の完成度_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_建物の完成度_無'")
                            If drs.Count > 0 Then
                                str建物の認定_建物の完成度_無 = drs(0)("内容").ToString
                                If str建物の認定_建物の完成度_無 = "1" Then
                                    sht07.Cells(i2 + 12, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　建物の認定_建物の完成度_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_建物の完成度_報告事項'")
                            If drs.Count > 0 Then
                                str建物の認定_建物の完成度_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 12, 13).Text = str建物の認定_建物の完成度_報告事項
                            End If
                            '*****************************************************************************
                            '　建物の認定_注意点_問題点等
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '建物の認定_注意点_問題点等'")
                            If drs.Count > 0 Then
                                str建物の認定_注意点_問題点等 = drs(0)("内容").ToString
                                ' The recognition notes go to row +13, the last fixed row before
                                ' the repeated sections. Row +14 is not written, and the first
                                ' type entry starts at +15.
                                sht07.Cells(i2 + 13, 11).Text = str建物の認定_注意点_問題点等
                            End If
                            '*****************************************************************************
                            '　種類
                            '*****************************************************************************
                            i10 = i2 + 15 + i4
                            i6 = 1
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_行数'")
                            If drs.Count > 0 Then
                                ' Val reads only the leading number of the stored text. If the row
                                ' is missing, the default of 1 stays. Text with no leading digits
                                ' gives 0, and a count of zero or less runs no iteration, so even
                                ' the template row is left empty. Because Option Strict is Off, a
                                ' fraction is rounded when stored in the Integer, with halves
                                ' going to even: 2.5 becomes 2.
                                i6 = Val(drs(0)("内容").ToString)
                            End If
                            ' The first entry uses the one type row the block already has, and
                            ' only entries from the second on insert a row. The insert target i10
                            ' + i8 - 1 and the write row i2 + 15 + i4 stay equal because i4 rises
                            ' by one per insert. Example: three types fill rows i2 + 15, i2 + 16
                            ' and i2 + 17 and leave i4 at 2, so the material section starts at i2
                            ' + 18.
                            For i8 = 1 To i6 Step 1
                                ' The i8 > 1 test keeps the first type on the template row. For
                                ' the second type the insert target is i10 + 1, and for the third
                                ' it is i10 + 2, so each new row lands just below the previous
                                ' type row.
                                If i8 > 1 Then
                                    '項目挿入
                                    Sub_項目挿入07_種類_構造(i10, i10 + i8 - 1, 11 - 1)
                                    ' i4 is raised right after the insert and before the writes
                                    ' below. The write row i2 + 15 + i4 must land on the row just
                                    ' inserted; raising i4 after the writes would overwrite the
                                    ' previous entry instead.
                                    i4 = i4 + 1
                                End If
                                ' Entry keys carry a three-digit suffix, so entry 1 is read as
                                ' 種類_001 and entry 12 as 種類_012. PadLeft only pads, so entry 1000
                                ' would look for a four-digit suffix.
                                str8 = i8.ToString.PadLeft(3, "0")
                                '*****************************************************************************
                                '　種類
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_" & str8 & "'")
                                If drs.Count > 0 Then
                                    str種類 = drs(0)("内容").ToString
                                    ' If an entry's 種類 item is missing, its row keeps what the
                                    ' insert put there. The 割合 and 報告事項 lookups are independent of
                                    ' it, so a row can end up only partly filled.
                                    sht07.Cells(i2 + 15 + i4, 11).Text = str種類
                                End If
                                '*****************************************************************************
                                '　割合
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_割合_" & str8 & "'")
                                If drs.Count > 0 Then
                                    str割合 = drs(0)("内容").ToString
                                    ' 割合 goes to column 12, between the value in column 11 and the
                                    ' report in column 13. The material and roof rows use the same
                                    ' three columns.
                                    sht07.Cells(i2 + 15 + i4, 12).Text = str割合
                                End If
                                '*****************************************************************************
                                '　種類_報告事項
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '種類_報告事項_" & str8 & "'")
                                If drs.Count > 0 Then
                                    str種類_報告事項 = drs(0)("内容").ToString
                                    sht07.Cells(i2 + 15 + i4, 13).Text = str種類_報告事項
                                End If
                            Next

                            ' i10 is recomputed after the type loop because i4 has changed.
                            ' Keeping the earlier value would insert material rows among the type
                            ' rows. With two extra type rows, i4 is 2 and i10 becomes i2 + 18.
                            i10 = i2 + 16 + i4
                            ' The material count starts at 1 and is read with Val, exactly as the
                            ' type count is. A stored count with no leading digits gives 0, and
                            ' then even the template material row stays unwritten.
                            int行数構成材料 = 1
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_構成材料_行数'")
                            If drs.Count > 0 Then
                                '行数
                                int行数構成材料 = Val(drs(0)("内容").ToString)
                            End If
                            ' As with types, the first material entry uses the existing row. Each
                            ' later entry inserts at i10 + i3 - 1, which equals i2 + 16 + i4 once
                            ' i4 has been raised.
                            For i3 = 1 To int行数構成材料 Step 1
                                If i3 > 1 Then
                                    '項目挿入
                                    Sub_項目挿入07_種類_構造(i10, i10 + i3 - 1, 11 - 1)
                                    ' Raising i4 here also moves every later fixed row of the
                                    ' block down by one. That includes the roof section, 階数, the
                                    ' floor-area rows, the 床面積_その他 pairs and the photo button row.
                                    i4 = i4 + 1
                                End If
                                ' str5 builds the three-digit suffix for the material keys. The
                                ' second material, for example, is read from 構造_構成材料_002,
                                ' 構造_構成材料_割合_002 and 構造_構成材料_報告事項_002.
                                str5 = i3.ToString.PadLeft(3, "0")
                                '*****************************************************************************
                                '　構造_構成材料
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_構成材料_" & str5 & "'")
                                If drs.Count > 0 Then
                                    str構成材料 = drs(0)("内容").ToString
                                    sht07.Cells(i2 + 16 + i4, 11).Text = str構成材料
                                End If
                                '*****************************************************************************
                                '　構造_構成材料_割合
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_構成材料_割合_" & str5 & "'")
                                If drs.Count > 0 Then
                                    str構造_構成材料_割合 = drs(0)("内容").ToString
                                    sht07.Cells(i2 + 16 + i4, 12).Text = str構造_構成材料_割合
                                End If
                                '*****************************************************************************
                                '　構造_構成材料_報告事項
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_構成材料_報告事項_" & str5 & "'")
                                If drs.Count > 0 Then
                                    str構造_構成材料_報告事項 = drs(0)("内容").ToString
                                    sht07.Cells(i2 + 16 + i4, 13).Text = str構造_構成材料_報告事項
                                End If
                            Next

                            ' i10 is recomputed again so the roof inserts start below the last
                            ' material row. Example: two extra types and one extra material give
                            ' i4 = 3 and a first roof row at i2 + 20.
                            i10 = i2 + 17 + i4
                            int行数屋根 = 1
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_屋根の種類_行数'")
                            If drs.Count > 0 Then
                                int行数屋根 = Val(drs(0)("内容").ToString)
                            End If
                            ' The roof loop follows the same rule as the type and material loops.
                            ' The first roof uses the template row, each later roof inserts just
                            ' below the previous one, and i4 rises by one per insert.
                            For i7 = 1 To int行数屋根 Step 1
                                If i7 > 1 Then
                                    '項目挿入
                                    Sub_項目挿入07_種類_構造(i10, i10 + i7 - 1, 11 - 1)
                                    i4 = i4 + 1
                                End If
                                str9 = i7.ToString.PadLeft(3, "0")
                                '*****************************************************************************
                                '　構造_屋根の種類
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_屋根の種類_" & str9 & "'")
                                If drs.Count > 0 Then
                                    str屋根の種類 = drs(0)("内容").ToString
                                    ' Roof entries use column 11 for the roof type, column 12 for
                                    ' its 割合 and column 13 for its report, on row i2 + 17 + i4.
                                    sht07.Cells(i2 + 17 + i4, 11).Text = str屋根の種類
                                End If
                                '*****************************************************************************
                                '　構造_屋根の種類_割合
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_屋根の種類_割合_" & str9 & "'")
                                If drs.Count > 0 Then
                                    str構造_屋根の種類_割合 = drs(0)("内容").ToString
                                    sht07.Cells(i2 + 17 + i4, 12).Text = str構造_屋根の種類_割合
                                End If
                                '*****************************************************************************
                                '　構造_屋根の種類_報告事項
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_屋根の種類_報告事項_" & str9 & "'")
                                If drs.Count > 0 Then
                                    str構造_屋根の種類_報告事項 = drs(0)("内容").ToString
                                    sht07.Cells(i2 + 17 + i4, 13).Text = str構造_屋根の種類_報告事項
                                End If
                            Next

                            '*****************************************************************************
                            '　構造_階数_調査結果
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_階数_調査結果'")
                            ' From here on, the fixed rows of the block are shifted by the total
                            ' number of type, material and roof rows inserted above.
                            If drs.Count > 0 Then
                                str構造_階数_調査結果 = drs(0)("内容").ToString
                                ' With no extra rows, 階数 sits at i2 + 18. With two extra types and
                                ' one extra material, i4 is 3 and 階数 moves to i2 + 21.
                                sht07.Cells(i2 + 18 + i4, 11).Text = str構造_階数_調査結果
                            End If
                            '*****************************************************************************
                            '　構造_階数_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '構造_階数_報告事項'")
                            If drs.Count > 0 Then
                                str構造_階数_報告事項 = drs(0)("内容").ToString
                                sht07.Cells(i2 + 18 + i4, 13).Text = str構造_階数_報告事項
                            End If
                            '*****************************************************************************
                            '　床面積_吹抜_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_吹抜_有'")
                            ' Floor-area rows: +19 吹抜, with 不算入 in column 15; +20 出窓, with 算入 and
                            ' 不算入 in columns 15 and 16 and the height flags in 19 and 20; +21 the
                            ' floor-position flags in columns 15 and 16; +22 the 出窓 report. 吹抜
                            ' puts 不算入 in column 15, not 16.
                            If drs.Count > 0 Then
                                str床面積_吹抜_有 = drs(0)("内容").ToString
                                If str床面積_吹抜_有 = "1" Then
                                    sht07.Cells(i2 + 19 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_吹抜_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_吹抜_無'")
                            If drs.Count > 0 Then
                                str床面積_吹抜_無 = drs(0)("内容").ToString
                                If str床面積_吹抜_無 = "1" Then
                                    sht07.Cells(i2 + 19 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_吹抜_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_吹抜_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_吹抜_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_吹抜_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 19 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_有'")
                            If drs.Count > 0 Then
                                str床面積_出窓_有 = drs(0)("内容").ToString
                                If str床面積_出窓_有 = "1" Then
                                    ' 出窓 on row +20 is the only row with four kinds of flag: 有/無
                                    ' in columns 11 and 12, 算入/不算入 in 15 and 16, and the height
                                    ' pair in 19 and 20.
                                    sht07.Cells(i2 + 20 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_無'")
                            If drs.Count > 0 Then
                                str床面積_出窓_無 = drs(0)("内容").ToString
                                If str床面積_出窓_無 = "1" Then
                                    sht07.Cells(i2 + 20 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_床面積_算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_床面積_算入'")
                            If drs.Count > 0 Then
                                str床面積_出窓_床面積_算入 = drs(0)("内容").ToString
                                If str床面積_出窓_床面積_算入 = "1" Then
                                    sht07.Cells(i2 + 20 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_出窓_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_出窓_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 20 + i4, 16).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_高さ1_5m以上
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_高さ1.5m以上'")
                            ' This key is written with a dot, as 高さ1.5m以上, while the variable name
                            ' uses an underscore. The key spelling is what matches the stored row.
                            If drs.Count > 0 Then
                                str床面積_出窓_高さ1_5m以上 = drs(0)("内容").ToString
                                If str床面積_出窓_高さ1_5m以上 = "1" Then
                                    sht07.Cells(i2 + 20 + i4, 19).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_高さ1_5m未満
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_高さ1.5m未満'")
                            If drs.Count > 0 Then
                                str床面積_出窓_高さ1_5m未満 = drs(0)("内容").ToString
                                If str床面積_出窓_高さ1_5m未満 = "1" Then
                                    sht07.Cells(i2 + 20 + i4, 20).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_床面位置_同一面
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_床面位置_同一面'")
                            If drs.Count > 0 Then
                                str床面積_出窓_床面位置_同一面 = drs(0)("内容").ToString
                                If str床面積_出窓_床面位置_同一面 = "1" Then
                                    sht07.Cells(i2 + 21 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_床面位置_非同一面
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_床面位置_非同一面'")
                            If drs.Count > 0 Then
                                str床面積_出窓_床面位置_非同一面 = drs(0)("内容").ToString
                                If str床面積_出窓_床面位置_非同一面 = "1" Then
                                    sht07.Cells(i2 + 21 + i4, 16).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_出窓_報告事項
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_出窓_報告事項'")
                            If drs.Count > 0 Then
                                str床面積_出窓_報告事項 = drs(0)("内容").ToString
                                ' The 出窓 report goes in column 14 on its own row (+22). Most other
                                ' items put their report in column 13 on the same row.
                                sht07.Cells(i2 + 22 + i4, 14).Text = str床面積_出窓_報告事項
                            End If
                            '*****************************************************************************
                            '　床面積_階段室_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_階段室_有'")
                            ' Rows +23 to +25 (階段室, ピロティ, ベランダ等) share one pattern: 有/無 in columns
                            ' 11 and 12, and 算入/不算入 in columns 15 and 16.
                            If drs.Count > 0 Then
                                str床面積_階段室_有 = drs(0)("内容").ToString
                                If str床面積_階段室_有 = "1" Then
                                    ' With no inserted rows, 階段室 sits at i2 + 23. Each extra type,
                                    ' material or roof row moves it down by one, like every other
                                    ' floor-area row.
                                    sht07.Cells(i2 + 23 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_階段室_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_階段室_無'")
                            If drs.Count > 0 Then
                                str床面積_階段室_無 = drs(0)("内容").ToString
                                If str床面積_階段室_無 = "1" Then
                                    sht07.Cells(i2 + 23 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_階段室_床面積_算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_階段室_床面積_算入'")
                            If drs.Count > 0 Then
                                str床面積_階段室_床面積_算入 = drs(0)("内容").ToString
                                If str床面積_階段室_床面積_算入 = "1" Then
                                    sht07.Cells(i2 + 23 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_階段室_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_階段室_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_階段室_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_階段室_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 23 + i4, 16).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ピロティ_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ピロティ_有'")
                            ' The ピロティ and ベランダ等 rows each carry six possible flags on a single
                            ' row: 有/無, 算入/不算入 and 外気分断性 有/無. Each of the six is read and set
                            ' independently.
                            If drs.Count > 0 Then
                                str床面積_ピロティ_有 = drs(0)("内容").ToString
                                If str床面積_ピロティ_有 = "1" Then
                                    sht07.Cells(i2 + 24 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ピロティ_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ピロティ_無'")
                            If drs.Count > 0 Then
                                str床面積_ピロティ_無 = drs(0)("内容").ToString
                                If str床面積_ピロティ_無 = "1" Then
                                    sht07.Cells(i2 + 24 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ピロティ_床面積_算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ピロティ_床面積_算入'")
                            If drs.Count > 0 Then
                                str床面積_ピロティ_床面積_算入 = drs(0)("内容").ToString
                                If str床面積_ピロティ_床面積_算入 = "1" Then
                                    sht07.Cells(i2 + 24 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ピロティ_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ピロティ_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_ピロティ_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_ピロティ_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 24 + i4, 16).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ピロティ_外気分断性_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ピロティ_外気分断性_有'")
                            If drs.Count > 0 Then
                                str床面積_ピロティ_外気分断性_有 = drs(0)("内容").ToString
                                If str床面積_ピロティ_外気分断性_有 = "1" Then
                                    ' The ピロティ and ベランダ等 外気分断性 flags use columns 19 and 20, the
                                    ' same columns as the 出窓 height flags.
                                    sht07.Cells(i2 + 24 + i4, 19).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ピロティ_外気分断性_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ピロティ_外気分断性_無'")
                            If drs.Count > 0 Then
                                str床面積_ピロティ_外気分断性_無 = drs(0)("内容").ToString
                                If str床面積_ピロティ_外気分断性_無 = "1" Then
                                    sht07.Cells(i2 + 24 + i4, 20).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ベランダ等_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ベランダ等_有'")
                            If drs.Count > 0 Then
                                str床面積_ベランダ等_有 = drs(0)("内容").ToString
                                If str床面積_ベランダ等_有 = "1" Then
                                    ' ベランダ等 on row +25 is the last of the rows that have both 算入
                                    ' and 不算入. From +26 on, the 特殊階 rows drop the 算入 column.
                                    sht07.Cells(i2 + 25 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ベランダ等_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ベランダ等_無'")
                            If drs.Count > 0 Then
                                str床面積_ベランダ等_無 = drs(0)("内容").ToString
                                If str床面積_ベランダ等_無 = "1" Then
                                    sht07.Cells(i2 + 25 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ベランダ等_床面積_算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ベランダ等_床面積_算入'")
                            If drs.Count > 0 Then
                                str床面積_ベランダ等_床面積_算入 = drs(0)("内容").ToString
                                If str床面積_ベランダ等_床面積_算入 = "1" Then
                                    sht07.Cells(i2 + 25 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ベランダ等_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ベランダ等_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_ベランダ等_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_ベランダ等_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 25 + i4, 16).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ベランダ等_外気分断性_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ベランダ等_外気分断性_有'")
                            If drs.Count > 0 Then
                                str床面積_ベランダ等_外気分断性_有 = drs(0)("内容").ToString
                                If str床面積_ベランダ等_外気分断性_有 = "1" Then
                                    sht07.Cells(i2 + 25 + i4, 19).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_ベランダ等_外気分断性_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_ベランダ等_外気分断性_無'")
                            If drs.Count > 0 Then
                                str床面積_ベランダ等_外気分断性_無 = drs(0)("内容").ToString
                                If str床面積_ベランダ等_外気分断性_無 = "1" Then
                                    sht07.Cells(i2 + 25 + i4, 20).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_ロフト_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_ロフト_有'")
                            ' The 特殊階 rows, +26 to +29, carry only a 不算入 flag, in column 15. They
                            ' have no 算入 flag.
                            If drs.Count > 0 Then
                                str床面積_特殊階_ロフト_有 = drs(0)("内容").ToString
                                If str床面積_特殊階_ロフト_有 = "1" Then
                                    sht07.Cells(i2 + 26 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_ロフト_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_ロフト_無'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_ロフト_無 = drs(0)("内容").ToString
                                If str床面積_特殊階_ロフト_無 = "1" Then
                                    sht07.Cells(i2 + 26 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_ロフト_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_ロフト_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_ロフト_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_特殊階_ロフト_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 26 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_小屋裏_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_小屋裏_有'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_小屋裏_有 = drs(0)("内容").ToString
                                If str床面積_特殊階_小屋裏_有 = "1" Then
                                    ' The 特殊階 rows follow a fixed order of ロフト at +26, 小屋裏 at +27,
                                    ' 床下収納 at +28 and その他 at +29. All of them are shifted by the
                                    ' same i4.
                                    sht07.Cells(i2 + 27 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_小屋裏_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_小屋裏_無'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_小屋裏_無 = drs(0)("内容").ToString
                                If str床面積_特殊階_小屋裏_無 = "1" Then
                                    sht07.Cells(i2 + 27 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_小屋裏_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_小屋裏_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_小屋裏_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_特殊階_小屋裏_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 27 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_床下収納_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_床下収納_有'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_床下収納_有 = drs(0)("内容").ToString
                                If str床面積_特殊階_床下収納_有 = "1" Then
                                    sht07.Cells(i2 + 28 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_床下収納_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_床下収納_無'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_床下収納_無 = drs(0)("内容").ToString
                                If str床面積_特殊階_床下収納_無 = "1" Then
                                    sht07.Cells(i2 + 28 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_床下収納_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_床下収納_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_床下収納_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_特殊階_床下収納_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 28 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_その他_有
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_その他_有'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_その他_有 = drs(0)("内容").ToString
                                If str床面積_特殊階_その他_有 = "1" Then
                                    sht07.Cells(i2 + 29 + i4, 11).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_その他_無
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_その他_無'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_その他_無 = drs(0)("内容").ToString
                                If str床面積_特殊階_その他_無 = "1" Then
                                    sht07.Cells(i2 + 29 + i4, 12).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_その他_床面積_不算入
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_その他_床面積_不算入'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_その他_床面積_不算入 = drs(0)("内容").ToString
                                If str床面積_特殊階_その他_床面積_不算入 = "1" Then
                                    sht07.Cells(i2 + 29 + i4, 15).Value = True
                                End If
                            End If
                            '*****************************************************************************
                            '　床面積_特殊階_その他_詳細
                            '*****************************************************************************
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_特殊階_その他_詳細'")
                            If drs.Count > 0 Then
                                str床面積_特殊階_その他_詳細 = drs(0)("内容").ToString
                                ' The 特殊階 その他 detail is written to column 9, and the 床面積_その他
                                ' detail below goes to column 8. The row-height pass checks these
                                ' two columns for word-wrapping cells.
                                sht07.Cells(i2 + 29 + i4, 9).Text = str床面積_特殊階_その他_詳細
                            End If

                            ' Each 床面積_その他 entry takes two rows. The detail, 有/無 boxes and
                            ' floor-area flags go on the first row, and the report text goes on
                            ' the second row in column 14. Every entry after the first inserts a
                            ' pair and raises i4 by 2. Example: three entries with no earlier
                            ' inserts fill rows i2 + 30 to i2 + 35, add 4 to i4, and move the
                            ' photo row from i2 + 32 to i2 + 36.
                            i10 = i2 + 30 + i4
                            ' The default of 1 lets one 床面積_その他 entry fill the pair the block
                            ' already has when no count is stored. A stored count of 0 writes no
                            ' entry at all.
                            int床面積_その他_行数 = 1
                            drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_行数'")
                            If drs.Count > 0 Then
                                '行数
                                int床面積_その他_行数 = Val(drs(0)("内容").ToString)
                            End If
                            For i9 = 1 To int床面積_その他_行数 Step 1
                                ' The i9 > 1 test keeps the first entry on the existing pair. For
                                ' entry i9 the insert target is i10 + (i9 - 1) * 2, so entry 2
                                ' goes to i10 + 2 and entry 3 to i10 + 4, each directly below the
                                ' previous pair.
                                If i9 > 1 Then
                                    '項目挿入
                                    Sub_行挿入_07床面積_その他(i10, i10 + (i9 - 1) * 2)
                                    ' i4 rises by two because each inserted pair adds two rows.
                                    ' The next writes at i2 + 30 + i4 and i2 + 31 + i4 then land
                                    ' on the pair just inserted.
                                    i4 = i4 + 2
                                End If
                                ' str4 builds the three-digit suffix for the 床面積_その他 keys, so
                                ' entry 2 is read from keys such as 床面積_その他_有_002.
                                str4 = i9.ToString.PadLeft(3, "0")
                                '*****************************************************************************
                                '　床面積_その他_詳細
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_詳細_" & str4 & "'")
                                If drs.Count > 0 Then
                                    str床面積_その他_詳細 = drs(0)("内容").ToString
                                    ' For entry 2 with no earlier inserts, i4 is 2 by now, so the
                                    ' detail lands on i2 + 32. That is the first row of the newly
                                    ' inserted pair.
                                    sht07.Cells(i2 + 30 + i4, 8).Text = str床面積_その他_詳細
                                End If
                                '*****************************************************************************
                                '　床面積_その他_有
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_有_" & str4 & "'")
                                If drs.Count > 0 Then
                                    str床面積_その他_有 = drs(0)("内容").ToString
                                    If str床面積_その他_有 = "1" Then
                                        sht07.Cells(i2 + 30 + i4, 11).Value = True
                                    End If
                                End If
                                '*****************************************************************************
                                '　床面積_その他_無
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_無_" & str4 & "'")
                                If drs.Count > 0 Then
                                    str床面積_その他_無 = drs(0)("内容").ToString
                                    If str床面積_その他_無 = "1" Then
                                        sht07.Cells(i2 + 30 + i4, 12).Value = True
                                    End If
                                End If
                                '*****************************************************************************
                                '　床面積_その他_床面積_算入
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_床面積_算入_" & str4 & "'")
                                If drs.Count > 0 Then
                                    str床面積_その他_床面積_算入 = drs(0)("内容").ToString
                                    If str床面積_その他_床面積_算入 = "1" Then
                                        sht07.Cells(i2 + 30 + i4, 15).Value = True
                                    End If
                                End If
                                '*****************************************************************************
                                '　床面積_その他_床面積_不算入
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_床面積_不算入_" & str4 & "'")
                                If drs.Count > 0 Then
                                    str床面積_その他_床面積_不算入 = drs(0)("内容").ToString
                                    If str床面積_その他_床面積_不算入 = "1" Then
                                        sht07.Cells(i2 + 30 + i4, 16).Value = True
                                    End If
                                End If
                                '*****************************************************************************
                                '　床面積_その他_詳細
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_詳細_" & str4 & "'")
                                If drs.Count > 0 Then
                                    str床面積_その他_詳細 = drs(0)("内容").ToString
                                    sht07.Cells(i2 + 30 + i4, 8).Text = str床面積_その他_詳細
                                End If
                                '*****************************************************************************
                                '　床面積_その他_報告事項
                                '*****************************************************************************
                                drs = dt.Select("章 = 7 AND 行番号 = " & j.ToString() & " AND 項目 = '床面積_その他_報告事項_" & str4 & "'")
                                If drs.Count > 0 Then
                                    ' The report row is one below the entry's detail row. For
                                    ' entry 3 with no earlier inserts, it is i2 + 35.
                                    str床面積_その他_報告事項 = drs(0)("内容").ToString
                                    ' The report for each 床面積_その他 entry goes on the second row of
                                    ' its pair.
                                    sht07.Cells(i2 + 31 + i4, 14).Text = str床面積_その他_報告事項
                                End If
                            Next
                            '*****************************************************************************
                            '　画像
                            '*****************************************************************************
                            int画像数 = Fun_画像ファイル数(7, j)
                            ' The photo button row comes after every repeated section, so it must
                            ' use the final i4. With no extra rows it is i2 + 32, directly below
                            ' the last 床面積_その他 pair.
                            i11 = i2 + 32 + i4
                            ' A count of zero or less shows 登録なし. Any positive count shows the
                            ' number followed by ファイル, for example 3ファイル.
                            If 0 < int画像数 Then
                                ' The file count is requested for chapter 7 and the block number
                                ' j, not for the sheet row. The caption therefore follows the
                                ' stored block numbering even though the button sits at a row
                                ' computed from i2 and i4.
                                Sub_SprButtonText(spr.Sheets(0), i11, 11, int画像数.ToString & "ファイル")
                            Else
                                Sub_SprButtonText(spr.Sheets(0), i11, 11, "登録なし")
                            End If
                    End Select
                Next
            End If

            '行高さ再設定
            CellRange = Nothing
            '行高さ再設定
            For i10 = 0 To sht07.RowCount() - 1
                ' The flag is reset for each row, so a row is passed to the height routine only
                ' when one of its own cells matches.
                blnセルの結合あり = False
                ' A row is passed on when column 11, 13 or 14 is a multiline text cell, or column
                ' 9 or 8 is a word-wrapping text cell. ElseIf stops at the first match, so each
                ' row is passed at most once, always with 21 and Nothing.
                If Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), i10, 11) = True Then
                    blnセルの結合あり = True
                ElseIf Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), i10, 13) = True Then
                    blnセルの結合あり = True
                ElseIf Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), i10, 14) = True Then
                    blnセルの結合あり = True
                ElseIf Fun_SprCellIsTextCellTypeWordWrap(spr.Sheets(0), i10, 9) = True Then
                    blnセルの結合あり = True
                ElseIf Fun_SprCellIsTextCellTypeWordWrap(spr.Sheets(0), i10, 8) = True Then
                    blnセルの結合あり = True
                End If
                If blnセルの結合あり = True Then
                    ' The loop covers every row from 0 to the last one. Rows that were on the
                    ' sheet before this load are therefore adjusted too, not just the blocks added
                    ' here.
                    Sub_Spread行高さ設定_結合あり(spr, i10, 21, Nothing)
                End If
            Next i10
            ' sht07 is released once the row-height pass is done. The image-size step below works
            ' only with dt and the combo box.
            sht07 = Nothing

            '*****************************************************************************
            '　画像出力サイズ
            '*****************************************************************************
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                ' Unlike the 別紙のとおり and 行数 filters, this one includes 章 = 7. Both forms find the
                ' same rows, because the query returned only chapter 7.
                drs = dt.Select("章 = 7 AND 行番号 = 0 AND 項目 = '画像出力サイズ'")
                If drs.Count > 0 Then
                    ' SelectedIndex receives the stored text, which is converted to Integer
                    ' implicitly. Non-numeric text raises an exception, and an index outside the
                    ' combo box's items raises ArgumentOutOfRangeException. Either happens only
                    ' after the grid has been filled.
                    cmb画像出力サイズ.SelectedIndex = drs(0)("内容").ToString
                End If
            End If

        Finally
            ' Finally disposes dt both on normal exit and when an exception occurs. There is no
            ' Catch, so errors reach the caller. dt is fetched before Try, so a failure inside the
            ' query call never reaches this block.
            If dt IsNot Nothing Then
                ' Dispose runs only when the query returned a table. A Nothing result skips it,
                ' and the rest of the method has already treated Nothing as no saved data.
                dt.Dispose()
            End If
        End Try

    End Sub
#End Region
End Class
