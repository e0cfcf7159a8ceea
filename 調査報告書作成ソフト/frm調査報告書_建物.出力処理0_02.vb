' Fills the building survey report worksheet from the form's inputs. It writes a header block with
' the report date, report number and surveyor details, then the registration-purpose table, then
' the surveyed-buildings table. The two table routines resize fixed template blocks by copying,
' inserting or deleting worksheet rows. They pass the net row shift through P_追加行数, so later
' sections address their template rows at the shifted position. The registration-purpose routine
' resets that shift to zero and the buildings routine adds to it, so the purpose routine must run
' first. Floor-area text is split at the decimal point so whole and fractional parts land in
' separate columns.
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    '資料等

    '///Modify Start 20200204
    '----------------------------------------------------------------------
    '機能：調査報告書_建物シートを作成します。
    '引数：mySht
    '戻値：
    '備考：
    '----------------------------------------------------------------------
    Private Sub Sub_出力処理0(ByRef mySht As Object)
        ' Set to 1 only when the 法人 setting is 1, and used later to decide whether the office name
        ' is printed.
        Dim Bik_法人区分 As Byte
        Dim strSQL As New System.Text.StringBuilder
        Dim rsTmp As DataTable
        Dim strTmp As String                        '一時文字列
        Dim Str所属会 As String = ""
        Dim strTmp会員氏名 As String = ""
        Dim strTmp登録番号 As String = ""
        Dim strTmp電話番号 As String = ""
        Dim strTmp事務所 As String = ""
        Dim strWareki As String

        ' Advances the shared wait dialog's progress bar; a second step follows once all header
        ' cells are written.
        frmWait.ProgressBar1.Value += 1

        '---------------------------
        '登記区分判定
        '---------------------------
        strTmp = ""
        ' Fun_設定値取得 fills strTmp by reference; only the exact string "1" selects corporate mode,
        ' and any other value, including empty, leaves it 0.
        Call Fun_設定値取得("法人", strTmp)
        If strTmp = "1" Then Bik_法人区分 = 1 Else Bik_法人区分 = 0

        '土地家屋調査士情報取得
        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T1.出力資格者氏名 ")
        strSQL.AppendLine(",T1.所属会 ")
        strSQL.AppendLine(",T1.登録番号 ")
        strSQL.AppendLine(",T1.電話番号 ")
        strSQL.AppendLine(",T1.事務所名 ")
        strSQL.AppendLine("FROM 土地家屋調査士台帳 AS T1 ")
        ' The selected surveyor ID is concatenated directly into the SQL text, so G_選択土地家屋調査士 must
        ' hold a numeric ID for the query to parse.
        strSQL.AppendLine("WHERE T1.ID = " & G_選択土地家屋調査士 & "")
        rsTmp = Fun_GetTableDataMDB(strSQL.ToString())
        Using rsTmp
            ' Only the first returned row is read; when the lookup gives nothing or no rows, all
            ' five fields stay empty and the labels below are still written with blank values.
            If rsTmp IsNot Nothing AndAlso rsTmp.Rows.Count > 0 Then
                strTmp会員氏名 = rsTmp.Rows(0)("出力資格者氏名").ToString()
                Str所属会 = rsTmp.Rows(0)("所属会").ToString()
                strTmp登録番号 = rsTmp.Rows(0)("登録番号").ToString()
                strTmp電話番号 = rsTmp.Rows(0)("電話番号").ToString()
                strTmp事務所 = rsTmp.Rows(0)("事務所名").ToString()
            End If
        End Using

        '報告年月日
        If Me.imd報告年月日.Text <> "" Then

            strWareki = Me.imd報告年月日.Text

            strWareki = strWareki.Replace("明治0", "明治" & ChrW(12288))
            strWareki = strWareki.Replace("大正0", "大正" & ChrW(12288))
            strWareki = strWareki.Replace("昭和0", "昭和" & ChrW(12288))
            strWareki = strWareki.Replace("平成0", "平成" & ChrW(12288))
            strWareki = strWareki.Replace("令和0", "令和" & ChrW(12288))
            strWareki = strWareki.Replace("年0", "年" & ChrW(12288))
            strWareki = strWareki.Replace("月0", "月" & ChrW(12288))

            strWareki = strWareki.Replace("平成", "平成" & ChrW(12288))
            strWareki = strWareki.Replace("年", "年" & ChrW(12288))
            strWareki = strWareki.Replace("月", "月" & ChrW(12288))
            '半角数字 を全角数字に変換
            strWareki = StrConv(strWareki, VbStrConv.Wide)
            ' Half-width digits were widened just above, and the result goes to row 5, column 3;
            ' when the date box is empty, that cell is not written at all.
            Call Sub_EXCELCell(mySht, 5, 3, strWareki, 1)
        End If

        '報告書No.
        Call Sub_EXCELCell(mySht, 6, 26, "報告書No." & ChrW(12288) & Me.txt報告書番号.Text, 1)

        '土地家屋調査士会名
        Call Sub_EXCELCell(mySht, 7, 3, Str所属会 & "土地家屋調査士会所属", 1)

        '登録番号
        Call Sub_EXCELCell(mySht, 8, 3, "登録No." & ChrW(12288) & strTmp登録番号, 1)

        '土地家屋調査士事務所名
        '電話番号
        Call Sub_EXCELCell(mySht, 10, 3, "電話番号" & ChrW(12288) & strTmp電話番号, 1)

        ' The office name goes to row 8, column 23 only in corporate mode; otherwise the template
        ' cell is left as it is.
        If Bik_法人区分 = 1 Then
            Call Sub_EXCELCell(mySht, 8, 23, strTmp事務所, 1)
        End If

        '土地家屋調査士名
        Call Sub_EXCELCell(mySht, 9, 24, "土地家屋調査士" & ChrW(12288) & strTmp会員氏名, 1)

        frmWait.ProgressBar1.Value += 1

    End Sub
    '///Modify End 20200204


    '----------------------------------------------------------------------
    '機能：調査報告書_建物シートを作成します。
    '引数：mySht
    '戻値：
    '備考：
    '----------------------------------------------------------------------
    Private Sub Sub_出力処理01_登記の目的(ByRef mySht As Object)
        ' Each registration entry occupies two consecutive spread rows, an even row and the row
        ' after it, so scanning steps by two and flags are stored at the even index only.
        Dim shtSpr As SheetView = spr報告書01_登記の目的.Sheets(0)
        Dim flg(shtSpr.RowCount - 1) As Boolean
        Dim have_data As Boolean
        Dim lotNum As Integer
        Dim i As Integer
        Dim strStatus As String
        Dim blnTmp As Boolean
        Dim sb_表題 As System.Text.StringBuilder


        P_追加行数 = 0

        '///Modify Start 20200204
        lotNum = 0
        ' An entry counts as present when column 0 or the other-details text is non-blank, or any
        ' listed check box in either of its rows is ticked; with an odd row count, the last row is
        ' never visited.
        For row_cnt As Integer = 0 To shtSpr.RowCount - 2 Step 2
            have_data = True
            If shtSpr.GetText(row_cnt + 0, 0).TrimEnd <> "" Then
            ElseIf shtSpr.GetValue(row_cnt + 0, 1) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 0, 2) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 0, 3) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 0, 9) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 0, 10) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 0, 12) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 1, 1) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 1, 2) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 1, 4) = True Then
            ElseIf shtSpr.GetValue(row_cnt + 1, 6) = True Then
            ElseIf shtSpr.GetText(row_cnt + 1, 8).TrimEnd() <> "" Then
            ElseIf shtSpr.GetValue(row_cnt + 1, 12) = True Then
            Else
                have_data = False
            End If
            If have_data = True Then
                flg(row_cnt) = True
                lotNum = lotNum + 1
            End If
        Next row_cnt

        ' With no entries and chapter omission on, the whole section (rows 12 to 16) is removed,
        ' and the five-row loss is recorded for later sections.
        If lotNum = 0 And P_章省略 = True Then

            '----------------------------------------------------------------------
            '章省略の場合
            '----------------------------------------------------------------------
            mySht.Range("12:16").Delete()

            P_追加行数 = -5

        Else

            ' The template holds three data rows, 14 to 16. Above three entries, row 15 is copied
            ' and inserted before row 16 once per extra entry; for example, 5 entries insert 2
            ' rows, giving rows 14 to 18.
            If lotNum > 3 Then

                '----------------------------------------------------------------------
                '表題部に複数該当する場合、追加する
                '----------------------------------------------------------------------
                For row_cnt As Integer = 4 To lotNum
                    'コピー
                    mySht.Range("15:15").Copy()

                    '表の先頭に挿入
                    mySht.Range("16:16").Insert()
                Next row_cnt

            ElseIf lotNum < 2 Then

                ' Zero or one entry keeps only row 14, so an empty table still shows one blank
                ' row.
                mySht.Range("15:16").Delete()

            ElseIf lotNum = 2 Then

                ' Two entries keep row 14 and the former row 16, which moves up to row 15.
                mySht.Range("15:15").Delete()

            End If

            ' lotNum is reused as a running output index, so the n-th flagged entry lands on row
            ' 13 + n.
            lotNum = 0
            '410	NO620	[変更][更正]の出力について
            'Sub_Optimized_EXCELCell() → Sub_EXCELCell() に変更します。
            For i = 0 To shtSpr.RowCount - 2 Step 2
                If flg(i) Then
                    lotNum = lotNum + 1

                    strStatus = shtSpr.Cells(i, 0).Text
                    Call Sub_EXCELCell(mySht, CShort(13 + lotNum), 2, strStatus, 1)

                    ' The title cell is a single string with a line break after 合併: the first line
                    ' comes from the entry's even row and the second from its odd row, with ■ for
                    ' a ticked box and □ for an unticked one.
                    sb_表題 = New System.Text.StringBuilder
                    sb_表題.Length = 0

                    blnTmp = shtSpr.Cells(i, 1).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "表題" & ChrW(12288))

                    blnTmp = shtSpr.Cells(i, 2).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "滅失" & ChrW(12288))

                    blnTmp = shtSpr.Cells(i, 3).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "表題部（所在・種類・構造・床面積・附属建物）" & ChrW(12288))

                    blnTmp = shtSpr.Cells(i, 9).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "分割" & ChrW(12288))

                    blnTmp = shtSpr.Cells(i, 10).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "合併" & vbLf)

                    blnTmp = shtSpr.Cells(i + 1, 1).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "合体" & ChrW(12288))

                    blnTmp = shtSpr.Cells(i + 1, 2).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "建物図面訂正" & ChrW(12288))

                    blnTmp = shtSpr.Cells(i + 1, 4).Value
                    sb_表題.Append((IIf(blnTmp = True, "■", "□")).ToString & "各階平面図訂正" & ChrW(12288))

                    blnTmp = shtSpr.Cells(i + 1, 6).Value
                    blnTmp = shtSpr.Cells(i + 1, 6).Value
                    ' The free text from odd-row column 8 is printed only when its box is ticked;
                    ' otherwise ten full-width spaces keep the brackets at a fixed width.
                    If blnTmp Then
                        sb_表題.Append("■その他（" & shtSpr.Cells(i + 1, 8).Text & "）")
                    Else
                        sb_表題.Append("□その他（" & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & "）")
                    End If
                    Call Sub_EXCELCell(mySht, CShort(13 + lotNum), 6, sb_表題.ToString, 1)

                    ' Column 38 stacks 変更 from the even row over 更正 from the odd row.
                    blnTmp = shtSpr.Cells(i, 12).Value
                    strStatus = (IIf(blnTmp = True, "■", "□")).ToString & "変更" & vbNewLine

                    blnTmp = shtSpr.Cells(i + 1, 12).Value
                    strStatus = strStatus & (IIf(blnTmp = True, "■", "□")).ToString & "更正"
                    Call Sub_EXCELCell(mySht, CShort(13 + lotNum), 38, strStatus, 1)

                End If

            Next i

            ' This is the net row shift against the three-row template. No entries still leaves
            ' one row, so it gives -2 like a single entry; otherwise it is entries minus 3, so 5
            ' entries give +2.
            If lotNum = 0 Then
                P_追加行数 = -2
            Else
                P_追加行数 = lotNum - 3
            End If

        End If
        '///Modify End 20200204

        shtSpr = Nothing

    End Sub


    '----------------------------------------------------------------------
    '機能：調査した建物を出力します。
    '引数：mySht
    '戻値：
    '備考：
    '----------------------------------------------------------------------
    Private Sub Sub_出力処理02_調査した建物(ByRef mySht As Object)

        ' Each spread row is one building. The template has a heading at row 17 and three six-row
        ' blocks at rows 21 to 38, and every template row is offset by the shift left by earlier
        ' sections.
        Dim shtSpr As SheetView = spr報告書02_調査した建物.Sheets(0)
        Dim flg(shtSpr.RowCount - 1) As Boolean

        Dim ttlRowCount As Integer
        Dim strPrint As String
        Dim i As Integer
        Dim flg_has_data As Boolean

        Dim row_have_first_data_first_no As Integer = 17
        Dim row_data_First_no As Integer = 21 '21行目から1件目のデータを出力する。
        Dim row_end_First_no As Integer = 38
        Dim row_tripCNT_First_no As Integer = 6

        ttlRowCount = 0
        ' A building counts when any of columns 0 to 10 holds non-blank text, with column 2 tested
        ' as a ticked box instead.
        For y As Integer = 0 To shtSpr.RowCount - 1

            flg_has_data = True

            If shtSpr.GetText(y, 0).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 1).TrimEnd <> "" Then
            ElseIf shtSpr.GetValue(y, 2) = True Then
            ElseIf shtSpr.GetText(y, 3).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 4).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 5).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 6).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 7).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 8).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 9).TrimEnd <> "" Then
            ElseIf shtSpr.GetText(y, 10).TrimEnd <> "" Then
            Else
                flg_has_data = False

            End If
            If flg_has_data = True Then
                flg(y) = True
                ttlRowCount = ttlRowCount + 1
            End If

        Next

        ' Exactly three buildings fit the template unchanged. With more, the second block
        ' (template rows 27 to 32) is copied and inserted before row 33 once per extra building;
        ' with fewer, the unused trailing blocks are deleted.
        Dim row_な As Integer
        Dim row_start As Integer
        Dim row_end As Integer
        '章省略　対応Size_S
        If ttlRowCount = 0 And P_章省略 = True Then

            ' Chapter omission with no buildings removes rows 17 to 38, shifted, entirely.
            mySht.Range(CStr(row_have_first_data_first_no + P_追加行数) & ":" & CStr(row_end_First_no + P_追加行数)).Delete()

            '2013/01/04 修正ここから
        ElseIf ttlRowCount = 3 Then
            '2013/01/04 修正ここまで

        ElseIf ttlRowCount > 3 Then
            'データの件数がテンプレートの初期行数より多い場合、行追加コピー
            For i = 4 To ttlRowCount

                'コピー　データが一件の場合で
                '次に出力するデータ分の行数を複写元範囲とします。
                mySht.Range(CStr(row_end_First_No - (row_tripCNT_First_no * 2) + 1 + P_追加行数) & ":" & CStr(row_end_First_No - row_tripCNT_First_no + P_追加行数)).Copy()

                ''コピー元範囲の次（先頭行の上）の行に挿入します。（複写元の範囲と同じ行数を指定します）
                mySht.Range(CStr(row_end_First_No - row_tripCNT_First_no + 1 + P_追加行数) & ":" & CStr(row_end_First_No - row_tripCNT_First_no + 1 + P_追加行数)).Insert()

            Next i
        Else
            'データの件数がテンプレート初期行数より少ない場合、行の削除
            '課題No16 対応size_s
            If ttlRowCount = 0 Then
                ' With no buildings and no omission, rows 27 to 38 are deleted, leaving the first
                ' block blank.
                row_な = row_data_First_no + (row_tripCNT_First_no * 1) + P_追加行数
                row_end = row_end_First_No + P_追加行数
                mySht.Range(CStr(row_な) & ":" & CStr(row_end)).Delete()

                '---2012/1/20　印刷の起点が変動する---ADD 2012/01/28----
            ElseIf ttlRowCount < 3 Then
                ' One or two buildings delete from the first unused block to row 38; for example,
                ' 2 buildings with zero shift delete rows 33 to 38.
                row_start = row_data_First_no + (row_tripCNT_First_no * ttlRowCount) + P_追加行数
                row_end = row_end_First_No + P_追加行数
                mySht.Range(CStr(row_start) & ":" & CStr(row_end)).Delete()
            End If
        End If

        'Sub_出力処理（１件ずつデータを出力）

        If ttlRowCount > 0 Then
            ' ttlRowCount is reused as a row offset: the first building writes to row 21 (20 + 1),
            ' and each later one starts six rows lower.
            ttlRowCount = 1

            For y As Integer = 0 To shtSpr.RowCount - 1
                If flg(y) Then

                    strPrint = shtSpr.Cells(y, 0).Text
                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 2, strPrint, 1)

                    strPrint = shtSpr.Cells(y, 1).Text
                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 6, strPrint, 0)

                    strPrint = shtSpr.Cells(y, 3).Text
                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 14, strPrint, 0)

                    strPrint = shtSpr.Cells(y, 4).Text
                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 18, strPrint, 0)

                    strPrint = shtSpr.Cells(y, 5).Text
                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 22, strPrint, 0)

                    strPrint = shtSpr.Cells(y, 6).Text
                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 26, strPrint, 0)

                    '----------------------------------------
                    '2017/04/27　床面積の小数点を半角で分割して出力
                    Dim str階 As String = shtSpr.Cells(y, 7).Text.TrimEnd '階
                    Dim str床面積 As String = shtSpr.Cells(y, 8).Text.TrimEnd '床面積
                    Dim str階_出力 As String = Nothing '階
                    Dim str床面積_整数 As String = Nothing '床面積（整数）
                    Dim str床面積_小数 As String = Nothing '床面積（小数）

                    ' Floor labels and areas are split line by line so that whole and decimal
                    ' parts go to adjacent columns 32 and 33 with matching line breaks.
                    Sub_床面積小数点分割(str階, str床面積, str階_出力, str床面積_整数, str床面積_小数)

                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 30, str階_出力, 1)

                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 32, str床面積_整数, 1)

                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 33, str床面積_小数, 1)

                    strPrint = shtSpr.Cells(y, 9).Text

                    ' Column 9 is matched exactly against 有 or 無; any other text, including blank,
                    ' prints both boxes unticked.
                    If strPrint = "有" Then
                        strPrint = "■有" & vbNewLine & "□無"
                    ElseIf strPrint = "無" Then
                        strPrint = "□有" & vbNewLine & "■無"
                    Else
                        strPrint = "□有" & vbNewLine & "□無"
                    End If

                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 34, strPrint, 0)

                    strPrint = shtSpr.Cells(y, 10).Text
                    Call Sub_EXCELCell(mySht, CShort(20 + ttlRowCount + P_追加行数), 38, strPrint, 0)

                    '20200925 目的欄の行幅自動調整 Start
                    Dim autoFit_row As Integer = 20 + ttlRowCount + P_追加行数
                    ' Re-fits the heights of the current block's six rows so that multi-line cell
                    ' text written above is fully shown.
                    mySht.Rows(autoFit_row.ToString & ":" & (autoFit_row + row_tripCNT_First_no - 1).ToString()).EntireRow.AutoFit()
                    '20200925 目的欄の行幅自動調整 End

                    '2013/01/04 修正ここから
                    ttlRowCount = ttlRowCount + row_tripCNT_First_no
                    '2013/01/04 修正ここまで

                End If

            Next

        End If

        '付加行数計算
        If ttlRowCount = 0 And P_章省略 = True Then
            ' If omitted with none, 22 rows (17 to 38) are lost; if none without omission, 12 are
            ' lost. Otherwise ttlRowCount ended at 1 + 6n, so integer division by 6 recovers n and
            ' the shift is 6 × (n − 3); for example, 5 buildings give +12.
            P_追加行数 = P_追加行数 - (row_end_First_No - row_have_first_data_first_no + 1)
        ElseIf ttlRowCount = 0 Then
            P_追加行数 = P_追加行数 + (row_tripCNT_First_no * -2)
        Else
            P_追加行数 = P_追加行数 + (row_tripCNT_First_no * ((ttlRowCount \ row_tripCNT_First_no) - 3))
        End If

        shtSpr = Nothing

    End Sub

    '----------------------------------------------------------------------
    '機能：計測した床面積を分割します。
    '引数：
    '戻値：
    '備考：
    '----------------------------------------------------------------------
    Private Sub Sub_床面積小数点分割(ByVal str階_元 As String, ByVal str床面積 As String, ByRef str階 As String, ByRef str整数 As String, ByRef str小数 As String)
        ' Produces three LF-joined strings: the floor labels as given, plus each area line split
        ' at its first decimal point into whole and fractional parts, so line k of each output
        ' matches input line k.
        Dim lngMaxline As Integer = 0

        ' CRLF and lone CR both become LF first, so the split below sees one separator regardless
        ' of how the cell text was entered.
        str階_元 = str階_元.TrimEnd.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
        str床面積 = str床面積.TrimEnd.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)

        str階 = ""
        str整数 = ""
        str小数 = ""

        Dim st行 As Integer = 0
        Dim sv() As String = New String(0) {}
        Dim sv_m2() As String = New String(0) {}

        sv = str階_元.Split(vbLf)
        sv_m2 = str床面積.Split(vbLf)

        ' The longer of the two line lists sets the output line count. ReDim Preserve pads the
        ' shorter array, and the new area slots are Nothing, which the loop treats as empty lines.
        If UBound(sv, 1) >= UBound(sv_m2, 1) Then
            lngMaxline = UBound(sv, 1)
        Else
            lngMaxline = UBound(sv_m2, 1)
        End If

        ReDim Preserve sv(0 To lngMaxline)
        ReDim Preserve sv_m2(0 To lngMaxline)

        str階 = str階_元 '[str階]
        ' For example, 45.50 gives 45 and 50, while an area with no point, such as 45, goes wholly
        ' to the whole part with an empty fraction.
        If sv_m2(0).IndexOf(".") >= 0 Then
            str整数 = sv_m2(0).Substring(0, sv_m2(0).IndexOf("."))
            str小数 = sv_m2(0).Substring(sv_m2(0).IndexOf(".") + 1)
        Else
            str整数 = sv_m2(0)
            str小数 = ""
        End If

        ' For example, areas 45.50 and 30.25 on two lines give a whole part of 45 LF 30 and a
        ' fraction of 50 LF 25. If the floors have three lines, a third empty line is appended to
        ' both outputs.
        For i As Integer = 1 To lngMaxline
            If sv_m2(i) IsNot Nothing AndAlso sv_m2(i).IndexOf(".") >= 0 Then
                str整数 = str整数 & vbLf & sv_m2(i).Substring(0, sv_m2(i).IndexOf("."))
                str小数 = str小数 & vbLf & sv_m2(i).Substring(sv_m2(i).IndexOf(".") + 1)
            Else
                str整数 = str整数 & vbLf & sv_m2(i)
                str小数 = str小数 & vbLf
            End If
        Next

    End Sub

End Class
