Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks


Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds chapter 7's list of detail-registration entries from the chapter checkbox and from
    ''' every row of sheet 0 of spr報告書07_現地の状況, read top to bottom. Each entry is the result of
    ''' Fun_調査報告書詳細登録SQL, called with chapter 7, an item key, the current section number and a
    ''' value, and is appended to strSQL. The caller's list therefore grows in sheet-row order.
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_7章(ByRef strSQL As List(Of String))
        ' strResult is a scratch value shared by every entry. Each step overwrites it before the
        ' call, so no value carries over from one row to the next.
        Dim strResult As String = ""

        ' The chapter-level 別紙のとおり checkbox is stored as the text "1" when checked and "0"
        ' otherwise. It uses section number 0 because it belongs to the whole chapter rather than
        ' to one section.
        strResult = CStr(IIf(chk07_現地の状況_別紙のとおり.Checked = True, "1", "0"))
        ' This is written before any sheet row is read, so it is always the first entry this
        ' method adds to the list.
        strSQL.Add(Fun_調査報告書詳細登録SQL(7, "別紙のとおり", 0, strResult))

        ' Every read below goes to sheet 0. Column 0 holds a section code matched against E_07区分,
        ' column 1 holds the item number within that section, and the other columns hold the
        ' values read for each item.
        With spr報告書07_現地の状況.Sheets(0)

            '変数宣言
            Dim Kouzou As String
            ' Kouzou through KakakuSenyu each hold the three-digit suffix built from column 4 of a
            ' numbered-line row. For example, column 4 text "2" gives "002" and the key
            ' 構造_構成材料_002. A blank cell gives "000", and a number above 999 keeps all its digits
            ' because PadLeft never truncates.
            Dim Yane As String
            Dim Hekimen As String
            Dim Kakaku As String
            Dim Syurui As String
            Dim KouzouSenyu As String
            Dim YaneSenyu As String
            Dim HekimenSenyu As String
            Dim KakakuSenyu As String

            'スプレッド空チェック
            If .RowCount > 0 Then

                ' Only the bottom row is read here: its column 2 text is saved under 行数 with
                ' section 0. When the sheet has no rows, this guard skips the write and the loop
                ' below runs zero times, so the checkbox entry is the only output.
                strResult = .Cells(.RowCount - 1, 2).Text

                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "行数", 0, strResult))

            End If


            '行数カウント用変数
            Dim intGyousuu As Integer = 0
            ' intGyousuu numbers the sections in the order their title rows appear: the first
            ' title row gives 1, the next 2, and so on. It is passed with every entry, which ties
            ' each detail to its section. Rows met before any title row are written with 0.
            ' intGyoPlace is set to the row index of the latest title row.
            Dim intGyoPlace As Integer = 0
            Dim kazu As Integer = 0

            'スプレッドを下へ順番にチェックを行う

            For i As Integer = 0 To .RowCount - 1


                kazu = 0

                ' The first pass over the row compares column 0 text with the section's enum value
                ' converted to text through GetHashCode, which for an Integer-based enum is the
                ' value itself. Only a matching title row leaves the loop here; every other row
                ' drops through to the second Select.
                Select Case .Cells(i, 0).Text

                    '敷地内の状況の場合
                    Case E_07区分.敷地内の状況.GetHashCode.ToString

                        '雛形開始行と一致する場合
                        If .Cells(i, 1).Text = ROW_07_敷地内の状況.雛形開始行.GetHashCode.ToString Then

                            '行数のカウントアップ
                            intGyousuu = intGyousuu + 1

                            intGyoPlace = i

                            ' A title row writes one 調査内容 entry whose value is the section code
                            ' from column 0. Continue For then skips the item dispatch, so none of
                            ' the title row's other cells are stored. Example: a 敷地内の状況 block
                            ' followed by a 滅失建物の特定 block writes 調査内容 under sections 1 and 2.
                            strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査内容", intGyousuu, .Cells(i, 0).Text))

                            'continue文で実行
                            Continue For

                        End If

                        '項目区分が滅失建物の特定の場合
                    Case E_07区分.滅失建物の特定.GetHashCode.ToString

                        '雛形開始行と一致する場合
                        If .Cells(i, 1).Text = ROW_07_滅失建物の特定.タイトル.GetHashCode.ToString Then

                            '行数のカウントアップ
                            intGyousuu = intGyousuu + 1

                            ' For 滅失建物の特定, the title row is recognised by the タイトル member of
                            ' ROW_07_滅失建物の特定 rather than by a 雛形開始行 member. The counting and the
                            ' entry written are the same as for the site section.
                            intGyoPlace = i

                            ' The counter is incremented before this call, so the title row itself
                            ' carries the new section number rather than the previous one.
                            strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査内容", intGyousuu, .Cells(i, 0).Text))

                            'continue文で実行
                            Continue For

                        End If

                        '項目区分が建物の状況　一棟の場合
                    Case E_07区分.建物の状況_一棟.GetHashCode.ToString

                        '雛形開始行と一致する場合
                        If .Cells(i, 1).Text = ROW_07_建物の状況_一棟.タイトル.GetHashCode.ToString Then

                            '行数のカウントアップ
                            intGyousuu = intGyousuu + 1

                            ' The whole-building section follows the same pattern, using
                            ' ROW_07_建物の状況_一棟.タイトル. Its item rows below share this section number
                            ' until the next title row appears.
                            intGyoPlace = i

                            ' This check needs an exact text match. The item dispatch below
                            ' converts column 0 with Val, so it also accepts text that only reads
                            ' as the same number, such as text with leading spaces.
                            strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査内容", intGyousuu, .Cells(i, 0).Text))

                            'continue文で実行
                            Continue For

                        End If

                        '項目区分が建物の状況　専有の場合
                    Case E_07区分.建物の状況_専有.GetHashCode.ToString

                        '雛形開始行と一致する場合
                        If .Cells(i, 1).Text = ROW_07_建物の状況_専有.タイトル.GetHashCode.ToString Then

                            '行数のカウントアップ
                            intGyousuu = intGyousuu + 1

                            ' Unit (専有) sections count in the same sequence as the other three
                            ' kinds. intGyousuu is never reset per kind, so the numbers keep
                            ' rising across all sections on the sheet.
                            intGyoPlace = i

                            ' Any row of this kind whose column 1 differs from the title member
                            ' falls through to the item dispatch, carrying the section number
                            ' already in force.
                            strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査内容", intGyousuu, .Cells(i, 0).Text))

                            'continue文で実行
                            Continue For

                        End If

                End Select

                '雛形に行無しの場合の項目区分ごとの処理

                Select Case CInt(Val(.Cells(i, 0).Text))

                    '敷地内の状況

                    Case E_07区分.敷地内の状況

                        ' Column 0 is turned into a number with Val, which reads the leading
                        ' digits and yields 0 for blank text, and then with CInt. Column 1 is
                        ' converted the same way to pick the item. An item number with no case, or
                        ' a section code that matches no enum member, writes nothing.
                        Select Case CInt(Val(.Cells(i, 1).Text))

                            ' Item 1 of the site section has an empty branch, so such rows add no
                            ' entry.
                            Case 1

                            Case 2

                                ' A checkbox pair is stored as two flags: column 11 for 有 and
                                ' column 12 for 無. Each is "1" when CBool of the cell value is
                                ' True and "0" otherwise; an unset cell whose Value is Nothing
                                ' converts to False and stores "0". The two flags are read
                                ' independently, so both can be "1", or both "0".
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "未登記建物_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "未登記建物_無", intGyousuu, strResult))

                                ' Column 13 holds free-text remarks, which are saved as displayed,
                                ' with no trimming or conversion.
                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "未登記建物_報告事項", intGyousuu, strResult))

                            ' Item 3 uses the same flag-pair-and-remarks layout as item 2, under
                            ' the 既登記建物 keys.
                            Case 3

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "既登記建物_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "既登記建物_無", intGyousuu, strResult))

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "既登記建物_報告事項", intGyousuu, strResult))

                            Case 4

                                ' Item 4 reads text only: the finding from column 11 and the
                                ' remarks from column 13.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造_所有者等_調査結果", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造_所有者等_報告事項", intGyousuu, strResult))

                            Case 5

                                ' Item 5 saves just the column 11 text under 注意点_問題点等. The same
                                ' key is also written by item 6 of the lost-building section and
                                ' by item 9 of the unit section, and only the section number
                                ' passed with it tells them apart.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "注意点_問題点等", intGyousuu, strResult))

                        End Select

                    ' The lost-building section uses the site section's column layout. Items 2 to
                    ' 5 are flag pairs in columns 11 and 12 with remarks in column 13, item 6 is
                    ' free text, and item 1 writes nothing.
                    Case E_07区分.滅失建物の特定

                        Select Case CInt(Val(.Cells(i, 1).Text))

                            Case 1

                            Case 2

                                ' Each key here is one stem per item with _有, _無 or _報告事項
                                ' appended. Adding a new item therefore means adding all three
                                ' keys together.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "所在地番変更_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "所在地番変更_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "所在地番変更_報告事項", intGyousuu, strResult))

                            Case 3

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "増築_一部取壊_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "増築_一部取壊_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "増築_一部取壊_報告事項", intGyousuu, strResult))

                            Case 4

                                ' Item 4 maps to the 曳行移転 keys. Which keys receive which values
                                ' depends only on the column 1 number, so renumbering the template
                                ' rows would change the mapping.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "曳行移転_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "曳行移転_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "曳行移転_報告事項", intGyousuu, strResult))

                            Case 5

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造変更_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造変更_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_構造変更_報告事項", intGyousuu, strResult))

                            Case 6

                                ' Item 6 closes the section and reads only column 11; columns 12
                                ' and 13 of this row are not stored.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "注意点_問題点等", intGyousuu, strResult))

                        End Select

                        '建物の状況　一棟
                    Case E_07区分.建物の状況_一棟

                        ' Whole-building items map as follows: 1 is the survey period, 3 to 7 are
                        ' flag pairs with remarks, 8 is a note, 9 and 10 are numbered-line groups,
                        ' and 11 is the floor count. Items 12 to 23 are floor-area items, and 24
                        ' with 25 is another numbered group and its count. Item 2 has no case and
                        ' item 26 is empty, so neither writes anything.
                        Select Case CInt(Val(.Cells(i, 1).Text))

                            Case 1

                                ' The survey period is two text cells on one row: the start in
                                ' column 11 and the end in column 16.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査期間_開始", intGyousuu, strResult))

                                strResult = .Cells(i, 16).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査期間_終了", intGyousuu, strResult))

                            Case 3

                                ' From here the flag text is built with IIf(...).ToString instead
                                ' of CStr. Both produce "1" or "0", so the stored values match the
                                ' other items.
                                strResult = IIf(CBool(.Cells(i, 11).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_定着性_有", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 12).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_定着性_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_定着性_報告事項", intGyousuu, strResult))

                            Case 4

                                ' Items 3 to 7 differ only in their key stem. Each writes _有, _無
                                ' and _報告事項 from columns 11, 12 and 13 in turn.
                                strResult = IIf(CBool(.Cells(i, 11).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_外気分断性_有", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 12).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_外気分断性_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_外気分断性_報告事項", intGyousuu, strResult))

                            Case 5

                                strResult = IIf(CBool(.Cells(i, 11).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_用途性_人貨滞留性_有", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 12).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_用途性_人貨滞留性_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_用途性_人貨滞留性_報告事項", intGyousuu, strResult))

                            Case 6

                                strResult = IIf(CBool(.Cells(i, 11).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_取引性_有", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 12).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_取引性_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_取引性_報告事項", intGyousuu, strResult))

                            Case 7

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_建物の完成度_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_建物の完成度_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_建物の完成度_報告事項", intGyousuu, strResult))

                            Case 8

                                ' Item 8 saves the column 11 text under a key with the 建物の認定
                                ' prefix, so it stays distinct from the 注意点_問題点等 key used in other
                                ' sections.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "建物の認定_注意点_問題点等", intGyousuu, strResult))

                            Case 9

                                ' Item 9 rows form a group of numbered lines whose suffix comes
                                ' from column 4. CInt rounds half to even, so "1.5" gives 2 and
                                ' suffix "002", while "2.5" also gives "002".
                                Kouzou = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 11).Text
                                ' Each line writes its material (column 11), share (column 12) and
                                ' remarks (column 13) under keys ending in the line suffix. Two
                                ' lines with the same column 4 number therefore write the same
                                ' keys.
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_" & Kouzou, intGyousuu, strResult))

                                strResult = .Cells(i, 12).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_割合_" & Kouzou, intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_報告事項_" & Kouzou, intGyousuu, strResult))

                                ' The count is written only on the group's last line. The first
                                ' test avoids reading row i + 1 past the bottom row; the second
                                ' waits while the next row has the same item number. Example: item
                                ' 9 lines numbered 1, 2, 3, followed by an item 10 row, write
                                ' 構造_構成材料_行数 = "3". A group ending on the sheet's final row writes
                                ' no count.
                                If i >= .RowCount - 1 Then

                                ElseIf CInt(Val(.Cells(i, 1).Text)) = CInt(Val(.Cells(i + 1, 1).Text)) Then

                                Else

                                    strResult = .Cells(i, 4).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_行数", intGyousuu, strResult))

                                End If

                            Case 10

                                ' Item 10 repeats the numbered-line scheme for roof types, with
                                ' its own suffix variable and the 構造_屋根の種類 keys.
                                Yane = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_" & Yane, intGyousuu, strResult))

                                strResult = .Cells(i, 12).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_割合_" & Yane, intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_報告事項_" & Yane, intGyousuu, strResult))

                                ' This uses the same end-of-group test as item 9. The count is the
                                ' column 4 text of the last roof line, so it equals the number of
                                ' lines only while they are numbered 1, 2, 3 in order.
                                If i >= .RowCount - 1 Then

                                ElseIf CInt(Val(.Cells(i, 1).Text)) = CInt(Val(.Cells(i + 1, 1).Text)) Then

                                Else

                                    strResult = .Cells(i, 4).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_行数", intGyousuu, strResult))

                                End If

                            Case 11

                                ' Item 11 stores the floor-count result from column 11 and the
                                ' remarks from column 13.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_階数_調査結果", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_階数_報告事項", intGyousuu, strResult))

                            Case 12

                                ' Item 12 reads the 吹抜 flag pair from columns 11 and 12, and the
                                ' 不算入 flag from column 15.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_無", intGyousuu, strResult))

                                strResult = .Cells(i, 14).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_床面積_不算入", intGyousuu, strResult))

                            Case 13

                                ' Item 13 reads six flags from one row: 有 and 無 in columns 11 and
                                ' 12, 算入 and 不算入 in columns 15 and 16, and the height pair in
                                ' column 19 and the INT_基本行高さ column. Every flag is read on its
                                ' own.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面積_不算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 19).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_高さ1.5m以上", intGyousuu, strResult))

                                ' The 1.5m未満 flag is read from the column whose index is
                                ' INT_基本行高さ, a named constant rather than a literal. Changing that
                                ' constant moves this read as well.
                                strResult = CStr(IIf(CBool(.Cells(i, INT_基本行高さ).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_高さ1.5m未満", intGyousuu, strResult))

                            Case 14

                                ' Item 14 holds only the floor-position pair, in columns 15 and
                                ' 16; columns 11 and 12 of this row are not read.
                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面位置_同一面", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面位置_非同一面", intGyousuu, strResult))

                            Case 15

                                ' Item 15 stores the column 14 text as the other-notes value for
                                ' the bay window.
                                strResult = .Cells(i, 14).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_その他", intGyousuu, strResult))

                            Case 16

                                ' Item 16 reads four flags: 有 and 無 in columns 11 and 12, and 算入
                                ' and 不算入 in columns 15 and 16.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_床面積_不算入", intGyousuu, strResult))

                            Case 17

                                ' Items 17 and 18 add a 外気分断性 pair to item 16's four flags. Its 有
                                ' flag comes from column 19 and its 無 flag from the INT_基本行高さ
                                ' column.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_床面積_不算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 19).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_外気分断性_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, INT_基本行高さ).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_外気分断性_無", intGyousuu, strResult))

                            Case 18

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_床面積_不算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 19).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_外気分断性_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, INT_基本行高さ).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_外気分断性_無", intGyousuu, strResult))

                            Case 19

                                ' Items 19 to 22 share one layout: 有 and 無 in columns 11 and 12, a
                                ' 不算入 flag in column 15, and a height value from the INT_基本行高さ
                                ' column.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_無", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_床面積_不算入", intGyousuu, strResult))

                                ' Unlike the flag cells, this height value is read with .Text and
                                ' is not converted to "1" or "0", so whatever the cell displays is
                                ' saved as is.
                                strResult = .Cells(i, INT_基本行高さ).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_高さ1.5m未満", intGyousuu, strResult))

                            Case 20

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_無", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_床面積_不算入", intGyousuu, strResult))

                                strResult = .Cells(i, INT_基本行高さ).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_高さ1.5m未満", intGyousuu, strResult))

                            Case 21

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_床面積_不算入", intGyousuu, strResult))

                                strResult = .Cells(i, INT_基本行高さ).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_高さ1.5m未満", intGyousuu, strResult))

                            Case 22

                                ' Item 22 adds a subtitle from column 9 before the usual flags, so
                                ' its row can name the kind of special floor it describes.
                                strResult = .Cells(i, 9).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_サブタイトル", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_無", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_床面積_不算入", intGyousuu, strResult))

                                strResult = .Cells(i, INT_基本行高さ).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_高さ1.5m未満", intGyousuu, strResult))

                            Case 23

                                ' Item 23 is a numbered-line group: detail text from column 8 and
                                ' four flags, all keyed with the column 4 suffix. It writes no
                                ' count of its own; the 床面積_その他 count comes from item 25.
                                Hekimen = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 8).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_詳細_" & Hekimen, intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_有_" & Hekimen, intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_無_" & Hekimen, intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_床面積_算入_" & Hekimen, intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 16).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_床面積_不算入_" & Hekimen, intGyousuu, strResult))

                            Case 24

                                ' Item 24 rows take their suffix from column 4 and store the
                                ' column 14 text under 床面積_その他_ plus that suffix.
                                Kakaku = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 14).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_" & Kakaku, intGyousuu, strResult))

                            Case 25

                                strResult = .Cells(i - 1, 4).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_行数", intGyousuu, strResult))

                            ' Item 26 has an empty branch, so such rows write nothing.
                            Case 26

                        End Select

                        '建物の状況　専有

                    Case E_07区分.建物の状況_専有

                        ' Unit items follow the whole-building patterns with shifted numbers. Item
                        ' 1 is the survey period, 3 is the house number, 4 to 9 are annex details,
                        ' 11 to 13 are line groups, and 14 is floors. Items 15 to 26 are floor
                        ' area, and 27 with 28 is a group and its count. Items 2 and 10 have no
                        ' case and 29 is empty, so they write nothing.
                        Select Case CInt(Val(.Cells(i, 1).Text))

                            Case 1

                                ' These keys repeat those of the whole-building section, such as
                                ' 調査期間_開始, so only the section number passed with each entry
                                ' separates the two sets.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査期間_開始", intGyousuu, strResult))

                                strResult = .Cells(i, 16).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "調査期間_終了", intGyousuu, strResult))

                            Case 3

                                ' Items 3 to 7 each save one text cell from column 11; item 4 also
                                ' saves remarks from column 13.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "家屋番号", intGyousuu, strResult))

                            Case 4

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "主附の別及び符号_調査結果", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "主附の別及び符号_報告事項", intGyousuu, strResult))

                            Case 5

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_利用状況", intGyousuu, strResult))

                            Case 6

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_位置", intGyousuu, strResult))

                            Case 7

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_意志確認", intGyousuu, strResult))

                            Case 8

                                ' Item 8 stores 完成 and 工事途中 as two separate flags, from columns 11
                                ' and 12.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_建物の完成度_完成", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "附属建物_建物の完成度_工事途中", intGyousuu, strResult))

                            Case 9

                                ' Item 9 saves the column 11 note under the same key the other
                                ' sections use for their notes.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "注意点_問題点等", intGyousuu, strResult))

                            Case 11

                                ' Item 11 opens the unit's numbered-line groups: type lines keyed
                                ' 種類_ plus the column 4 suffix, holding the type, share and
                                ' remarks from columns 11, 12 and 13.
                                Syurui = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_" & Syurui, intGyousuu, strResult))

                                strResult = .Cells(i, 12).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_割合_" & Syurui, intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_報告事項_" & Syurui, intGyousuu, strResult))

                                ' The 種類_行数 count uses the same end-of-group test as the
                                ' whole-building structure lines: it is written from the last
                                ' line's column 4 text.
                                If i >= .RowCount - 1 Then

                                ElseIf CInt(Val(.Cells(i, 1).Text)) = CInt(Val(.Cells(i + 1, 1).Text)) Then

                                Else

                                    strResult = .Cells(i, 4).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "種類_行数", intGyousuu, strResult))

                                End If

                            Case 12

                                ' Items 12 and 13 reuse the whole-building key names for structure
                                ' and roof lines, but keep their own suffix variables, KouzouSenyu
                                ' and YaneSenyu.
                                KouzouSenyu = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_" & KouzouSenyu, intGyousuu, strResult))

                                strResult = .Cells(i, 12).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_割合_" & KouzouSenyu, intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_報告事項_" & KouzouSenyu, intGyousuu, strResult))

                                If i >= .RowCount - 1 Then

                                ElseIf CInt(Val(.Cells(i, 1).Text)) = CInt(Val(.Cells(i + 1, 1).Text)) Then

                                Else

                                    strResult = .Cells(i, 4).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_構成材料_行数", intGyousuu, strResult))

                                End If

                            Case 13

                                YaneSenyu = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_" & YaneSenyu, intGyousuu, strResult))

                                strResult = .Cells(i, 12).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_割合_" & YaneSenyu, intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_報告事項_" & YaneSenyu, intGyousuu, strResult))

                                If i >= .RowCount - 1 Then

                                ElseIf CInt(Val(.Cells(i, 1).Text)) = CInt(Val(.Cells(i + 1, 1).Text)) Then

                                Else

                                    strResult = .Cells(i, 4).Text
                                    strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_屋根の種類_行数", intGyousuu, strResult))

                                End If

                            Case 14

                                ' Item 14 stores the floor count from column 11 and the remarks
                                ' from column 13, as whole-building item 11 does.
                                strResult = .Cells(i, 11).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_階数_調査結果", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "構造_階数_報告事項", intGyousuu, strResult))

                            Case 15

                                ' Item 15 reads the 吹抜 flag pair from columns 11 and 12, and the
                                ' 不算入 flag from column 15.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intGyousuu, strResult))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_吹抜_床面積_不算入", intGyousuu, strResult))

                            Case 16

                                ' Items 16 to 21 read the same columns as whole-building items 13
                                ' to 18. This includes the INT_基本行高さ column for the second flag of
                                ' each height or 外気分断性 pair.
                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面積_不算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 19).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_高さ1.5m以上", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, INT_基本行高さ).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_高さ1.5m未満", intGyousuu, strResult))

                            Case 17

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面位置_同一面", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_床面位置_非同一面", intGyousuu, strResult))

                            Case 18

                                strResult = .Cells(i, 14).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_出窓_その他", intGyousuu, strResult))

                            Case 19

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_階段室_床面積_不算入", intGyousuu, strResult))

                            Case 20

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_床面積_不算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 19).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_外気分断性_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, INT_基本行高さ).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ピロティ_外気分断性_無", intGyousuu, strResult))

                            Case 21

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_無", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 15).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_床面積_算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 16).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_床面積_不算入", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 19).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_外気分断性_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, INT_基本行高さ).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_ベランダ等_外気分断性_無", intGyousuu, strResult))

                            Case 22

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_無", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_床面積_不算入", intGyousuu, strResult))

                                ' In the unit section, the height text for items 22 to 25 comes
                                ' from column 18, whereas whole-building items 19 to 22 take it
                                ' from the INT_基本行高さ column.
                                strResult = .Cells(i, 18).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_ロフト_高さ1.5m未満", intGyousuu, strResult))

                            Case 23

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_無", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_床面積_不算入", intGyousuu, strResult))

                                strResult = .Cells(i, 18).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_小屋裏_高さ1.5m未満", intGyousuu, strResult))

                            Case 24

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_無", intGyousuu, strResult))

                                strResult = .Cells(i, 13).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_床面積_不算入", intGyousuu, strResult))

                                strResult = .Cells(i, 18).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_床下収納_高さ1.5m未満", intGyousuu, strResult))

                            Case 25

                                ' Item 25 carries the column 9 subtitle, as whole-building item 22
                                ' does, followed by the same flags and the height text.
                                strResult = .Cells(i, 9).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_サブタイトル", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_有", intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_無", intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_床面積_不算入", intGyousuu, strResult))

                                strResult = .Cells(i, 18).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_特殊階_その他_高さ1.5m未満", intGyousuu, strResult))

                            Case 26

                                ' Item 26 is a numbered-line group: detail text from column 8 and
                                ' flags from columns 11, 12, 15 and 16, all keyed with the
                                ' HekimenSenyu suffix.
                                HekimenSenyu = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 8).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_詳細_" & HekimenSenyu, intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 11).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_有_" & HekimenSenyu, intGyousuu, strResult))

                                strResult = CStr(IIf(CBool(.Cells(i, 12).Value), "1", "0"))
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_無_" & HekimenSenyu, intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 15).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_床面積_算入_" & HekimenSenyu, intGyousuu, strResult))

                                strResult = IIf(CBool(.Cells(i, 16).Value), "1", "0").ToString
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_床面積_不算入_" & HekimenSenyu, intGyousuu, strResult))

                            Case 27

                                ' Item 27 rows store the column 14 text under 床面積_その他_ plus the
                                ' column 4 suffix.
                                KakakuSenyu = CInt(Val(.GetText(i, 4))).ToString.PadLeft(3, CChar("0"))

                                strResult = .Cells(i, 14).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_" & KakakuSenyu, intGyousuu, strResult))

                            Case 28

                                ' Item 28 takes its count from column 4 of the row above, so it
                                ' depends on following directly after the last item 27 line.
                                strResult = .Cells(i - 1, 4).Text
                                strSQL.Add(Fun_調査報告書詳細登録SQL(7, "床面積_その他_行数", intGyousuu, strResult))

                            ' Item 29 has an empty branch, so rows with this item number add
                            ' nothing to the list.
                            Case 29

                        End Select

                End Select

            Next

        End With


    End Sub


End Class
