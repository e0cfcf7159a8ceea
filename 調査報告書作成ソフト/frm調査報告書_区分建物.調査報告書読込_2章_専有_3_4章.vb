' Loads the saved chapter 2 exclusive-part, chapter 3 registered-holder and chapter 4
' registration-cause sections of a 区分建物 survey report from the 調査報告書詳細 table into the form's three
' Spread sheets. Each method builds a SELECT filtered by the numeric ID, chapter and report
' number, and runs it through Fun_GetTableDataMDB. It then looks up single values in the returned
' DataTable by 行番号 and 項目, where 行番号 0 holds sheet-level values such as the block count. Chapters
' 2 and 3 rebuild their sheets block by block through the insert helpers and then pad to at least
' three blocks. Chapter 4 resets to four rows and grows to the saved row count, and each method
' keeps its count text box in step with its sheet.
Imports System.Text
Imports ZendaNex
Imports ZendaNex.ConvertTo
Imports ZendaNex.DbSelect
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form


#Region " 報告書読込 "

    ''' <summary>
    ''' Rebuilds the exclusive-part sheet from saved chapter 2 rows. Row 0 is kept for the 別紙 flag,
    ''' one block per unit is appended with Sub_項目挿入_02専有, and unit fields are filled at fixed
    ''' offsets from the block's first row. Extra land blocks are inserted as needed, and each one
    ''' shifts the later offsets.
    ''' </summary>
    Private Sub Sub_調査報告書読込_2章_専有(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        Dim spr As FarPoint.Win.Spread.FpSpread = spr報告書02_専有部分

        '2章_(詳細テーブル)

        Dim sbSql As New StringBuilder
        sbSql.Length = 0
        sbSql.AppendLine("SELECT ")
        sbSql.AppendLine(" T2.章,T2.内容,T2.行番号,T2.項目 ")
        sbSql.AppendLine(" FROM 調査報告書詳細 AS T2 ")
        ' The selected ID goes through Val and CLng, so non-numeric text becomes 0 and is embedded
        ' as a number. The report number has its single quotes doubled so it stays inside the SQL
        ' literal.
        sbSql.AppendLine("WHERE T2.ID = " & CLng(Val(str選択土地家屋調査士)).ToString & " ")
        sbSql.AppendLine("  AND T2.章 = 2 ")
        ' Only items whose name starts with 専有_ are read, so the lookups below see no other
        ' chapter 2 items.
        sbSql.AppendLine("  AND LEFT(T2.項目,3) = '専有_' ")
        sbSql.AppendLine("  AND T2.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        Using dt As DataTable = Fun_GetTableDataMDB(sbSql.ToString)

            Dim dr() As DataRow
            Dim intCount As Int32 = 0
            ' When the query returns nothing or no 専有_行数 row exists, intCount stays 0 and the unit
            ' loop below does nothing.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                dr = dt.Select("行番号 = 0 AND 項目 = '専有_行数'")
                If dr.Count > 0 Then
                    intCount = Val(dr(0)("内容"))
                    txt02専有部分数.Text = intCount.ToString
                End If
            End If

            With spr.Sheets(0)
                ' Without data the sheet is left as it was. With data it is cut back to row 0, so
                ' every unit block is appended after that row.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    .RowCount = 1
                    dr = dt.Select("行番号 = 0 AND 項目 = '専有_別紙のとおり'")
                    If dr.Count > 0 Then
                        ' Content equal to 1 ticks the checkbox at column 8 of row 0; any other
                        ' value sets it False.
                        .Cells(0, 8).Value = IIf(dr(0)("内容").ToString = 1, True, False)
                    End If

                    For i As Int32 = 1 To intCount

                        ' The row count taken before the insertion is the first row of the new
                        ' block, and all of this unit's fields are addressed as offsets from it.
                        ' For example, with only row 0 present, unit 1 starts at row 1 and its
                        ' floor area goes to row 6.
                        Dim intTBL行 As Int32 = .RowCount

                        Sub_項目挿入_02専有(.RowCount)

                        ' Running row shift for this unit's extra land blocks. It grows by 6 per
                        ' block beyond the first, matching offsets 7 to 12 of a land block.
                        Dim int敷地権の目的たる土地数 As Int32 = 0
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_家屋番号'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 0, 5).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_主附の別及び符号'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 1, 5).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_建物名称'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 2, 5).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_種類'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 3, 5).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_構造'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 4, 5).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_床面積'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 5, 5).Text = dr(0)("内容").ToString
                        Sub_Spread行高さ設定_結合あり(spr, intTBL行 + 5, 21, Nothing)

                        '専有_登記原因_日付(行番号) ■詳細テーブル
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_登記原因_日付'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 6, 7).Text = dr(0)("内容").ToString
                        Sub_Spread行高さ設定_結合あり(spr, intTBL行 + 6, 21, Nothing)

                        '専有_登記原因(行番号) ■詳細テーブル
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_登記原因'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 6, 14).Text = dr(0)("内容").ToString
                        Sub_Spread行高さ設定_結合あり(spr, intTBL行 + 6, 21, Nothing)

                        '敷地権の目的たる土地

                        Dim int敷地権の目的たる土地行数 As Int32 = 1
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地の目的たる土地_行数'")
                        ' Defaults to one land block when no count is saved. Val of non-numeric
                        ' content gives 0, which skips the land loop entirely.
                        If dr.Count > 0 Then int敷地権の目的たる土地行数 = Val(dr(0)("内容"))

                        For j As Int32 = 1 To int敷地権の目的たる土地行数

                            ' The first land block comes with the unit block, and each further one
                            ' is inserted at the previous block's last row (offset 12 plus the
                            ' shift). For a unit starting at row 1, land 2 is inserted at row 13
                            ' and then uses rows 14 to 19.
                            If j > 1 Then
                                '処理フロー(5)行目挿入 敷地の目的たる土地
                                Sub_行挿入_02専有部分_敷地権の目的たる土地(intTBL行 + 12 + int敷地権の目的たる土地数, -1)
                                int敷地権の目的たる土地数 += 6
                            End If

                            '敷地権の目的たる土地の符号
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地権の目的たる土地の符号_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then .Cells(intTBL行 + 7 + int敷地権の目的たる土地数, 5).Text = dr(0)("内容").ToString

                            '敷地権の種類 所有権
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地権の種類_所有権_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then
                                Dim Const_所有権 As String = dr(0)("内容").ToString
                                If Const_所有権 = CStr(1) Then
                                    .Cells(intTBL行 + 8 + int敷地権の目的たる土地数, 5).Value = True
                                End If
                            End If

                            '敷地権の種類 賃借権
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地権の種類_賃借権_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then
                                Dim Const_賃借権 As String = dr(0)("内容").ToString
                                If Const_賃借権 = CStr(1) Then
                                    .Cells(intTBL行 + 8 + int敷地権の目的たる土地数, 6).Value = True
                                End If
                            End If

                            '敷地権の種類 地上権
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地権の種類_地上権_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then
                                Dim Const_地上権 As String = dr(0)("内容").ToString
                                If Const_地上権 = CStr(1) Then
                                    .Cells(intTBL行 + 8 + int敷地権の目的たる土地数, 8).Value = True
                                End If
                            End If

                            '敷地権割合
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地権割合_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then .Cells(intTBL行 + 9 + int敷地権の目的たる土地数, 5).Text = dr(0)("内容").ToString

                            '敷地権の目的たる土地_原因日
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地件の目的たる土地_原因日_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then .Cells(intTBL行 + 10 + int敷地権の目的たる土地数, 7).Text = dr(0)("内容").ToString

                            '敷地権の目的たる土地_原因
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_敷地件の目的たる土地_原因_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then .Cells(intTBL行 + 10 + int敷地権の目的たる土地数, 14).Text = dr(0)("内容").ToString

                            Sub_Spread行高さ設定_結合あり(spr, intTBL行 + 10 + int敷地権の目的たる土地数, 21, Nothing)

                            '申請人_符号
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_申請人符号_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then .Cells(intTBL行 + 11 + int敷地権の目的たる土地数, 5).Text = dr(0)("内容").ToString

                            '第三者の権利の有無 '有
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_第三者の権利の有無_有_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then
                                Dim Const_有り As String = dr(0)("内容").ToString
                                If Const_有り = CStr(1) Then
                                    .Cells(intTBL行 + 12 + int敷地権の目的たる土地数, 5).Value = True
                                End If
                            End If

                            '第三者の権利の有無 '無
                            dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '専有_第三者の権利の有無_無_" & j.ToString.PadLeft(3, "0"c) & "'")
                            If dr.Count > 0 Then
                                Dim Const_無し As String = dr(0)("内容").ToString
                                If Const_無し = CStr(1) Then
                                    .Cells(intTBL行 + 12 + int敷地権の目的たる土地数, 6).Value = True
                                End If
                            End If

                        Next j

                    Next i

                End If

                ' After loading, every row whose column 5 is a multiline text cell gets its height
                ' recalculated, including rows not touched by the per-field calls above.
                For i As Int32 = 0 To .RowCount - 1
                    If Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), i, 5) Then
                        Sub_Spread行高さ設定_結合あり(spr, i, 21, Nothing)
                    End If
                Next

                '2016/06/22 2章部分専有-項目追加
                Dim int専有行番号 As Int32 = Val(.GetText(.RowCount - 1, 0))
                For i As Int32 = int専有行番号 + 1 To 3
                    Sub_項目挿入_02専有(.RowCount)
                Next

                '2016/06/22 2章部分専有-項目数更新
                If Val(txt02専有部分数.Text) < 3 Then
                    txt02専有部分数.Text = ROW_02専有部分.種類.GetHashCode.ToString
                End If

            End With

        End Using

    End Sub

    ''' <summary>
    ''' Rebuilds the registered-holder sheet: clears it to zero rows, then appends one block per
    ''' holder through Sub_項目挿入_03名義人. Name, address, identity-check, share and contact fields are
    ''' filled at offsets 1 to 5 from each block's start.
    ''' </summary>
    Private Sub Sub_調査報告書読込_3章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        Dim spr As FarPoint.Win.Spread.FpSpread = spr報告書03_登記名義人等

        '3章_(詳細テーブル)

        Dim sbSql As New StringBuilder
        sbSql.Length = 0
        sbSql.AppendLine("SELECT ")
        sbSql.AppendLine(" T3.章,T3.内容,T3.行番号,T3.項目 ")
        sbSql.AppendLine(" FROM 調査報告書詳細 AS T3 ")
        sbSql.AppendLine("WHERE T3.ID = " & CLng(Val(str選択土地家屋調査士)).ToString & " ")
        sbSql.AppendLine("  AND T3.章 = 3 ")
        sbSql.AppendLine("  AND T3.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        Using dt As DataTable = Fun_GetTableDataMDB(sbSql.ToString)

            Dim dr() As DataRow
            Dim intCount As Int32 = 0
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                dr = dt.Select("行番号 = 0 AND 項目 = '行数'")
                If dr.Count > 0 Then
                    intCount = Val(dr(0)("内容"))
                    txt03名義人数.Text = intCount.ToString
                End If
            End If

            With spr.Sheets(0)
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    ' The sheet is cleared only when data exists. With no data the existing rows
                    ' stay, and only the height pass and padding below apply.
                    .RowCount = 0
                    For i As Int32 = 1 To intCount

                        Dim intTBL行 As Int32 = .RowCount
                        Sub_項目挿入_03名義人(.RowCount)

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '申請人符号'")
                        ' Offset 0 of each block receives nothing here. The first filled row is
                        ' offset 1, with the applicant code in column 1 and the address in column
                        ' 3.
                        If dr.Count > 0 Then .Cells(intTBL行 + 1, 1).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '住所'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 1, 3).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '氏名'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 2, 3).Text = dr(0)("内容").ToString

                        ' The four identity-check flags share offset 3 at columns 3, 5, 7 and 9.
                        ' Column 10 of the same row holds the free text for その他.
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '本人確認方法_運転免許証'")
                        If dr.Count > 0 Then
                            Dim Const_運転免許証 As String = dr(0)("内容").ToString
                            If Const_運転免許証 = CStr(1) Then
                                .Cells(intTBL行 + 3, 3).Value = True
                            End If
                        End If

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '本人確認方法_個人番号カード'")
                        If dr.Count > 0 Then
                            Dim Const_個人番号カード As String = dr(0)("内容").ToString
                            If Const_個人番号カード = CStr(1) Then
                                .Cells(intTBL行 + 3, 5).Value = True
                            End If
                        End If

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '本人確認方法_面識有り'")
                        If dr.Count > 0 Then
                            Dim Const_面識有り As String = dr(0)("内容").ToString
                            If Const_面識有り = CStr(1) Then
                                .Cells(intTBL行 + 3, 7).Value = True
                            End If
                        End If

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '本人確認方法_その他'")
                        If dr.Count > 0 Then
                            Dim Const_その他 As String = dr(0)("内容").ToString
                            If Const_その他 = CStr(1) Then
                                .Cells(intTBL行 + 3, 9).Value = True
                            End If
                        End If

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '本人確認方法_その他内容'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 3, 10).Text = dr(0)("内容").ToString

                        '単有又は共有を選択
                        dr = dt.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '持分_単有'")
                        If dr.Count > 0 Then
                            Dim Const_単有 As String = dr(0)("内容").ToString
                            If Const_単有 = CStr(1) Then
                                .Cells(intTBL行 + 4, 3).Value = True
                            End If
                        End If

                        dr = dt.Select("章 = 3 AND 行番号 = " & i.ToString & " AND 項目 = '持分_共有'")
                        If dr.Count > 0 Then
                            Dim Const_共有 As String = dr(0)("内容").ToString
                            If Const_共有 = CStr(1) Then
                                .Cells(intTBL行 + 4, 4).Value = True
                            End If
                        End If

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '持分'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 4, 6).Text = dr(0)("内容").ToString

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '連絡先'")
                        If dr.Count > 0 Then .Cells(intTBL行 + 5, 3).Text = dr(0)("内容").ToString
                        Sub_Spread行高さ設定_結合あり(spr, intTBL行 + 5, 21, Nothing)

                    Next

                End If

                Dim intColumn() As Int32
                ReDim intColumn(0)
                ' A one-element column list holding column 1 is passed to the row-height helper
                ' for rows whose column 3 is multiline.
                intColumn(0) = 1
                For i As Int32 = 0 To .RowCount - 1
                    If Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), i, 3) Then
                        Sub_Spread行高さ設定_結合あり(spr, i, 21, intColumn)
                    End If
                Next

                '2016/06/22 3章名義人3項目自動追加
                Dim int登記名義人数 As Int32 = .RowCount \ 6
                For i As Int32 = int登記名義人数 + 1 To 3
                    Sub_項目挿入_03名義人(.RowCount)
                Next

            End With

        End Using

    End Sub

    ''' <summary>
    ''' Loads registration causes into a flat sheet with one row per cause, where row i - 1 holds
    ''' 行番号 i. Columns 0 to 2 take the cause date, the cause and the reason.
    ''' </summary>
    Private Sub Sub_調査報告書読込_4章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        Dim spr As FarPoint.Win.Spread.FpSpread = spr報告書04_登記原因

        '4章_(詳細テーブル)

        Dim sbSql As New StringBuilder
        sbSql.Length = 0
        sbSql.AppendLine("SELECT ")
        sbSql.AppendLine(" T4.章,T4.内容,T4.行番号,T4.項目 ")
        sbSql.AppendLine(" FROM 調査報告書詳細 AS T4 ")
        sbSql.AppendLine("WHERE T4.ID = " & CLng(Val(str選択土地家屋調査士)).ToString & " ")
        sbSql.AppendLine("  AND T4.章 = 4 ")
        sbSql.AppendLine("  AND T4.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        Using dt As DataTable = Fun_GetTableDataMDB(sbSql.ToString)

            Dim dr() As DataRow
            Dim intCount As Int32 = 0
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                dr = dt.Select("行番号 = 0 AND 項目 = '行数'")
                If dr.Count > 0 Then
                    intCount = Val(dr(0)("内容"))
                    txt04登記原因行数.Text = intCount.ToString
                End If
            End If

            ' At least four rows are always shown, so a saved count of 0 to 3 becomes 4 before the
            ' sheet is sized.
            If intCount < 4 Then
                intCount = 4
                txt04登記原因行数.Text = intCount.ToString
            End If

            With spr.Sheets(0)

                ' The sheet is first forced to four rows with the count box reset to match. It
                ' grows later only when the saved count exceeds four.
                .RowCount = 4
                txt04登記原因行数.Text = .RowCount.ToString
                .Rows(1).Height = INT_基本行高さ

                ' The first sheet is taken out, cleared through Sub_SprRowClear, and assigned back
                ' to Sheets.Item(0).
                With spr.Sheets
                    Dim spr04 As FarPoint.Win.Spread.SheetView = .Item(0)
                    Sub_SprRowClear(spr04, 0, -1, 0, -1, False)
                    .Item(0) = spr04
                End With

                ' Rows 2 and 3 receive a copy of row 0 across all columns; row 1 is not part of
                ' this copy.
                For i As Int32 = 2 To .RowCount - 1
                    .CopyRange(0, 0, i, 0, 1, .ColumnCount, False)
                Next i

                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    If .RowCount < intCount Then
                        .RowCount = intCount
                        txt04登記原因行数.Text = .RowCount.ToString
                    End If

                    For i As Int32 = 1 To intCount

                        ' Row i - 1 is copied to row i before row i - 1 receives its loaded text,
                        ' so each grown row inherits its predecessor's state from before that
                        ' fill. For example, i = 5 copies row 4 to row 5, then fills row 4.
                        If i > 1 Then
                            .CopyRange(i - 1, 0, i, 0, 1, .ColumnCount, False)
                        End If

                        Dim intTBL行 As Int32 = .RowCount

                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '原因日付'")
                        If dr.Count > 0 Then .Cells(i - 1, 0).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '原因'")
                        If dr.Count > 0 Then .Cells(i - 1, 1).Text = dr(0)("内容").ToString
                        dr = dt.Select("行番号 = " & i.ToString & " AND 項目 = '判断理由'")
                        If dr.Count > 0 Then .Cells(i - 1, 2).Text = dr(0)("内容").ToString

                    Next i

                End If

                ' Every row's height is reset to the base height, whatever its content.
                For i As Int32 = 0 To .RowCount - 1
                    Sub_Spread行高さ設定_結合なし(spr, i, INT_基本行高さ)
                Next

            End With

        End Using

    End Sub

#End Region

End Class
