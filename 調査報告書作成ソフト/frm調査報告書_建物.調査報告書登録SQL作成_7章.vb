Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form


#Region "SQL作成"
    ''' <summary>
    ''' 現地の状況のデータ登録用SQL作成
    ''' </summary>
    ''' <param name="strSQL">SQL格納List</param>
    Private Sub Sub_調査報告書登録SQL作成_7章(ByRef strSQL As List(Of String))

        ' Reused as the value of whichever item is being added next; every Add call below reads
        ' whatever was assigned to it just before.
        Dim strData As String = ""
        ' Only used at the end, to hold the image-size combo box's selected index before it is
        ' turned into text.
        Dim intNo As Integer = 0
        Dim i As Integer = 0

        '敷地及び地盤の状況
        strData = IIf(chk07_現地の状況_別紙のとおり.Checked = True, "1", "0")
        ' Items that belong to the chapter as a whole, not to one section of the grid, are added
        ' with number 0, so they cannot collide with section ordinals, which start at 1.
        strSQL.Add(Fun_調査報告書詳細登録SQL(7, "別紙のとおり", 0, strData))

        ' Everything inside this block is read from the first sheet of the chapter-7 grid. Column
        ' 0 holds a section code and column 1 a row-kind code; together they decide which items a
        ' row produces. Columns 11 to 20 hold that row's values.
        With spr報告書07_現地の状況.Sheets(0)

            ' intNo7_1 is the ordinal of the current section. It goes up by one at each title row,
            ' and every detail row after it is saved under that ordinal. For example, with title
            ' rows at 0 and 10, rows 1 to 9 are saved as 1 and rows 11 onward as 2. Detail rows
            ' above the first title are saved as 0.
            Dim intNo7_1 As Integer = 0
            ' intNo7_2 is the number of a row inside a repeating group. It is read from column 4
            ' and becomes the three-digit suffix of the item name.
            Dim intNo7_2 As Integer = 0

            ' The guard is needed for an empty grid, where RowCount - 1 would be -1 and the cell
            ' read below would go out of range.
            If .RowCount > 0 Then

                ' The text in column 2 of the final row is saved as the chapter's "行数" value. It
                ' is taken exactly as shown, not computed from RowCount.
                strData = .Cells(.RowCount - 1, 2).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "行数", 0, strData))
            End If

            Dim intRowNoSt7_1 As Integer = 0

            ' Rows are visited top to bottom, and this order is required: the section ordinal and
            ' the group counts depend on which title row and which neighbouring rows come before
            ' or after the current one.
            For intRow = 0 To .RowCount - 1

                i = 0

                'タイトル設定
                If .Cells(intRow, 0).Text = E_07区分.敷地内の状況.GetHashCode.ToString AndAlso .Cells(intRow, 1).Text = ROW_07_敷地内の状況.雛形開始行.GetHashCode.ToString Then
                    intNo7_1 += 1
                    intRowNoSt7_1 = intRow
                    ' The title row itself saves its section code under "調査内容" with the new
                    ' ordinal, which records what kind of section each ordinal belongs to.
                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査内容", intNo7_1, .Cells(intRow, 0).Text))

                ElseIf .Cells(intRow, 0).Text = E_07区分.滅失建物の特定.GetHashCode.ToString AndAlso .Cells(intRow, 1).Text = ROW_07_滅失建物の特定.タイトル.GetHashCode.ToString Then
                    intNo7_1 += 1
                    intRowNoSt7_1 = intRow
                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査内容", intNo7_1, .Cells(intRow, 0).Text))

                ElseIf .Cells(intRow, 0).Text = E_07区分.建物の状況.GetHashCode.ToString AndAlso .Cells(intRow, 1).Text = ROW_07_建物の状況.タイトル.GetHashCode.ToString Then
                    intNo7_1 += 1
                    intRowNoSt7_1 = intRow
                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査内容", intNo7_1, .Cells(intRow, 0).Text))

                Else

                    ' Val returns 0 for empty or non-numeric text, so a row with no section code
                    ' matches no Case below and adds nothing. Title rows never get here because
                    ' the If above has already taken them.
                    Select Case CInt(Val(.Cells(intRow, 0).Text))
                        Case 1

                            ' The row-kind code in column 1 is parsed the same way. Any kind not
                            ' listed for a section, such as 2 here, saves nothing.
                            Select Case CInt(Val(.Cells(intRow, 1).Text))
                                Case 1
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "申請番号", intNo7_1, strData))

                                Case 2

                                Case 3
                                    ' IIf needs a Boolean condition, so the cell's Value is
                                    ' converted implicitly. A Nothing value converts to False and
                                    ' gives "0". Each 有/無 flag is saved on its own, so both or
                                    ' neither may be "1".
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "未登記建物_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "未登記建物_無", intNo7_1, strData))
                                    ' Column 13 holds the free-text report remark for rows that
                                    ' pair check boxes with a comment.
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "未登記建物_報告事項", intNo7_1, strData))

                                Case 4
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "既登記建物_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "既登記建物_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "既登記建物_報告事項", intNo7_1, strData))

                                ' Here column 11 is read as Text, because this row holds a written
                                ' survey result rather than a check box.
                                Case 5
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造_所有者等_調査結果", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造_所有者等_報告事項", intNo7_1, strData))

                                Case 6
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "注意点_問題点等", intNo7_1, strData))

                            End Select

                        ' This section uses the same column layout as section 1. The kind codes
                        ' move on by one, with kind 7 taking the remarks that kind 6 holds in
                        ' section 1.
                        Case 2

                            ' Kind 2 is listed but empty, so rows of that kind are skipped without
                            ' adding anything.
                            Select Case CInt(Val(.Cells(intRow, 1).Text))
                                Case 1
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "申請番号", intNo7_1, strData))

                                Case 2

                                Case 3
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "所在地番変更_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "所在地番変更_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "所在地番変更_報告事項", intNo7_1, strData))

                                Case 4
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "増築_一部取壊_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "増築_一部取壊_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "増築_一部取壊_報告事項", intNo7_1, strData))

                                Case 5
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "曳行移転_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "曳行移転_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "曳行移転_報告事項", intNo7_1, strData))

                                Case 6
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造変更_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造変更_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造変更_報告事項", intNo7_1, strData))

                                Case 7
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "注意点_問題点等", intNo7_1, strData))

                            End Select

                        ' Section 3 has the most row kinds. Kinds 3 and 14 are not listed, so such
                        ' rows add nothing.
                        Case 3

                            Select Case CInt(Val(.Cells(intRow, 1).Text))
                                Case 1
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査期間_開始", intNo7_1, strData))
                                    ' The survey period is split across two cells on one row: the
                                    ' start is in column 11 and the end in column 16.
                                    strData = .Cells(intRow, 16).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査期間_終了", intNo7_1, strData))

                                Case 2
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "申請番号", intNo7_1, strData))

                                Case 4
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "主附の別及び符号_調査結果", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "主附の別及び符号_報告事項", intNo7_1, strData))

                                Case 5
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_利用状況_調査結果", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_利用状況_報告事項", intNo7_1, strData))

                                Case 6
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_位置_調査結果", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_位置_報告事項", intNo7_1, strData))

                                Case 7
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_意志確認_調査結果", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_意志確認_報告事項", intNo7_1, strData))

                                Case 8
                                    ' The trailing ToString has no effect on the result, because
                                    ' IIf already returns "1" or "0" and assigning it to a String
                                    ' converts it.
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_定着性", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_定着性_報告事項", intNo7_1, strData))

                                Case 9
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_外気分断性", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_外気分断性_報告事項", intNo7_1, strData))

                                Case 10
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_用途性_人貨滞留性", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_用途性_人貨滞留性_報告事項", intNo7_1, strData))

                                Case 11
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_取引性", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_取引性_報告事項", intNo7_1, strData))

                                Case 12
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_建物の完成度_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_建物の完成度_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_建物の完成度_報告事項", intNo7_1, strData))

                                ' Kind 13 keeps its notes text in column 11, not column 13 as the
                                ' other remark rows do.
                                Case 13
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_注意点_問題点等", intNo7_1, strData))

                                ' Kinds 15, 16 and 17 are repeating groups. Several consecutive
                                ' rows share the same kind code, and each row is told apart by its
                                ' own number in column 4.
                                Case 15


                                    ' Val returns a Double, which is converted to Integer on
                                    ' assignment. PadLeft then makes it at least three characters
                                    ' wide, so 2 becomes "002" and the item names read "種類_002"
                                    ' and so on. A value of 1000 or more keeps all its digits.
                                    intNo7_2 = Val(.GetText(intRow, 4))
                                    Dim strNo As String = intNo7_2.ToString.PadLeft(3, "0")

                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_" & strNo, intNo7_1, strData))
                                    strData = .Cells(intRow, 12).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_割合_" & strNo, intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_報告事項_" & strNo, intNo7_1, strData))

                                    ' The bounds test comes first so that intRow + 1 is never read
                                    ' past the final row.
                                    If intRow >= .RowCount - 1 Then
                                        Continue For
                                    Else
                                        ' While the next row still has the same kind code the
                                        ' group is still going, so no count is written yet.
                                        If CInt(Val(.Cells(intRow, 1).Text)) = CInt(Val(.Cells(intRow + 1, 1).Text)) Then
                                            Continue For
                                        Else
                                            ' When the next row has a different kind, this row is
                                            ' the last in the group. Its column 4 number is saved
                                            ' as the group's "種類_行数". For example, rows numbered
                                            ' 1, 2 and 3 save "3".
                                            strData = .Cells(intRow, 4).Text
                                            strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_行数", intNo7_1, strData))
                                            Continue For
                                        End If
                                    End If

                                ' Works like kind 15 for the construction-material group, with its
                                ' own item prefix and its own "_行数" item written from the group's
                                ' last row.
                                Case 16


                                    intNo7_2 = Val(.GetText(intRow, 4))
                                    Dim strNo As String = intNo7_2.ToString.PadLeft(3, "0")

                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_" & strNo, intNo7_1, strData))
                                    strData = .Cells(intRow, 12).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_割合_" & strNo, intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_報告事項_" & strNo, intNo7_1, strData))

                                    If intRow >= .RowCount - 1 Then
                                        Continue For
                                    Else
                                        If CInt(Val(.Cells(intRow, 1).Text)) = CInt(Val(.Cells(intRow + 1, 1).Text)) Then
                                            Continue For
                                        Else
                                            strData = .Cells(intRow, 4).Text
                                            strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_行数", intNo7_1, strData))
                                            Continue For
                                        End If
                                    End If

                                ' Works like kind 15 for the roof-type group. Each row's
                                ' three-digit number keeps its items apart from those of the other
                                ' rows.
                                Case 17


                                    intNo7_2 = Val(.GetText(intRow, 4))
                                    Dim strNo As String = intNo7_2.ToString.PadLeft(3, "0")

                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_" & strNo, intNo7_1, strData))
                                    strData = .Cells(intRow, 12).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_割合_" & strNo, intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_報告事項_" & strNo, intNo7_1, strData))

                                    If intRow >= .RowCount - 1 Then
                                        Continue For
                                    Else
                                        If CInt(Val(.Cells(intRow, 1).Text)) = CInt(Val(.Cells(intRow + 1, 1).Text)) Then
                                            Continue For
                                        Else
                                            strData = .Cells(intRow, 4).Text
                                            strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_行数", intNo7_1, strData))
                                            Continue For
                                        End If
                                    End If

                                ' The storey count is saved as plain text from column 11, with its
                                ' remark from column 13.
                                Case 18
                                    strData = .Cells(intRow, 11).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_階数_調査結果", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_階数_報告事項", intNo7_1, strData))

                                Case 19
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intNo7_1, strData))
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intNo7_1, strData))
                                    ' Column 15 on this row is a single 不算入 flag. There is no
                                    ' matching 算入 flag, unlike kinds 20 and 23 to 25.
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_床面積_不算入", intNo7_1, strData))

                                ' Bay-window rows save six separate flags: 有/無 from columns 11 and
                                ' 12, included/excluded floor area from 15 and 16, and the height
                                ' split from 19 and 20.
                                Case 20
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_無", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面積_算入", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 16).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面積_不算入", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 19).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_高さ1.5m以上", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 20).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_高さ1.5m未満", intNo7_1, strData))

                                ' This row saves only the floor-level flags in columns 15 and 16.
                                ' Its columns 11 and 12 are not read.
                                Case 21
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面位置_同一面", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 16).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面位置_非同一面", intNo7_1, strData))

                                Case 22
                                    ' This remark row keeps its text in column 14, not column 13,
                                    ' so any layout change must keep this column in step.
                                    strData = .Cells(intRow, 14).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_報告事項", intNo7_1, strData))

                                Case 23
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_無", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_床面積_算入", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 16).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_床面積_不算入", intNo7_1, strData))

                                ' Kinds 24 and 25 share one layout. Columns 19 and 20 here hold
                                ' whether the space is closed off from the outside air.
                                Case 24
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_無", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_床面積_算入", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 16).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_床面積_不算入", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 19).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_外気分断性_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 20).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_外気分断性_無", intNo7_1, strData))

                                Case 25
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_無", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_床面積_算入", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 16).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_床面積_不算入", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 19).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_外気分断性_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 20).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_外気分断性_無", intNo7_1, strData))

                                ' Kinds 26 to 29 each save 有/無 from columns 11 and 12 and a single
                                ' 不算入 flag from column 15.
                                Case 26
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_無", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_床面積_不算入", intNo7_1, strData))

                                Case 27
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_無", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_床面積_不算入", intNo7_1, strData))

                                Case 28
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_無", intNo7_1, strData))
                                    strData = .Cells(intRow, 13).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_床面積_不算入", intNo7_1, strData))

                                Case 29
                                    ' For the "other" special-floor row, the description is read
                                    ' from column 9, which is to the left of the usual value
                                    ' columns.
                                    strData = .Cells(intRow, 9).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_詳細", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_有", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_無", intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_床面積_不算入", intNo7_1, strData))

                                ' Kind 30 is numbered like the repeating groups but writes no
                                ' count of its own; the count is saved by the separate kind-32
                                ' row. Its description comes from column 8.
                                Case 30
                                    intNo7_2 = Val(.GetText(intRow, 4))
                                    Dim strNo As String = intNo7_2.ToString.PadLeft(3, "0")

                                    strData = .Cells(intRow, 8).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_詳細_" & strNo, intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 11).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_有_" & strNo, intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 12).Value, "1", "0")
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_無_" & strNo, intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 15).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_床面積_算入_" & strNo, intNo7_1, strData))
                                    strData = IIf(.Cells(intRow, 16).Value, "1", "0").ToString
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_床面積_不算入_" & strNo, intNo7_1, strData))

                                ' The remark row for each "other" item is matched to its item by
                                ' sharing the same column-4 number, so both rows must carry it.
                                Case 31
                                    intNo7_2 = Val(.GetText(intRow, 4))
                                    Dim strNo As String = intNo7_2.ToString.PadLeft(3, "0")

                                    strData = .Cells(intRow, 14).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_報告事項_" & strNo, intNo7_1, strData))


                                Case 32
                                    ' The count is read from column 4 of the row just above. This
                                    ' relies on the kind-32 row coming straight after the last
                                    ' numbered "other" row. It must also never be row 0, where
                                    ' intRow - 1 would be out of range.
                                    strData = .Cells(intRow - 1, 4).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_行数", intNo7_1, strData))


                                ' Kind 33 rows are matched so that they add nothing.
                                Case 33
                                    'I_07は雛形からの引き継ぎ入力がないため未実装

                            End Select

                    End Select

                End If

            Next intRow

        End With

        '現地の状況画像サイズデータ登録
        intNo = cmb画像出力サイズ.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, so "-1" would be saved. Otherwise the
        ' zero-based position in the combo box is saved, not the item's text.
        strData = intNo.ToString
        ' Like the first item, this one is saved with number 0. Because it is added after the
        ' loop, it is always the last statement in the list.
        strSQL.Add(Fun_調査報告書詳細登録SQL(7, "画像出力サイズ", 0, strData))

    End Sub

#End Region

End Class
