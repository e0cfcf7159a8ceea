' Writes chapter 8, chapter 9 and the supplementary remarks of a land survey report into an Excel
' worksheet template, using the form's spreadsheet grids, its text boxes and the chapter 9 image
' records. When P_章省略 is set and a section has no input, its template rows are deleted; otherwise
' the section is filled in. Variable-length tables grow by copying a template row or shrink by
' deleting rows. Every address is a fixed template row plus P_追加行数, which is not reset here. It is
' adjusted after each insert or delete, so the sections must be written top to bottom in sheet
' order.
Imports FarPoint.Win.Spread
Imports ZendaNex

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' mySht is used late-bound as an Excel worksheet (Range, Copy, Insert, Delete, RowHeight). The
    ''' routine has no return value; its effects are the sheet edits and the new value left in
    ''' P_追加行数.
    ''' </summary>
    Private Sub Sub_出力処理5(ByRef mySht As Object)
        Dim i As Integer
        Dim j As Boolean
        Dim k As Boolean
        Dim ii As Integer
        Dim idx As Integer
        Dim 文字列 As String
        Dim filestr As String

        Dim myDT As DataTable
        Dim myDT1 As DataTable

        Dim txt文字列 As String

        ' The chapter 8 section counts as filled when any of its ten checkbox cells is True. Cells
        ' (0,1) and (0,3) are not examined.
        With spr報告書08.Sheets(0)
            k = False

            If .Cells(0, 0).Value = True Then k = True
            If .Cells(0, 2).Value = True Then k = True
            If .Cells(0, 4).Value = True Then k = True
            If .Cells(1, 0).Value = True Then k = True
            If .Cells(1, 1).Value = True Then k = True
            If .Cells(1, 2).Value = True Then k = True
            If .Cells(1, 3).Value = True Then k = True
            If .Cells(1, 4).Value = True Then k = True
            If .Cells(1, 5).Value = True Then k = True
            If .Cells(1, 6).Value = True Then k = True

            ' Removes the section's three template rows, 141 to 143, and lowers the offset by the
            ' same three so later template row numbers stay aligned.
            If k = False And P_章省略 = True Then
                mySht.Range(CStr(141 + P_追加行数) & ":" & CStr(143 + P_追加行数)).Delete()
                P_追加行数 = P_追加行数 - 3
            Else
                ' Row 142 gets one cell holding two lines: the three area checkboxes, then after
                ' vbNewLine a caption line under them. A ticked box prints ■ and an unticked one
                ' prints □.
                j = .Cells(0, 0).Value
                txt文字列 = IIf(j = True, "■", "□") & "市街地地域　　　　"
                j = .Cells(0, 2).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "村落・農耕地域　　　　"
                j = .Cells(0, 4).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "山林・原野地域" & vbNewLine
                txt文字列 = txt文字列 & "　（甲２まで）　　　　　　（乙１まで）　　　　　　（乙３まで）"
                Call Sub_EXCELCell(mySht, 142 + P_追加行数, 8, txt文字列, 1)

                ' Row 143 lists the seven classification boxes from grid row 1, columns 0 to 6, in
                ' order.
                j = .Cells(1, 0).Value
                txt文字列 = IIf(j = True, "■", "□") & "甲１　　"
                j = .Cells(1, 1).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "甲２　　"
                j = .Cells(1, 2).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "甲３　　"
                j = .Cells(1, 3).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "乙１　　"
                j = .Cells(1, 4).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "乙２　　"
                j = .Cells(1, 5).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "乙３　　"
                j = .Cells(1, 6).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "なし"
                Call Sub_EXCELCell(mySht, 143 + P_追加行数, 8, txt文字列, 1)
            End If
        End With

        ' k is rebuilt for chapter 9 from every input that section prints. Checkboxes are tested
        ' for True and text cells for non-empty text, and any hit keeps the whole section.
        k = False
        With spr報告書09_1.Sheets(0)
            If .Cells(0, 0).Value = True Then k = True
            If .Cells(0, 2).Value = True Then k = True
            If .Cells(0, 7).Value = True Then k = True
            If .Cells(1, 0).Value = True Then k = True
            If .Cells(1, 1).Value = True Then k = True
            If .Cells(1, 2).Value = True Then k = True
            If .Cells(2, 0).Value = True Then k = True
            If .Cells(2, 1).Value = True Then k = True
            If .Cells(2, 2).Value = True Then k = True
            If .Cells(2, 3).Value = True Then k = True
            If .Cells(2, 4).Value = True Then k = True
            If .Cells(2, 5).Value = True Then k = True
            If .Cells(2, 6).Value = True Then k = True
            If .Cells(2, 7).Value = True Then k = True
            If .Cells(3, 0).Value = True Then k = True
            If .Cells(3, 2).Value = True Then k = True
            If .Cells(3, 4).Value = True Then k = True
            If .Cells(3, 5).Value = True Then k = True
            If .Cells(3, 7).Value = True Then k = True
            If .Cells(4, 0).Text <> "" Then k = True
            If .Cells(4, 4).Text <> "" Then k = True
        End With
        ' For the three point tables only the point-name column is tested here. The later row
        ' counting also looks at the type and marker columns.
        With spr報告書09_2.Sheets(0)
            For idx = 0 To .RowCount - 1
                If .Cells(idx, COL_09_点名).Text <> "" Then
                    k = True
                    Exit For
                End If
            Next
            If ii > 0 Then k = True
        End With
        With spr報告書09_3.Sheets(0)
            For idx = 0 To .RowCount - 1
                If .Cells(idx, COL_09_点名).Text <> "" Then
                    k = True
                    Exit For
                End If
            Next
        End With
        With spr報告書09_4.Sheets(0)
            For idx = 0 To .RowCount - 1
                If .Cells(idx, COL_09_点名).Text <> "" Then
                    k = True
                    Exit For
                End If
            Next
        End With
        filestr = "SELECT * FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' AND 章 = 9 AND 行番号 = 0 ORDER BY 表示順"
        myDT = Fun_GetTableDataMDB(filestr)
        ' Using disposes the table afterwards. The Nothing test comes first so a failed lookup
        ' does not throw on Rows.
        Using myDT
            If Not myDT Is Nothing AndAlso myDT.Rows.Count > 0 Then
                k = True
            End If
        End Using
        If txt測量不能理由.Text <> "" Then k = True
        With spr報告書09_5.Sheets(0)
            If .Cells(0, 0).Value = True Then k = True
            If .Cells(0, 1).Value = True Then k = True
            If .Cells(0, 2).Value = True Then k = True
            If .Cells(1, 0).Text <> "" Then k = True
            If .Cells(1, 4).Text <> "" Then k = True
        End With
        With spr報告書09_6.Sheets(0)
            For idx = 0 To .RowCount - 1
                If .Cells(idx, 0).Text <> "" Then
                    k = True
                    Exit For
                End If
            Next
        End With

        If k = False And P_章省略 = True Then
            ' Both 3-row photo layouts are still in place, so the chapter ends at row 177. The
            ' rows below assume one layout gone uncounted, so the offset drops by 31.
            mySht.Range(CStr(144 + P_追加行数) & ":" & CStr(177 + P_追加行数)).Delete()
            P_追加行数 = P_追加行数 - 31
        Else
            ' Row 146 holds the coordinate system. A ticked option with a value shows that value
            ' in parentheses. An unticked one keeps an empty pair padded with full-width spaces,
            ' so the line keeps its shape either way.
            With spr報告書09_1.Sheets(0)
                j = .Cells(0, 0).Value
                txt文字列 = "　" & IIf(j = True, "■", "□") & "世界測地系　　"
                j = .Cells(0, 2).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "変換パラメータ（"
                If j = True Then
                    txt文字列 = txt文字列 & .Cells(0, 4).Text & "）　　　"
                Else
                    txt文字列 = txt文字列 & "　　　　　）　　　"
                End If
                j = .Cells(0, 7).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "任意座標（"
                If j = True Then
                    txt文字列 = txt文字列 & .Cells(0, 8).Text & "）"
                Else
                    txt文字列 = txt文字列 & "　　　　　）"
                End If
                Call Sub_EXCELCell(mySht, 146 + P_追加行数, 8, txt文字列, 1)

                ' Row 147 holds the instrument: TS, GNSS, or other with grid cell (1,3) as its
                ' text.
                j = .Cells(1, 0).Value
                txt文字列 = "　" & IIf(j = True, "■", "□") & "TS　　"
                j = .Cells(1, 1).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "GNSS　"
                j = .Cells(1, 2).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "その他（"
                If j = True Then
                    txt文字列 = txt文字列 & .Cells(1, 3).Text & "）"
                Else
                    txt文字列 = txt文字列 & "　　　　　　　　　　　　　)"
                End If
                Call Sub_EXCELCell(mySht, 147 + P_追加行数, 8, txt文字列, 1)

                ' Row 148 lists seven observation-method boxes from grid row 2, columns 0 to 6.
                ' Column 7 is "other", with its text taken from column 8.
                j = .Cells(2, 0).Value
                txt文字列 = "　" & IIf(j = True, "■", "□") & "放射　"
                j = .Cells(2, 1).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "結合　"
                j = .Cells(2, 2).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "閉合　"
                j = .Cells(2, 3).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "交会　"
                j = .Cells(2, 4).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "単回　"
                j = .Cells(2, 5).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "対回　"
                j = .Cells(2, 6).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "平均　"
                j = .Cells(2, 7).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "その他（"
                If j = True Then
                    txt文字列 = txt文字列 & .Cells(2, 8).Text & "）"
                Else
                    txt文字列 = txt文字列 & "　　　　　　　）"
                End If
                Call Sub_EXCELCell(mySht, 148 + P_追加行数, 8, txt文字列, 1)

                ' Row 149 holds the GNSS methods from grid row 3, columns 0, 2, 4, 5 and 7. Each
                ' of the first four is preceded by an extra full-width space.
                j = .Cells(3, 0).Value
                txt文字列 = "　" & IIf(j = True, "■", "□") & "スタティック　"
                j = .Cells(3, 2).Value
                txt文字列 = txt文字列 & "　" & IIf(j = True, "■", "□") & "短縮スタティック　"
                j = .Cells(3, 4).Value
                txt文字列 = txt文字列 & "　" & IIf(j = True, "■", "□") & "RTK　"
                j = .Cells(3, 5).Value
                txt文字列 = txt文字列 & "　" & IIf(j = True, "■", "□") & "ネットワーク型RTK　"
                j = .Cells(3, 7).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "その他（"
                If j = True Then
                    txt文字列 = txt文字列 & .Cells(3, 8).Text & "）"
                Else
                    txt文字列 = txt文字列 & "　　　　　　　）"
                End If
                Call Sub_EXCELCell(mySht, 149 + P_追加行数, 8, txt文字列, 1)

                ' Row 150 takes two free-text cells from grid row 4, placed at sheet columns 8 and
                ' 18.
                txt文字列 = "　" & .Cells(4, 0).Text
                Call Sub_EXCELCell(mySht, 150 + P_追加行数, 8, txt文字列, 1)
                txt文字列 = "　" & .Cells(4, 4).Text
                Call Sub_EXCELCell(mySht, 150 + P_追加行数, 18, txt文字列, 1)
            End With

            ' The template has three data rows for this table (152 to 154). A grid row counts when
            ' any of its three columns has text. This first pass only counts them, so the template
            ' can be resized before anything is written.
            With spr報告書09_2.Sheets(0)
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, COL_09_点名).Text <> "" Or .Cells(idx, COL_09_種別).Text <> "" Or .Cells(idx, COL_09_標識).Text <> "" Then j = True
                    If j = True Then ii = ii + 1
                Next
                ' Copying row 153 and inserting it at row 154 adds one formatted row per entry
                ' beyond three. For example, ii = 5 runs the loop twice, giving five rows.
                If ii > 3 Then
                    For idx = 4 To ii
                        mySht.Range(CStr(153 + P_追加行数) & ":" & CStr(153 + P_追加行数)).Copy()
                        mySht.Range(CStr(154 + P_追加行数) & ":" & CStr(154 + P_追加行数)).Insert()
                    Next
                Else
                    ' With 0 or 1 entries, rows 152 to 153 are deleted, leaving one row. With 2
                    ' entries only row 153 goes. With exactly 3 the template is left as it is.
                    If ii < 2 Then
                        mySht.Range(CStr(152 + P_追加行数) & ":" & CStr(153 + P_追加行数)).Delete()
                    ElseIf ii = 2 Then
                        mySht.Range(CStr(153 + P_追加行数) & ":" & CStr(153 + P_追加行数)).Delete()
                    End If
                End If
                ' ii now counts written rows, so blank grid rows are skipped without leaving gaps.
                ' Point name, type and marker go to sheet columns 8, 16 and 28.
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, COL_09_点名).Text <> "" Or .Cells(idx, COL_09_種別).Text <> "" Or .Cells(idx, COL_09_標識).Text <> "" Then j = True
                    If j = True Then
                        txt文字列 = .Cells(idx, COL_09_点名).Text
                        Call Sub_EXCELCell(mySht, 152 + ii + P_追加行数, 8, txt文字列, 1)
                        txt文字列 = .Cells(idx, COL_09_種別).Text
                        Call Sub_EXCELCell(mySht, 152 + ii + P_追加行数, 16, txt文字列, 1)
                        txt文字列 = .Cells(idx, COL_09_標識).Text
                        Call Sub_EXCELCell(mySht, 152 + ii + P_追加行数, 28, txt文字列, 1)
                        ii = ii + 1
                    End If
                Next
                ' The offset change matches the resize: 0 or 1 entries give -2, 2 gives -1, 3
                ' gives 0, and 5 gives +2. The zero case needs its own branch because ii - 3 would
                ' give -3 while only two rows were removed.
                If ii = 0 Then
                    P_追加行数 = P_追加行数 - 2
                Else
                    P_追加行数 = P_追加行数 + (ii - 3)
                End If
            End With

            ' Same count, resize, write and offset steps as the previous table. It applies to
            ' template rows 156 to 158 and copies row 157 when growing.
            With spr報告書09_3.Sheets(0)
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, COL_09_点名).Text <> "" Or .Cells(idx, COL_09_種別).Text <> "" Or .Cells(idx, COL_09_標識).Text <> "" Then j = True
                    If j = True Then ii = ii + 1
                Next
                If ii > 3 Then
                    For idx = 4 To ii
                        mySht.Range(CStr(157 + P_追加行数) & ":" & CStr(157 + P_追加行数)).Copy()
                        mySht.Range(CStr(158 + P_追加行数) & ":" & CStr(158 + P_追加行数)).Insert()
                    Next
                Else
                    If ii < 2 Then
                        mySht.Range(CStr(156 + P_追加行数) & ":" & CStr(157 + P_追加行数)).Delete()
                    ElseIf ii = 2 Then
                        mySht.Range(CStr(157 + P_追加行数) & ":" & CStr(157 + P_追加行数)).Delete()
                    End If
                End If
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, COL_09_点名).Text <> "" Or .Cells(idx, COL_09_種別).Text <> "" Or .Cells(idx, COL_09_標識).Text <> "" Then j = True
                    If j = True Then
                        txt文字列 = .Cells(idx, COL_09_点名).Text
                        Call Sub_EXCELCell(mySht, 156 + ii + P_追加行数, 8, txt文字列, 1)
                        txt文字列 = .Cells(idx, COL_09_種別).Text
                        Call Sub_EXCELCell(mySht, 156 + ii + P_追加行数, 16, txt文字列, 1)
                        txt文字列 = .Cells(idx, COL_09_標識).Text
                        Call Sub_EXCELCell(mySht, 156 + ii + P_追加行数, 28, txt文字列, 1)
                        ii = ii + 1
                    End If
                Next
                If ii = 0 Then
                    P_追加行数 = P_追加行数 - 2
                Else
                    P_追加行数 = P_追加行数 + (ii - 3)
                End If
            End With

            ' Same pattern again for template rows 160 to 162, copying row 161 when growing.
            With spr報告書09_4.Sheets(0)
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, COL_09_点名).Text <> "" Or .Cells(idx, COL_09_種別).Text <> "" Or .Cells(idx, COL_09_標識).Text <> "" Then j = True
                    If j = True Then ii = ii + 1
                Next
                If ii > 3 Then
                    For idx = 4 To ii
                        mySht.Range(CStr(161 + P_追加行数) & ":" & CStr(161 + P_追加行数)).Copy()
                        mySht.Range(CStr(162 + P_追加行数) & ":" & CStr(162 + P_追加行数)).Insert()
                    Next
                Else
                    If ii < 2 Then
                        mySht.Range(CStr(160 + P_追加行数) & ":" & CStr(161 + P_追加行数)).Delete()
                    ElseIf ii = 2 Then
                        mySht.Range(CStr(161 + P_追加行数) & ":" & CStr(161 + P_追加行数)).Delete()
                    End If
                End If
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, COL_09_点名).Text <> "" Or .Cells(idx, COL_09_種別).Text <> "" Or .Cells(idx, COL_09_標識).Text <> "" Then j = True
                    If j = True Then
                        txt文字列 = .Cells(idx, COL_09_点名).Text
                        Call Sub_EXCELCell(mySht, 160 + ii + P_追加行数, 8, txt文字列, 1)
                        txt文字列 = .Cells(idx, COL_09_種別).Text
                        Call Sub_EXCELCell(mySht, 160 + ii + P_追加行数, 16, txt文字列, 1)
                        txt文字列 = .Cells(idx, COL_09_標識).Text
                        Call Sub_EXCELCell(mySht, 160 + ii + P_追加行数, 28, txt文字列, 1)
                        ii = ii + 1
                    End If
                Next
                If ii = 0 Then
                    P_追加行数 = P_追加行数 - 2
                Else
                    P_追加行数 = P_追加行数 + (ii - 3)
                End If
            End With

            ' The template has two 3-row photo blocks: 163 to 165, used two pictures per block,
            ' and 166 to 168, used one picture per block. One block is deleted without changing
            ' the offset. Afterwards the kept block sits at 163, and the later row numbers are
            ' counted as if one block were gone. Indexes 2 and 3 also raise the kept block's first
            ' row to 306 points. Any other index deletes neither block.
            Select Case cmb画像出力サイズ09.SelectedIndex
                Case 0
                    mySht.Range(CStr(166 + P_追加行数) & ":" & CStr(168 + P_追加行数)).Delete()
                Case 1
                    mySht.Range(CStr(163 + P_追加行数) & ":" & CStr(165 + P_追加行数)).Delete()
                Case 2
                    ' The height is set on row 163 before row 166 is deleted. Row 163 does not
                    ' move when the rows below it are removed.
                    mySht.Range(CStr(163 + P_追加行数) & ":" & CStr(163 + P_追加行数)).RowHeight = 306.0
                    mySht.Range(CStr(166 + P_追加行数) & ":" & CStr(168 + P_追加行数)).Delete()
                Case 3
                    ' For index 3 the height goes on row 166 while it is still there. Deleting
                    ' rows 163 to 165 then moves it up to 163.
                    mySht.Range(CStr(166 + P_追加行数) & ":" & CStr(166 + P_追加行数)).RowHeight = 306.0
                    mySht.Range(CStr(163 + P_追加行数) & ":" & CStr(165 + P_追加行数)).Delete()
            End Select

            ' Same query as the emptiness check, run again for the records to print, in 表示順 order.
            filestr = "SELECT * FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' AND 章 = 9 AND 行番号 = 0 ORDER BY 表示順"
            ii = 0
            myDT1 = Fun_GetTableDataMDB(filestr)
            Using myDT1
                If Not myDT1 Is Nothing AndAlso myDT1.Rows.Count > 0 Then
                    Select Case cmb画像出力サイズ09.SelectedIndex
                        Case 0, 2
                            ' Two pictures share a block, so ceil(n/2) - 1 extra blocks are
                            ' inserted. For example, n = 3 or 4 inserts one (the loop runs only at
                            ' idx 3) and n = 5 inserts two (idx 3 and 5).
                            If myDT1.Rows.Count > 2 Then
                                For idx = 3 To myDT1.Rows.Count Step 2
                                    mySht.Range(CStr(163 + P_追加行数) & ":" & CStr(165 + P_追加行数)).Copy()
                                    mySht.Range(CStr(166 + P_追加行数) & ":" & CStr(168 + P_追加行数)).Insert()
                                Next
                            End If
                            ' Even records start a new block on the left and odd records fill the
                            ' right half. ii is the zero-based block index, so block ii begins at
                            ' template row 163 + 3 * ii. Title, date and remarks occupy its three
                            ' rows.
                            For idx = 0 To myDT1.Rows.Count - 1
                                If idx Mod 2 = 0 Then
                                    If idx > 0 Then ii = ii + 1
                                    txt文字列 = myDT1.Rows(idx).Item("タイトル").ToString
                                    Call Sub_EXCELCell(mySht, 163 + ii * 3 + P_追加行数, 2, txt文字列, 1)
                                    txt文字列 = myDT1.Rows(idx).Item("撮影年月日").ToString
                                    Call Sub_EXCELCell(mySht, 164 + ii * 3 + P_追加行数, 10, txt文字列, 1)
                                    txt文字列 = myDT1.Rows(idx).Item("備考").ToString
                                    Call Sub_EXCELCell(mySht, 165 + ii * 3 + P_追加行数, 10, txt文字列, 1)
                                    txt文字列 = myDT1.Rows(idx).Item("ファイル名").ToString
                                    文字列 = P_画像保存先パス & "\9\" & txt文字列
                                    ' The left picture is anchored at the block's first row,
                                    ' column 5. The right picture at the same row uses column 25.
                                    Call Sub_Excel画像挿入2(mySht, 163 + ii * 3 + P_追加行数, 5, 1, 15, 文字列, 0)
                                Else
                                    txt文字列 = myDT1.Rows(idx).Item("タイトル").ToString
                                    Call Sub_EXCELCell(mySht, 163 + ii * 3 + P_追加行数, 21, txt文字列, 1)
                                    txt文字列 = myDT1.Rows(idx).Item("撮影年月日").ToString
                                    Call Sub_EXCELCell(mySht, 164 + ii * 3 + P_追加行数, 30, txt文字列, 1)
                                    txt文字列 = myDT1.Rows(idx).Item("備考").ToString
                                    Call Sub_EXCELCell(mySht, 165 + ii * 3 + P_追加行数, 30, txt文字列, 1)
                                    txt文字列 = myDT1.Rows(idx).Item("ファイル名").ToString
                                    文字列 = P_画像保存先パス & "\9\" & txt文字列
                                    Call Sub_Excel画像挿入2(mySht, 163 + ii * 3 + P_追加行数, 25, 1, 16, 文字列, 0)
                                End If
                            Next
                        Case Else
                            ' One picture per block, so n - 1 extra blocks are inserted. Each
                            ' record fills its own block, and its picture is anchored at column 5.
                            If myDT1.Rows.Count > 1 Then
                                For idx = 2 To myDT1.Rows.Count
                                    mySht.Range(CStr(163 + P_追加行数) & ":" & CStr(165 + P_追加行数)).Copy()
                                    mySht.Range(CStr(166 + P_追加行数) & ":" & CStr(168 + P_追加行数)).Insert()
                                Next
                            End If
                            For idx = 0 To myDT1.Rows.Count - 1
                                If idx > 0 Then ii = ii + 1
                                txt文字列 = myDT1.Rows(idx).Item("タイトル").ToString
                                Call Sub_EXCELCell(mySht, 163 + ii * 3 + P_追加行数, 2, txt文字列, 1)
                                txt文字列 = myDT1.Rows(idx).Item("撮影年月日").ToString
                                Call Sub_EXCELCell(mySht, 164 + ii * 3 + P_追加行数, 10, txt文字列, 1)
                                txt文字列 = myDT1.Rows(idx).Item("備考").ToString
                                Call Sub_EXCELCell(mySht, 165 + ii * 3 + P_追加行数, 10, txt文字列, 1)
                                txt文字列 = myDT1.Rows(idx).Item("ファイル名").ToString
                                文字列 = P_画像保存先パス & "\9\" & txt文字列
                                Call Sub_Excel画像挿入2(mySht, 163 + ii * 3 + P_追加行数, 5, 1, 36, 文字列, 0)
                            Next
                    End Select
                    ' ii ends as the last block index, which equals the number of inserted blocks.
                    ' For example, five two-up records end with ii = 2 and add 6 to the offset.
                    ' With no records the single template block stays blank and the offset is
                    ' unchanged.
                    If ii > 0 Then P_追加行数 = P_追加行数 + ii * 3
                End If
            End Using
            ' Row 166, the reason surveying could not be done, is written with final argument 0,
            ' unlike most cells here, which pass 1.
            txt文字列 = txt測量不能理由.Text
            Call Sub_EXCELCell(mySht, 166 + P_追加行数, 8, txt文字列, 0)

            ' Row 168 gets the instrument boxes from grid row 0. Row 169 gets two text cells from
            ' grid row 1, placed at sheet columns 8 and 18.
            With spr報告書09_5.Sheets(0)
                j = .Cells(0, 0).Value
                txt文字列 = "　" & IIf(j = True, "■", "□") & "TS　　"
                j = .Cells(0, 1).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "GNSS　　"
                j = .Cells(0, 2).Value
                txt文字列 = txt文字列 & IIf(j = True, "■", "□") & "その他（"
                If j = True Then
                    txt文字列 = txt文字列 & .Cells(0, 4).Text & "）"
                Else
                    txt文字列 = txt文字列 & "　　　　　　　　　　　　　)"
                End If
                Call Sub_EXCELCell(mySht, 168 + P_追加行数, 8, txt文字列, 1)
                txt文字列 = "　" & .Cells(1, 0).Text
                Call Sub_EXCELCell(mySht, 169 + P_追加行数, 8, txt文字列, 1)
                txt文字列 = "　" & .Cells(1, 4).Text
                Call Sub_EXCELCell(mySht, 169 + P_追加行数, 18, txt文字列, 1)
            End With

            ' Six-column table with template rows 172 to 174. It uses the same count, resize,
            ' write and offset rules as the point tables, and copies row 173 when growing.
            With spr報告書09_6.Sheets(0)
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, 0).Text <> "" Or .Cells(idx, 1).Text <> "" Or .Cells(idx, 2).Text <> "" Or .Cells(idx, 3).Text <> "" Or .Cells(idx, 4).Text <> "" Or .Cells(idx, 5).Text <> "" Then j = True
                    If j = True Then ii = ii + 1
                Next
                If ii > 3 Then
                    For idx = 4 To ii
                        mySht.Range(CStr(173 + P_追加行数) & ":" & CStr(173 + P_追加行数)).Copy()
                        mySht.Range(CStr(174 + P_追加行数) & ":" & CStr(174 + P_追加行数)).Insert()
                    Next
                Else
                    If ii < 2 Then
                        mySht.Range(CStr(172 + P_追加行数) & ":" & CStr(173 + P_追加行数)).Delete()
                    ElseIf ii = 2 Then
                        mySht.Range(CStr(173 + P_追加行数) & ":" & CStr(173 + P_追加行数)).Delete()
                    End If
                End If
                ii = 0
                For idx = 0 To .RowCount - 1
                    j = False
                    If .Cells(idx, 0).Text <> "" Or .Cells(idx, 1).Text <> "" Or .Cells(idx, 2).Text <> "" Or .Cells(idx, 3).Text <> "" Or .Cells(idx, 4).Text <> "" Or .Cells(idx, 5).Text <> "" Then j = True
                    If j = True Then
                        txt文字列 = .Cells(idx, 0).Text
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 8, txt文字列, 0)
                        txt文字列 = .Cells(idx, 1).Text
                        ' Each of grid columns 1 to 3 is written as two cells: its integer part,
                        ' then its fractional part one column before the next value. The column
                        ' pairs are 12/17, 18/23 and 24/29.
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 12, Fun_整数部分(txt文字列), 1)
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 17, Fun_小数部分(txt文字列), 1)
                        txt文字列 = .Cells(idx, 2).Text
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 18, Fun_整数部分(txt文字列), 1)
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 23, Fun_小数部分(txt文字列), 1)
                        txt文字列 = .Cells(idx, 3).Text
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 24, Fun_整数部分(txt文字列), 1)
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 29, Fun_小数部分(txt文字列), 1)
                        txt文字列 = .Cells(idx, 4).Text
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 30, txt文字列, 1)
                        txt文字列 = .Cells(idx, 5).Text
                        ' Only the exact texts 要 and 否 tick a box. Any other value, including
                        ' blank, prints both boxes empty.
                        If txt文字列 = "要" Then
                            txt文字列 = "■要　□否"
                        ElseIf txt文字列 = "否" Then
                            txt文字列 = "□要　■否"
                        Else
                            txt文字列 = "□要　□否"
                        End If
                        Call Sub_EXCELCell(mySht, 172 + ii + P_追加行数, 36, txt文字列, 1)
                        ii = ii + 1
                    End If
                Next
                ' Same offset rule as the point tables: 0 or 1 rows give -2, 2 gives -1, and each
                ' row beyond three adds one.
                If ii = 0 Then
                    P_追加行数 = P_追加行数 - 2
                Else
                    P_追加行数 = P_追加行数 + (ii - 3)
                End If
            End With

        End If

        ' The supplementary remarks take template rows 175 to 177 and are written at row 177,
        ' column 2. Whether they are dropped does not depend on chapter 9 being kept or dropped.
        txt文字列 = txt補足特記事項.Text
        If txt文字列 = "" And P_章省略 = True Then
            ' The three rows are removed only when the remarks box is empty and omission is
            ' enabled, and the offset drops by 3 to match.
            mySht.Range(CStr(175 + P_追加行数) & ":" & CStr(177 + P_追加行数)).Delete()
            P_追加行数 = P_追加行数 - 3
        Else
            Call Sub_EXCELCell(mySht, 177 + P_追加行数, 2, txt文字列, 0)
        End If

    End Sub
End Class
