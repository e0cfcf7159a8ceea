' Writes three report sections into an Excel worksheet passed as a late-bound object: ownership
' name holders taken from a spread grid in six-row blocks, registration causes at one row per
' entry, and reference materials. Each section first sizes its part of the template by deleting
' rows or copying and inserting them, then writes cell text through mod共通関数.Sub_EXCELCell and
' draws edges through Sub_ExcelBorder. All template row numbers are shifted by the shared P_追加行数.
' The first two sections always adjust it, and the materials section adjusts it only when the
' section is dropped, so the sections must run top to bottom. P_章省略 decides whether an empty
' section is removed entirely or kept as an empty frame.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.CellType
Imports Microsoft.VisualBasic.PowerPacks
Imports VB = Microsoft.VisualBasic
Imports GrapeCity.Win
Imports FarPoint.Win.Spread
Partial Public Class frm調査報告書_区分建物
	Inherits System.Windows.Forms.Form


    '----------------------------------------------------------------------------------
    '　機能：所有権登記名義人等
    '----------------------------------------------------------------------------------
    Private Sub Sub_出力処理03_所有権登記名義人等(ByRef mySht As Object)

        Dim i As Integer
        Dim W_TEXT As String = ""
        Dim xGYO As Integer
        Dim xGYO2 As Integer
        Dim XSTR_cnt As Integer
        Dim XCOL As Integer

        xGYO = 0
        xGYO2 = 0

        With spr報告書03_登記名義人等.Sheets(0)

            xGYO2 = 0
            '印刷行取得-------------------------------------------------------------------------------
            For i = 0 To .RowCount - 1
                ' Each name holder fills a six-row block of the grid, so only a block's first row
                ' index triggers the check, and the cells at offsets 1 to 5 inside the block are
                ' tested.
                If i Mod 6 = 0 Then
                    ' A block counts as printable when any of its text fields or any of its
                    ' checkbox cells is set; the checkbox values are compared with True through
                    ' late binding, since Option Strict is off.
                    If .Cells(i + 1, 1).Text.TrimEnd <> "" OrElse .Cells(i + 1, 3).Text.TrimEnd <> "" _
                        OrElse .Cells(i + 2, 3).Text.TrimEnd <> "" _
                        OrElse .Cells(i + 3, 3).Value = True _
                        OrElse .Cells(i + 3, 5).Value = True _
                        OrElse .Cells(i + 3, 7).Value = True _
                        OrElse .Cells(i + 3, 9).Value = True _
                        OrElse .GetValue(i + 4, 3) = True _
                        OrElse .GetValue(i + 4, 4) = True _
                        OrElse .Cells(i + 5, 3).Text.TrimEnd <> "" Then
                        XSTR_cnt = 1
                    Else
                        XSTR_cnt = 0
                    End If

                    If XSTR_cnt <> 0 Then
                        ' In this pass xGYO2 counts printable blocks, not sheet rows.
                        xGYO2 += 1    '印刷行数+1
                    End If
                End If
            Next

            '章省略の場合----------------------------------------------------------------------------
            If xGYO2 = 0 And P_章省略 = True Then
                '行削除
                mySht.Range((52 + P_追加行数).ToString & ":" & (64 + P_追加行数).ToString).Delete()

            ElseIf xGYO2 = 2 Then    '行数１

            ElseIf xGYO2 > 2 Then    '繰り返し行コピー
                ' The template holds two six-row slots, rows 53–58 and 59–64 plus the offset; for
                ' each block beyond two, the second slot is copied and inserted below it, e.g.
                ' four blocks run the loop for 3 and 4 and add 12 rows.
                For i = 3 To xGYO2
                    mySht.Range((59 + P_追加行数).ToString & ":" & (64 + P_追加行数).ToString).Copy
                    mySht.Range((65 + P_追加行数).ToString & ":" & (65 + P_追加行数).ToString).Insert
                Next
            ElseIf xGYO2 = 0 Then
                '行削除
                XCOL = 59 + P_追加行数
                ' With no blocks and the section kept, the second slot is deleted so that one
                ' empty slot remains; XCOL and XSTR_cnt are reused here as the start and end row
                ' numbers.
                XSTR_cnt = 64 + P_追加行数
                mySht.Range(XCOL.ToString & ":" & XSTR_cnt.ToString).Delete()

            ElseIf xGYO2 < 2 Then     '行削除（頁内削除行）
                ' Reached only for one block: 53 + 6 × 1 = 59, so rows 59–64 are removed, the same
                ' rows as in the zero case.
                XCOL = 53 + 6 * xGYO2 + P_追加行数
                XSTR_cnt = 64 + P_追加行数
                mySht.Range(XCOL.ToString & ":" & XSTR_cnt.ToString).Delete()

            End If

            ' xGYO2 is reset and now counts the sheet rows already written, in steps of six.
            xGYO2 = 0

            '行取得----------------------------------------------------------------------------------
            xGYO = 53 + P_追加行数
            ' Printable blocks go into consecutive six-row slots starting at xGYO, so a skipped
            ' grid block leaves no gap on the sheet.
            For i = 0 To .RowCount - 1 Step 6
                If .Cells(i + 1, 1).Text.TrimEnd <> "" OrElse .Cells(i + 1, 3).Text.TrimEnd <> "" _
                    OrElse .Cells(i + 2, 3).Text.TrimEnd <> "" _
                    OrElse .Cells(i + 3, 3).Value = True _
                    OrElse .Cells(i + 3, 5).Value = True _
                    OrElse .Cells(i + 3, 7).Value = True _
                    OrElse .Cells(i + 3, 9).Value = True _
                    OrElse .GetValue(i + 4, 3) = True _
                    OrElse .GetValue(i + 4, 4) = True _
                    OrElse .Cells(i + 5, 3).Text.TrimEnd <> "" Then
                    XSTR_cnt = 1
                Else
                    XSTR_cnt = 0
                End If

                If XSTR_cnt <> 0 Then
                    If xGYO2 > 0 Then
                        ' xGYO + xGYO2 - 1 + 2 - 1 reduces to xGYO + xGYO2, the first row of the
                        ' new slot; a thin top edge (8, weight 2) separates it from the previous
                        ' holder, e.g. row 59 for the second slot when the offset is 0.
                        Call Sub_ExcelBorder(mySht, xGYO + xGYO2 - 1 + 2 - 1, 2, xGYO + xGYO2 - 1 + 2 - 1, XCOL_終了, 8, 1, 2)
                    End If
                    W_TEXT = .Cells(i + 1, 1).Text
                    ' Data rows are the slot's first row plus 1 to 5; with offset 0 the first
                    ' holder uses rows 54–58.
                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2 - 1 + 2, 2, W_TEXT, 1)    '欄
                    W_TEXT = .Cells(i + 1, 3).Text
                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2 - 1 + 2, 12, W_TEXT, 0)    '名義人氏名
                    W_TEXT = .Cells(i + 2, 3).Text
                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2 - 1 + 3, 12, W_TEXT, 0)
                    ' Each checkbox becomes ■ when set and □ when not; the "other" text from
                    ' column 10 is shown in parentheses only when its box is set.
                    If .Cells(i + 3, 3).Value = True Then
                        W_TEXT = "■運転免許証　"
                    Else
                        W_TEXT = "□運転免許証　"
                    End If
                    If .Cells(i + 3, 5).Value = True Then
                        W_TEXT &= "■個人番号カード　"
                    Else
                        W_TEXT &= "□個人番号カード　"
                    End If
                    If .Cells(i + 3, 7).Value = True Then
                        W_TEXT &= "■面識有り　"
                    Else
                        W_TEXT &= "□面識有り　"
                    End If
                    If .Cells(i + 3, 9).Value = True Then
                        W_TEXT &= "■その他（" & .GetText(i + 3, 10) & "）"
                    Else
                        W_TEXT &= "□その他（　　　）"
                    End If

                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2 - 1 + 4, 12, W_TEXT, 0)    '内容説明
                    ' When both boxes are set, sole ownership wins; the share from column 6 is
                    ' appended, or a blank placeholder is used.
                    If .Cells(i + 4, 3).Value = True Then
                        W_TEXT = "■単有　□共有"
                    ElseIf .Cells(i + 4, 4).Value = True Then
                        W_TEXT = "□単有　■共有"
                    Else
                        W_TEXT = "□単有　□共有"
                    End If
                    If .GetText(i + 4, 6).TrimEnd <> "" Then
                        W_TEXT &= "（持分" & .GetText(i + 4, 6).TrimEnd & "）"
                    Else
                        W_TEXT &= "（持分　　　　）"
                    End If

                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2 - 1 + 5, 12, W_TEXT, 0) '取得原因
                    W_TEXT = .Cells(i + 5, 3).Text
                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2 - 1 + 6, 12, W_TEXT, 0)    '別表

                    ' A thin bottom edge (9) closes the slot when more grid rows follow; for the
                    ' last printed slot, the thick line below replaces it on the same row.
                    If i + 6 < .RowCount - 1 Then
                        Call Sub_ExcelBorder(mySht, xGYO + xGYO2 - 1 + 6, 2, xGYO + xGYO2 - 1 + 6, XCOL_終了, 9, 1, 2)
                    End If
                    xGYO2 += 6    '印刷行数+6
                End If

                'プログレスバー表示
                frmWait.ProgressBar1.Value += 1
                Application.DoEvents()

            Next

            If xGYO2 > 0 Then
                ' After the loop, xGYO + xGYO2 - 1 is the last row of the last slot; -4138 is
                ' Excel's medium weight.
                Call Sub_ExcelBorder(mySht, xGYO + xGYO2 - 1, 2, xGYO + xGYO2 - 1, XCOL_終了, 9, 1, -4138)    '最終罫線（太線）
            ElseIf P_章省略 = False Then
                ' With nothing printed but the section kept, the thick line goes on the last row
                ' of the one empty slot, xGYO + 5.
                Call Sub_ExcelBorder(mySht, xGYO + 6 - 1, 2, xGYO + 6 - 1, XCOL_終了, 9, 1, -4138)    '最終罫線（太線）
            End If


            '頁数再計算-------------------------------------------------------------------------------
            If xGYO2 = 0 And P_章省略 = True Then
                ' Omitting the section removed 13 rows (52–64); an empty kept section removed 6;
                ' otherwise the rows printed minus the template's 12 are added, e.g. three blocks
                ' give 18 − 12 = +6, one block gives −6.
                P_追加行数 -= 13
            ElseIf xGYO2 = 0 Then
                P_追加行数 += -6
            Else
                P_追加行数 += xGYO2 - 12
            End If

        End With
    End Sub

    '----------------------------------------------------------------------------------
    '　機能：Excel罫線関数
    '----------------------------------------------------------------------------------
    Private Sub Sub_ExcelBorder(ByRef mySht As Object, ByVal Row As Integer, ByVal Col As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal xlEdge As Integer, ByVal LineStyle As Integer, ByVal Weight As Integer)
        ' Sets one edge of the rectangle from (Row, Col) to (Row2, Col2); xlEdge chooses the edge
        ' (8 top, 9 bottom), LineStyle 1 is continuous, and Weight is 2 (thin) or -4138 (medium).
        With mySht.Range(mySht.Cells(Row, Col), mySht.Cells(Row2, Col2))
            .Borders(xlEdge).LineStyle = LineStyle
            .Borders(xlEdge).Weight = Weight
        End With
    End Sub

    '----------------------------------------------------------------------------------
    '　機能：登記簿 登記原因（登記簿に記録された順序を変えるべからず）
    '----------------------------------------------------------------------------------
    Private Sub Sub_出力処理04_登記原因(ByRef mySht As Object)

        Dim I_Cell() As Boolean
        Dim i As Integer
        Dim z As Integer
        Dim zz As Integer
        Dim xGYO As Integer
        Dim xGYO2 As Integer
        Dim W_TEXT As String

        xGYO = 0
        xGYO2 = 0

        With spr報告書04_登記原因.Sheets(0)
            '抽出行の選定
            xGYO2 = 0
            ' Holds one flag per grid row, set when any of the row's three text columns is filled;
            ' it is used again for the top border decision.
            ReDim I_Cell(.RowCount - 1)
            '章省略の場合----------------------------------------------------------------------------
            For i = 0 To .RowCount - 1
                If .GetText(i, 0).TrimEnd <> "" OrElse .GetText(i, 1).TrimEnd <> "" OrElse .GetText(i, 2).TrimEnd <> "" Then
                    I_Cell(i) = True
                    xGYO2 += 1    '印刷行数+1
                End If
            Next

            ' The template has the header at row 65 and a single data row at 67, so omitting the
            ' section deletes three rows.
            If xGYO2 = 0 And P_章省略 = True Then
                '行削除
                mySht.Range((65 + P_追加行数).ToString & ":" & (67 + P_追加行数).ToString).Delete()

            ElseIf xGYO2 = 1 Then    '行数１

            ElseIf xGYO2 > 1 Then    '繰り返し行コピー
                ' Each entry beyond the first copies row 67 and inserts it at 68, e.g. three
                ' entries insert two rows.
                For z = 2 To xGYO2
                    mySht.Range((67 + P_追加行数).ToString & ":" & (67 + P_追加行数).ToString).Copy
                    mySht.Range((68 + P_追加行数).ToString & ":" & (68 + P_追加行数).ToString).Insert
                Next
            ElseIf xGYO2 = 0 Then
            ElseIf xGYO2 < 1 Then     '行削除（頁内削除行）
                zz = 67 + 1 * xGYO2 + P_追加行数
                xGYO = 67 + P_追加行数
                mySht.Range(zz.ToString & ":" & xGYO.ToString).Delete()
            End If

            xGYO2 = 0

            '印刷行行取得----------------------------------------------------------------------------------
            '-----------------------------------------------------------------------------
            '登記原因枠
            xGYO = 67 + P_追加行数
            ' When the section is omitted and empty, rows 65–67 are already gone while P_追加行数 is
            ' not yet lowered, so drawing there would mark the next section's rows.
            If P_章省略 = False OrElse Array.IndexOf(I_Cell, True) >= 0 Then
                Call Sub_ExcelBorder(mySht, 65 + P_追加行数, 2, 65 + P_追加行数, XCOL_終了, 8, 1, -4138)    '罫線（太線）
            End If
            For i = 0 To .RowCount - 1
                ' Filled grid rows are written to consecutive sheet rows in grid order, and blank
                ' grid rows are skipped; the order must match the registry's recorded order.
                If .GetText(i, 0).TrimEnd <> "" OrElse .GetText(i, 1).TrimEnd <> "" OrElse .GetText(i, 2).TrimEnd <> "" Then
                    W_TEXT = ""
                    W_TEXT = .Cells(i, 0).Text '順位番号
                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2, 2, W_TEXT, 1)
                    W_TEXT = .Cells(i, 1).Text    '登記の目的
                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2, 9, W_TEXT, 1)
                    W_TEXT = .Cells(i, 2).Text    '申請の日付及び受付番号
                    Call mod共通関数.Sub_EXCELCell(mySht, xGYO + xGYO2, 16, W_TEXT, 1)

                    ' The thin separator depends on the grid index i, not on the output count, so
                    ' any entry whose source row is not row 0 gets a line above it.
                    If i > 0 Then
                        Call Sub_ExcelBorder(mySht, xGYO + xGYO2, 2, xGYO + xGYO2, XCOL_終了, 8, 1, 2)    '罫線
                    End If
                    xGYO2 += 1    '印刷行数+1
                End If

            Next

            If xGYO2 > 0 Then
                Call Sub_ExcelBorder(mySht, xGYO + xGYO2 - 1, 2, xGYO + xGYO2 - 1, XCOL_終了, 9, 1, -4138)    '最終罫線（太線）
            ElseIf P_章省略 = False Then
                ' With nothing written but the section kept, the thick line marks the single empty
                ' row 67.
                Call Sub_ExcelBorder(mySht, xGYO, 2, xGYO, XCOL_終了, 9, 1, -4138)    '最終罫線（太線）
            End If

            '頁数再計算-------------------------------------------------------------------------------
            If xGYO2 = 0 And P_章省略 = True Then
                ' Omission deleted 3 rows; an empty kept section changes nothing; otherwise each
                ' extra entry added one row, e.g. four entries give +3.
                P_追加行数 -= 3
            ElseIf xGYO2 = 0 Then
                P_追加行数 += 0
            Else
                P_追加行数 += 1 * (xGYO2 - 1)
            End If

        End With

        'プログレスバー表示
        frmWait.ProgressBar1.Value += 1
        Application.DoEvents()

    End Sub

    '----------------------------------------------------------------------------------
    '　機能：Excel出力処理：参考図面（６）資料
    '----------------------------------------------------------------------------------
    Private Sub Sub_出力処理05_資料(ByRef mySht As Object)

        Dim i As Integer
        Dim W_TEXT As String
        Dim xGYO As Integer
        Dim xGYO2 As Integer
        Dim flg As Boolean = False

        xGYO2 = 0

        With spr報告書05_資料.Sheets(0)

            '印刷行行取得----------------------------------------------------------------------------------
            For i = 0 To .RowCount - 2
                If .GetText(i, 1).TrimEnd <> "" Then
                    flg = True
                    Exit For
                ' The search stops at the first material that has a name or a set checkbox.
                ElseIf .Cells(i, 2).Value = True Then
                    flg = True
                    Exit For
                End If
            Next

            '章省略の場合----------------------------------------------------------------------------
            If flg = False And P_章省略 = True Then
            Else
                '行数カウント
                xGYO2 = 0
                '画像表示枠罫線
                Call Sub_ExcelBorder(mySht, 68 + P_追加行数, 2, 68 + P_追加行数, XCOL_終了, 8, 1, -4138)
                '資料情報
                For i = 0 To .RowCount - 2
                    ' Every material row is written to row 70 plus its index, including blank
                    ' ones, so no rows are inserted and this section never changes P_追加行数 when
                    ' kept.
                    W_TEXT = ""
                    Dim addtext As Boolean = False
                    W_TEXT = .GetText(i, 1).TrimEnd
                    Call mod共通関数.Sub_EXCELCell(mySht, 70 + xGYO2 + P_追加行数, 6, W_TEXT, 1) '資料小分類
                    ' CBool turns the checkbox value into ■ or □.
                    addtext = CBool(.Cells(i, 2).Value)
                    Call mod共通関数.Sub_EXCELCell(mySht, 70 + xGYO2 + P_追加行数, 10, IIf(addtext, "■", "□"), 1) '(１)特定した部分に係る情報
                    W_TEXT = .Cells(i, 3).Text
                    ' Column 4 is added in full-width parentheses only when it is not blank.
                    If (.Cells(i, 4).Text.Trim <> "") Then W_TEXT = W_TEXT & "（" & .Cells(i, 4).Text & "）"
                    Call mod共通関数.Sub_EXCELCell(mySht, 70 + xGYO2 + P_追加行数, 11, W_TEXT, 1) '資料概要欄（編集）

                    xGYO2 += 1    '印刷行数+1

                Next                '画像表示枠罫線備考
                W_TEXT = ""
                ' The last grid row is remarks and goes to the fixed row 104.
                W_TEXT = .Cells(.RowCount - 1, 1).Text
                Call mod共通関数.Sub_EXCELCell(mySht, 104 + P_追加行数, 6, W_TEXT, 0) '資料小分類

            End If

            '章省略の場合----------------------------------------------------------------------------
            If flg = False And P_章省略 = True Then
                '行削除
                xGYO = 68 + P_追加行数
                ' Rows 68 through 104 are 37 rows, which matches the decrement that follows.
                xGYO2 = 104 + P_追加行数

                mySht.Range(xGYO.ToString & ":" & xGYO2.ToString).Delete()
                P_追加行数 -= 37
            Else
            End If

        End With
        'プログレスバー表示
        frmWait.ProgressBar1.Value += 1
        Application.DoEvents()
    End Sub
End Class
