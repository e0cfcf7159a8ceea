Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.FileIO
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "調査報告書PDF変換_この下に追加していく(エクセルの処理名を入れる)"

    '========================================================================================
    'Text処理概要：調査報告書の7頁目を作成する
    'Text引数　①：(mySht)：workSheeｔのシート情報
    'Text戻り値：無し
    '更新履歴　：2020/03/18　作成
    '========================================================================================
    Private Sub Sub_出力処理07_現地の状況(ByRef mySht As Object)

        ' Writes page 7, the on-site condition section. It trims the picture areas to the chosen
        ' size and appends a copy of the item template for each item chosen for output. It fills
        ' those copies from spr報告書07_現地の状況, then deletes the original templates and moves P_追加行数
        ' by the net row change. gr_Dpf_Add becomes True once 別紙のとおり is checked or any item is
        ' output.
        Dim gr_Dpf_Add As Boolean
        ' w_RowCnt is the spread row being read and starts at 0, the same zero-based row index
        ' that GetText, GetValue and Cells take below.
        Dim w_RowCnt, P_RECCnt, i_Cnt, w_InsRowCnt As Integer
        Dim w_Text As String = ""
        ' w_LinkPicAddTop holds the sheet row where the current block's copy begins. Every sub row
        ' of that block is written at this row plus an offset taken from its sub number, and the
        ' picture routine receives it for item 3's sub 25 and item 4's sub 28.
        Dim w_LinkPicAddTop As Integer
        Dim w_LastRowCnt As Integer
        Dim w_Cnt As Integer
        Dim w_SubNo As Integer
        Dim w_ItemNo As Integer
        Dim w_DataRowNo As Integer

        w_RowCnt = 0
        i_Cnt = 0
        ' w_InsRowCnt totals every row inserted below the templates during this run, whether block
        ' copies or extra record rows.
        w_InsRowCnt = 0
        ' These row numbers are template positions before P_追加行数 is applied. P_追加行数 holds the
        ' shift already accumulated when this method starts, and the method leaves it updated for
        ' what follows.
        Dim w_RowNo_All As Integer = 147
        ' w_RowNo_All and w_RowNo are the first rows of the upper and lower picture areas. Each
        ' Fuzoku row sits four rows below its area's top, 151 = 147 + 4 and 188 = 184 + 4, so it
        ' falls in the first half of its twelve-row area. Adding 6 gives 157 and 194 in the second
        ' half.
        Dim w_RowNo_All_Fuzoku As Integer = 151
        Dim w_RowNo As Integer = 184
        Dim w_RowNo_Fuzoku As Integer = 188
        ' P_RECCnt is set to 1 again at every item 3 and item 4 header. This starting value keeps
        ' each + P_RECCnt - 1 term at zero until an extra record row is added.
        P_RECCnt = 1
        gr_Dpf_Add = False

        '先に画像主要情報の不要エリア削除は画像挿入により、結合セルの関係で不可
        Select Case cmb画像出力サイズ.SelectedIndex
            ' Each picture area is twelve rows: 147 to 158 and 184 to 195 before the offset. Sizes
            ' 0 and 2 keep the first six rows of each area and delete the second six; sizes 1 and
            ' 3 do the reverse. Sizes 2 and 3 also set two rows of the kept half to 337.5 points.
            ' In every case the lower area is changed before the upper one, so a delete never
            ' shifts the rows still to be used.
            Case 0
                ' With P_追加行数 at 0, this deletes rows 190 to 195 and then 153 to 158, so rows 184
                ' to 189 and 147 to 152 stay.
                mySht.Range(w_RowNo + 6 + P_追加行数 & ":" & w_RowNo + 11 + P_追加行数).Delete()
                mySht.Range(w_RowNo_All + 6 + P_追加行数 & ":" & w_RowNo_All + 11 + P_追加行数).Delete()
            Case 1
                ' With P_追加行数 at 0, this deletes rows 184 to 189 and then 147 to 152. The rows
                ' that were 190 to 195 and 153 to 158 move up six to fill the gaps.
                mySht.Range(w_RowNo + P_追加行数 & ":" & w_RowNo + 5 + P_追加行数).Delete()
                mySht.Range(w_RowNo_All + P_追加行数 & ":" & w_RowNo_All + 5 + P_追加行数).Delete()
            Case 2
                ' Rows 184 and 188 are in the first half, which is kept, so the delete of rows 190
                ' to 195 beneath them leaves their new heights in place.
                mySht.Range(w_RowNo + P_追加行数 & ":" & w_RowNo + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo_Fuzoku + P_追加行数 & ":" & w_RowNo_Fuzoku + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo + 6 + P_追加行数 & ":" & w_RowNo + 11 + P_追加行数).Delete()
                ' The upper area gets the same treatment: rows 147 and 151 take the height, then
                ' rows 153 to 158 are removed.
                mySht.Range(w_RowNo_All + P_追加行数 & ":" & w_RowNo_All + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo_All_Fuzoku + P_追加行数 & ":" & w_RowNo_All_Fuzoku + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo_All + 6 + P_追加行数 & ":" & w_RowNo_All + 11 + P_追加行数).Delete()
            ' The heights on rows 190 and 194 are set before rows 184 to 189 are deleted; after
            ' that delete the same rows would sit six rows higher.
            Case 3
                ' With P_追加行数 at 0 these are rows 190 and 194. Once rows 184 to 189 are deleted,
                ' they end up at 184 and 188.
                mySht.Range(w_RowNo + 6 + P_追加行数 & ":" & w_RowNo + 6 + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo_Fuzoku + 6 + P_追加行数 & ":" & w_RowNo_Fuzoku + 6 + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo + P_追加行数 & ":" & w_RowNo + 5 + P_追加行数).Delete()
                ' For the upper area the rows are 153 and 157, which end at 147 and 151 once rows
                ' 147 to 152 go. That delete also moves the already finished lower area up six,
                ' but no later line in this Select addresses the lower area by number.
                mySht.Range(w_RowNo_All + 6 + P_追加行数 & ":" & w_RowNo_All + 6 + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo_All_Fuzoku + 6 + P_追加行数 & ":" & w_RowNo_All_Fuzoku + 6 + P_追加行数).RowHeight = 337.5
                mySht.Range(w_RowNo_All + P_追加行数 & ":" & w_RowNo_All + 5 + P_追加行数).Delete()
        End Select
        ' Each of the four sizes removes six rows from each picture area, twelve in all, so the
        ' offset drops by 12 here. Rows above 147 did not move, which is why the template rows
        ' below add the 12 back, as in 112 + P_追加行数 + 12.
        P_追加行数 = P_追加行数 - 12

        'シート作成
        With spr報告書07_現地の状況.Sheets(0)

            ' w_LinkPicAddTop stays 0 until the first header that passes the output check sets it
            ' to a block's first row.
            w_LinkPicAddTop = 0
            ' 196 + P_追加行数 is where template row 196 now sits, because the -12 above matches the
            ' twelve rows removed above it. From a starting offset of 0 this is row 184, the first
            ' row below every template, and the block inserts use the same expression.
            w_LastRowCnt = 196 + P_追加行数
            w_Cnt = 0

            ' The checkbox also sets gr_Dpf_Add, so the templates are removed at the end even when
            ' no item header passes its check.
            If chk07_現地の状況_別紙のとおり.Checked Then
                w_Text = "■別紙のとおり"
                gr_Dpf_Add = True
            Else
                w_Text = "□別紙のとおり"
            End If

            ' The 別紙のとおり mark goes to column 16 of the row just above the item 1 template. It is
            ' row 111 plus the offset as it stood before the -12.
            Call Sub_EXCELCell(mySht, 112 + P_追加行数 + 12 - 1, 16, w_Text, 0)

            ' Each spread row carries the item number in column 0, the sub number in column 1 and
            ' a data row number in column 2. Blank or non-numeric cells read as 0 through Val, so
            ' such rows match no item. Sub numbers not listed are skipped.
            For w_RowCnt = 0 To .RowCount - 1 '全レコード分ループ
                ' Val reads digits up to the first character it cannot use, so a cell holding 3a
                ' gives 3. CInt then turns the Double into an Integer.
                w_DataRowNo = CInt(Val(.GetText(w_RowCnt, 2)))
                ' Only item numbers 1 to 4 have a branch below.
                w_ItemNo = CInt(Val(.GetText(w_RowCnt, 0)))
                w_SubNo = CInt(Val(.GetText(w_RowCnt, 1)))

                ' Rows are handled strictly in spread order, so a header row must come before its
                ' sub rows. Each sub row uses whatever w_LinkPicAddTop holds at the moment it is
                ' read.
                Select Case w_ItemNo
                    Case 1
                        Select Case w_SubNo
                            Case 0 '行ヘッダ
                                ' Sub rows after a header write relative to w_LinkPicAddTop, and
                                ' only a header that passes Fun_出力チェック moves it. When the check
                                ' fails, nothing is copied and w_LinkPicAddTop keeps the previous
                                ' block's top.
                                If Fun_出力チェック(spr報告書07_現地の状況.Sheets(0), w_RowCnt, 2) = True Then
                                    ' These Dims are inside the If block, so w_InsRow and
                                    ' W_CopyRow are block-scoped and do not clash with the same
                                    ' names declared in the other branches.
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    ' A single output block is enough for the templates to be
                                    ' deleted after the loop.
                                    gr_Dpf_Add = True
                                    'エクセル行コピー
                                    W_CopyRow = 112 + P_追加行数 + 12
                                    ' The item 1 template is rows 112 to 117 plus the offset.
                                    ' Every block is appended at 196 + offset + w_InsRowCnt, the
                                    ' first row after all templates and after every copy inserted
                                    ' so far.
                                    w_InsRow = 196 + P_追加行数 + w_InsRowCnt
                                    ' An Insert straight after Copy pastes the copied rows.
                                    ' w_InsRowCnt must grow by exactly the copied height, or the
                                    ' next block, the record rows and the final delete all land on
                                    ' the wrong rows.
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow + 6 - 1).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert()
                                    ' Worked example: starting from an offset of 0 with nothing
                                    ' inserted yet, this copies rows 112 to 117 and inserts them
                                    ' at row 184. w_InsRowCnt becomes 6, so the next block goes to
                                    ' row 190.
                                    w_InsRowCnt = w_InsRowCnt + 6
                                    ' For the block at row 184, sub rows 2 to 5 land on rows 186
                                    ' to 189, the last row of the six-row copy.
                                    w_LinkPicAddTop = w_InsRow
                                End If
                                ' This runs for every header, output or not, so the wait form's
                                ' bar needs a Maximum of at least the number of header rows; a
                                ' Value beyond Maximum throws. DoEvents lets the wait form repaint
                                ' between the Excel calls.
                                My.Forms.frmWait.ProgressBar1.Value += 1
                                System.Windows.Forms.Application.DoEvents()

                            ' Sub 1 has no body, so the copied template row keeps whatever it
                            ' already held.
                            Case 1

                            ' Sub 2 goes to the block's third row, top + 2. Column 11 gets the box
                            ' pair and the remarks column gets the text of spread column 13.
                            Case 2
                                w_Text = ""
                                ' Column 11 is tested first, so when both columns 11 and 12 are
                                ' True the box reads 有. When neither is True, both boxes stay
                                ' empty. An empty cell compares unequal to True and reads as
                                ' unchecked. The same holds for every three-way box below.
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                ' Sub_EXCELCell receives the sheet, then the row, then the column
                                ' and the text, as in every call in this method.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 2, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 2, INT_基本行高さ, w_Text, 0)

                            ' Sub 3 is sub 2's layout one row lower, at top + 3.
                            Case 3
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 3, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 3, INT_基本行高さ, w_Text, 0)

                            ' Sub 4 writes text instead of a box. Spread column 11 goes to sheet
                            ' column 11 and column 13 goes to the remarks column, at top + 4.
                            Case 4
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 4, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 4, INT_基本行高さ, w_Text, 0)

                            ' Sub 5 fills only column 11, at top + 5, the last row of the item 1
                            ' block.
                            Case 5
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 5, 11, w_Text, 0)

                        End Select

                    ' Item 2 uses the same header pattern as item 1 with a seven-row template, so
                    ' its sub rows reach top + 6.
                    Case 2
                        Select Case w_SubNo
                            Case 0 '行ヘッダ
                                If Fun_出力チェック(spr報告書07_現地の状況.Sheets(0), w_RowCnt, 2) = True Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    gr_Dpf_Add = True
                                    'エクセル行コピー
                                    W_CopyRow = 118 + P_追加行数 + 12
                                    ' The item 2 template is the 7 rows from 118 plus the offset,
                                    ' directly below item 1's.
                                    w_InsRow = 196 + P_追加行数 + w_InsRowCnt
                                    ' If one item 1 block was already inserted from an offset of
                                    ' 0, this copies rows 118 to 124 and inserts them at row 190,
                                    ' making w_InsRowCnt 13.
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow + 7 - 1).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert()
                                    w_InsRowCnt = w_InsRowCnt + 7
                                    w_LinkPicAddTop = w_InsRow
                                End If
                                My.Forms.frmWait.ProgressBar1.Value += 1
                                System.Windows.Forms.Application.DoEvents()

                            ' Item 2's sub 1 writes nothing either.
                            Case 1

                            ' Subs 2 to 5 of item 2 each write a three-way box into column 11 and
                            ' column 13's text into the remarks column, at top + sub number.
                            Case 2
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 2, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 2, INT_基本行高さ, w_Text, 0)

                            Case 3
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 3, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 3, INT_基本行高さ, w_Text, 0)

                            Case 4
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 4, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 4, INT_基本行高さ, w_Text, 0)

                            Case 5
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 5, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 5, INT_基本行高さ, w_Text, 0)

                            ' Sub 6 is the last row of the seven-row block and carries text only,
                            ' in column 11.
                            Case 6
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 6, 11, w_Text, 0)

                        End Select

                    ' Item 3 adds multi-record sub rows and attachment rows. Because these rows
                    ' insert new sheet rows inside the block, later sub rows carry the P_RECCnt
                    ' term.
                    Case 3
                        Select Case w_SubNo
                            Case 0 '行ヘッダ
                                If Fun_出力チェック(spr報告書07_現地の状況.Sheets(0), w_RowCnt, 2) = True Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    gr_Dpf_Add = True
                                    ' P_RECCnt starts at 1 for each item 3 or item 4 block. Every
                                    ' extra record row adds 1 and pushes every later sub row of
                                    ' the block down by one.
                                    P_RECCnt = 1
                                    'エクセル行コピー
                                    W_CopyRow = 125 + P_追加行数 + 12
                                    ' From an offset of 0 with no earlier blocks, this copies rows
                                    ' 125 to 146 and inserts them at row 184, so the block runs to
                                    ' row 205.
                                    w_InsRow = 196 + P_追加行数 + w_InsRowCnt
                                    ' The item 3 template is rows 125 to 146 plus the offset, 22
                                    ' rows; the picture area starting at row 147 is not part of
                                    ' the copy. -4121 in the Insert below is the Excel constant
                                    ' xlDown.
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow + 22 - 1).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert(Shift:=-4121)
                                    w_InsRowCnt = w_InsRowCnt + 22
                                    w_LinkPicAddTop = w_InsRow
                                End If
                                My.Forms.frmWait.ProgressBar1.Value += 1
                                System.Windows.Forms.Application.DoEvents()

                            Case 1
                                ' This drops the leading zero of month and day, so 2020年03月08日
                                ' becomes 2020年3月8日. Column 16 holds the end of the period; when
                                ' it is blank, only the start is written.
                                w_Text = .Cells(w_RowCnt, 11).Text.Replace("年0", "年").Replace("月0", "月")

                                If .Cells(w_RowCnt, 16).Text.TrimEnd <> "" Then
                                    w_Text = w_Text + "　～　"
                                    w_Text = w_Text + .Cells(w_RowCnt, 16).Text.Replace("年0", "年").Replace("月0", "月")
                                End If

                                ' The period text goes to the block's second row, top + 1, in
                                ' column 11.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 1, 11, w_Text, 0)

                            ' Subs 3 to 6 of item 3 use a single box. Column 11 True gives ■有,
                            ' anything else gives □有, and column 12 is not read.
                            Case 3
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有"
                                Else
                                    w_Text = "□有"
                                End If

                                ' Sub 3 is at top + 3. Subs 3 to 8 never add rows, so they carry
                                ' no P_RECCnt term.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 3, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 3, INT_基本行高さ, w_Text, 0)

                            Case 4
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有"
                                Else
                                    w_Text = "□有"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 4, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 4, INT_基本行高さ, w_Text, 0)

                            Case 5
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有"
                                Else
                                    w_Text = "□有"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 5, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 5, INT_基本行高さ, w_Text, 0)

                            ' Sub 6 at top + 6 is the last single-box row before the completion
                            ' row.
                            Case 6
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有"
                                Else
                                    w_Text = "□有"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 6, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 6, INT_基本行高さ, w_Text, 0)

                            ' Sub 7 follows the three-way pattern with 完成 and 工事途中 in place of 有
                            ' and 無, at top + 7.
                            Case 7
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■完成　□工事途中"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□完成　■工事途中"
                                Else
                                    w_Text = "□完成　□工事途中"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 7, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 7, INT_基本行高さ, w_Text, 0)

                            ' Sub 8 writes text only, from spread columns 11 and 13, at top + 8.
                            Case 8
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 8, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 8, INT_基本行高さ, w_Text, 0)

                            Case 9
                                ' Column 4 holds the record's position within this sub item. The
                                ' second and later records copy the row just written, insert the
                                ' copy beneath it and write there. With three records in sub 9 and
                                ' P_RECCnt at 1, they go to top+9, top+10 and top+11, leaving
                                ' P_RECCnt at 3, so sub 10 starts at top+12.
                                If CInt(Val(.GetText(w_RowCnt, 4))) > 1 Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    ' P_RECCnt is raised before any row is computed, so the copy
                                    ' row, the insert row and the writes below all count this
                                    ' record.
                                    P_RECCnt = P_RECCnt + 1
                                    ' This is the row written for the previous record, top + 9 +
                                    ' (P_RECCnt - 1) counted before the increment.
                                    W_CopyRow = w_LinkPicAddTop + 9 + P_RECCnt - 1 - 1
                                    w_InsRow = W_CopyRow + 1
                                    'エクセル行コピー
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert(Shift:=-4121)

                                    ' Column 3 of the copied row is emptied, then merged with the
                                    ' same cell of the new row.
                                    mySht.cells(W_CopyRow.ToString, 3) = Nothing
                                    '縦結合
                                    mySht.Range(mySht.cells(W_CopyRow.ToString, 3), mySht.cells(w_InsRow.ToString, 3)).MergeCells = True

                                    ' Record rows count toward w_InsRowCnt so that the next block
                                    ' and the final offset include them.
                                    w_InsRowCnt = w_InsRowCnt + 1
                                End If

                                w_Text = .Cells(w_RowCnt, 11).Text

                                ' Each sub 9 record writes three cells on its row: spread column
                                ' 11 into sheet column 11, column 12 into sheet column 17, and
                                ' column 13 into the remarks column.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 9 + P_RECCnt - 1, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 12).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 9 + P_RECCnt - 1, 17, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 9 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 10 shares P_RECCnt with sub 9, so its first record already sits
                            ' below every sub 9 record. With two sub 9 records, P_RECCnt is 2 and
                            ' sub 10's first record goes to top + 11. A second sub 10 record
                            ' raises P_RECCnt to 3, copies top + 11 and writes to top + 12.
                            Case 10
                                If CInt(Val(.GetText(w_RowCnt, 4))) > 1 Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    P_RECCnt = P_RECCnt + 1
                                    W_CopyRow = w_LinkPicAddTop + 10 + P_RECCnt - 1 - 1
                                    w_InsRow = W_CopyRow + 1
                                    'エクセル行コピー
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert(Shift:=-4121)

                                    mySht.cells(W_CopyRow.ToString, 3) = Nothing
                                    '縦結合
                                    mySht.Range(mySht.cells(W_CopyRow.ToString, 3), mySht.cells(w_InsRow.ToString, 3)).MergeCells = True

                                    w_InsRowCnt = w_InsRowCnt + 1
                                End If

                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 10 + P_RECCnt - 1, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 12).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 10 + P_RECCnt - 1, 17, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 10 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 11 has a single row. With P_RECCnt at 1 it is at top + 11, and
                            ' each extra sub 9 or sub 10 record moves it one row lower.
                            Case 11
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 11 + P_RECCnt - 1, 11, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 11 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 12 writes a three-way box to column 11. Its floor area box
                            ' offers only 不算入, and column 15 alone decides whether that box is
                            ' filled.
                            Case 12
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                ' With P_RECCnt at 1 this is top + 12. With one extra record above
                                ' it, it is top + 13.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 12 + P_RECCnt - 1, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入"
                                Else
                                    w_Text = "床面積　□不算入"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 12 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' w_Text starts empty here, so each += gives the same result as =.
                            Case 13
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text += "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text += "□有　■無"
                                Else
                                    w_Text += "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 13 + P_RECCnt - 1, 11, w_Text, 0)

                                ' The remarks cell is built as one text of three lines joined by
                                ' vbLf. The first line holds the floor area and height boxes, the
                                ' second the floor position and the third the note in brackets.
                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text += "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text += "床面積　□算入　■不算入"
                                Else
                                    w_Text += "床面積　□算入　□不算入"
                                End If

                                ' The height box is filled as 以上 when column 19 is True, otherwise
                                ' as 未満 when column INT_基本行高さ is True, otherwise neither box is
                                ' filled.
                                If .GetValue(w_RowCnt, 19) = True Then
                                    w_Text += "  　高さ1.5m　■以上　□未満" + vbLf
                                ElseIf .GetValue(w_RowCnt, INT_基本行高さ) = True Then
                                    w_Text += "  　高さ1.5m　□以上　■未満" + vbLf
                                Else
                                    w_Text += "  　高さ1.5m　□以上　□未満" + vbLf
                                End If

                                ' Rows +1 and +2 are this item's sub 14 and sub 15 rows: the floor
                                ' position in columns 15 and 16, and a note in column 14. They
                                ' have no Excel row of their own, so the spread must keep them
                                ' directly after sub 13.
                                If .GetValue(w_RowCnt + 1, 15) = True Then
                                    w_Text += "床面位置　■同一面　□非同一面" + vbLf
                                ElseIf .GetValue(w_RowCnt + 1, 16) = True Then
                                    w_Text += "床面位置　□同一面　■非同一面" + vbLf
                                Else
                                    w_Text += "床面位置　□同一面　□非同一面" + vbLf
                                End If

                                ' The note is tested with TrimEnd but written untrimmed, so any
                                ' leading spaces in column 14 reach the sheet.
                                If .GetText(w_RowCnt + 2, 14).TrimEnd <> "" Then
                                    w_Text = w_Text + "（" + .GetText(w_RowCnt + 2, 14) + "）"
                                Else
                                    w_Text += "（　　　　　　　　　　　　　　　）"
                                End If

                                ' With P_RECCnt at 1 the whole three-line text lands in the
                                ' remarks column of top + 13.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 13 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Both of these spread rows were already read by sub 13 through
                            ' w_RowCnt + 1 and w_RowCnt + 2, so nothing is done with them here.
                            Case 14, 15
                                '空行

                            Case 16
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                ' The offset sub + P_RECCnt - 3 puts sub 16 on the row right after
                                ' sub 13, because subs 14 and 15 take no Excel row. With P_RECCnt
                                ' at 1, sub 13 is at top+13 and sub 16 at top+14.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 16 - 1 + P_RECCnt - 2, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                ' With P_RECCnt at 1, both of sub 16's cells are on top + 14.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 16 - 1 + P_RECCnt - 2, INT_基本行高さ, w_Text, 0)

                            ' Sub 17 adds the outside-air box, taken from column 19 and column
                            ' INT_基本行高さ, after the floor area text on the same line. With P_RECCnt
                            ' at 1 it goes to top + 15.
                            Case 17
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 17 - 1 + P_RECCnt - 2, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                If .GetValue(w_RowCnt, 19) = True Then
                                    w_Text += " 　外気分断性　■有　□無"
                                ElseIf .GetValue(w_RowCnt, INT_基本行高さ) = True Then
                                    w_Text += " 　外気分断性　□有　■無"
                                Else
                                    w_Text += " 　外気分断性　□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 17 - 1 + P_RECCnt - 2, INT_基本行高さ, w_Text, 0)

                            ' Sub 18 repeats sub 17's layout one row lower, at top + 16 when
                            ' P_RECCnt is 1.
                            Case 18
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 18 - 1 + P_RECCnt - 2, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                If .GetValue(w_RowCnt, 19) = True Then
                                    w_Text += " 　外気分断性　■有　□無"
                                ElseIf .GetValue(w_RowCnt, INT_基本行高さ) = True Then
                                    w_Text += " 　外気分断性　□有　■無"
                                Else
                                    w_Text += " 　外気分断性　□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 18 - 1 + P_RECCnt - 2, INT_基本行高さ, w_Text, 0)

                            ' Subs 19 to 22 use a floor area box offering only 不算入 under 1.5m,
                            ' decided by column 15 alone. Sub 19 sits at top + 17 when P_RECCnt is
                            ' 1.
                            Case 19
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 19 - 1 + P_RECCnt - 2, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 19 - 1 + P_RECCnt - 2, INT_基本行高さ, w_Text, 0)

                            Case 20
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                ' INT_基本行高さ stands here where the other sub rows use their own
                                ' number. It is also the remarks column in every Sub_EXCELCell
                                ' call and a spread column read for the height and outside-air
                                ' boxes, so changing it moves all of them.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + INT_基本行高さ - 1 + P_RECCnt - 2, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + INT_基本行高さ - 1 + P_RECCnt - 2, INT_基本行高さ, w_Text, 0)

                            ' Sub 21 is at top + 19 when P_RECCnt is 1.
                            Case 21
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 21 - 1 + P_RECCnt - 2, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 21 - 1 + P_RECCnt - 2, INT_基本行高さ, w_Text, 0)

                            ' Sub 22 sits at top + 20 when P_RECCnt is 1, the row just above the
                            ' first attachment row.
                            Case 22
                                w_Text = ""
                                ' A blank column 9 still prints the brackets filled with
                                ' full-width spaces.
                                If .GetText(w_RowCnt, 9).Trim <> "" Then
                                    w_Text = "その他（" + .GetText(w_RowCnt, 9).Trim + "）"
                                Else
                                    w_Text = "その他（　　　　　）"
                                End If

                                ' The その他 label goes to sheet column 4. The box goes to column 11
                                ' and the floor area text to the remarks column, both on the same
                                ' row.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 22 - 1 + P_RECCnt - 2, 4, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 22 - 1 + P_RECCnt - 2, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 22 - 1 + P_RECCnt - 2, INT_基本行高さ, w_Text, 0)

                            Case 23 '添付資料
                                Dim w_LinkPicAddTail As Integer
                                Dim w_RecCount As Integer
                                ' The record number comes from column 4, the same column the
                                ' multi-record subs test with > 1.
                                w_RecCount = CInt(Val(.GetText(w_RowCnt, 4)))
                                ' Attachment rows are placed by the record number in column 4, not
                                ' by a counter, so record n lands n - 1 rows below record 1. With
                                ' P_RECCnt at 1, records 1, 2 and 3 go to top+21, top+22 and
                                ' top+23. Records must therefore arrive numbered 1, 2, 3 in order.
                                w_LinkPicAddTail = w_LinkPicAddTop + 23 - 2 + w_RecCount - 1 + P_RECCnt - 1
                                ' Record 1 adds no row, because the template's last row, top + 21
                                ' when P_RECCnt is 1, is already there to receive it.
                                If w_RecCount > 1 Then
                                    Dim w_LinkPicMergeTail As Integer
                                    Dim w_LinkPicMergeTop As Integer
                                    ' For record n > 1 the row of record n - 1 is copied and
                                    ' inserted beneath it, and column 2 of that pair is merged.
                                    ' These rows add to w_InsRowCnt but not to P_RECCnt.
                                    w_LinkPicMergeTop = w_LinkPicAddTop + 23 + w_RecCount - 2 - 2 + P_RECCnt - 1
                                    w_LinkPicMergeTail = w_LinkPicMergeTop + 1
                                    'エクセル行コピー
                                    mySht.Range(w_LinkPicMergeTop & ":" & w_LinkPicMergeTop).Copy()
                                    '挿入
                                    mySht.Range(w_LinkPicMergeTail & ":" & w_LinkPicMergeTail).Insert(Shift:=-4121)
                                    w_LinkPicAddTail = w_LinkPicMergeTail
                                    ' Only w_InsRowCnt grows here, so sub 25's picture call and
                                    ' any later block start below the added attachment rows.
                                    w_InsRowCnt = w_InsRowCnt + 1

                                    '縦結合
                                    mySht.Range(mySht.cells(w_LinkPicMergeTop, 2), mySht.cells(w_LinkPicMergeTail, 2)).MergeCells = True
                                End If

                                w_Text = ""
                                ' Attachment rows take their その他 label from spread column 8 and
                                ' write it to sheet column 3, whereas sub 22 reads column 9 and
                                ' writes to column 4.
                                If .GetText(w_RowCnt, 8).Trim <> "" Then
                                    w_Text = "その他（" + .GetText(w_RowCnt, 8).Trim + "）"
                                Else
                                    w_Text = "その他（　　　　　）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTail, 3, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTail, 11, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                ' This note comes from column 14 of the next spread row. It goes
                                ' on a second line of the remarks cell, trimmed on both sides.
                                If .GetText(w_RowCnt + 1, 14).Trim <> "" Then
                                    w_Text = w_Text + vbLf + "（" + .GetText(w_RowCnt + 1, 14).Trim + "）"
                                Else
                                    w_Text += vbLf + "（　　　　　　　　　　　　　　　）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTail, INT_基本行高さ, w_Text, 0)

                            ' The picture routine receives the literal 196 rather than 196 +
                            ' P_追加行数, together with the current w_InsRowCnt and block top. The
                            ' last argument is True here and False in item 4's call.
                            Case 25
                                Call Sub_出力処理07_現地の状況_画像(mySht, 196, w_RowCnt, w_InsRowCnt, w_LinkPicAddTop, True)

                        End Select

                    ' Item 4 shares item 3's header and record mechanics, but it writes its values
                    ' to column 12 and numbers its sub rows differently.
                    Case 4
                        Select Case w_SubNo
                            Case 0 '行ヘッダ
                                If Fun_出力チェック(spr報告書07_現地の状況.Sheets(0), w_RowCnt, 2) = True Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    gr_Dpf_Add = True
                                    P_RECCnt = 1
                                    'エクセル行コピー
                                    W_CopyRow = 159 + P_追加行数 + 6
                                    ' The item 4 template starts at row 159 in the template
                                    ' layout. Only the upper picture area's six deleted rows lie
                                    ' above it, so only 6 of the 12 are added back. From an offset
                                    ' of 0 this gives row 153.
                                    w_InsRow = 196 + P_追加行数 + w_InsRowCnt
                                    ' From an offset of 0 with nothing before it, this copies rows
                                    ' 153 to 177 and inserts them at row 184, so the block ends at
                                    ' row 208.
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow + 25 - 1).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert(Shift:=-4121)
                                    w_InsRowCnt = w_InsRowCnt + 25
                                    w_LinkPicAddTop = w_InsRow
                                End If
                                My.Forms.frmWait.ProgressBar1.Value += 1
                                System.Windows.Forms.Application.DoEvents()

                            Case 1
                                w_Text = .Cells(w_RowCnt, 11).Text.Replace("年0", "年").Replace("月0", "月")

                                If .Cells(w_RowCnt, 16).Text.TrimEnd <> "" Then
                                    w_Text = w_Text + "　～　"
                                    w_Text = w_Text + .Cells(w_RowCnt, 16).Text.Replace("年0", "年").Replace("月0", "月")
                                End If

                                ' Item 4 writes its values to column 12, one column right of item
                                ' 3's column 11.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 1, 12, w_Text, 0)

                            ' Subs 3 to 7 of item 4 are plain text from column 11 at top + sub
                            ' number, with no box and no remarks. Subs 2 and 10 have no branch and
                            ' write nothing.
                            Case 3
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 3, 12, w_Text, 0)

                            Case 4
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 4, 12, w_Text, 0)

                            Case 5
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 5, 12, w_Text, 0)

                            Case 6
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 6, 12, w_Text, 0)

                            Case 7
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 7, 12, w_Text, 0)

                            ' Sub 8 is item 4's completion box, one row lower than item 3's sub 7,
                            ' and it writes the remarks as well.
                            Case 8
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■完成　□工事途中"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□完成　■工事途中"
                                Else
                                    w_Text = "□完成　□工事途中"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 8, 12, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 8, INT_基本行高さ, w_Text, 0)

                            ' Sub 9 writes column 11's text to sheet column 12 and column 13's
                            ' text to the remarks column, at top + 9.
                            Case 9
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 9, 12, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 9, INT_基本行高さ, w_Text, 0)

                            ' Item 4's multi-record subs are 11, 12 and 13, and they share one
                            ' P_RECCnt. With two sub 11 records and one record each in subs 12 and
                            ' 13, the records land on top + 11, 12, 13 and 14, and sub 14 moves to
                            ' top + 15.
                            Case 11
                                If CInt(Val(.GetText(w_RowCnt, 4))) > 1 Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    P_RECCnt = P_RECCnt + 1
                                    W_CopyRow = w_LinkPicAddTop + 11 + P_RECCnt - 1 - 1
                                    w_InsRow = W_CopyRow + 1
                                    'エクセル行コピー
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert(Shift:=-4121)

                                    ' Sub 11 empties and merges column 2, while subs 12 and 13 use
                                    ' column 3.
                                    mySht.cells(W_CopyRow.ToString, 2) = Nothing
                                    '縦結合
                                    mySht.Range(mySht.cells(W_CopyRow.ToString, 2), mySht.cells(w_InsRow.ToString, 2)).MergeCells = True

                                    w_InsRowCnt = w_InsRowCnt + 1
                                End If

                                w_Text = .Cells(w_RowCnt, 11).Text

                                ' Spread column 11 goes to sheet column 12 here, while column 12
                                ' still goes to sheet column 17 as in item 3.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 11 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 12).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 11 + P_RECCnt - 1, 17, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 11 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            Case 12
                                If CInt(Val(.GetText(w_RowCnt, 4))) > 1 Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    P_RECCnt = P_RECCnt + 1
                                    W_CopyRow = w_LinkPicAddTop + 12 + P_RECCnt - 1 - 1
                                    w_InsRow = W_CopyRow + 1
                                    'エクセル行コピー
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert(Shift:=-4121)

                                    mySht.cells(W_CopyRow.ToString, 3) = Nothing
                                    '縦結合
                                    mySht.Range(mySht.cells(W_CopyRow.ToString, 3), mySht.cells(w_InsRow.ToString, 3)).MergeCells = True

                                    w_InsRowCnt = w_InsRowCnt + 1
                                End If

                                w_Text = .Cells(w_RowCnt, 11).Text

                                ' With P_RECCnt at 1 this is top + 12. Each extra sub 11 record
                                ' pushes it down by one.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 12 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 12).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 12 + P_RECCnt - 1, 17, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 12 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            Case 13
                                If CInt(Val(.GetText(w_RowCnt, 4))) > 1 Then
                                    Dim w_InsRow As Integer
                                    Dim W_CopyRow As Integer
                                    P_RECCnt = P_RECCnt + 1
                                    W_CopyRow = w_LinkPicAddTop + 13 + P_RECCnt - 1 - 1
                                    w_InsRow = W_CopyRow + 1
                                    'エクセル行コピー
                                    mySht.Range(W_CopyRow & ":" & W_CopyRow).Copy()
                                    '挿入
                                    mySht.Range(w_InsRow & ":" & w_InsRow).Insert(Shift:=-4121)

                                    mySht.cells(W_CopyRow.ToString, 3) = Nothing
                                    '縦結合
                                    mySht.Range(mySht.cells(W_CopyRow.ToString, 3), mySht.cells(w_InsRow.ToString, 3)).MergeCells = True

                                    w_InsRowCnt = w_InsRowCnt + 1
                                End If

                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 13 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 12).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 13 + P_RECCnt - 1, 17, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 13 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 14 is a single row with text in column 12 and in the remarks
                            ' column, at top + 14 plus any extra records.
                            Case 14
                                w_Text = .Cells(w_RowCnt, 11).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 14 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = .Cells(w_RowCnt, 13).Text

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 14 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 15 mirrors item 3's sub 12: a three-way box in column 12 and a
                            ' floor area box offering only 不算入, decided by spread column 15.
                            Case 15
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 15 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入"
                                Else
                                    w_Text = "床面積　□不算入"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 15 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 16 builds the same three-line remarks text as item 3's sub 13,
                            ' at top + 16 when P_RECCnt is 1.
                            Case 16
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text += "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text += "□有　■無"
                                Else
                                    w_Text += "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 16 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text += "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text += "床面積　□算入　■不算入"
                                Else
                                    w_Text += "床面積　□算入　□不算入"
                                End If

                                If .GetValue(w_RowCnt, 19) = True Then
                                    w_Text += "  　高さ1.5m　■以上　□未満" + vbLf
                                ElseIf .GetValue(w_RowCnt, INT_基本行高さ) = True Then
                                    w_Text += "  　高さ1.5m　□以上　■未満" + vbLf
                                Else
                                    w_Text += "  　高さ1.5m　□以上　□未満" + vbLf
                                End If

                                ' Rows +1 and +2 are this item's sub 17 and sub 18 rows and must
                                ' follow sub 16 directly; they get no Excel row.
                                If .GetValue(w_RowCnt + 1, 15) = True Then
                                    w_Text += "床面位置　■同一面　□非同一面" + vbLf
                                ElseIf .GetValue(w_RowCnt + 1, 16) = True Then
                                    w_Text += "床面位置　□同一面　■非同一面" + vbLf
                                Else
                                    w_Text += "床面位置　□同一面　□非同一面" + vbLf
                                End If

                                If .GetText(w_RowCnt + 2, 14).TrimEnd <> "" Then
                                    w_Text = w_Text + "（" + .GetText(w_RowCnt + 2, 14) + "）"
                                Else
                                    w_Text += "（　　　　　　　　　　　　　　　）"
                                End If

                                ' All three lines go into the single remarks cell of sub 16's row.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 16 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            Case 17, 18
                                '空行

                            Case 19
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                ' The offset sub - 2 + P_RECCnt - 1 puts sub 19 on the row right
                                ' after sub 16, because subs 17 and 18 take no Excel row.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 19 - 2 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                ' With P_RECCnt at 1, both of sub 19's cells are on top + 17.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 19 - 2 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 20 adds the outside-air box as item 3's sub 17 does. Its row
                            ' uses INT_基本行高さ where the other sub rows use their own number.
                            Case 20
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + INT_基本行高さ - 2 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                If .GetValue(w_RowCnt, 19) = True Then
                                    w_Text += " 　外気分断性　■有　□無"
                                ElseIf .GetValue(w_RowCnt, INT_基本行高さ) = True Then
                                    w_Text += " 　外気分断性　□有　■無"
                                Else
                                    w_Text += " 　外気分断性　□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + INT_基本行高さ - 2 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 21 is at top + 19 when P_RECCnt is 1, since subs 17 and 18 take
                            ' no row.
                            Case 21
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 21 - 2 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                If .GetValue(w_RowCnt, 19) = True Then
                                    w_Text += " 　外気分断性　■有　□無"
                                ElseIf .GetValue(w_RowCnt, INT_基本行高さ) = True Then
                                    w_Text += " 　外気分断性　□有　■無"
                                Else
                                    w_Text += " 　外気分断性　□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 21 - 2 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Subs 22 to 25 use the floor area box offering only 不算入 under 1.5m.
                            ' With P_RECCnt at 1 they occupy top + 20 to top + 23.
                            Case 22
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 22 - 2 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 22 - 2 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            Case 23
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 23 - 2 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 23 - 2 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            Case 24
                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 24 - 2 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 24 - 2 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' Sub 25 at top + 23 is the その他 row. Its label comes from spread
                            ' column 9 and goes to sheet column 4, on the row just above the first
                            ' attachment row.
                            Case 25 'その他
                                w_Text = ""
                                If .GetText(w_RowCnt, 9).Trim <> "" Then
                                    w_Text = "その他（" + .GetText(w_RowCnt, 9).Trim + "）"
                                Else
                                    w_Text = "その他（　　　　　）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 25 - 2 + P_RECCnt - 1, 4, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                ' The box goes to column 12 here, one column right of item 3's sub
                                ' 22.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 25 - 2 + P_RECCnt - 1, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■不算入 （高さ1.5m未満）"
                                Else
                                    w_Text = "床面積　□不算入 （高さ1.5m未満）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTop + 25 - 2 + P_RECCnt - 1, INT_基本行高さ, w_Text, 0)

                            ' With P_RECCnt at 1, record 1 sits at top + 24, the last row of the
                            ' 25-row template, and record 2 at top + 25.
                            Case 26 '添付資料
                                Dim w_LinkPicAddTail As Integer
                                Dim w_RecCount As Integer
                                w_RecCount = CInt(Val(.GetText(w_RowCnt, 4)))
                                ' Item 4 attachments are laid out as in item 3, with record 1 at
                                ' top + 24 + P_RECCnt - 1 and each later record one row lower.
                                w_LinkPicAddTail = w_LinkPicAddTop + 26 - 2 + w_RecCount - 1 + P_RECCnt - 1
                                If w_RecCount > 1 Then
                                    Dim w_LinkPicMergeTail As Integer
                                    Dim w_LinkPicMergeTop As Integer
                                    ' For record n the merge top is record n - 1's row. With
                                    ' P_RECCnt at 1 and n = 2 that is top + 24, and the new row is
                                    ' top + 25.
                                    w_LinkPicMergeTop = w_LinkPicAddTop + 26 + w_RecCount - 2 - 2 + P_RECCnt - 1
                                    w_LinkPicMergeTail = w_LinkPicMergeTop + 1
                                    'エクセル行コピー
                                    mySht.Range(w_LinkPicMergeTop & ":" & w_LinkPicMergeTop).Copy()
                                    '挿入
                                    mySht.Range(w_LinkPicMergeTail & ":" & w_LinkPicMergeTail).Insert(Shift:=-4121)
                                    w_LinkPicAddTail = w_LinkPicMergeTail
                                    w_InsRowCnt = w_InsRowCnt + 1

                                    '縦結合
                                    mySht.Range(mySht.cells(w_LinkPicMergeTop, 2), mySht.cells(w_LinkPicMergeTail, 2)).MergeCells = True
                                End If

                                w_Text = ""
                                If .GetText(w_RowCnt, 8).Trim <> "" Then
                                    w_Text = "その他（" + .GetText(w_RowCnt, 8).Trim + "）"
                                Else
                                    w_Text = "その他（　　　　　）"
                                End If

                                ' The label goes to sheet column 3 and the box to column 12. Only
                                ' the box column differs from item 3's attachments.
                                Call Sub_EXCELCell(mySht, w_LinkPicAddTail, 3, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 11) = True Then
                                    w_Text = "■有　□無"
                                ElseIf .GetValue(w_RowCnt, 12) = True Then
                                    w_Text = "□有　■無"
                                Else
                                    w_Text = "□有　□無"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTail, 12, w_Text, 0)

                                w_Text = ""
                                If .GetValue(w_RowCnt, 15) = True Then
                                    w_Text = "床面積　■算入　□不算入"
                                ElseIf .GetValue(w_RowCnt, 16) = True Then
                                    w_Text = "床面積　□算入　■不算入"
                                Else
                                    w_Text = "床面積　□算入　□不算入"
                                End If

                                ' As in item 3, the note comes from column 14 of the next spread
                                ' row and forms the remarks cell's second line.
                                If .GetText(w_RowCnt + 1, 14).Trim <> "" Then
                                    w_Text = w_Text + vbLf + "（" + .GetText(w_RowCnt + 1, 14).Trim + "）"
                                Else
                                    w_Text += vbLf + "（　　　　　　　　　　　　　　　）"
                                End If

                                Call Sub_EXCELCell(mySht, w_LinkPicAddTail, INT_基本行高さ, w_Text, 0)

                            ' Sub 28 calls the picture routine with False. Sub 27 and any other
                            ' sub number have no branch.
                            Case 28
                                Call Sub_出力処理07_現地の状況_画像(mySht, 196, w_RowCnt, w_InsRowCnt, w_LinkPicAddTop, False)

                        End Select
                End Select
            Next

            ' And binds tighter than Or, so this amounts to gr_Dpf_Add Or P_章省略. When neither
            ' holds, the template rows stay in the sheet and P_追加行数 keeps only the -12.
            If gr_Dpf_Add Or gr_Dpf_Add = False And P_章省略 Then
                Dim w_LinkPicAddTail_All As Integer
                Dim w_DelTopRow As Integer
                ' 112 + P_追加行数 + 12 is the first template row, the top of the item 1 template,
                ' which is the same row the item 1 copy reads.
                w_DelTopRow = 112 + P_追加行数 + 12
                ' The last template row is the one just above where the first block was inserted.
                ' The delete therefore removes only the templates, and the appended copies move up
                ' into their place.
                w_LinkPicAddTail_All = 196 + P_追加行数 - 1

                ' With nothing output and the chapter omitted, the delete starts one row higher
                ' and also takes the row holding the 別紙のとおり mark.
                If gr_Dpf_Add = False And P_章省略 Then
                    w_DelTopRow += -1
                End If

                ' The delete must come after every write. All the rows used above were computed
                ' with the templates still in place, and this delete moves every appended block up
                ' by the template height.
                mySht.Range(w_DelTopRow & ":" & w_LinkPicAddTail_All).Delete()
                ' Net row change for the section is rows inserted minus template rows deleted.
                ' Starting from an offset of 0, rows 112 to 183 are deleted (72 rows). If one item
                ' 1 block (6 rows) and one item 3 block (22 rows) were inserted, P_追加行数 moves by
                ' 28 - 72 = -44, on top of the -12 taken for the picture rows.
                P_追加行数 += (w_InsRowCnt - (w_LinkPicAddTail_All - w_DelTopRow + 1))
            End If

        End With

    End Sub

#End Region

End Class
