' Fills the title-holder, registration-cause and source-document sections of an Excel report sheet
' from three Spread grids. The first two section routines scan their grid and mark the entries
' that have any text or ticked box. They then insert copies of template rows or delete rows so the
' sheet fits that count, and write the marked entries into consecutive rows. P_追加行数 is a shared
' running offset: each routine reads it to find its template rows and then adds the net rows it
' inserted or deleted, so later sections line up only after earlier ones have run. When P_章省略 is
' set, a section with no data is removed entirely.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each entry takes six grid rows starting at idx. In the sheet, the template holds two
    ''' seven-row entry blocks at rows 40–46 and 47–53, plus row 39, all shifted by P_追加行数.
    ''' </summary>
    Private Sub Sub_出力処理03_所有権登記名義人等(ByRef mySht As Object)
        Dim 項目挿入 As String = ""
        Dim idx As Integer = 0
        Dim cnt As Integer = 0
        Dim linDelFlg() As Boolean
        Dim InsRow As Integer
        With spr報告書03_登記名義人等.Sheets(0)
            ' linDelFlg is indexed by each block's first grid row, so only multiples of six are
            ' ever set; True means the block is written out.
            ReDim linDelFlg(.RowCount - 1)
            cnt = 0

            For idx = 0 To .RowCount - 1 Step 6
                Dim b_出力 As Boolean = True
                ' A name or address on the block's first row always outputs it. Otherwise the
                ' block is dropped only when the second-row text, the four identity checkboxes,
                ' the other-identity text, both ownership checkboxes and the remarks row are all
                ' blank or unticked.
                If .GetText(idx + 1, 1).TrimEnd <> "" OrElse .GetText(idx + 1, 3).TrimEnd <> "" Then
                ElseIf .GetText(idx + 2, 3).TrimEnd = "" Then
                    If .GetValue(idx + 3, 3) <> True AndAlso
                       .GetValue(idx + 3, 6) <> True AndAlso
                       .GetValue(idx + 3, 10) <> True AndAlso
                       .GetValue(idx + 3, 13) <> True AndAlso
                       .GetText(idx + 3, 16).TrimEnd = "" Then
                        If .GetValue(idx + 4, 3) <> True AndAlso
                           .GetValue(idx + 4, 5) <> True AndAlso
                           .GetText(idx + 5, 3).TrimEnd = "" Then
                            b_出力 = False
                        End If
                    End If
                End If

                If b_出力 = True Then
                    linDelFlg(idx) = True
                    cnt = cnt + 1
                End If
            Next idx

            ' cnt counts blocks here. A dropped section loses rows 39–53, which is 15 rows, and
            ' exactly two blocks fit the template unchanged.
            If cnt = 0 And P_章省略 = True Then
                mySht.Range((39 + P_追加行数).ToString + ":" + (53 + P_追加行数).ToString).Delete()

            ElseIf cnt = 2 Then
            ElseIf cnt > 2 Then
                '行挿入

                For idx = 3 To cnt
                    ' Each extra block copies the second template block (7 rows) and inserts it at
                    ' row 54; for cnt = 4, two copies add 14 rows. The inserted block then gets a
                    ' thin top border (edge 8, weight 2).
                    mySht.Range((47 + P_追加行数).ToString + ":" + (53 + P_追加行数).ToString).Copy()
                    mySht.Range((54 + P_追加行数).ToString + ":" + (54 + P_追加行数).ToString).Insert()

                    Sub_ExcelBorder(mySht, 54 + P_追加行数, 2, 54 + P_追加行数, 41, 8, 1, 2)

                Next

            ElseIf cnt = 0 Then
                ' With no data but the section kept, rows 47–53 go and the first block stays
                ' blank.
                Dim endRow As Integer = 47 + P_追加行数
                Dim stRow As Integer = 53 + P_追加行数


                mySht.Range(endRow.ToString + ":" + stRow.ToString).Delete()

            ElseIf cnt < 2 Then
                Dim endRow As Integer
                Dim stRow As Integer
                ' Only cnt = 1 reaches here: endRow = 40 + 7 = 47, so rows 47–53 are deleted, the
                ' same as the empty case.
                endRow = 40 + (7 * cnt) + P_追加行数
                stRow = 53 + P_追加行数

                mySht.Range(endRow.ToString + ":" + stRow.ToString).Delete()

            End If

            cnt = 0
            ' From here cnt is a row offset that grows by 7 per written block; with P_追加行数 at 0,
            ' the first entry fills rows 42–46 and the second fills rows 49–53.
            InsRow = 40 + P_追加行数


            For idx = 0 To .RowCount - 1 Step 6
                If linDelFlg(idx) = True Then
                    項目挿入 = .Cells(idx + 1, 1).Text
                    Sub_EXCELCell(mySht, InsRow + cnt + 2, 2, 項目挿入, 1)

                    項目挿入 = .Cells(idx + 1, 3).Text
                    Sub_EXCELCell(mySht, InsRow + cnt + 2, 13, 項目挿入, 0)

                    項目挿入 = .Cells(idx + 2, 3).Text
                    Sub_EXCELCell(mySht, InsRow + cnt + 3, 13, 項目挿入, 0)

                    ' Ticked boxes become ■ and unticked ones □ on one line, with the
                    ' other-identity text in full-width parentheses, or blank spaces when it is
                    ' empty.
                    If .Cells(idx + 3, 3).Value = True Then
                        項目挿入 = "■運転免許証　"
                    Else
                        項目挿入 = "□運転免許証　"
                    End If

                    If .Cells(idx + 3, 6).Value = True Then
                        項目挿入 += "■個人番号カード　"
                    Else
                        項目挿入 += "□個人番号カード　"
                    End If


                    If .Cells(idx + 3, 10).Value = True Then
                        項目挿入 += "■面識有り　"
                    Else
                        項目挿入 += "□面識有り　"
                    End If

                    If .Cells(idx + 3, 13).Value = True Then
                        項目挿入 += "■その他（"
                    Else
                        項目挿入 += "□その他（"
                    End If

                    If .GetText(idx + 3, 16).TrimEnd <> "" Then
                        項目挿入 += .GetText(idx + 3, 16) + "）"
                    Else
                        項目挿入 += "　　　　）"
                    End If

                    Sub_EXCELCell(mySht, InsRow + cnt + 4, 13, 項目挿入, 0)

                    '持分
                    If .GetValue(idx + 4, 3) = True Then
                        項目挿入 = "■単有　"
                    Else
                        項目挿入 = "□単有　"
                    End If
                    If .GetValue(idx + 4, 5) = True Then
                        項目挿入 += "■共有"
                    Else
                        項目挿入 += "□共有"
                    End If
                    If .GetText(idx + 4, 8).TrimEnd <> "" Then
                        項目挿入 += "（持分" + .GetText(idx + 4, 8).TrimEnd + "）"
                    Else
                        項目挿入 += "（持分　　　　）"
                    End If
                    Sub_EXCELCell(mySht, InsRow + cnt + 5, 13, 項目挿入, 0)

                    'その他
                    項目挿入 = .Cells(idx + 5, 3).Text
                    Sub_EXCELCell(mySht, InsRow + cnt + 6, 13, 項目挿入, 0)

                    cnt = cnt + 7
                End If
            Next idx

            '履歴管理のための出力行数調整

            If cnt = 0 And P_章省略 = True Then
                ' cnt is now seven times the block count, so cnt − 14 is the net row change: one
                ' block gives −7 and three give +7. The empty cases mirror the 15 or 7 rows
                ' deleted.
                P_追加行数 = P_追加行数 - 15
            ElseIf cnt = 0 Then
                P_追加行数 = P_追加行数 + -7
            Else
                P_追加行数 = P_追加行数 + (cnt - 14)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets one border edge of the rectangle from (Row, Col) to (Row2, Col2). Callers pass Excel
    ''' edge 8 (top) or 9 (bottom) and weight 2 (thin) or −4138 (medium). The line style is always
    ''' set to 1, continuous.
    ''' </summary>
    Private Sub Sub_ExcelBorder(ByRef mySht As Object, ByVal Row As Integer, ByVal Col As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal xlEdge As Integer, ByVal LineStyle As Integer, ByVal Weight As Integer)
        With mySht.Range(mySht.Cells(Row, Col), mySht.Cells(Row2, Col2))
            .Borders(xlEdge).LineStyle = 1
            .Borders(xlEdge).Weight = Weight
        End With
    End Sub

    ''' <summary>
    ''' Each grid row is one cause with four text columns. The template has two data rows, 56 and
    ''' 57, below rows 54–55, and every extra row is copied from row 56.
    ''' </summary>
    Private Sub Sub_出力処理04_登記原因(ByRef mySht As Object)
        Dim 項目挿入 As String = ""
        Dim idx As Integer = 0
        Dim cnt As Integer = 0
        Dim linDelFlg() As Boolean
        With spr報告書04_登記原因.Sheets(0)
            ReDim linDelFlg(.RowCount - 1)
            cnt = 0

            For idx = 0 To .RowCount - 1
                Dim b_出力 As Boolean = True
                ' A row is output if any of its four columns has non-blank text.
                If .GetText(idx, 0).TrimEnd <> "" Then
                ElseIf .GetText(idx, 1).TrimEnd <> "" Then
                ElseIf .GetText(idx, 2).TrimEnd <> "" Then
                ElseIf .GetText(idx, 3).TrimEnd <> "" Then
                Else
                    b_出力 = False
                End If

                If b_出力 = True Then
                    linDelFlg(idx) = True
                    cnt = cnt + 1
                End If
            Next idx

            If cnt = 0 And P_章省略 = True Then
                mySht.Range((54 + P_追加行数).ToString + ":" + (57 + P_追加行数).ToString).Delete()

            ElseIf cnt = 2 Then
            ElseIf cnt > 2 Then
                '行挿入

                For idx = 3 To cnt
                    ' Each extra cause inserts a copy of row 56 just below it, so cnt = 5 adds
                    ' three rows.
                    mySht.Range((56 + P_追加行数).ToString + ":" + (56 + P_追加行数).ToString).Copy()
                    mySht.Range((56 + P_追加行数 + 1).ToString + ":" + (56 + P_追加行数 + 1).ToString).Insert()

                Next

            ElseIf cnt = 0 Then
                ' With no causes, only row 57 is deleted, leaving one blank data row at 56.
                Dim endRow As Integer = 57 + P_追加行数
                Dim stRow As Integer = 57 + P_追加行数

                mySht.Range(endRow.ToString + ":" + stRow.ToString).Delete()

            ElseIf cnt < 2 Then
                Dim endRow As Integer
                Dim stRow As Integer
                ' cnt = 1 gives endRow 57, which removes only the second data row.
                endRow = 56 + (1 * cnt) + P_追加行数
                stRow = 57 + P_追加行数

                mySht.Range(endRow.ToString + ":" + stRow.ToString).Delete()

            End If

            cnt = 0
            Dim InsRow As Integer = 56 + P_追加行数

            For idx = 0 To .RowCount - 1
                If linDelFlg(idx) = True Then
                    項目挿入 = ""
                    '地番
                    項目挿入 = .Cells(idx, 0).Text
                    Sub_EXCELCell(mySht, InsRow + cnt, 2, 項目挿入, 1)

                    項目挿入 = .Cells(idx, 1).Text
                    Sub_EXCELCell(mySht, InsRow + cnt, 6, 項目挿入, 1)

                    項目挿入 = .Cells(idx, 2).Text
                    Sub_EXCELCell(mySht, InsRow + cnt, 13, 項目挿入, 1)

                    項目挿入 = .Cells(idx, 3).Text
                    Sub_EXCELCell(mySht, InsRow + cnt, 20, 項目挿入, 0)

                    cnt += 1

                End If
            Next idx
            ' The bottom edge of the last written cause row, or of the one blank row left when
            ' there is none, gets a medium border.
            If cnt > 0 Then
                Sub_ExcelBorder(mySht, InsRow + cnt - 1, 2, InsRow + cnt - 1, 41, 9, 1, -4138)
            ElseIf P_章省略 = False Then
                Sub_ExcelBorder(mySht, InsRow, 2, InsRow, 41, 9, 1, -4138)
            End If

            '履歴管理のための出力行数調整
            If cnt = 0 And P_章省略 = True Then
                P_追加行数 = P_追加行数 - 4
            ElseIf cnt = 0 Then
                P_追加行数 = P_追加行数 + -1
            Else
                ' The net change is cnt − 2 rows, so four causes add 2. The empty cases match the
                ' 4 or 1 rows deleted.
                P_追加行数 = P_追加行数 + (1 * (cnt - 2))
            End If
        End With
    End Sub

    ''' <summary>
    ''' The grid's last row holds the opinion-writing date in column 1. Every row before it is a
    ''' document entry with a text, an original-checked box, and a second text with optional
    ''' parenthesised detail.
    ''' </summary>
    Private Sub Sub_出力処理05_資料(ByRef mySht As Object)
        Dim Cnt As Integer = 0
        Dim res As Boolean = False
        ' The section counts as filled once any entry has column-1 text or a ticked column 2; the
        ' date row is never examined.
        For idx As Integer = 0 To spr報告書05_資料.Sheets(0).RowCount - 2
            If spr報告書05_資料.Sheets(0).GetText(idx, 1).TrimEnd <> "" Then
                res = True
                Exit For
            End If
            If spr報告書05_資料.Sheets(0).Cells(idx, 2).Value = True Then
                res = True
                Exit For
            End If
        Next
        If res = False And P_章省略 = True Then
        Else

            Cnt = 0
            ' The section's first row gets a medium top border. Each entry then maps to sheet row
            ' 60 + idx with no rows inserted, so blank entries still write empty text and □.
            Sub_ExcelBorder(mySht, ROW_05資料等_原本確認結果_高さ + P_追加行数, 2, ROW_05資料等_原本確認結果_高さ + P_追加行数, 41, 8, 1, -4138)
            For idx As Integer = 0 To spr報告書05_資料.Sheets(0).RowCount - 2
                Dim 項目挿入1 As String = ""
                Dim 原本1 As Boolean = False
                項目挿入1 = spr報告書05_資料.Sheets(0).GetText(idx, 1).TrimEnd

                Sub_EXCELCell(mySht, 60 + idx + P_追加行数, 6, 項目挿入1, 1)

                原本1 = spr報告書05_資料.Sheets(0).Cells(idx, 2).Value

                Sub_EXCELCell(mySht, 60 + idx + P_追加行数, 10, IIf(原本1, "■", "□"), 1)

                項目挿入1 = spr報告書05_資料.Sheets(0).Cells(idx, 3).Text
                If spr報告書05_資料.Sheets(0).Cells(idx, 4).Text.Trim <> "" Then
                    項目挿入1 = 項目挿入1 + "（" + spr報告書05_資料.Sheets(0).Cells(idx, 4).Text + "）"
                End If

                Sub_EXCELCell(mySht, 60 + idx + P_追加行数, 11, 項目挿入1, 1)

                Cnt = Cnt + 1
            Next idx
            Dim 項目挿入 As String = ""
            '所見執筆日
            項目挿入 = spr報告書05_資料.Sheets(0).Cells(spr報告書05_資料.Sheets(0).RowCount - 1, 1).Text
            ' The date goes to fixed row 94, shifted by the offset.
            Sub_EXCELCell(mySht, 94 + P_追加行数, 6, 項目挿入, 0)
        End If
        If res = False And P_章省略 = True Then
            ' A dropped section is deleted from its first row through row 94, and the offset drops
            ' by 37; a kept section never changes its row count, so the offset is left alone.
            mySht.Range((ROW_05資料等_原本確認結果_高さ + P_追加行数).ToString + ":" + (94 + P_追加行数).ToString).Delete()
            P_追加行数 = P_追加行数 - 37

        End If
    End Sub

End Class
