' Copies the parcel owner and heir entries from spr報告書03, then the registration application rows
' from spr報告書04, into the report worksheet passed in as mySht. Each section first counts its
' filled entries, then grows or shrinks a fixed template block in the sheet so it has one slot per
' entry, and then writes the entries into those slots. All worksheet row numbers are template
' positions plus P_追加行数, the running offset of rows already inserted or deleted. This sub changes
' that offset as it inserts and deletes rows, so later output steps find their template rows. The
' spr報告書03 section must run before the spr報告書04 section, because the second section's rows 69 to
' 73 depend on the offset the first section leaves.
Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 所有者・相続人等及び登記申請の情報をEXCELに出力する
    ''' </summary>
    ''' <param name="mySht">ワークシートオブジェクト</param>
    Private Sub Sub_出力処理2(ByRef mySht As Object)
        'EXCELに指定のSHEETで出力
        With spr報告書03.Sheets(0)
            Dim i As Integer
            Dim j As Integer
            Dim k As Integer
            Dim m As Integer
            Dim Count As Integer
            Dim rowSt As Integer
            Dim rowTop As Integer
            Dim rowTop2 As Integer
            ' Used in several ways: it counts filled blocks while searching for the j-th one, then
            ' the owner addresses, then the heir addresses.
            Dim roww As Integer
            Dim s地番 As String
            Dim s氏名 As String
            Dim s住所 As String
            Dim f As Boolean

            '新規取得 現在登録されている名義人人数を確認する
            Count = 0
            f = False

            ' A block starts at a row whose column 0 reads "地番" and runs up to the next such row;
            ' the same test is repeated below to locate the j-th filled block.
            For i = 0 To .RowCount - 1
                If .Cells(i, 0).Text = "地番" Then
                    f = False
                    If .Cells(i, 3).Value = True Then f = True
                    ' A block counts as filled if its first-row checkbox in column 3 is ticked, or
                    ' if the parcel number in column 0 of the next row is not empty.
                    If .Cells(i + 1, 0).Text <> "" Then f = True
                    ' Otherwise the block is filled only if some labelled row inside it has text
                    ' or a ticked checkbox; the first hit ends the scan.
                    For k = i + 1 To .RowCount - 1
                        If .Cells(k, 0).Text = "地番" Then Exit For
                        Select Case .Cells(k, 1).Text
                            Case "住所(登記記録と異なる)", "住所", "氏名", "連絡先（電話番号等）", ""
                                If .Cells(k, 2).Text <> "" Then
                                    f = True
                                    Exit For
                                End If
                            Case "本人確認方法"
                                If .Cells(k, 2).Value = True Or _
                                .Cells(k, 4).Value = True Or _
                                .Cells(k, 7).Value = True Or _
                                .Cells(k, 10).Value = True Then
                                    f = True
                                    Exit For
                                End If
                            Case "持分"
                                If .Cells(k, 2).Value = True Or .Cells(k, 3).Value = True Then
                                    f = True
                                    Exit For
                                End If
                            Case "登記名義人との関係"
                                If .Cells(k, 2).Value = True Or _
                                .Cells(k, 5).Value = True Or _
                                .Cells(k, 9).Value = True Or _
                                .Cells(k, 10).Value = True Then
                                    f = True
                                    Exit For
                                End If
                            Case "立会・確認状況等"
                                If .Cells(k, 3).Text <> "" Or _
                                .Cells(k, 7).Text <> "" Then
                                    f = True
                                    Exit For
                                End If
                        End Select
                    Next
                    ' Blocks whose checkbox and fields are all blank are not counted, so they get
                    ' no slot in the sheet.
                    If f = True Then
                        Count = Count + 1
                    End If
                End If
            Next
            ' When no block is filled and the chapter may be omitted, the whole section is
            ' removed: rows 26 to 68 are 43 rows, the same number as the 14*3+1 taken off the
            ' offset.
            If Count = 0 And P_章省略 = True Then
                mySht.Range(CStr(26 + P_追加行数) & ":" & CStr(68 + P_追加行数)).Delete()
                P_追加行数 = P_追加行数 - (14 * 3 + 1)
            Else
                '名義人３名以上の場合、書式をコピーして追加
                '３名以下の時は、フォームを削除する
                If Count > 3 Then
                    ' The template holds three 14-row blocks at rows 27-40, 41-54 and 55-68. Each
                    ' pass copies the second block and inserts it in front of the third, so
                    ' Count=5 adds 28 rows.
                    For j = 4 To Count
                        mySht.Range(CStr(41 + P_追加行数) & ":" & CStr(54 + P_追加行数)).Copy()
                        mySht.Range(CStr(55 + P_追加行数) & ":" & CStr(68 + P_追加行数)).Insert()
                    Next
                ElseIf Count < 2 Then
                    ' Count of 0 or 1 keeps only the first block and deletes the other two (28
                    ' rows).
                    mySht.Range(CStr(41 + P_追加行数) & ":" & CStr(68 + P_追加行数)).Delete()
                ElseIf Count = 2 Then
                    ' Count of 2 deletes the second template block, which leaves two blocks.
                    mySht.Range(CStr(41 + P_追加行数) & ":" & CStr(54 + P_追加行数)).Delete()
                End If
                ' Block j is written at template rows shifted by (j-1)*14. The owner and heir rows
                ' inserted by earlier passes are already included in P_追加行数.
                For j = 1 To Count
                    '表を埋める
                    roww = 0
                    For i = 0 To .RowCount - 1
                        If .Cells(i, 0).Text = "地番" Then
                            f = False
                            If .Cells(i, 3).Value = True Then f = True
                            If .Cells(i + 1, 0).Text <> "" Then f = True
                            For k = i + 1 To .RowCount - 1
                                If .Cells(k, 0).Text = "地番" Then Exit For
                                Select Case .Cells(k, 1).Text
                                    Case "住所(登記記録と異なる)", "住所", "氏名", "連絡先（電話番号等）", ""
                                        If .Cells(k, 2).Text <> "" Then
                                            f = True
                                            Exit For
                                        End If
                                    Case "本人確認方法"
                                        If .Cells(k, 2).Value = True Or _
                                        .Cells(k, 4).Value = True Or _
                                        .Cells(k, 7).Value = True Or _
                                        .Cells(k, 10).Value = True Then
                                            f = True
                                            Exit For
                                        End If
                                    Case "持分"
                                        If .Cells(k, 2).Value = True Or .Cells(k, 3).Value = True Then
                                            f = True
                                            Exit For
                                        End If
                                    Case "登記名義人との関係"
                                        If .Cells(k, 2).Value = True Or _
                                        .Cells(k, 5).Value = True Or _
                                        .Cells(k, 9).Value = True Or _
                                        .Cells(k, 10).Value = True Then
                                            f = True
                                            Exit For
                                        End If
                                    Case "立会・確認状況等"
                                        If .Cells(k, 3).Text <> "" Or _
                                        .Cells(k, 7).Text <> "" Then
                                            f = True
                                            Exit For
                                        End If
                                End Select
                            Next
                            If f = True Then
                                roww = roww + 1
                                ' rowSt becomes the "地番" header row of the j-th filled block,
                                ' using the same filled test as the count, so j and Count stay in
                                ' step.
                                If roww = j Then
                                    rowSt = i
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    ' The parcel number goes to sheet row 28+(j-1)*14, and the first-row checkbox
                    ' becomes ■ or □ on the row just above it.
                    s地番 = .Cells(rowSt + 1, 0).Text
                    Call mod共通関数.Sub_EXCELCell(mySht, CShort(28 + (j - 1) * (36 - 22) + P_追加行数), 2, s地番, 1)
                    f = CBool(.Cells(rowSt, 3).Value)
                    Call mod共通関数.Sub_EXCELCell(mySht, CShort(27 + (j - 1) * (36 - 22) + P_追加行数), 6, "所有権登記名義人（" & IIf(f = True, "■", "□") & "立会人）", 1)
                    '所有者住所をチェック
                    roww = 0
                    ' The number of owners is the number of "住所(登記記録と異なる)" labels between the
                    ' block header and the first "立会人" label.
                    For k = rowSt To .RowCount - 1
                        If .Cells(k, 1).Text = "立会人" Then
                            Exit For
                        ElseIf .Cells(k, 1).Text = "住所(登記記録と異なる)" Then
                            roww = roww + 1
                        End If
                    Next
                    '所有者の項目を人数分コピー、挿入
                    If roww > 1 Then
                        ' Each owner after the first gets a copy of the 5-row owner template (rows
                        ' 28-32 of this block), inserted directly below the first one.
                        For k = 2 To roww
                            mySht.Range(CStr(28 + (j - 1) * (36 - 22) + P_追加行数) & ":" & CStr(32 + (j - 1) * (36 - 22) + P_追加行数)).Copy()
                            mySht.Range(CStr(33 + (j - 1) * (36 - 22) + P_追加行数) & ":" & CStr(37 + (j - 1) * (36 - 22) + P_追加行数)).Insert()
                        Next
                    End If
                    ' The upper bound of a VB For loop is read once, so setting roww back to 0
                    ' inside the loop does not change the number of owners processed.
                    For k = 1 To roww
                        ' The k-th owner's label row is found by scanning from the block header.
                        ' The rows that follow it are read at fixed offsets +1 to +4.
                        roww = 0
                        For m = rowSt + 1 To .RowCount - 1
                            If .Cells(m, 1).Text = "住所(登記記録と異なる)" Then
                                roww = roww + 1
                                If roww = k Then
                                    rowTop = m
                                    Exit For
                                End If
                            End If
                        Next
                        ' Adding 5 for each owner after the first moves the writes into the copied
                        ' rows. That extra offset stays, so the heir rows and later blocks land
                        ' below the inserted rows.
                        If k > 1 Then
                            P_追加行数 = P_追加行数 + 5
                        End If
                        s氏名 = .Cells(rowTop, 2).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(28 + (j - 1) * (36 - 22) + P_追加行数), 13, s氏名, 0)
                        s氏名 = .Cells(rowTop + 1, 2).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(29 + (j - 1) * (36 - 22) + P_追加行数), 13, s氏名, 1)
                        '本人確認をチェック運転免許証(,その他（
                        f = CBool(.Cells(rowTop + 2, 2).Value)
                        ' Each ticked box becomes ■ and each blank one □. The "その他" box adds the
                        ' free text from column 12 in brackets, or blank padding when it is not
                        ' ticked.
                        s氏名 = IIf(f = True, "■", "□") & "運転免許証" & "　"
                        f = CBool(.Cells(rowTop + 2, 4).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "個人番号カード" & "　"
                        f = CBool(.Cells(rowTop + 2, 7).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "面識有り" & "　"
                        f = CBool(.Cells(rowTop + 2, 10).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "その他（"
                        If f = True Then
                            s氏名 = s氏名 & .Cells(rowTop + 2, 12).Text & "）"
                        Else
                            s氏名 = s氏名 & "　　　　）"
                        End If
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(30 + (j - 1) * (36 - 22) + P_追加行数), 13, s氏名, 1)
                        '持分登記記録がどうかチェック単有共有(,その他（
                        f = CBool(.Cells(rowTop + 3, 2).Value)
                        ' The share line works the same way: the 共有 box adds the share text from
                        ' column 5 only when that box is ticked.
                        s氏名 = IIf(f = True, "■", "□") & "単有" & "　"
                        f = CBool(.Cells(rowTop + 3, 3).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "共有（持分"
                        If f = True Then
                            s氏名 = s氏名 & .Cells(rowTop + 3, 5).Text & "）"
                        Else
                            s氏名 = s氏名 & "　　　　）"
                        End If
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(31 + (j - 1) * (36 - 22) + P_追加行数), 13, s氏名, 1)
                        '所有者連絡先をチェック
                        s氏名 = .Cells(rowTop + 4, 2).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(32 + (j - 1) * (36 - 22) + P_追加行数), 13, s氏名, 1)
                    Next
                    '相続人をチェック
                    rowTop = rowTop + (36 - 30)
                    ' The heir entries start 6 rows below the last owner's label row, and the
                    ' search for them stops at the next "所有権登記名義人" label.
                    roww = 0
                    For k = rowTop To .RowCount - 1
                        If .Cells(k, 1).Text = "所有権登記名義人" Then
                            Exit For
                        ElseIf .Cells(k, 1).Text = "住所" Then
                            roww = roww + 1
                        End If
                    Next
                    '相続人の項目を人数分コピー、挿入
                    If roww > 1 Then
                        ' The 7-row heir template (rows 34-40) is copied and inserted at its own
                        ' position, so each copy goes above the original and all heir slots share
                        ' the same layout.
                        For k = 2 To roww
                            mySht.Range(CStr(34 + (j - 1) * 14 + P_追加行数) & ":" & CStr(40 + (j - 1) * 14 + P_追加行数)).Copy()
                            mySht.Range(CStr(34 + (j - 1) * 14 + P_追加行数) & ":" & CStr(40 + (j - 1) * 14 + P_追加行数)).Insert()
                        Next
                    End If
                    For k = 1 To roww
                        roww = 0
                        For m = rowTop To .RowCount - 1
                            If .Cells(m, 1).Text = "住所" Then
                                roww = roww + 1
                                If roww = k Then
                                    rowTop2 = m
                                    Exit For
                                End If
                            End If
                        Next
                        ' Adding 7 for each heir after the first moves the writes onto the next
                        ' heir slot. Like the owner shift, it carries over to later blocks.
                        If k > 1 Then
                            P_追加行数 = P_追加行数 + 7
                        End If
                        s氏名 = .Cells(rowTop2, 2).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(34 + (j - 1) * 14 + P_追加行数), 13, s氏名, 0)
                        s氏名 = .Cells(rowTop2 + 1, 2).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(35 + (j - 1) * 14 + P_追加行数), 13, s氏名, 1)
                        '本人確認をチェック運転免許証(,その他（
                        f = CBool(.Cells(rowTop2 + 2, 2).Value)
                        s氏名 = IIf(f = True, "■", "□") & "運転免許証" & "　"
                        f = CBool(.Cells(rowTop2 + 2, 4).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "個人番号カード" & "　"
                        f = CBool(.Cells(rowTop2 + 2, 7).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "面識有り" & "　"
                        f = CBool(.Cells(rowTop2 + 2, 10).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "その他（"
                        If f = True Then
                            s氏名 = s氏名 & .Cells(rowTop2 + 2, 12).Text & "）"
                        Else
                            s氏名 = s氏名 & "　　　　）"
                        End If
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(36 + (j - 1) * 14 + P_追加行数), 13, s氏名, 1)
                        '登記名義人との関係を一部Excelに出力
                        '親族,管理者(,その他（
                        f = CBool(.Cells(rowTop2 + 3, 2).Value)
                        ' The relation line reads four checkboxes in columns 2, 5, 9 and 10. The
                        ' first, second and fourth add their free text from columns 3, 6 and 12.
                        s氏名 = IIf(f = True, "■", "□") & "親族（"
                        If f = True Then
                            s氏名 = s氏名 & .Cells(rowTop2 + 3, 3).Text & "）"
                        Else
                            s氏名 = s氏名 & "　　　　）"
                        End If
                        f = CBool(.Cells(rowTop2 + 3, 5).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "管理者（"
                        If f = True Then
                            s氏名 = s氏名 & .Cells(rowTop2 + 3, 6).Text & "）"
                        Else
                            s氏名 = s氏名 & "　　　　）"
                        End If
                        f = CBool(.Cells(rowTop2 + 3, 9).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "代表者" & "　"
                        f = CBool(.Cells(rowTop2 + 3, 10).Value)
                        s氏名 = s氏名 & IIf(f = True, "■", "□") & "その他（"
                        If f = True Then
                            s氏名 = s氏名 & .Cells(rowTop2 + 3, 12).Text & "）"
                        Else
                            s氏名 = s氏名 & "　　　　）"
                        End If
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(37 + (j - 1) * 14 + P_追加行数), 13, s氏名, 1)
                        '所有者連絡先をチェック
                        s氏名 = .Cells(rowTop2 + 4, 2).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(38 + (j - 1) * 14 + P_追加行数), 13, s氏名, 1)
                        ' The attendance line is built from the text in column 3, the text in
                        ' column 7 and the checkbox in column 11.
                        s地番 = .Cells(rowTop2 + 5, 3).Text
                        s住所 = .Cells(rowTop2 + 5, 7).Text
                        f = CBool(.Cells(rowTop2 + 5, 11).Value)
                        If f = True Then
                            s氏名 = s地番 & "　立会・確認"
                        Else
                            If CStr(s地番) <> "" Then
                                s氏名 = s地番 & "　立会"
                                If s住所 <> "" Then
                                    s氏名 = s氏名 & "・" & s住所 & "　確認"
                                End If
                            Else
                                If s住所 <> "" Then
                                    s氏名 = s住所 & "　確認"
                                Else
                                    s氏名 = ""
                                End If
                            End If
                        End If
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(39 + (j - 1) * 14 + P_追加行数), 13, s氏名, 1)
                        s氏名 = .Cells(rowTop2 + 6, 2).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(40 + (j - 1) * 14 + P_追加行数), 13, s氏名, 0)
                    Next
                Next
                ' This undoes the net template change. Count=1 deleted 28 rows, so it gives -28.
                ' Count=2 gives -14, Count=3 gives 0 and Count=5 gives +28. Count 0 is only
                ' reached here when the chapter is not omitted.
                If Count = 0 Then
                    P_追加行数 = P_追加行数 - 28
                Else
                    P_追加行数 = P_追加行数 + (Count - 3) * 14
                End If
            End If
        End With
        ' The second part lists registration applications. A grid row counts if any of its five
        ' columns has text.
        With spr報告書04.Sheets(0)
            Dim i As Integer
            Dim count As Integer
            Dim flag As Boolean

            count = 0
            For i = 0 To .RowCount - 1
                flag = False
                If .Cells(i, COL_04_申請番号).Text <> "" Or .Cells(i, COL_04_地番).Text <> "" Or .Cells(i, COL_04_原因日付).Text <> "" Or .Cells(i, COL_04_原因).Text <> "" Or .Cells(i, COL_04_登記原因).Text <> "" Then
                    flag = True
                End If
                If flag = True Then count = count + 1
            Next
            ' With no rows and the chapter omitted, the 5-row section (rows 69 to 73) is deleted
            ' and the offset drops by 5.
            If count = 0 And P_章省略 = True Then
                mySht.Range(CStr(69 + P_追加行数) & ":" & CStr(73 + P_追加行数)).Delete()
                P_追加行数 = P_追加行数 - (73 - 69 + 1)
            Else
                ' The template has three data rows (71 to 73). Each extra entry copies row 72 and
                ' inserts it at row 73.
                If count > 3 Then
                    For i = 4 To count
                        mySht.Range(CStr(72 + P_追加行数) & ":" & CStr(72 + P_追加行数)).Copy()
                        mySht.Range(CStr(73 + P_追加行数) & ":" & CStr(73 + P_追加行数)).Insert()
                    Next
                ElseIf count < 2 Then
                    ' With one entry or none, only row 71 is kept. Rows 72 and 73 are deleted.
                    mySht.Range(CStr(72 + P_追加行数) & ":" & CStr(73 + P_追加行数)).Delete()
                ElseIf count = 2 Then
                    mySht.Range(CStr(72 + P_追加行数) & ":" & CStr(72 + P_追加行数)).Delete()
                End If
                Dim row As Integer
                Dim s氏名 As String
                count = 0
                ' Filled rows are written in grid order to consecutive sheet rows starting at 71,
                ' so empty grid rows leave no gaps.
                For row = 0 To .RowCount - 1
                    flag = False
                    If .Cells(row, COL_04_申請番号).Text <> "" Or .Cells(row, COL_04_地番).Text <> "" Or .Cells(row, COL_04_原因日付).Text <> "" Or .Cells(row, COL_04_原因).Text <> "" Or .Cells(row, COL_04_登記原因).Text <> "" Then
                        flag = True
                    End If
                    If flag = True Then
                        s氏名 = .Cells(row, COL_04_申請番号).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(71 + count + P_追加行数), 2, s氏名, 1)
                        s氏名 = .Cells(row, COL_04_地番).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(71 + count + P_追加行数), 5, s氏名, 0)
                        s氏名 = .Cells(row, COL_04_原因日付).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(71 + count + P_追加行数), 9, s氏名, 1)
                        s氏名 = .Cells(row, COL_04_原因).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(71 + count + P_追加行数), 15, s氏名, 1)
                        s氏名 = .Cells(row, COL_04_登記原因).Text
                        Call mod共通関数.Sub_EXCELCell(mySht, CShort(71 + count + P_追加行数), 22, s氏名, 0)
                        count = count + 1
                    End If
                Next
                ' count=0 means two data rows were deleted, so the offset drops by 2. Otherwise
                ' count-3 matches the rows added or removed: count=1 gives -2 and count=5 gives
                ' +2.
                If count = 0 Then
                    P_追加行数 = P_追加行数 - 2
                Else
                    P_追加行数 = P_追加行数 + count - 3
                End If
            End If
        End With
    End Sub
End Class
