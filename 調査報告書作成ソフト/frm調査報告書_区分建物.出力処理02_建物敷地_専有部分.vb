' Fills the land-and-building section and the exclusive-part section of an Excel report sheet from
' two Spread grids, then removes one title row. Each output function walks its grid rows in order.
' A title row copies a block of template rows and inserts it below the template, and the rows
' after it write their values at fixed offsets inside that block. The shared counter P_追加行数 holds
' how far earlier output has shifted the sheet, so every fixed template row number is offset by
' it, and each function adds its own net change at the end. Template rows are deleted only after
' all blocks are inserted, because they are the copy source.
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports FarPoint.Win.Spread
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when this section stays on the sheet, either with data blocks or as the
    ''' unfilled template, and False when nothing was output and the chapter is omitted. mySht is
    ''' used late bound as an Excel worksheet.
    ''' </summary>
    Private Function Fun_出力処理02_建物敷地(ByRef mySht As Object) As Boolean
        ' All grid reads use the first sheet of this Spread control.
        With spr報告書02_建物敷地
            Dim strGyoSyuke As String = ""    '行種'｛11番目の"0"=項目名、"1"=項目內容、"2"=項目名と項目內容、"3"=指定文字かけ算｝
            Dim tRow As Integer = 0    'spreadの行
            ' Top row of the most recently inserted block; item rows are written relative to it.
            Dim intEXCELRows As Integer = 0 'EXCEL行数
            ' Total rows inserted by completed blocks, including their extra ratio rows; used both
            ' to place the next block and to update P_追加行数.
            Dim intEXCELPlusRows As Integer = 0 'EXCEL行数加算値
            Dim intColRow As Integer = 0
            Dim myCol As Short
            Dim myRow As Integer
            Dim intNo As Integer
            Dim strWork As String
            Dim intZumennoFrom As Integer '図面FROM
            Dim intZumennoTo As Integer '図面TO
            ' Extra rows added inside the current block by the ratio item; they shift every later
            ' item of the block down and are folded into intEXCELPlusRows when the next block
            ' starts or the loop ends.
            Dim intZumennoRows As Integer = 0    '図面行数
            Dim bolPreDatIns_Flg As Boolean = False '予備データを追加したか
            Dim bolOutputflg As Boolean = False 'データを出力したか
            Dim i As Integer
            Dim iEXCELRows As Integer = 0 'EXCEL行数
            'シートの指定
            Dim sht As FarPoint.Win.Spread.SheetView = .Sheets(0)

            intColRow = 0
            intNo = 0
            ' Template row of the ratio item, at offset 7 from the template start at 26; it is the
            ' copy source for the extra ratio rows.
            intZumennoFrom = 33 + P_追加行数
            intZumennoTo = XCOL_終了 + P_追加行数
            intZumennoRows = 0
            ' First row of the 12-row template block; P_追加行数 does not change until the end, so
            ' this row stays valid while copying.
            iEXCELRows = 26 + P_追加行数

            ' Row 0 is skipped; each later row is routed by its item number in column 1.
            For tRow = 1 To sht.RowCount - 1
                '0列目の"0"=表題欄、"1"=項目名、"2"=－の行、"3" = 選択項目..
                intColRow = Val(sht.GetText(tRow, 0))    'この行はEXCELシートに展開すべき行である
                ' Val turns a blank or non-numeric item number into 0, so such a row is handled as
                ' a title row.
                Select Case CInt(Val(sht.GetText(tRow, 1)))    '1列目の"0"=項目名、"1"=項目內容、"2"=項目名と項目內容、"3"=指定文字かけ算 
                    Case 0  'タイトル行の場合
                        '================================
                        '予備データを追加（タイトル行追加処理）
                        '================================
                        If Fun_出力チェック(.Sheets(0), tRow, 0) = True Then

                            bolOutputflg = True

                            ' Blocks go below the template end, so the template rows above keep
                            ' their numbers. Example: with P_追加行数 0 and one earlier 12-row block
                            ' that had 3 extra ratio rows, the next block goes at XCOL_終了 + 15.
                            myRow = XCOL_終了 + P_追加行数 + intEXCELPlusRows + intZumennoRows

                            ' Copying a row range and calling Insert on a single row makes Excel
                            ' insert the copied rows there, pushing the rows below down.
                            mySht.Range(iEXCELRows.ToString + ":" + (iEXCELRows + 12 - 1).ToString).Copy()
                            mySht.Range(myRow.ToString + ":" + myRow.ToString).Insert()

                            '表題と項目の了作数。
                            intEXCELPlusRows = intEXCELPlusRows + 12 + intZumennoRows
                            ' The previous block's extra rows were just counted into
                            ' intEXCELPlusRows, so the new block starts with none.
                            intZumennoRows = 0

                            intEXCELRows = myRow

                            ' Lets the form process pending messages so the window stays
                            ' responsive during the long Excel calls.
                            Application.DoEvents()
                            strWork = sht.GetText(tRow, 7).TrimEnd
                            ' Every write goes to column 10 of a block row; the row is the block
                            ' top plus the item number plus any extra ratio rows.
                            Call Sub_EXCELCell(mySht, intEXCELRows + 0 + intZumennoRows, 10, strWork, 0) '表題

                        End If

                    Case 1  '項目內容のみ
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        Call Sub_EXCELCell(mySht, intEXCELRows + 1 + intZumennoRows, 10, strWork, 0) '所在

                    Case 2  '項目名+項目內容
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        Call Sub_EXCELCell(mySht, intEXCELRows + 2 + intZumennoRows, 10, strWork, 0) '所在

                    Case 3  '「mm」文字列を加える場合
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        ' An empty area stays empty instead of showing a bare unit.
                        If strWork <> "" Then strWork = strWork & "㎡"      '2019/06/15 中空層の面積を入力しないと、面積欄が出ない
                        Call Sub_EXCELCell(mySht, intEXCELRows + 3 + intZumennoRows, 10, strWork, 0) '所在

                    Case 4 '有無
                        strWork = ""
                        ' Column 7 wins over column 8: when both are checked only the first choice
                        ' is marked, and when neither is, both boxes print empty.
                        If sht.GetValue(tRow, 7) = True Then    '干渉
                            strWork = "■有　□無"
                        Else
                            If sht.GetValue(tRow, 8) = True Then    '干渉
                                strWork = "□有　■無"
                            Else
                                strWork = "□有　□無"
                            End If
                        End If


                        Call Sub_EXCELCell(mySht, intEXCELRows + 4 + intZumennoRows, 10, strWork, 0)

                    Case 5  '規約敷地／法定敷地 
                        strWork = ""
                        If sht.GetValue(tRow, 7) = True Then    '規約敷地
                            strWork = "■規約敷地　□法定敷地"
                        Else
                            ' Here the second choice is read from column 9, not column 8.
                            If sht.GetValue(tRow, 9) = True Then    '規約敷地
                                strWork = "□規約敷地　■法定敷地"
                            Else
                                strWork = "□規約敷地　□法定敷地"
                            End If
                        End If

                        Call Sub_EXCELCell(mySht, intEXCELRows + 5 + intZumennoRows, 10, strWork, 0) '所在

                    Case 6  '地番
                        '2018/01/11　帳票対応（項目を複数行に入力するもの）
                        strWork = sht.GetText(tRow, 9).TrimEnd
                        ' The second input line from column 14 is appended after a full-width
                        ' space; either part alone is written as is, and both empty give an empty
                        ' cell.
                        Dim strWork1 As String = sht.GetText(tRow, 14).TrimEnd
                        If strWork1 <> "" Then
                            If strWork <> "" Then
                                strWork = strWork & "　" & strWork1
                            Else
                                strWork = strWork1
                            End If
                        End If

                        Call Sub_EXCELCell(mySht, intEXCELRows + 6 + intZumennoRows, 10, strWork, 0) '所在

                    Case 7  '敷地権の割合
                        ' Val turns a blank or non-numeric count into 0, so the block keeps its
                        ' single ratio line.
                        Dim intCount As Integer = Val(sht.GetText(tRow, 2))
                        If intCount > 1 Then
                            intZumennoFrom = intZumennoFrom
                            ' The three template ratio rows go three rows below the ratio row, and
                            ' any count above 1 adds the same three rows once. Example: a block at
                            ' row 100 with no earlier extras inserts at row 110, and the ratio
                            ' text then goes to 110 because intZumennoRows becomes 3.
                            intZumennoTo = intEXCELRows + 7 + intZumennoRows + 3
                            mySht.Range(intZumennoFrom.ToString + ":" + (intZumennoFrom + 2).ToString).Copy()
                            mySht.Range(intZumennoTo.ToString + ":" + intZumennoTo.ToString).Insert()
                            intZumennoRows = intZumennoRows + 3
                        End If
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        Call Sub_EXCELCell(mySht, intEXCELRows + 7 + intZumennoRows, 10, strWork, 0) '所在

                    Case 8 '構造
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        Call Sub_EXCELCell(mySht, intEXCELRows + 8 + intZumennoRows, 10, strWork, 0)

                    Case 9 '単有　共有
                        strWork = ""
                        If sht.GetValue(tRow, 7) = True Then    '干渉
                            strWork = "■単有　□共有"
                        Else
                            If sht.GetValue(tRow, 8) = True Then    '干渉
                                strWork = "□単有　■共有"
                            Else
                                strWork = "□単有　□共有"
                            End If
                        End If
                        ' A blank share still prints empty parentheses, so the form keeps a
                        ' fill-in space.
                        If sht.GetText(tRow, 10).TrimEnd <> "" Then
                            strWork = strWork & "（持分　" & sht.GetText(tRow, 10).TrimEnd & "）"
                        Else
                            strWork = strWork & "（持分　　　　　　　）"
                        End If

                        Call Sub_EXCELCell(mySht, intEXCELRows + 9 + intZumennoRows, 10, strWork, 0) '単有　共有

                    Case 10 '面積
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        Call Sub_EXCELCell(mySht, intEXCELRows + 10 + intZumennoRows, 10, strWork, 0) '面積

                    Case 11 '有無
                        strWork = ""
                        If sht.GetValue(tRow, 7) = True Then    '干渉
                            strWork = "■有　□無"
                        Else
                            If sht.GetValue(tRow, 8) = True Then    '干渉
                                strWork = "□有　■無"
                            Else
                                strWork = "□有　□無"
                            End If
                        End If
                        Call Sub_EXCELCell(mySht, intEXCELRows + 11 + intZumennoRows, 10, strWork, 0)

                        ' The progress bar advances once per block, on its last item.
                        frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                        Application.DoEvents()

                End Select
            Next
            ' The last block's extra ratio rows are not yet counted, because no further title row
            ' folded them in.
            intEXCELPlusRows = intEXCELPlusRows + intZumennoRows
            '================================
            '不要な行を削除
            '================================
            If (bolOutputflg = True) Or (bolOutputflg = False And P_章省略 = True) Then
                ' The template spans from its first row up to the row before XCOL_終了.
                Dim iStartRow As Integer = 26 + P_追加行数
                Dim iEndRow As Integer = XCOL_終了 + P_追加行数 - 1
                If bolOutputflg = False And P_章省略 = True Then
                    ' With no output and the chapter omitted, the row above the template is
                    ' removed as well.
                    iStartRow = iStartRow - 1
                Else
                    bolOutputflg = True
                End If
                ' Deleting the template moves every inserted block up by its height. Example: if
                ' the template spans 12 rows and two blocks without extras were inserted, P_追加行数
                ' grows by 24 - 12 = 12; with nothing inserted and the row above also removed, it
                ' drops by 13.
                mySht.Range(iStartRow.ToString + ":" + iEndRow.ToString).Delete()

                '行数加算処理---------------------------------------------
                P_追加行数 = P_追加行数 + (intEXCELPlusRows - (iEndRow - iStartRow + 1))

            Else
                ' Reached only when nothing was output and the chapter is not omitted, so the
                ' empty template stays as a blank form, P_追加行数 is unchanged and True is returned.
                If P_章省略 = False Then
                    bolOutputflg = True
                End If
            End If

            sht = Nothing

            Return bolOutputflg
        End With

    End Function

    ''' <summary>
    ''' Follows the same steps as the land-and-building section, but for the exclusive-part grid: a
    ''' 13-row template starting at 39 + P_追加行数, six extra ratio rows, most values read from column
    ''' 5, and a checkbox line written above the template.
    ''' </summary>
    Private Function Fun_出力処理02_専有部分(ByRef mySht As Object) As Boolean
        With spr報告書02_専有部分
            Dim strGyoSyuke As String = ""   '行種'｛11番目の"0"=項目名、"1"=項目內容、"2"=項目名と項目內容、"3"=指定文字かけ算｝
            Dim tRow As Integer = 0 'spreadの行
            Dim intEXCELRows As Integer = 0    'EXCEL行数
            Dim intEXCELPlusRows As Integer = 0    'EXCEL行数加算値
            Dim intColRow As Integer = 0
            Dim myCol As Short
            Dim myRow As Integer
            Dim intNo As Integer
            Dim strWork As String
            Dim intZumennoFrom As Integer '図面FROM
            Dim intZumennoTo As Integer '図面TO
            Dim intZumennoRows As Integer = 0    '図面行数
            Dim bolPreDatIns_Flg As Boolean = False '予備データを追加したか
            Dim bolOutputflg As Boolean = False 'データを出力したか

            Dim iEXCELRows As Integer = 0 'EXCEL行数
            'シートの指定
            Dim sht As FarPoint.Win.Spread.SheetView = .Sheets(0)

            intColRow = 0
            intNo = 0
            ' Template row of the ratio item, at offset 7 from the template start 39; the six rows
            ' from here are copied for extra ratio entries.
            intZumennoFrom = 46 + P_追加行数
            intZumennoTo = 52 + P_追加行数
            intZumennoRows = 0
            iEXCELRows = 39 + P_追加行数

            ' tRow is still 0 here, so the checkbox is read from the grid's first row; checking it
            ' marks the section as output even if no title row passes the output check.
            If sht.GetValue(tRow, 8) = True Then
                strWork = "専有部分 ■別紙のとおり（大量一括申請の場合は，別紙に記載すること。）"
                bolOutputflg = True
            Else
                strWork = "専有部分 □別紙のとおり（大量一括申請の場合は，別紙に記載すること。）"
            End If
            ' The line goes in column 2 of the row just above the template, the same row that is
            ' removed when the chapter is omitted.
            Call Sub_EXCELCell(mySht, iEXCELRows - 1, 2, strWork, 0)

            For tRow = 1 To sht.RowCount - 1
                '0列目の"0"=表題欄、"1"=項目名、"2"=－の行、"3" = 選択項目..
                intColRow = Val(sht.GetText(tRow, 0))    'この行はEXCELシートに展開すべき行である
                Select Case CInt(Val(sht.GetText(tRow, 1)))   '1列目の"0"=項目名、"1"=項目內容、"2"=項目名と項目內容、"3"=指定文字かけ算 
                    Case 0  'タイトル行の場合
                        '================================
                        '予備データを追加（タイトル行追加処理）
                        '================================
                        If Fun_出力チェック(.Sheets(0), tRow, 0) = True Then

                            bolOutputflg = True

                            ' Row 52 is the first row after the 13-row template, so blocks are
                            ' inserted below it.
                            myRow = 52 + P_追加行数 + intEXCELPlusRows + intZumennoRows

                            mySht.Range(iEXCELRows.ToString + ":" + (iEXCELRows + 13 - 1).ToString).Copy()
                            mySht.Range(myRow.ToString + ":" + myRow.ToString).Insert()

                            '表題と項目の了作数。
                            intEXCELPlusRows = intEXCELPlusRows + 13 + intZumennoRows
                            intZumennoRows = 0

                            intEXCELRows = myRow

                            Application.DoEvents()
                            ' Values here come from the displayed text of column 5 without
                            ' trimming, unlike the columns read with GetText.
                            strWork = sht.Cells(tRow, 5).Text
                            Call Sub_EXCELCell(mySht, intEXCELRows + 0 + intZumennoRows, 10, strWork, 0) '表題

                        End If

                    Case 1  '項目內容のみ
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 1 + intZumennoRows, 10, strWork, 0) '所在
                    Case 2  '項目名+項目內容
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 2 + intZumennoRows, 10, strWork, 0) '所在

                    Case 3  '「mm」文字列を加える場合
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 3 + intZumennoRows, 10, strWork, 0) '所在
                    Case 4   '仕様
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 4 + intZumennoRows, 10, strWork, 0)
                    Case 5  '家屋番号
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 5 + intZumennoRows, 10, strWork, 0) '所在

                    Case 6  '所在地番
                        '2018/01/11　帳票対応（項目を複数行に入力するもの）
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        Dim strWork1 As String = sht.GetText(tRow, 14).TrimEnd
                        If strWork1 <> "" Then
                            If strWork <> "" Then
                                strWork = strWork & "　" & strWork1
                            Else
                                strWork = strWork1
                            End If
                        End If

                        Call Sub_EXCELCell(mySht, intEXCELRows + 6 + intZumennoRows, 10, strWork, 0) '所在

                    Case 7  '敷地権の割合
                        Dim intCount As Integer = Val(sht.GetText(tRow, 2))
                        If intCount > 1 Then
                            intZumennoFrom = intZumennoFrom
                            ' Example: a block at row 200 with no earlier extras inserts six
                            ' copied ratio rows at 213 and writes the ratio text at 213.
                            intZumennoTo = intEXCELRows + 7 + intZumennoRows + 6
                            mySht.Range(intZumennoFrom.ToString + ":" + (intZumennoFrom + 6 - 1).ToString).Copy()
                            mySht.Range(intZumennoTo.ToString + ":" + intZumennoTo.ToString).Insert()
                            intZumennoRows = intZumennoRows + 6
                        End If
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 7 + intZumennoRows, 10, strWork, 0) '所在

                    Case 8  '種類
                        strWork = ""
                        ' Each of the three rights has its own box, so any combination can be
                        ' marked, unlike the either-or items.
                        strWork = strWork & IIf(sht.GetValue(tRow, 5) = True, "■", "□") & "所有権　"
                        strWork = strWork & IIf(sht.GetValue(tRow, 6) = True, "■", "□") & "賃借権　"
                        strWork = strWork & IIf(sht.GetValue(tRow, 8) = True, "■", "□") & "地上権"
                        Call Sub_EXCELCell(mySht, intEXCELRows + 8 + intZumennoRows, 10, strWork, 0) '所在
                    Case 9  '構造
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 9 + intZumennoRows, 10, strWork, 0) '所在
                    Case 10  '登記時期
                        '2018/01/11　帳票対応（項目を複数行に入力するもの）
                        strWork = sht.GetText(tRow, 7).TrimEnd
                        Dim strWork1 As String = sht.GetText(tRow, 14).TrimEnd
                        If strWork1 <> "" Then
                            If strWork <> "" Then
                                strWork = strWork & "　" & strWork1
                            Else
                                strWork = strWork1
                            End If
                        End If
                        Call Sub_EXCELCell(mySht, intEXCELRows + 10 + intZumennoRows, 10, strWork, 0) '所在
                    Case 11  '面積
                        strWork = sht.Cells(tRow, 5).Text
                        Call Sub_EXCELCell(mySht, intEXCELRows + 11 + intZumennoRows, 10, strWork, 0) '所在

                    Case 12 'マンション等の名称(建物の表示と一致しているか)
                        strWork = ""
                        ' Column 5 takes precedence over column 6, as in the other yes/no items.
                        If sht.GetValue(tRow, 5) = True Then    '干渉
                            strWork = "■有　□無"
                        Else
                            If sht.GetValue(tRow, 6) = True Then    '干渉
                                strWork = "□有　■無"
                            Else
                                strWork = "□有　□無"
                            End If
                        End If


                        Call Sub_EXCELCell(mySht, intEXCELRows + 12 + intZumennoRows, 10, strWork, 0)

                        ' The progress bar advances once per block, on item 12.
                        frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                        Application.DoEvents()

                End Select
            Next
            intEXCELPlusRows = intEXCELPlusRows + intZumennoRows
            '================================
            '不要な行を削除
            '================================
            If (bolOutputflg = True) Or (bolOutputflg = False And P_章省略 = True) Then
                Dim iStartRow As Integer = 39 + P_追加行数
                Dim iEndRow As Integer = 52 + P_追加行数 - 1
                ' Starting one row earlier also removes the checkbox line written above the
                ' template.
                If bolOutputflg = False And P_章省略 = True Then
                    iStartRow = iStartRow - 1
                End If
                ' After the delete, each inserted block moves up by 13 rows, or 14 when the
                ' checkbox line goes too, and P_追加行数 takes the net change.
                mySht.Range(iStartRow.ToString + ":" + iEndRow.ToString).Delete()

                '行数加算処理---------------------------------------------
                P_追加行数 = P_追加行数 + (intEXCELPlusRows - (iEndRow - iStartRow + 1))
            Else
                ' Reached only with no output and no omission, so the blank template and checkbox
                ' line stay and True is returned.
                If P_章省略 = False Then
                    bolOutputflg = True
                End If
            End If

            sht = Nothing

            Return bolOutputflg
        End With

    End Function

    ''' <summary>
    ''' Deletes the row 12 below 39 + P_追加行数, that is row 51 + P_追加行数, and lowers P_追加行数 by one so
    ''' later fixed row numbers still line up. Example: with P_追加行数 10, row 61 is deleted and the
    ''' counter becomes 9.
    ''' </summary>
    Private Sub Sub_出力処理02_タイトル削除(ByRef mySht As Object)
        Dim bolOutflg As Boolean = False
        Dim sbWork As New System.Text.StringBuilder
        Dim iTitleEndCount, i As Integer

        iTitleEndCount = 39 + (P_追加行数 + 13) - 1
        ' The loop runs exactly once, since its start and end are the same.
        For i = iTitleEndCount To iTitleEndCount
            mySht.Range((i + 0).ToString + ":" + (i + 0).ToString).Delete()
        Next
        P_追加行数 = P_追加行数 - 1
    End Sub

End Class
