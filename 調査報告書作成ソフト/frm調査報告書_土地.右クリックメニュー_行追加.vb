' Runs the right-click menu, the add-row buttons and a date picker for the land report form's
' grids. P_処理対象SPR picks the grid that copy, paste, insert and delete act on, and any value with
' no Case leaves that grid untouched. Insert and append first copy a template row, or template
' block, into the new rows with formatting. They then call the matching Sub_行クリア routine to blank
' its values. Grid 01 keeps each record in two rows, grid 03 in blocks of 14 rows filled from
' spr報告書03雛型, and the other grids use one row per record.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBRUN = Microsoft.VisualBasic.PowerPacks
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the control's own drop-down with the modal date helper form. The chosen date comes
    ''' back through the shared globals G_貼付文字列 and G_FlgCancel, which are read only after
    ''' ShowDialog returns. The dialog position is handled before Dispose, while the instance still
    ''' exists. Because the My.Forms default instance is disposed here, the next access to
    ''' My.Forms.frm入力補助日付 creates a fresh form.
    ''' </summary>
    Private Sub imd報告年月日_DropDownOpening(ByVal sender As System.Object, ByVal e As GrapeCity.Win.Editors.DropDownOpeningEventArgs) Handles imd報告年月日.DropDownOpening
        ' Cancelling stops the built-in calendar from opening, so only the helper dialog is shown.
        e.Cancel = True
        ' Only text that parses as a date is passed in as the preselected day; otherwise G_選択日
        ' keeps whatever value it already held.
        If IsDate(imd報告年月日.Text) Then My.Forms.frm入力補助日付.G_選択日 = imd報告年月日.Text
        My.Forms.frm入力補助日付.Disp_Type = 2
        Call Sub_入力補助画面座標設定(Me, My.Forms.frm入力補助日付, imd報告年月日.Name)
        My.Forms.frm入力補助日付.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, My.Forms.frm入力補助日付, imd報告年月日.Name)
        My.Forms.frm入力補助日付.Dispose()
        ' The date is applied only when the dialog left a non-empty result and did not set the
        ' cancel flag; it is formatted with G_日付形式.
        If G_貼付文字列 <> "" Then
            If Not G_FlgCancel Then
                Call Sub_GcDate日付設定処理(imd報告年月日, G_日付形式, G_貼付文字列)
            End If
        End If
        ' Focus returns to the date box after the modal dialog closes.
        imd報告年月日.Focus()
    End Sub

    'スプレッドコピー
    Private Sub mnuコピー_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuコピー.Click

        ' Stays unassigned when P_処理対象SPR has no Case; the Case Else exit ensures the With block
        ' is never reached then.
        Dim objspr As FarPoint.Win.Spread.FpSpread

        '処理対象スプレッドセット
        Select Case P_処理対象SPR
            Case 1
                objspr = spr報告書01
            Case 2
                objspr = spr報告書02
            Case 3
                objspr = spr報告書03
            Case 4
                objspr = spr報告書04
            Case 5
                objspr = spr報告書05
            Case 6
                objspr = spr報告書06
            Case 7
                objspr = spr報告書07
            Case 9
                objspr = spr報告書09_1
            Case 10
                objspr = spr報告書09_2
            Case 11
                objspr = spr報告書09_3
            Case 12
                objspr = spr報告書09_4
            Case 13
                objspr = spr報告書09_5
            Case 14
                objspr = spr報告書09_6
            Case Else
                Exit Sub
        End Select

        With objspr

            Dim strwork As String = ""

            ' Reads the displayed text of the active cell on the first sheet only, so a selected
            ' range is ignored.
            strwork = .Sheets(0).GetText(.Sheets(0).ActiveRowIndex, .Sheets(0).ActiveColumnIndex)

            ' Clipboard.SetText throws on an empty string, so an empty cell clears the clipboard
            ' instead.
            If strwork = "" Then
                Clipboard.Clear()
            Else
                Clipboard.SetText(strwork)
            End If

        End With

    End Sub

    'スプレッド貼付
    Private Sub mnu貼付け_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu貼付け.Click

        Dim objspr As FarPoint.Win.Spread.FpSpread

        '処理対象スプレッドセット
        Select Case P_処理対象SPR
            Case 1
                objspr = spr報告書01
            Case 2
                objspr = spr報告書02
            Case 3
                objspr = spr報告書03
            Case 4
                objspr = spr報告書04
            Case 5
                objspr = spr報告書05
            Case 6
                objspr = spr報告書06
            Case 7
                objspr = spr報告書07
            Case 9
                objspr = spr報告書09_1
            Case 10
                objspr = spr報告書09_2
            Case 11
                objspr = spr報告書09_3
            Case 12
                objspr = spr報告書09_4
            Case 13
                objspr = spr報告書09_5
            Case 14
                objspr = spr報告書09_6
            Case Else
                Exit Sub
        End Select

        With objspr

            ' The whole clipboard text goes into the single active cell, with no splitting across
            ' cells. Clipboard.GetText returns an empty string when no text is present, so the
            ' cell is then blanked.
            .Sheets(0).Cells.Item(.Sheets(0).ActiveRowIndex, .Sheets(0).ActiveColumnIndex).Text = Clipboard.GetText

        End With

    End Sub

    ''' <summary>
    ''' The item menu and the row menu share one implementation.
    ''' </summary>
    Private Sub mnu項目挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu項目挿入.Click
        mnu行挿入_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Inserts a blank record above the active record of the selected grid. Codes 5, 9 and 13 have
    ''' no Case here, so nothing is inserted for those grids.
    ''' </summary>
    Private Sub mnu行挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu行挿入.Click
        Dim intTargetRow As Integer
        Dim i As Integer
        Select Case P_処理対象SPR
            Case 1
                ' Ending edit mode commits any cell being edited before rows move under it.
                Me.spr報告書01.EditMode = False
                With Me.spr報告書01.Sheets(0)
                    ' Rounds down to the first row of the two-row record. For example, active row
                    ' 5 gives 5 - 1 = 4, so the new record goes above the one in rows 4 and 5.
                    intTargetRow = .ActiveRowIndex - .ActiveRowIndex Mod 2
                    .Rows.Add(intTargetRow, 2)
                    ' Rows 0 and 1 act as the formatting template. When inserting at the top, the
                    ' old first record has moved down to rows 2 and 3, so the copy comes from
                    ' there.
                    If intTargetRow = 0 Then
                        '2行
                        .CopyRange(2, 0, intTargetRow, 0, 2, .ColumnCount, False)
                    Else
                        .CopyRange(0, 0, intTargetRow, 0, 2, .ColumnCount, False)
                    End If
                    ' Converts the row to a 1-based record number; row 4 gives 4 / 2 + 1 = 3. The
                    ' row is always even, so the Double division is exact.
                    Sub_行クリア01(intTargetRow / 2 + 1)
                    ' Every record from the insertion point down is renumbered, because each label
                    ' below the new record has shifted by one. For example, the record starting at
                    ' row 6 gets label "4" and a header spanning two rows.
                    For i = intTargetRow To .RowCount - 2 Step 2
                        .RowHeader.Cells.Item(i, 0).RowSpan = 2
                        .Rows(i).Label = CStr(i / 2 + 1)
                    Next
                End With
            Case 2
                Me.spr報告書02.EditMode = False
                With Me.spr報告書02.Sheets(0)
                    ' Single-row grid. The template is row 0, or row 1 when inserting at row 0,
                    ' because the old row 0 has moved to row 1.
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    If intTargetRow = 0 Then
                        .CopyRange(1, 0, intTargetRow, 0, 1, .ColumnCount, False)
                        .Rows(intTargetRow).Height = .Rows(1).Height
                    Else
                        .CopyRange(0, 0, intTargetRow, 0, 1, .ColumnCount, False)
                        .Rows(intTargetRow).Height = .Rows(0).Height
                    End If
                    ' Clears the new row using its 1-based number; this also sets its height to
                    ' 40, after the height copied just above.
                    Sub_行クリア02(intTargetRow + 1)
                End With
            Case 3
                Me.spr報告書03.EditMode = False
                With Me.spr報告書03.Sheets(0)
                    ' Walks up from the active row to the row whose column 1 reads 所有権登記名義人, which
                    ' marks the start of a 14-row block. If no such row is found, intTargetRow
                    ' keeps its default of 0.
                    For i = .ActiveRowIndex To 0 Step -1
                        If .Cells(i, 1).Text = "所有権登記名義人" Then
                            intTargetRow = i
                            Exit For
                        End If
                    Next
                    ' Adds a whole 14-row block above the found block, then formats and fills it
                    ' from the template grid.
                    .Rows.Add(intTargetRow, 14)
                    Call Sub_報告書03コピー(intTargetRow)
                End With
            Case 4
                Me.spr報告書04.EditMode = False
                With Me.spr報告書04.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    ' Same template rule as grid 02, written inline: copy from row 1 when
                    ' inserting at the top, otherwise from row 0.
                    .CopyRange(If(intTargetRow = 0, 1, 0), 0, intTargetRow, 0, 1, .ColumnCount, False)
                    Sub_行クリア04(intTargetRow + 1)
                End With
            Case 6
                Me.spr報告書06.EditMode = False
                With Me.spr報告書06.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    .CopyRange(If(intTargetRow = 0, 1, 0), 0, intTargetRow, 0, 1, .ColumnCount, False)
                    Sub_行クリア06(intTargetRow + 1)
                End With
            Case 7
                Me.spr報告書07.EditMode = False
                With Me.spr報告書07.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    .CopyRange(If(intTargetRow = 0, 1, 0), 0, intTargetRow, 0, 1, .ColumnCount, False)
                    Sub_行クリア07(intTargetRow + 1)
                End With
            Case 10
                Me.spr報告書09_2.EditMode = False
                With Me.spr報告書09_2.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    .CopyRange(If(intTargetRow = 0, 1, 0), 0, intTargetRow, 0, 1, .ColumnCount, False)
                    Sub_行クリア09_2(intTargetRow + 1)
                End With
            Case 11
                Me.spr報告書09_3.EditMode = False
                With Me.spr報告書09_3.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    .CopyRange(If(intTargetRow = 0, 1, 0), 0, intTargetRow, 0, 1, .ColumnCount, False)
                    Sub_行クリア09_3(intTargetRow + 1)
                End With
            Case 12
                Me.spr報告書09_4.EditMode = False
                With Me.spr報告書09_4.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    .CopyRange(If(intTargetRow = 0, 1, 0), 0, intTargetRow, 0, 1, .ColumnCount, False)
                    Sub_行クリア09_4(intTargetRow + 1)
                End With
            Case 14
                Me.spr報告書09_6.EditMode = False
                With Me.spr報告書09_6.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    .Rows.Add(intTargetRow, 1)
                    .CopyRange(If(intTargetRow = 0, 1, 0), 0, intTargetRow, 0, 1, .ColumnCount, False)
                    Sub_行クリア09_6(intTargetRow + 1)
                End With
        End Select
    End Sub

    ''' <summary>
    ''' The item menu and the row menu share one implementation.
    ''' </summary>
    Private Sub mnu項目削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu項目削除.Click
        mnu行削除_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Removes the active record by copying every later record up one place and then shrinking the
    ''' sheet. The last remaining record is cleared instead of removed, so these grids never drop to
    ''' zero records. Codes 5, 9 and 13 do nothing.
    ''' </summary>
    Private Sub mnu行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu行削除.Click
        Dim intTargetRow As Integer
        Dim i, intCount As Integer
        Select Case P_処理対象SPR
            Case 1
                Me.spr報告書01.EditMode = False
                With Me.spr報告書01.Sheets(0)
                    ' Snaps to the first row of the record, as in insert.
                    intTargetRow = .ActiveRowIndex - .ActiveRowIndex Mod 2
                    ' Shifts records up two rows at a time. For example, with RowCount 8 and
                    ' target 2, rows 4-5 go to 2-3 and rows 6-7 go to 4-5; then RowCount becomes
                    ' 6.
                    For i = intTargetRow To .RowCount - 4 Step 2
                        .CopyRange(i + 2, 0, i, 0, 2, .ColumnCount, False)
                    Next
                    If .RowCount > 2 Then
                        .RowCount -= 2
                    Else
                        ' With only one record left (RowCount 2), this clears record 2 / 2 = 1
                        ' instead of deleting it.
                        Sub_行クリア01(.RowCount / 2)
                    End If
                End With
            Case 2
                Me.spr報告書02.EditMode = False
                With Me.spr報告書02.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    ' Copies row i + 1 onto row i down to the next-to-last row; the duplicated
                    ' last row is then removed.
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    ' A single remaining row is cleared rather than removed.
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア02(.RowCount)
                    End If
                End With
            Case 3
                Me.spr報告書03.EditMode = False
                With Me.spr報告書03.Sheets(0)
                    ' Finds the start of the block that holds the active row, the same way insert
                    ' does.
                    For i = .ActiveRowIndex To 0 Step -1
                        If .Cells(i, 1).Text = "所有権登記名義人" Then
                            intTargetRow = i
                            Exit For
                        End If
                    Next
                    intCount = 0
                    ' The block's length is the distance to the next marker row. For example,
                    ' markers at rows 0 and 14 with the active row at 5 give intCount 14.
                    For i = intTargetRow + 1 To .RowCount - 1
                        If .Cells(i, 1).Text = "所有権登記名義人" Then
                            intCount = i - intTargetRow
                            Exit For
                        End If
                    Next
                    If intCount > 0 Then
                        .RemoveRows(intTargetRow, intCount)
                    Else
                        ' With no later marker, the block is the last one, so everything from its
                        ' start to the end of the sheet goes.
                        .RemoveRows(intTargetRow, .RowCount - intTargetRow)
                        ' RemoveRows leaves intTargetRow rows, so an empty sheet means the first
                        ' block was deleted. One template block is rebuilt at row 0 so the grid is
                        ' never left empty.
                        If .RowCount = 0 Then
                            .Rows.Add(0, 14)
                            Call Sub_報告書03コピー(intTargetRow)
                        End If
                    End If
                End With
            Case 4
                Me.spr報告書04.EditMode = False
                With Me.spr報告書04.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    ' Same shift-up and keep-one-row rule as grid 02, repeated for each single-row
                    ' grid below.
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア04(.RowCount)
                    End If
                End With
            Case 6
                Me.spr報告書06.EditMode = False
                With Me.spr報告書06.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア06(.RowCount)
                    End If
                End With
            Case 7
                Me.spr報告書07.EditMode = False
                With Me.spr報告書07.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア07(.RowCount)
                    End If
                End With
            Case 10
                Me.spr報告書09_2.EditMode = False
                With Me.spr報告書09_2.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア09_2(.RowCount)
                    End If
                End With
            Case 11
                Me.spr報告書09_3.EditMode = False
                With Me.spr報告書09_3.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア09_3(.RowCount)
                    End If
                End With
            Case 12
                Me.spr報告書09_4.EditMode = False
                With Me.spr報告書09_4.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア09_4(.RowCount)
                    End If
                End With
            Case 14
                Me.spr報告書09_6.EditMode = False
                With Me.spr報告書09_6.Sheets(0)
                    intTargetRow = .ActiveRowIndex
                    For i = intTargetRow To .RowCount - 2
                        .CopyRange(i + 1, 0, i, 0, 1, .ColumnCount, False)
                    Next
                    If .RowCount > 1 Then
                        .RowCount -= 1
                    Else
                        Sub_行クリア09_6(.RowCount)
                    End If
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Appends one two-row record at the end. For example, RowCount 6 becomes 8, rows 0-1 are
    ''' copied to rows 6-7, and record 8 / 2 = 4 is cleared, labelled and given a two-row header.
    ''' </summary>
    Private Sub cmd行追加01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加01.Click
        With Me.spr報告書01.Sheets(0)
            .RowCount += 2
            .CopyRange(0, 0, .RowCount - 2, 0, 2, .ColumnCount, False)
            Sub_行クリア01(.RowCount / 2)
        End With
    End Sub

    ''' <summary>
    ''' Appends one row, formatted from row 0 and then cleared.
    ''' </summary>
    Private Sub cmd行追加02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加02.Click
        With Me.spr報告書02.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア02(.RowCount)
            ' Runs after the clear, so the final height is row 0's rather than the 40 set by
            ' Sub_行クリア02.
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    ''' <summary>
    ''' Formats a 14-row block starting at intTargetRow from the first sheet of spr報告書03雛型. It
    ''' copies cell types, values and formatting, row heights and locking. The rows must already
    ''' exist, because every caller adds exactly 14 rows before calling. The active cell and the
    ''' scroll position are saved and restored, because the paste moves the active cell.
    ''' </summary>
    Private Sub Sub_報告書03コピー(ByVal intTargetRow As Integer)
        Dim intActiveRow As Integer
        Dim intActiveCol As Integer
        Dim intViewRow As Integer
        Dim intViewCol As Integer

        With Me.spr報告書03雛型.Sheets(0)
            With Me.spr報告書03.Sheets(0)

                intActiveRow = .ActiveRowIndex
                intActiveCol = .ActiveColumnIndex

                ' Records the top row and left column of the first viewport so the grid does not
                ' visibly jump after the paste.
                intViewRow = Me.spr報告書03.GetViewportTopRow(0, 0)
                intViewCol = Me.spr報告書03.GetViewportLeftColumn(0, 0)

                '罫線を引く
                For i = 0 To Me.spr報告書03雛型.Sheets(0).RowCount - 1
                    For j = 0 To Me.spr報告書03雛型.Sheets(0).ColumnCount - 1
                        .Cells(intTargetRow + i, j).CellType = Me.spr報告書03雛型.Sheets(0).Cells(i, j).CellType
                    Next
                Next
                ' Copies template rows 0 to 13 across all columns (-1). This goes through the
                ' system clipboard, so it replaces whatever was there, including text placed by
                ' mnuコピー_Click.
                Me.spr報告書03雛型.Sheets(0).ClipboardCopy(New CellRange(0, -1, 14, -1))
                ' The paste lands at the active cell, so the active cell is first moved to the
                ' block's top-left corner.
                .SetActiveCell(intTargetRow, 0)
                .ClipboardPaste(FarPoint.Win.Spread.ClipboardPasteOptions.All)
                .ClearSelection()

                'Locked設定
                For i = 0 To Me.spr報告書03雛型.Sheets(0).RowCount - 1
                    .Rows(intTargetRow + i).Height = Me.spr報告書03雛型.Sheets(0).Rows(i).Height
                    For j = 0 To Me.spr報告書03雛型.Sheets(0).ColumnCount - 1
                        .Cells(intTargetRow + i, j).Locked = Me.spr報告書03雛型.Sheets(0).Cells(i, j).Locked
                    Next
                Next

                ' Puts the user's cursor and scroll position back as they were before the block
                ' was built.
                .SetActiveCell(intActiveRow, intActiveCol)
                Me.spr報告書03.SetViewportTopRow(0, 0, intViewRow)
                Me.spr報告書03.SetViewportLeftColumn(0, 0, intViewCol)

            End With
        End With
    End Sub

    ''' <summary>
    ''' Appends a 14-row block at the end; the old RowCount, which is the new RowCount minus 14, is
    ''' the block's first row.
    ''' </summary>
    Private Sub cmd行追加03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加03.Click
        With Me.spr報告書03.Sheets(0)
            .RowCount += 14
            Call Sub_報告書03コピー(.RowCount - 14)
        End With
    End Sub

    ''' <summary>
    ''' Appends one row, formatted from row 0, cleared, and given row 0's height.
    ''' </summary>
    Private Sub cmd行追加04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加04.Click
        With Me.spr報告書04.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア04(.RowCount)
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    ''' <summary>
    ''' Same append pattern for grid 06, whose clear routine blanks columns 0 to 6.
    ''' </summary>
    Private Sub cmd行追加06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加06.Click
        With Me.spr報告書06.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア06(.RowCount)
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    ''' <summary>
    ''' Same append pattern for grid 07. Here the clear also resets the image button, and the later
    ''' height assignment overrides the 40 set by the clear.
    ''' </summary>
    Private Sub cmd行追加07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加07.Click
        With Me.spr報告書07.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア07(.RowCount)
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    ''' <summary>
    ''' Same append pattern for the chapter 9 grids; the clear blanks every column of the new row.
    ''' </summary>
    Private Sub cmd行追加09_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加09_2.Click
        With Me.spr報告書09_2.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア09_2(.RowCount)
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    Private Sub cmd行追加09_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加09_3.Click
        With Me.spr報告書09_3.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア09_3(.RowCount)
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    Private Sub cmd行追加09_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加09_4.Click
        With Me.spr報告書09_4.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア09_4(.RowCount)
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    Private Sub cmd行追加09_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加09_6.Click
        With Me.spr報告書09_6.Sheets(0)
            .RowCount += 1
            .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
            Sub_行クリア09_6(.RowCount)
            .Rows(.RowCount - 1).Height = .Rows(0).Height
        End With
    End Sub

    ''' <summary>
    ''' intRow is a 1-based record number covering rows intRow * 2 - 2 and intRow * 2 - 1; for
    ''' example, record 3 is rows 4 and 5. It resets the flag cells to False and blanks the text
    ''' cells. It also restores the record's two-row header span and label, so callers rely on it
    ''' for numbering new records.
    ''' </summary>
    Private Sub Sub_行クリア01(ByVal intRow As Integer)
        With Me.spr報告書01.Sheets(0)
            .Cells.Item(intRow * 2 - 2, COL_01_申請番号).Text = ""
            .Cells.Item(intRow * 2 - 2, 1).Value = CBool(False)
            .Cells.Item(intRow * 2 - 2, 2).Value = CBool(False)
            .Cells.Item(intRow * 2 - 2, 3).Value = CBool(False)
            .Cells.Item(intRow * 2 - 2, 4).Value = CBool(False)
            .Cells.Item(intRow * 2 - 2, 5).Value = CBool(False)
            .Cells.Item(intRow * 2 - 2, 6).Value = CBool(False)
            .Cells.Item(intRow * 2 - 2, 8).Value = CBool(False)
            .Cells.Item(intRow * 2 - 1, 1).Value = CBool(False)
            .Cells.Item(intRow * 2 - 1, 3).Value = CBool(False)
            .Cells.Item(intRow * 2 - 1, 5).Value = CBool(False)
            .Cells.Item(intRow * 2 - 1, 7).Value = ""
            .Cells.Item(intRow * 2 - 2, COL_01_変更更正).Value = CBool(False)
            .Cells.Item(intRow * 2 - 1, COL_01_変更更正).Value = CBool(False)

            .RowHeader.Cells.Item(intRow * 2 - 2, 0).RowSpan = 2
            .Rows(intRow * 2 - 2).Label = CStr(intRow)
        End With
    End Sub

    ''' <summary>
    ''' intRow is 1-based and clears row intRow - 1, the columns named by the COL_02 constants, and
    ''' resets the height to 40.
    ''' </summary>
    Private Sub Sub_行クリア02(ByVal intRow As Integer)
        With Me.spr報告書02.Sheets(0)
            .Cells.Item(intRow - 1, COL_02_申請番号).Text = ""
            .Cells.Item(intRow - 1, COL_02_所在).Text = ""
            .Cells.Item(intRow - 1, COL_02_地番).Text = ""
            .Cells.Item(intRow - 1, COL_02_地目).Text = ""
            .Cells.Item(intRow - 1, COL_02_地積).Text = ""
            .Cells.Item(intRow - 1, COL_02_第三者).Text = ""
            .Cells.Item(intRow - 1, COL_02_利用状況).Text = ""
            .Cells.Item(intRow - 1, COL_02_測量図).Text = ""
            .Rows.Item(intRow - 1).Height = 40
        End With
    End Sub

    ''' <summary>
    ''' intRow is a 1-based block number covering rows intRow * 14 - 14 to intRow * 14 - 1; for
    ''' example, block 2 is rows 14 to 27. It sets flag cells to False and blanks text cells at
    ''' fixed offsets within the block.
    ''' </summary>
    Private Sub Sub_行クリア03(ByVal intRow As Integer)
        With Me.spr報告書03.Sheets(0)
            .Cells.Item(intRow * 14 - 14, 3).Value = CBool(False)
            .Cells.Item(intRow * 14 - 13, 0).Text = ""
            .Cells.Item(intRow * 14 - 13, 2).Text = ""
            .Cells.Item(intRow * 14 - 12, 2).Text = ""
            .Cells.Item(intRow * 14 - 11, 2).Value = CBool(False)
            .Cells.Item(intRow * 14 - 11, 4).Value = CBool(False)
            .Cells.Item(intRow * 14 - 11, 7).Value = CBool(False)
            .Cells.Item(intRow * 14 - 11, 10).Value = CBool(False)
            .Cells.Item(intRow * 14 - 11, 12).Text = ""
            .Cells.Item(intRow * 14 - 10, 2).Value = CBool(False)
            .Cells.Item(intRow * 14 - 10, 3).Value = CBool(False)
            .Cells.Item(intRow * 14 - 10, 5).Value = ""
            .Cells.Item(intRow * 14 - 9, 2).Text = ""
            .Cells.Item(intRow * 14 - 7, 2).Text = ""
            .Cells.Item(intRow * 14 - 6, 2).Text = ""
            .Cells.Item(intRow * 14 - 5, 2).Value = CBool(False)
            .Cells.Item(intRow * 14 - 5, 4).Value = CBool(False)
            .Cells.Item(intRow * 14 - 5, 7).Value = CBool(False)
            .Cells.Item(intRow * 14 - 5, 10).Value = CBool(False)
            .Cells.Item(intRow * 14 - 5, 12).Text = ""
            .Cells.Item(intRow * 14 - 5, 2).Value = CBool(False)
            .Cells.Item(intRow * 14 - 4, 3).Text = ""
            .Cells.Item(intRow * 14 - 4, 5).Value = CBool(False)
            .Cells.Item(intRow * 14 - 4, 6).Text = ""
            .Cells.Item(intRow * 14 - 4, 9).Value = CBool(False)
            .Cells.Item(intRow * 14 - 4, 10).Value = CBool(False)
            .Cells.Item(intRow * 14 - 4, 12).Text = ""
            .Cells.Item(intRow * 14 - 3, 2).Text = ""
            .Cells.Item(intRow * 14 - 2, 3).Text = ""
            .Cells.Item(intRow * 14 - 2, 7).Text = ""
            .Cells.Item(intRow * 14 - 2, 11).Value = CBool(False)
            .Cells.Item(intRow * 14 - 1, 2).Text = ""
        End With
    End Sub

    ''' <summary>
    ''' intRow is 1-based and blanks columns 0 to 4 of row intRow - 1.
    ''' </summary>
    Private Sub Sub_行クリア04(ByVal intRow As Integer)
        With Me.spr報告書04.Sheets(0)
            .Cells.Item(intRow - 1, 0).Text = ""
            .Cells.Item(intRow - 1, 1).Text = ""
            .Cells.Item(intRow - 1, 2).Text = ""
            .Cells.Item(intRow - 1, 3).Text = ""
            .Cells.Item(intRow - 1, 4).Text = ""

        End With
    End Sub

    ''' <summary>
    ''' intRow is 1-based and blanks columns 0 to 6 of row intRow - 1.
    ''' </summary>
    Private Sub Sub_行クリア06(ByVal intRow As Integer)
        With Me.spr報告書06.Sheets(0)
            .Cells.Item(intRow - 1, 0).Text = ""
            .Cells.Item(intRow - 1, 1).Text = ""
            .Cells.Item(intRow - 1, 2).Text = ""
            .Cells.Item(intRow - 1, 3).Text = ""
            .Cells.Item(intRow - 1, 4).Text = ""
            .Cells.Item(intRow - 1, 5).Text = ""
            .Cells.Item(intRow - 1, 6).Text = ""

        End With
    End Sub

    ''' <summary>
    ''' intRow is 1-based; it clears every column of row intRow - 1 of a chapter 9 grid.
    ''' </summary>
    Private Sub Sub_行クリア09(ByVal spr As FarPoint.Win.Spread.FpSpread, ByVal intRow As Integer)
        With spr.Sheets(0)
            For intCol As Integer = 0 To .ColumnCount - 1
                .Cells.Item(intRow - 1, intCol).Text = ""
            Next
        End With
    End Sub

    ''' <summary>
    ''' Each chapter 9 wrapper applies the shared column-by-column clear to its own grid.
    ''' </summary>
    Private Sub Sub_行クリア09_2(ByVal intRow As Integer)
        Call Sub_行クリア09(Me.spr報告書09_2, intRow)
    End Sub

    Private Sub Sub_行クリア09_3(ByVal intRow As Integer)
        Call Sub_行クリア09(Me.spr報告書09_3, intRow)
    End Sub

    Private Sub Sub_行クリア09_4(ByVal intRow As Integer)
        Call Sub_行クリア09(Me.spr報告書09_4, intRow)
    End Sub

    Private Sub Sub_行クリア09_6(ByVal intRow As Integer)
        Call Sub_行クリア09(Me.spr報告書09_6, intRow)
    End Sub

    ''' <summary>
    ''' intRow is 1-based. It blanks the text columns of row intRow - 1 and resets the image column
    ''' to a new centered button showing ファイルなし, then restores the row height to 40.
    ''' </summary>
    Private Sub Sub_行クリア07(ByVal intRow As Integer)
        Dim objBtn As FarPoint.Win.Spread.CellType.ButtonCellType
        With Me.spr報告書07.Sheets(0)
            .Cells.Item(intRow - 1, COL_07_点名).Text = ""
            .Cells.Item(intRow - 1, COL_07_境界標).Text = ""
            .Cells.Item(intRow - 1, COL_07_境界標区分).Text = ""
            .Cells.Item(intRow - 1, COL_07_確認状況).Text = ""
            'ボタンの設定
            objBtn = New FarPoint.Win.Spread.CellType.ButtonCellType
            objBtn.Text = "ファイルなし"
            objBtn.UseVisualStyleBackColor = False
            ' Assigns a clone, so the cell does not hold the local instance that is released on
            ' the following line.
            .Cells.Item(intRow - 1, COL_07_画像登録).CellType = objBtn.Clone
            .Cells.Item(intRow - 1, COL_07_画像登録).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
            objBtn = Nothing

            .Cells.Item(intRow - 1, COL_07_変更前行番号).Text = ""
            .Rows.Item(intRow - 1).Height = 40
        End With
    End Sub

End Class
