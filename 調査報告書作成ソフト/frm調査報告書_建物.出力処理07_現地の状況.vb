' Fills the site-condition chapter of a building survey report in a late-bound Excel worksheet,
' using values from the form's spread grid. The template occupies rows 102–159, shifted by the
' shared row offset P_追加行数. It consists of a tick-box row, template blocks of 7, 8 and 30 rows for
' grid groups 1, 2 and 3, and two 6-row photo blocks. The method first removes one photo block
' according to the chosen image size. Then, for each group's item-0 row that passes Fun_出力チェック, it
' copies that group's block below the template, and the grid rows that follow write into the copy
' relative to its first row. When a block was output or chapter omission is on, the template rows
' are deleted and P_追加行数 is moved by the rows inserted minus the rows removed, so later writers
' using the same offset land on the right rows.
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    'データを出力する(07_現地の状況,30)
    Private Sub Sub_出力処理07_現地の状況(ByRef mySht As Object)

        ' Text buffer reused for every cell written; each case assigns it before calling
        ' Sub_EXCELCell, except detail 20, which empties it and then appends several parts.
        Dim myStr As String = ""
        Dim intDataRow As Integer = 0                   'データの行カウント用
        Dim r As Integer = 0                            'foreach用
        ' Number of worksheet rows inserted below the template so far: 7, 8 or 30 per copied block
        ' plus 1 per duplicated repeat row. It positions each new block at 154 + P_追加行数 +
        ' intOutRow and feeds the final P_追加行数 update.
        Dim intOutRow As Integer = 0                    'データの行カウント用

        ' Source row and the new row inserted beneath it when a detail 15–17 item repeats.
        Dim intTemp As Integer                          '行コピー用
        Dim intTemp2 As Integer                         '行コピー用
        Dim intCHK_ROW As Integer = 0                   '繰り返し項目進捗用
        Dim intCnt As Integer = 0                       '行コピー用
        ' First worksheet row of the most recently inserted block. Every detail item is written at
        ' this row plus a fixed offset, and it only changes where a block is inserted.
        Dim intJYOKEN_ROW As Integer                    '繰り返し項目進捗用
        ' Starts at 1 and grows by one for each row duplicated by details 15–17. Each duplicated
        ' row pushes the later template rows of the block down one, so every later offset adds
        ' intJYOKEN_CNT - 1. Reset to 1 whenever a group-3 block is inserted.
        Dim intJYOKEN_CNT As Integer = 1            '繰り返し項目数
        Dim intPrintFlg As Boolean                      'チェックボックスを出す用
        ' Target row for detail 30, derived from its repeat number.
        Dim intCHK_ROW2 As Integer                      '繰り返し項目進捗用
        Dim intTitleStartRow As Integer
        ' Set once any block has been inserted. Together with P_章省略 it decides whether the
        ' template rows are deleted at the end.
        Dim intShOW01_07Flg As Boolean = False          '表示フラグ

        ' With no grid rows and chapter omission on, the whole chapter is removed before the photo
        ' step. With P_追加行数 at 0 this deletes rows 102 to 159, 58 rows: the tick-box row plus the
        ' template area with both photo blocks still in place. The rows below assume one 6-row
        ' photo block gone uncounted, so the offset drops by 52.
        If Me.spr報告書07_現地の状況.Sheets(0).RowCount = 0 And P_章省略 = True Then
            Dim StartIndex As Integer = 103 + P_追加行数 - 1
            Dim EndIndex As Integer = 160 + P_追加行数 - 1
            mySht.Range(StartIndex.ToString & ":" & EndIndex.ToString).Delete()
            P_追加行数 -= EndIndex - StartIndex + 1 - 6
            ' Leaving here skips both the image-size deletion and all grid processing, since
            ' nothing of the chapter remains to fill.
            Exit Sub
        End If

#Region "画像サイズによる行削除"
        ' Each listed size leaves exactly one 6-row photo block directly above row 154 + offset.
        ' Size 0 deletes the lower block. Size 1 deletes the upper block, so the lower one moves
        ' up into rows 148–153. Sizes 2 and 3 enlarge two rows of the block they keep before
        ' deleting the other. An index outside 0–3 deletes nothing and leaves both blocks.
        Select Case Me.cmb画像出力サイズ.SelectedIndex
            Case 0      '大
                mySht.Range((154 + P_追加行数).ToString & ":" & (159 + P_追加行数).ToString).Delete()
            Case 1      '中
                mySht.Range((148 + P_追加行数).ToString & ":" & (153 + P_追加行数).ToString).Delete()
            Case 2      '小
                ' Heights are set before the delete, while rows 148 and 152 still belong to the
                ' upper block being kept.
                mySht.Range((148 + P_追加行数).ToString & ":" & (148 + P_追加行数).ToString).RowHeight = 337.5
                mySht.Range((152 + P_追加行数).ToString & ":" & (152 + P_追加行数).ToString).RowHeight = 337.5
                mySht.Range((154 + P_追加行数).ToString & ":" & (159 + P_追加行数).ToString).Delete()
            Case 3      'なし
                ' For size 3 the lower block is kept, so its rows 154 and 158 are enlarged before
                ' rows 148–153 are removed and it moves up into their place.
                mySht.Range((154 + P_追加行数).ToString & ":" & (154 + P_追加行数).ToString).RowHeight = 337.5
                mySht.Range((158 + P_追加行数).ToString & ":" & (158 + P_追加行数).ToString).RowHeight = 337.5
                mySht.Range((148 + P_追加行数).ToString & ":" & (153 + P_追加行数).ToString).Delete()
        End Select
#End Region

#Region "項目別に出力"

        ' Grid columns read below: 0 is the group, 1 the detail item number, 4 the repeat number,
        ' 8 and 9 user room names, 14 a note, and 11–20 values and check boxes. Val turns blank or
        ' non-numeric text into 0, so a blank group matches no case and a blank detail number is
        ' treated as item 0.
        With Me.spr報告書07_現地の状況.Sheets(0)
            intJYOKEN_ROW = 0
            intTitleStartRow = 154 + P_追加行数
            Dim intTitleCnt As Integer = 0

            '別紙のとおり
            If Me.chk07_現地の状況_別紙のとおり.Checked = True Then
                myStr = "■別紙のとおり"
            Else
                myStr = "□別紙のとおり"
            End If
            ' The 別紙のとおり mark goes in column 17 of the tick-box row (103 + offset - 1), one row
            ' above the first template block. It is written even if no block is output, and the
            ' row survives the final deletion unless chapter omission removes it.
            Call Sub_EXCELCell(mySht, 103 + P_追加行数 - 1, 17, myStr)

            ' Grid rows are handled top to bottom, and each detail row writes relative to the last
            ' block inserted, so a group's item-0 row has to come before that group's detail rows.
            For intDataRow = 0 To .RowCount - 1
                '見出し対象項目番号を取得する
                Dim ACT_KOMOKU_NO_SYO As Integer = Val(.GetText(intDataRow, 2))
                '繰り返し文はグループ番号で判定する
                Dim ACT_GROUP_NO As Integer = Val(.GetText(intDataRow, 0))       '行のグループ番号
                '項目の詳細項目番号を取得する
                Dim DETAIL_KOMOKU_CYAPTER_NO As Integer = Val(.GetText(intDataRow, 1))
                'グループ番号で判定する
                Select Case ACT_GROUP_NO
                    '第壱章　現地の状況
                    Case 1
                        ' Group 1 uses the 7-row block at template rows 103–109; detail n writes
                        ' to row intJYOKEN_ROW + n, and detail 2 has no cell to fill.
                        Select Case DETAIL_KOMOKU_CYAPTER_NO
                            Case 0      ' 01-1 配置図
                                ' The block is copied only when Fun_出力チェック returns True. Otherwise
                                ' intJYOKEN_ROW keeps whatever value it held before, and this
                                ' group's detail rows are written relative to that value.
                                If Fun_出力チェック(Me.spr報告書07_現地の状況.Sheets(0), intDataRow, 2) Then  '現地の状況　配置図チェック1
                                                                                                             '（Me.spr報告書07_現地の状況.Sheets(0).Cells(intDataRow, 2) = True）で判定すると画像登録していないと出力されない

                                    Dim intBoaderRow As Integer
                                    Dim ACT_筆算デート As Integer
                                    Dim ACT_在来型 As Integer
                                    Dim ACT_筆算デート2 As Integer
                                    Dim ACT_在来型2 As Integer

                                    intShOW01_07Flg = True

                                    ACT_筆算デート = 103 + P_追加行数
                                    ' Blocks stack below the template in grid order. For example,
                                    ' with offset 0 a first group-1 block fills rows 154–160, and
                                    ' a group-2 block after it starts at row 161.
                                    ACT_在来型 = 154 + P_追加行数 + intOutRow

                                    ' Copy followed by Insert on a whole-row range inserts the
                                    ' copied rows at that point, pushing the rows below down.
                                    ' Insertions only happen at or below row 154 + offset, so the
                                    ' template rows above keep their numbers and can be copied
                                    ' again for later blocks.
                                    mySht.Range(ACT_筆算デート.ToString & ":" & (ACT_筆算デート + 7 - 1).ToString).Copy()
                                    mySht.Range(ACT_在来型.ToString & ":" & (ACT_在来型.ToString)).Insert()
                                    intOutRow += 7          '配置図の行数分を加算
                                    ' Detail rows that follow are written relative to this block's
                                    ' first row.
                                    intJYOKEN_ROW = ACT_在来型
                                End If
                                ' The wait form's progress bar advances once per item-0 row,
                                ' whether or not its block was output. DoEvents lets that form
                                ' repaint while the loop runs.
                                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                                Application.DoEvents()

                            Case 1      '01-2 工事の経緯
                                ' Cells().Text gives the grid's displayed text, so values are
                                ' written as the grid formats them.
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 1, 12, myStr)
                            Case 2      '01-3 所有世帯の構成
                            Case 3      ' 02-1 現地の状況　敷地
                                myStr = ""
                                ' Check boxes in grid columns 11 and 12 become a ■/□ pair. Column
                                ' 11 wins if both are ticked, and both boxes print empty if
                                ' neither is.
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                ' Detail 3 fills the block's fourth row (intJYOKEN_ROW + 3): the
                                ' tick pair goes in column 12 and the text from grid column 13
                                ' goes in column 22.
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 3, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 3, 22, myStr)
                            Case 4      '02-2 現地の状況　道路
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 4, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 4, 22, myStr)
                            Case 5      '02-3 現地の状況　工事の進捗状況
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 5, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 5, 22, myStr)
                            Case 6      '02-4 現地の状況　その他
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 6, 12, myStr)
                        End Select
                    Case 2      '第二章　現地の状況(別紙)
                        ' Group 2 uses the 8-row block at template rows 110–117, again with detail
                        ' n at intJYOKEN_ROW + n. Unlike group 1, details 5 and 6 print 有/無 pairs
                        ' here, and there is a detail 7.
                        Select Case DETAIL_KOMOKU_CYAPTER_NO
                            Case 0      ' 01-1 配置図
                                If Fun_出力チェック(Me.spr報告書07_現地の状況.Sheets(0), intDataRow, 2) Then   '現地の状況　配置図チェック2
                                                                                                              '（Me.spr報告書07_現地の状況.Sheets(0).Cells(intDataRow, 2) = True）で判定すると画像登録していないと出力されない
                                    Dim intBoaderRow As Integer
                                    Dim ACT_筆算デート As Integer
                                    Dim ACT_在来型 As Integer
                                    Dim ACT_筆算デート2 As Integer
                                    Dim ACT_在来型2 As Integer

                                    intShOW01_07Flg = True

                                    ACT_筆算デート = 110 + P_追加行数
                                    ACT_在来型 = 154 + P_追加行数 + intOutRow

                                    ' Eight rows are copied here instead of seven, and intOutRow
                                    ' grows by the same count so the next block and the final
                                    ' offset stay aligned.
                                    mySht.Range(ACT_筆算デート.ToString & ":" & (ACT_筆算デート + 8 - 1).ToString).Copy()
                                    mySht.Range(ACT_在来型.ToString & ":" & (ACT_在来型.ToString)).Insert()

                                    intOutRow += 8          '配置図の行数分を加算
                                    intJYOKEN_ROW = ACT_在来型
                                End If
                                ' Same per-item-0 progress step as in group 1.
                                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                                Application.DoEvents()
                            Case 1      ' 01-2 工事の経緯
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 1, 12, myStr)
                            Case 2      ' 01-3 所有世帯の構成
                            Case 3      ' 02-1 現地の状況　敷地
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 3, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 3, 22, myStr)
                            Case 4      ' 02-2 現地の状況　道路
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 4, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 4, 22, myStr)
                            Case 5      '02-3 現地の状況　工事の進捗状況
                                ' Same column 11/12 pair rule as the other 有/無 items.
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 5, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 5, 22, myStr)
                            Case 6      ' 02-4 現地の状況　その他
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 6, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 6, 22, myStr)
                            Case 7      ' 02-5 現地の状況　本件建物
                                ' Detail 7 writes only the column-11 text into column 12 of the
                                ' block's eighth row.
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 7, 12, myStr)

                        End Select
                    Case 3      '第六章　現地の状況(各階平面図及び写真)
                        ' Group 3 uses the 30-row block at template rows 118–147. Details 1–18 sit
                        ' at intJYOKEN_ROW + n and details 23–29 at intJYOKEN_ROW + n - 1. From
                        ' detail 15 on, each offset also adds intJYOKEN_CNT - 1 for the rows
                        ' duplicated so far.
                        Select Case DETAIL_KOMOKU_CYAPTER_NO
                            Case 0      ' 01-1 配置図　章(連番)
                                If Fun_出力チェック(Me.spr報告書07_現地の状況.Sheets(0), intDataRow, 2) Then  '現地の状況　配置図チェック3
                                                                                                             '（Me.spr報告書07_現地の状況.Sheets(0).Cells(intDataRow, 2) = True）で判定すると画像登録していないと出力されない
                                    Dim intBoaderRow As Integer
                                    Dim ACT_筆算デート As Integer
                                    Dim ACT_在来型 As Integer
                                    Dim ACT_筆算デート2 As Integer
                                    Dim ACT_在来型2 As Integer

                                    intShOW01_07Flg = True

                                    ' Reset before the copy so that duplicated-row counting starts
                                    ' fresh for each group-3 block.
                                    intJYOKEN_CNT = 1
                                    ACT_筆算デート = 118 + P_追加行数
                                    ACT_在来型 = 154 + P_追加行数 + intOutRow

                                    ' Thirty rows are copied, matching the 30 added to intOutRow.
                                    mySht.Range(ACT_筆算デート.ToString & ":" & (ACT_筆算デート + 30 - 1).ToString).Copy()
                                    mySht.Range(ACT_在来型.ToString & ":" & ACT_在来型.ToString).Insert(Shift:=-4121)
                                    intOutRow += 30          '配置図の行数分を加算
                                    intJYOKEN_ROW = ACT_在来型
                                End If
                                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                                Application.DoEvents()

                            Case 1      ' 01-2 現地の状況　工事の経緯(期間以外)
                                ' Drops a zero that directly follows 年 or 月: "年04月" becomes "年4月"
                                ' and "月09日" becomes "月9日". Text such as "年10月" is untouched,
                                ' because the pattern needs a 0 immediately after the character.
                                myStr = .Cells(intDataRow, 11).Text.Replace("年0", "年").Replace("月0", "月")
                                ' When column 16 holds non-blank text, it gets the same zero
                                ' trimming and is appended after " ～ ". Otherwise the column-11
                                ' value prints alone.
                                If .Cells(intDataRow, 16).Text.TrimEnd <> "" Then
                                    myStr += "　～　"
                                    myStr += .Cells(intDataRow, 16).Text.Replace("年0", "年").Replace("月0", "月")
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 1, 12, myStr)
                            Case 2      ' 01-3 現地の状況　所有世帯の構成(構成以外)
                                myStr = .Cells(intDataRow, 11).Text
                                ' Detail 2 writes the column-11 text to the block's third row.
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 2, 12, myStr)

                            Case 3      ' 敷地内の状況(ラベル)

                            Case 4      ' 02-1 現地の状況　敷地
                                ' Group 3's detail 4 writes plain text from columns 11 and 13
                                ' rather than a tick pair.
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 4, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 4, 22, myStr)
                            Case 5      '02-2 現地の状況　道路
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 5, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 5, 22, myStr)
                            Case 6      '02-3 現地の状況　工事の進捗状況
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 6, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 6, 22, myStr)
                            Case 7      ' 02-4 現地の状況　その他
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 7, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 7, 22, myStr)
                            Case 8      '02-5 現地の状況　本件建物
                                ' Details 8–11 print a single 有 box driven by column 11 alone;
                                ' column 12 is not read for them.
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有"
                                Else
                                    myStr = "□有"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 8, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 8, 22, myStr)
                            Case 9      '02-6 現地の状況　本件建物　出入口（補足）
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有"
                                Else
                                    myStr = "□有"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 9, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 9, 22, myStr)
                            Case 10     '02-7 現地の状況　本件建物　開口部（補足）
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有"
                                Else
                                    myStr = "□有"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 10, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 10, 22, myStr)
                            Case 11     '02-8 現地の状況　本件建物　その他
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有"
                                Else
                                    myStr = "□有"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 11, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 11, 22, myStr)
                            Case 12     '02-9 現地の状況　工事の進捗状況
                                myStr = ""
                                ' Same column 11/12 pair rule as the 有/無 items, with 完成/工事途中
                                ' labels.
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■完成　□工事途中"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□完成　■工事途中"
                                Else
                                    myStr = "□完成　□工事途中"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 12, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 12, 22, myStr)
                            Case 13     ' 02-10 現地の状況　その他
                                ' Detail 13 is the last fixed-offset item before the repeatable
                                ' rows.
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 13, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 13, 22, myStr)

                            Case 14     ' 外観(名前)
                            Case 15     ' 02-11　①　外観
                                ' A column-4 value above 1 marks a repeat. The row last written
                                ' for this sequence (intJYOKEN_ROW + 15 + intJYOKEN_CNT - 2) is
                                ' copied and inserted beneath it before writing. For example, the
                                ' first exterior row, with intJYOKEN_CNT at 1, writes at J+15,
                                ' where J is intJYOKEN_ROW. A second exterior row raises
                                ' intJYOKEN_CNT to 2, copies J+15 into a new J+16 and writes
                                ' there, and the first detail-16 row then lands at J+16+1.
                                If CInt(Val(.GetText(intDataRow, 4))) > 1 Then

                                    intJYOKEN_CNT += 1

                                    intTemp = intJYOKEN_ROW + 15 + intJYOKEN_CNT - 1 - 1
                                    intTemp2 = intTemp + 1

                                    mySht.Range(intTemp.ToString & ":" & intTemp.ToString.ToString).Copy()
                                    mySht.Range(intTemp2.ToString & ":" & intTemp2.ToString).Insert(Shift:=-4121)

                                    ' Column 2 of the upper row is cleared, then column 2 of both
                                    ' rows is merged so the label cell spans the repeat.
                                    mySht.cells(intTemp.ToString, 2) = Nothing
                                    mySht.Range(mySht.cells(intTemp.ToString, 2), mySht.cells(intTemp2.ToString, 2)).MergeCells = True

                                    ' The duplicated row shifts everything below it, so intOutRow
                                    ' (for later blocks and the offset) and intJYOKEN_CNT (for
                                    ' later details) both grow by one.
                                    intOutRow += 1
                                End If
                                ' Grid columns 11, 12 and 13 go to worksheet columns 12, 17 and 22
                                ' of the current row.
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 15 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = .Cells(intDataRow, 12).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 15 + intJYOKEN_CNT - 1, 17, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 15 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 16     ' 02-12　②　内観
                                ' Same repeat handling as detail 15, but with the merged label in
                                ' column 3. A second detail-16 entry after two exterior rows
                                ' copies row J+17 into a new J+18, where J is intJYOKEN_ROW.
                                If CInt(Val(.GetText(intDataRow, 4))) > 1 Then

                                    intJYOKEN_CNT += 1

                                    intTemp = intJYOKEN_ROW + 16 + intJYOKEN_CNT - 1 - 1
                                    intTemp2 = intTemp + 1

                                    mySht.Range(intTemp.ToString & ":" & intTemp.ToString.ToString).Copy()
                                    mySht.Range(intTemp2.ToString & ":" & intTemp2.ToString).Insert(Shift:=-4121)

                                    mySht.cells(intTemp.ToString, 3) = Nothing
                                    mySht.Range(mySht.cells(intTemp.ToString, 3), mySht.cells(intTemp2.ToString, 3)).MergeCells = True

                                    intOutRow += 1
                                End If
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 16 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = .Cells(intDataRow, 12).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 16 + intJYOKEN_CNT - 1, 17, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 16 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 17     ' 02-13　③　内観
                                ' Same repeat handling as detail 16, offset by 17.
                                If CInt(Val(.GetText(intDataRow, 4))) > 1 Then

                                    intJYOKEN_CNT += 1

                                    intTemp = intJYOKEN_ROW + 17 + intJYOKEN_CNT - 1 - 1
                                    intTemp2 = intTemp + 1

                                    mySht.Range(intTemp.ToString & ":" & intTemp.ToString.ToString).Copy()
                                    mySht.Range(intTemp2.ToString & ":" & intTemp2.ToString).Insert(Shift:=-4121)

                                    mySht.cells(intTemp.ToString, 3) = Nothing
                                    mySht.Range(mySht.cells(intTemp.ToString, 3), mySht.cells(intTemp2.ToString, 3)).MergeCells = True

                                    intOutRow += 1
                                End If
                                myStr = .Cells(intDataRow, 11).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 17 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = .Cells(intDataRow, 12).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 17 + intJYOKEN_CNT - 1, 17, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 17 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 18     ' 02-14　内観写真備考
                                myStr = .Cells(intDataRow, 11).Text
                                ' Detail 18 is fixed at offset 18 plus the rows added by details
                                ' 15–17.
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 18 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = .Cells(intDataRow, 13).Text
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 18 + intJYOKEN_CNT - 1, 22, myStr)

                            Case 19     ' 02-15　内観　床面積に含まれる室
                                myStr = ""
                                ' Has/none pair from columns 11/12. The floor-area part below
                                ' reads only column 15, so it prints a single 不算入 box.
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 19 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■不算入"
                                Else
                                    myStr = "床面積　□不算入"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 19 + intJYOKEN_CNT - 1, 22, myStr)

                                intCHK_ROW = intJYOKEN_ROW + 19 + intJYOKEN_CNT - 1

                            Case 20     ' 02-16　内観　その他の部屋名 or 50ｍ
                                ' Builds one multi-part text for column 22 from this grid row and
                                ' the next two. It uses columns 15/16 and 19/20 of this row,
                                ' columns 15/16 of row intDataRow + 1, and column 14 of row
                                ' intDataRow + 2, which becomes a parenthesised note or blank
                                ' parentheses. Those two following rows are details 21 and 22,
                                ' which therefore write nothing themselves.
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr += "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr += "□有　■無"
                                Else
                                    myStr += "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 20 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr += "床面積　■算入　□不算入"
                                ElseIf .GetValue(intDataRow, 16) = True Then
                                    myStr += "床面積　□算入　■不算入"
                                Else
                                    myStr += "床面積　□算入　□不算入"
                                End If

                                ' vbLf ends the height part and the floor-position part, so each
                                ' sits on its own line inside the cell.
                                If .GetValue(intDataRow, 19) = True Then
                                    myStr += "  　高さ1.5m　■以上　□未満" & vbLf
                                ElseIf .GetValue(intDataRow, 20) = True Then
                                    myStr += "  　高さ1.5m　□以上　■未満" & vbLf
                                Else
                                    myStr += "  　高さ1.5m　□以上　□未満" & vbLf
                                End If

                                If .GetValue(intDataRow + 1, 15) = True Then
                                    myStr += "床面位置　■同一面　□非同一面" & vbLf
                                ElseIf .GetValue(intDataRow + 1, 16) = True Then
                                    myStr += "床面位置　□同一面　■非同一面" & vbLf
                                Else
                                    myStr += "床面位置　□同一面　□非同一面" & vbLf
                                End If

                                If .GetText(intDataRow + 2, 14).TrimEnd <> "" Then
                                    myStr += "（" & .GetText(intDataRow + 2, 14) & "）"         ' + 2 で下段のテキストを取得している
                                Else
                                    myStr += "（　　　　　　　　　　　　　　　）"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 20 + intJYOKEN_CNT - 1, 22, myStr)
                            ' Nothing is written here; these rows' values are consumed by detail
                            ' 20.
                            Case 21, 22
                            Case 23     ' 02-17　内観　炊事室
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                ' Details 23–29 use offset n - 1. For example, detail 23 with
                                ' intJYOKEN_CNT at 3 goes to J + 22 + 2 = J + 24, where J is
                                ' intJYOKEN_ROW.
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 23 - 1 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■算入　□不算入"
                                ElseIf .GetValue(intDataRow, 16) = True Then
                                    myStr = "床面積　□算入　■不算入"
                                Else
                                    myStr = "床面積　□算入　□不算入"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 23 - 1 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 24     ' 02-18　内観　寝室
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 24 - 1 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■算入　□不算入"
                                ElseIf .GetValue(intDataRow, 16) = True Then
                                    myStr = "床面積　□算入　■不算入"
                                Else
                                    myStr = "床面積　□算入　□不算入"
                                End If

                                ' Columns 19/20 append a third pair on the same line, after the
                                ' floor-area pair.
                                If .GetValue(intDataRow, 19) = True Then
                                    myStr += " 　外気分断性　■有　□無"
                                ElseIf .GetValue(intDataRow, 20) = True Then
                                    myStr += " 　外気分断性　□有　■無"
                                Else
                                    myStr += " 　外気分断性　□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 24 - 1 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 25     ' 02-19　内観　居間
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 25 - 1 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■算入　□不算入"
                                ElseIf .GetValue(intDataRow, 16) = True Then
                                    myStr = "床面積　□算入　■不算入"
                                Else
                                    myStr = "床面積　□算入　□不算入"
                                End If

                                If .GetValue(intDataRow, 19) = True Then
                                    myStr += " 　外気分断性　■有　□無"
                                ElseIf .GetValue(intDataRow, 20) = True Then
                                    myStr += " 　外気分断性　□有　■無"
                                Else
                                    myStr += " 　外気分断性　□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 25 - 1 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 26     ' 02-20　内観　廊下
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 26 - 1 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                ' Only column 15 is read here, and the text always carries the
                                ' 高さ1.5m未満 note.
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    myStr = "床面積　□不算入 （高さ1.5m未満）"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 26 - 1 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 27     ' 02-21　内観　階段
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 27 - 1 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    myStr = "床面積　□不算入 （高さ1.5m未満）"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 27 - 1 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 28     ' 02-22　内観　その他所定の室
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 28 - 1 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    myStr = "床面積　□不算入 （高さ1.5m未満）"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 28 - 1 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 29     ' 02-23　内観　その他所定の室 プルダウン
                                myStr = ""
                                ' The room name typed in grid column 9 is printed into worksheet
                                ' column 4 as その他（name）, with full-width blank parentheses when it
                                ' is empty.
                                If .GetText(intDataRow, 9).Trim <> "" Then
                                    myStr = "その他（" & .GetText(intDataRow, 9).Trim & "）"
                                Else
                                    myStr = "その他（　　　　　）"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 29 - 1 + intJYOKEN_CNT - 1, 4, myStr)
                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 29 - 1 + intJYOKEN_CNT - 1, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    myStr = "床面積　□不算入 （高さ1.5m未満）"
                                End If
                                Call Sub_EXCELCell(mySht, intJYOKEN_ROW + 29 - 1 + intJYOKEN_CNT - 1, 22, myStr)
                            Case 30     ' 02-24　内観　計算対象外の室 or その他の室（下段）
                                Dim intRowCnt As Integer
                                Dim intOW As Integer
                                ' Column 4 is the repeat number. The target row is intJYOKEN_ROW +
                                ' 29 + (intRowCnt - 1) + (intJYOKEN_CNT - 1), so the first entry
                                ' uses the template row and each later entry uses a new row under
                                ' the previous one.
                                intRowCnt = Val(.GetText(intDataRow, 4))
                                intCHK_ROW2 = intJYOKEN_ROW + 30 - 1 + intRowCnt - 1 + intJYOKEN_CNT - 1

                                ' For a repeat, the previous entry's row is copied and inserted
                                ' right below it, and ACT_End_Row equals the target row computed
                                ' above. For example, with intJYOKEN_CNT at 1 and intRowCnt at 2,
                                ' row J + 29 is copied into a new J + 30, where J is
                                ' intJYOKEN_ROW, and the entry is written there.
                                If intRowCnt > 1 Then
                                    Dim DATA_END_Row As Integer
                                    Dim ACT_End_Row As Integer
                                    DATA_END_Row = intJYOKEN_ROW + 30 + intRowCnt - 1 - 2 + intJYOKEN_CNT - 1
                                    ACT_End_Row = DATA_END_Row + 1

                                    mySht.Range(DATA_END_Row.ToString & ":" & DATA_END_Row.ToString.ToString).Copy()
                                    mySht.Range(ACT_End_Row.ToString & ":" & ACT_End_Row.ToString).Insert(Shift:=-4121)

                                    intCHK_ROW2 = ACT_End_Row

                                    ' intJYOKEN_CNT is not raised here; only intOutRow records
                                    ' this inserted row.
                                    intOutRow += 1

                                    ' Column 2 of the two rows is merged without clearing the
                                    ' upper cell first, unlike details 15–17.
                                    mySht.Range(mySht.cells(DATA_END_Row, 2), mySht.cells(ACT_End_Row, 2)).MergeCells = True
                                End If

                                myStr = ""
                                ' Grid column 8 supplies the room name, which goes into worksheet
                                ' column 3.
                                If .GetText(intDataRow, 8).Trim <> "" Then
                                    myStr = "その他（" & .GetText(intDataRow, 8).Trim & "）"
                                Else
                                    myStr = "その他（　　　　　）"
                                End If
                                Call Sub_EXCELCell(mySht, intCHK_ROW2, 3, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 11) = True Then
                                    myStr = "■有　□無"
                                ElseIf .GetValue(intDataRow, 12) = True Then
                                    myStr = "□有　■無"
                                Else
                                    myStr = "□有　□無"
                                End If
                                Call Sub_EXCELCell(mySht, intCHK_ROW2, 12, myStr)

                                myStr = ""
                                If .GetValue(intDataRow, 15) = True Then
                                    myStr = "床面積　■算入　□不算入"
                                ElseIf .GetValue(intDataRow, 16) = True Then
                                    myStr = "床面積　□算入　■不算入"
                                Else
                                    myStr = "床面積　□算入　□不算入"
                                End If
                                ' The note comes from column 14 of the next grid row and is placed
                                ' on a second line; the row height of 32 makes room for both
                                ' lines.
                                If .GetText(intDataRow + 1, 14).Trim <> "" Then
                                    myStr += vbLf & "（" & .GetText(intDataRow + 1, 14).Trim & "）"
                                Else
                                    myStr += vbLf & "（　　　　　　　　　　　　　　　）"
                                End If

                                mySht.Rows(intCHK_ROW2).RowHeight = 32

                                Call Sub_EXCELCell(mySht, intCHK_ROW2, 22, myStr, 1)
                            ' Detail 31 has no case and writes nothing. Detail 32 is handed to
                            ' Sub_出力処理07_現地の状況_画像 together with the template base row 154, the
                            ' current grid row, the inserted-row count and the current block row.
                            Case 32     ' 02-25　内観　その他の室(名称)
                                Call Sub_出力処理07_現地の状況_画像(mySht, 154, intDataRow, intOutRow, intJYOKEN_ROW, 0)
                        End Select
                End Select
            Next

            ' The condition reduces to "a block was inserted, or chapter omission is on". With no
            ' block and omission off, the template rows stay in the sheet and P_追加行数 is left
            ' unchanged.
            If intShOW01_07Flg Or (intShOW01_07Flg = False And P_章省略 = True) Then
#Region "テンプレート行を削除"

                'プレビュー用シートにない場合は行削除の判断を行う
                Dim myStartIndex As Integer
                Dim myEndIndex As Integer
                ' Rows 103–153 (plus offset) hold the three group blocks and the remaining photo
                ' block, 51 rows in all. The inserted blocks start right below them at row 154, so
                ' after the deletion they move up under the tick-box row.
                myStartIndex = 103 + P_追加行数
                myEndIndex = 154 + P_追加行数 - 1

                If intShOW01_07Flg = False And P_章省略 = True Then                    '何も画像がない場合は
                    ' With nothing inserted and omission on, the tick-box row is deleted too,
                    ' making 52 rows.
                    myStartIndex = myStartIndex - 1                                    '最終行に余分に3行ある場合があるため行数を変えるようにする
                End If
                mySht.Range(myStartIndex.ToString & ":" & myEndIndex.ToString).Delete()
                ' The offset moves by the rows inserted minus the rows deleted. For example, one
                ' group-3 block plus two duplicated rows gives intOutRow 32; with 51 rows deleted,
                ' P_追加行数 falls by 19. With nothing inserted under omission, it falls by 52.
                P_追加行数 += intOutRow - (myEndIndex - myStartIndex + 1)
#End Region

            End If

        End With
#End Region

    End Sub

End Class
