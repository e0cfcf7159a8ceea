' Handles the Spread grid events of the land report form: edit-mode start and end, key navigation,
' right-click menus, IME switching, row heights, and check-box and button cells. All handlers
' build their menus in one shared context menu, cms. Each handler first records the grid's number
' in P_処理対象SPR, then clears and refills cms for the current cell, and either shows it at the
' cursor or attaches it to the editing control. Grid 3 has no fixed column layout: each row is
' classified by the label text in its column 1, and that classification drives its menu, its Enter
' navigation and its IME mode. Grids 3 and 4 hook the editor's KeyDown when editing starts and
' unhook it when editing ends, and any cell change sets P_UpdateFlg.
Option Explicit On

Imports FarPoint.Win
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True whenever a cell of grids 1 to 8 or 09_1 changes; no handler here sets it back to
    ''' False.
    ''' </summary>
    Dim P_UpdateFlg As Boolean
    ''' <summary>
    ''' Number of the grid that cms was last built for: 3 and 4 for those grids, 9 for grid 09_1,
    ''' and for the other grids the digits after the first six characters of the control name.
    ''' </summary>
    Dim P_処理対象SPR As Integer

    ''' <summary>
    ''' Declared WithEvents so their Click handlers can be bound with Handles; in these handlers
    ''' they are added to cms only for grid 3.
    ''' </summary>
    Friend WithEvents mnu住所入力 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu項目挿入 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu項目削除 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu名義人追加 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu名義人削除 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu立会人追加 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu立会人削除 As System.Windows.Forms.ToolStripMenuItem

    '3頁

    Private Sub spr報告書03_EditModeOn(sender As System.Object, e As System.EventArgs) Handles spr報告書03.EditModeOn
        ' When a grid 3 cell enters edit mode, this turns off Enter-as-newline for text cells,
        ' hooks the editor's KeyDown, sets the IME for the cell and rebuilds cms from the row
        ' type; the menu is attached to the editor only when BlnCellAniti ends up True.
        Const KEY_FLAG As Boolean = False
        ' True only for the editable columns of the row type found below; other cells in edit mode
        ' get no menu attached here.
        Dim BlnCellAniti As Boolean = False
        Dim intCaseNo As Integer
        With spr報告書03.Sheets(0)
            ' With AcceptsReturn False, Enter reaches spr報告書03_KeyDown for navigation instead of
            ' being typed; line breaks are inserted there with Alt+Enter.
            If TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is CellType.TextCellType Then
                Dim wCtrl As CellType.GeneralEditor
                wCtrl = spr報告書03.EditingControl
                wCtrl.AcceptsReturn = KEY_FLAG
            End If
        End With

        ' Added on every edit start and removed in spr報告書03_EditModeOff; the two must stay paired,
        ' or KeyDown would run more than once per key press.
        AddHandler spr報告書03.EditingControl.KeyDown, AddressOf spr報告書03_KeyDown

        P_処理対象SPR = 3
        With spr報告書03.Sheets(0)

            ' The IME is set first so the editor opens in the right input mode for the row type.
            Call Sub_spr報告書03_IME設定(.ActiveRowIndex, .ActiveColumnIndex)


            ' Classifies the row by its column-1 label; the same table appears in spr報告書03_KeyDown
            ' and Sub_spr報告書03_IME設定 and must stay identical. 氏名, 本人確認方法 and 連絡先 occur in two
            ' blocks, told apart by a 持分 row two rows below, one row below or one row above: 氏名
            ' with 持分 two rows down is 2, otherwise 8. Types 1 to 5 form the 持分 block and 7 to 12
            ' the other block; 6 is never produced, and an unmatched label leaves 0.
            Select Case .Cells(.ActiveRowIndex, 1).Text

                Case "所有権登記名義人"
                    intCaseNo = 0
                Case "住所(登記記録と異なる)"
                    intCaseNo = 1
                Case "住所"
                    intCaseNo = 7
                Case "氏名"
                    If .Cells(.ActiveRowIndex + 2, 1).Text = "持分" Then
                        intCaseNo = 2
                    Else
                        intCaseNo = 8
                    End If
                Case "本人確認方法"
                    If .Cells(.ActiveRowIndex + 1, 1).Text = "持分" Then
                        intCaseNo = 3
                    Else
                        intCaseNo = 9
                    End If
                Case "持分"
                    intCaseNo = 4
                Case "連絡先（電話番号等）"
                    If .Cells(.ActiveRowIndex - 1, 1).Text = "持分" Then
                        intCaseNo = 5
                    Else
                        intCaseNo = 11
                    End If
                Case "登記名義人との関係"
                    intCaseNo = 10
                Case "立会・確認状況等"   ''ここは再度できない 登記名義人
                    intCaseNo = 12
                Case ""
                    intCaseNo = 13

            End Select

            ' cms is shared by every grid, so it is emptied before this cell's items are added.
            cms.Items.Clear()

            ' Adds the input helper for the row type's editable column and marks that column: a 住所
            ' row (7) in column 2 gets address and text input, while column 5 of a 持分 row (4) gets
            ' no helper but still receives the copy-and-paste menu.
            Select Case intCaseNo

                Case 1
                    Select Case .ActiveColumnIndex
                        Case 0
                            cms.Items.Add(mnu地番入力)
                            cms.Items.Add(mnuStrip)
                            BlnCellAniti = True

                        Case 2
                            cms.Items.Add(mnu住所入力)
                            cms.Items.Add(mnu文章入力)
                            cms.Items.Add(mnuStrip)
                            BlnCellAniti = True

                    End Select

                Case 2, 8
                    If .ActiveColumnIndex = 2 Then
                        cms.Items.Add(mnu文章入力)
                        cms.Items.Add(mnuStrip)
                        BlnCellAniti = True
                    End If

                Case 3, 9
                    If .ActiveColumnIndex = 12 Then
                        BlnCellAniti = True
                    End If

                Case 4
                    If .ActiveColumnIndex = 5 Then
                        BlnCellAniti = True
                    End If

                Case 5, 11
                    If .ActiveColumnIndex = 2 Then
                        cms.Items.Add(mnu文章入力)
                        cms.Items.Add(mnuStrip)
                        BlnCellAniti = True
                    End If
                Case 7
                    If .ActiveColumnIndex = 2 Then
                        cms.Items.Add(mnu住所入力)
                        cms.Items.Add(mnu文章入力)
                        cms.Items.Add(mnuStrip)
                        BlnCellAniti = True
                    End If
                ' Columns 3, 6 and 12 of the relationship row get the menu without a helper;
                ' columns 3 and 7 of the 立会・確認状況等 row get the calendar.
                Case 10
                    Select Case .ActiveColumnIndex
                        Case 3, 6, 12
                            BlnCellAniti = True
                    End Select
                Case 12
                    Select Case .ActiveColumnIndex
                        Case 3, 7
                            cms.Items.Add(mnuカレンダー入力)
                            cms.Items.Add(mnuStrip)
                            BlnCellAniti = True
                    End Select
                Case 13
                    If .ActiveColumnIndex = 2 Then
                        cms.Items.Add(mnu文章入力)
                        cms.Items.Add(mnuStrip)
                        BlnCellAniti = True
                    End If
            End Select

            ' Copy, paste and item insert and delete are added for every cell. The owner
            ' add/delete pair goes to row types 1 to 5 and the witness pair to types above 6,
            ' including 13, the unlabeled row. Neither pair is added in column 0 or for type 0.
            cms.Items.Add(mnuコピー)
            cms.Items.Add(mnu貼付け)
            cms.Items.Add(mnuStrip2)
            cms.Items.Add(mnu項目挿入)
            cms.Items.Add(mnu項目削除)
            If .ActiveColumnIndex > 0 Then
                If intCaseNo > 0 And intCaseNo < 6 Then
                    cms.Items.Add(mnu名義人追加)
                    cms.Items.Add(mnu名義人削除)

                ElseIf intCaseNo > 6 Then
                    cms.Items.Add(mnu立会人追加)
                    cms.Items.Add(mnu立会人削除)
                End If
            End If
        End With

        If BlnCellAniti Then
            spr報告書03.EditingControl.ContextMenuStrip = cms  ' コピー、貼付け
        End If
    End Sub

    ''' <summary>
    ''' Handles keys in grid 3's editor. Alt+Enter inserts a line break in address and comment rows.
    ''' Enter commits the edit and moves to the next input cell of the row type, and Shift+Enter
    ''' moves to the previous one, following a fixed column order for each row type.
    ''' </summary>
    Private Sub spr報告書03_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        Dim intCaseNo As Integer

        ' Same label classification as in spr報告書03_EditModeOn, applied to the active row.
        With spr報告書03.Sheets(0)
            Select Case .Cells(.ActiveRowIndex, 1).Text

                Case "所有権登記名義人"
                    intCaseNo = 0
                Case "住所(登記記録と異なる)"
                    intCaseNo = 1
                Case "住所"
                    intCaseNo = 7
                Case "氏名"
                    If .Cells(.ActiveRowIndex + 2, 1).Text = "持分" Then
                        intCaseNo = 2
                    Else
                        intCaseNo = 8
                    End If
                Case "本人確認方法"
                    If .Cells(.ActiveRowIndex + 1, 1).Text = "持分" Then
                        intCaseNo = 3
                    Else
                        intCaseNo = 9
                    End If
                Case "持分"
                    intCaseNo = 4
                Case "連絡先（電話番号等）"
                    If .Cells(.ActiveRowIndex - 1, 1).Text = "持分" Then
                        intCaseNo = 5
                    Else
                        intCaseNo = 11
                    End If
                Case "登記名義人との関係"
                    intCaseNo = 10
                Case "立会・確認状況等"   ''ここは再度できない 登記名義人
                    intCaseNo = 12
                Case ""
                    intCaseNo = 13

            End Select

        End With
        ' Alt+Enter replaces the selection with CR LF and puts the caret after it. With the text
        ' "abcdef", SelectionStart 3 and SelectionLength 2, the result is "abc" CR LF "f" with the
        ' caret at 5, because vbCrLf is two characters. Other row types ignore Alt+Enter here.
        If ((e.Alt = True) AndAlso (e.KeyCode = Keys.Return)) Then
            If (intCaseNo = 1 Or intCaseNo = 7 Or intCaseNo = 13) Then  '住所 またはコメント
                ' Handled keeps the editor from also processing the key.
                e.Handled = True
                Dim wTi As CellType.GeneralEditor
                wTi = spr報告書03.EditingControl
                Dim ps As Integer
                ps = DirectCast(wTi, SuperEditBase).SelectionStart
                Dim Str1 As String
                Str1 = DirectCast(wTi, SuperEditBase).Text
                Str1 = Str1.Substring(0, DirectCast(wTi, SuperEditBase).SelectionStart) & vbCrLf & Str1.Substring(DirectCast(wTi, SuperEditBase).SelectionStart + DirectCast(wTi, SuperEditBase).SelectionLength)
                DirectCast(wTi, SuperEditBase).Text = Str1
                DirectCast(wTi, SuperEditBase).SelectionStart = ps + 2
            End If
        ElseIf e.KeyCode = Keys.Return Then
            ' Editing stops before the move, so the value is committed and the move starts from a
            ' finished cell.
            spr報告書03.StopCellEditing()
            e.Handled = True
            With spr報告書03.Sheets(0)
                ' Enter without Shift steps forward, even with Ctrl; Enter with Shift alone steps
                ' back; Shift combined with another modifier only commits the edit.
                If e.Shift = False Then
                    Select Case intCaseNo
                        Case 1
                            Select Case .ActiveColumnIndex
                                Case 0
                                    .SetActiveCell(.ActiveRowIndex, 2)
                                Case 2
                                    .SetActiveCell(.ActiveRowIndex + 1, 2)
                            End Select
                        Case 2, 8
                            If .ActiveColumnIndex = 2 Then
                                .SetActiveCell(.ActiveRowIndex + 1, 2)
                            End If
                        ' Row types 3 and 9 visit columns 2, 4, 7, 10 and 12, then column 2 of the
                        ' next row.
                        Case 3, 9
                            Select Case .ActiveColumnIndex
                                Case 2
                                    .SetActiveCell(.ActiveRowIndex, 4)
                                Case 4
                                    .SetActiveCell(.ActiveRowIndex, 7)
                                Case 7
                                    .SetActiveCell(.ActiveRowIndex, 10)
                                Case 10
                                    .SetActiveCell(.ActiveRowIndex, 12)
                                Case 12
                                    .SetActiveCell(.ActiveRowIndex + 1, 2)
                            End Select
                        Case 4
                            Select Case .ActiveColumnIndex
                                Case 2
                                    .SetActiveCell(.ActiveRowIndex, 3)
                                Case 3
                                    .SetActiveCell(.ActiveRowIndex, 5)
                                Case 5
                                    .SetActiveCell(.ActiveRowIndex + 1, 2)
                            End Select
                        ' After the contact row of the 持分 block, a following 立会人 row is skipped
                        ' and the cursor jumps two rows down to column 2.
                        Case 5
                            If .Cells(.ActiveRowIndex + 1, 1).Text = "立会人" Then
                                If .ActiveColumnIndex = 2 Then
                                    .SetActiveCell(.ActiveRowIndex + 2, 2)
                                End If
                            Else
                                If .ActiveColumnIndex = 2 Then
                                    .SetActiveCell(.ActiveRowIndex + 1, 2)
                                End If
                            End If

                        ' The contact row of the second block leads to column 3 of the next row.
                        Case 11
                            If .ActiveColumnIndex = 2 Then
                                .SetActiveCell(.ActiveRowIndex + 1, 3)
                            End If
                        Case 7
                            If .ActiveColumnIndex = 2 Then
                                .SetActiveCell(.ActiveRowIndex + 1, 2)
                            End If

                        Case 10
                            Select Case .ActiveColumnIndex
                                Case 2
                                    .SetActiveCell(.ActiveRowIndex, 3)
                                Case 3
                                    .SetActiveCell(.ActiveRowIndex, 5)
                                Case 5
                                    .SetActiveCell(.ActiveRowIndex, 6)
                                Case 6
                                    .SetActiveCell(.ActiveRowIndex, 9)
                                Case 9
                                    .SetActiveCell(.ActiveRowIndex, 10)
                                Case 10
                                    .SetActiveCell(.ActiveRowIndex, 12)
                                Case 12
                                    .SetActiveCell(.ActiveRowIndex + 1, 2)
                            End Select
                        Case 12
                            Select Case .ActiveColumnIndex
                                Case 3
                                    .SetActiveCell(.ActiveRowIndex, 7)
                                Case 7
                                    .SetActiveCell(.ActiveRowIndex + 1, 2)
                            End Select
                        ' An unlabeled row moves on only if a row follows it. If that next row is
                        ' 所有権登記名義人, it is skipped and the cursor goes to column 0 of the row after
                        ' it.
                        Case 13
                            If .RowCount > .ActiveRowIndex + 1 Then
                                If .Cells(.ActiveRowIndex + 1, 1).Text = "所有権登記名義人" Then
                                    If .ActiveColumnIndex = 2 Then
                                        .SetActiveCell(.ActiveRowIndex + 2, 0)
                                    End If
                                Else
                                    If .ActiveColumnIndex = 2 Then
                                        .SetActiveCell(.ActiveRowIndex + 1, 2)
                                    End If
                                End If
                            End If

                    End Select
                ElseIf e.Modifiers = Keys.Shift Then
                    ' Backward moves mirror the forward table: type 3 or 9 at column 7 goes back
                    ' to column 4, and column 2 of a 持分 or relationship row goes to column 12 of
                    ' the row above.
                    Select Case intCaseNo
                        Case 1
                            Select Case .ActiveColumnIndex
                                Case 0
                                    ' The guard keeps row minus 2 from going below zero.
                                    If .ActiveRowIndex > 1 Then
                                        .SetActiveCell(.ActiveRowIndex - 2, 2)
                                    End If
                                Case 2
                                    ' When the row above is the owner heading, the previous input
                                    ' cell is column 0 of this same row.
                                    If .Cells(.ActiveRowIndex - 1, 1).Text = "所有権登記名義人" Then
                                        .SetActiveCell(.ActiveRowIndex, 0)
                                    Else
                                        .SetActiveCell(.ActiveRowIndex - 1, 2)
                                    End If
                            End Select
                        Case 2, 8
                            If .ActiveColumnIndex = 2 Then
                                .SetActiveCell(.ActiveRowIndex - 1, 2)
                            End If
                        Case 3, 9
                            Select Case .ActiveColumnIndex

                                Case 2
                                    .SetActiveCell(.ActiveRowIndex - 1, 2)
                                Case 4
                                    .SetActiveCell(.ActiveRowIndex, 2)
                                Case 7
                                    .SetActiveCell(.ActiveRowIndex, 4)
                                Case 10
                                    .SetActiveCell(.ActiveRowIndex, 7)
                                Case 12
                                    .SetActiveCell(.ActiveRowIndex, 10)
                            End Select
                        Case 4
                            Select Case .ActiveColumnIndex
                                Case 2
                                    .SetActiveCell(.ActiveRowIndex - 1, 12)
                                Case 3
                                    .SetActiveCell(.ActiveRowIndex, 2)
                                Case 5
                                    .SetActiveCell(.ActiveRowIndex, 3)
                            End Select
                        Case 5
                            If .ActiveColumnIndex = 2 Then
                                .SetActiveCell(.ActiveRowIndex - 1, 5)
                            End If
                        Case 7
                            ' Mirrors the forward skip over a 立会人 row between the blocks.
                            If .Cells(.ActiveRowIndex - 1, 1).Text = "立会人" Then
                                If .ActiveColumnIndex = 2 Then
                                    .SetActiveCell(.ActiveRowIndex - 2, 2)
                                End If
                            Else
                                If .ActiveColumnIndex = 2 Then
                                    .SetActiveCell(.ActiveRowIndex - 1, 2)
                                End If
                            End If

                        Case 10
                            Select Case .ActiveColumnIndex
                                Case 2
                                    .SetActiveCell(.ActiveRowIndex - 1, 12)
                                Case 3
                                    .SetActiveCell(.ActiveRowIndex, 2)
                                Case 5
                                    .SetActiveCell(.ActiveRowIndex, 3)
                                Case 6
                                    .SetActiveCell(.ActiveRowIndex, 5)
                                Case 9
                                    .SetActiveCell(.ActiveRowIndex, 6)
                                Case 10
                                    .SetActiveCell(.ActiveRowIndex, 9)
                                Case 12
                                    .SetActiveCell(.ActiveRowIndex, 10)
                            End Select
                        Case 11
                            If .ActiveColumnIndex = 2 Then
                                .SetActiveCell(.ActiveRowIndex - 1, 12)
                            End If
                        Case 12
                            Select Case .ActiveColumnIndex
                                Case 3
                                    .SetActiveCell(.ActiveRowIndex - 1, 2)
                                Case 7
                                    .SetActiveCell(.ActiveRowIndex, 3)
                            End Select
                        Case 13
                            If .ActiveColumnIndex = 2 Then
                                .SetActiveCell(.ActiveRowIndex - 1, 7)
                            End If
                    End Select
                End If

            End With
        End If
    End Sub

    ''' <summary>
    ''' Sets the IME for the cell being entered; a negative new row or column means focus is leaving
    ''' the cells, so nothing is done.
    ''' </summary>
    Private Sub spr報告書03_LeaveCell(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書03.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If

        '日本語入力可能セル(IME入力モードオン) 解除　 入力不能セル(IME入力モードオフ)
        Call Sub_spr報告書03_IME設定(e.NewRow, e.NewColumn)
    End Sub

    ''' <summary>
    ''' Bound to grid 4's editor only while a text column is being edited; spr報告書04_EditModeOn adds
    ''' it and spr報告書04_EditModeOff removes it.
    ''' </summary>
    Private Sub spr報告書04_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        ' Alt+Enter breaks the line; Enter alone moves on.
        If e.Alt = True And e.KeyCode = Keys.Enter Then
            Call Sub_SprTextAltEnter(spr報告書04, e)
        End If
    End Sub

    ''' <summary>
    ''' Mode 1 is passed for Japanese input and 0 for IME off, the same codes Sub_spr報告書03_IME設定
    ''' uses for hiragana and off.
    ''' </summary>
    Private Sub Sub_spr報告書04_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        ' The cause columns take Japanese; the numbers, lot numbers and dates are half-width.
        Select Case Col
            Case COL_04_原因, COL_04_登記原因
                Call ChangeIMEMode(spr報告書04, 1)
            Case Else
                Call ChangeIMEMode(spr報告書04, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Sets grid 3's IME for a cell from its row type and column. IME対象セル starts True, which turns
    ''' the IME off, so any cell not matched below gets half-width input, and a False result turns
    ''' on hiragana. The grid is switched, and so is the editor when one exists, through both
    ''' ImeMode and ChangeIMEMode on their window handles.
    ''' </summary>
    Private Sub Sub_spr報告書03_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        Dim IME対象セル As Boolean
        Dim intCaseNo As Integer

        With spr報告書03
            IME対象セル = True
            With .Sheets(0)
                ' Same label classification as in spr報告書03_EditModeOn, applied to the given Row.
                Select Case .Cells(Row, 1).Text

                    Case "所有権登記名義人"
                        intCaseNo = 0
                    Case "住所(登記記録と異なる)"
                        intCaseNo = 1
                    Case "住所"
                        intCaseNo = 7
                    Case "氏名"
                        If .Cells(Row + 2, 1).Text = "持分" Then
                            intCaseNo = 2
                        Else
                            intCaseNo = 8
                        End If
                    Case "本人確認方法"
                        If .Cells(Row + 1, 1).Text = "持分" Then
                            intCaseNo = 3
                        Else
                            intCaseNo = 9
                        End If
                    Case "持分"
                        intCaseNo = 4
                    Case "連絡先（電話番号等）"
                        If .Cells(Row - 1, 1).Text = "持分" Then
                            intCaseNo = 5
                        Else
                            intCaseNo = 11
                        End If
                    Case "登記名義人との関係"
                        intCaseNo = 10
                    Case "立会・確認状況等"   ''ここは再度できない 登記名義人
                        intCaseNo = 12
                    Case ""
                        intCaseNo = 13

                End Select

            End With

            ' Cells set to False here take Japanese, for example column 2 of an address, name or
            ' comment row, or columns 3, 6 and 12 of a relationship row; the 持分 and contact cases
            ' set True, the same as the default.
            Select Case intCaseNo
                Case 1
                    Select Case Col
                        Case 0
                            IME対象セル = True
                        Case 2
                            IME対象セル = False
                    End Select
                Case 7
                    If Col = 2 Then
                        IME対象セル = False
                    End If

                Case 2, 8
                    If Col = 2 Then
                        IME対象セル = False
                    End If

                Case 3, 9
                    Select Case Col
                        Case 12
                            IME対象セル = False
                    End Select

                Case 4
                    If Col = 5 Then
                        IME対象セル = True
                    End If
                Case 5, 11
                    If Col = 2 Then
                        IME対象セル = True
                    End If
                Case 10
                    Select Case Col
                        Case 3, 6, 12
                            IME対象セル = False
                            Call ChangeIMEMode(.Handle.ToInt32, 1)
                    End Select
                Case 12
                    Select Case Col
                        Case 3, 7
                            IME対象セル = False
                    End Select
                Case 13
                    If Col = 2 Then
                        IME対象セル = False
                    End If

            End Select

            If IME対象セル = True Then
                '対象セルの場合…強制的にIMEをオフにする
                .ImeMode = ImeMode.Off
                ' The editor is switched only when one exists; when this runs from LeaveCell, only
                ' the grid itself may be switched.
                If .EditingControl IsNot Nothing Then
                    .EditingControl.ImeMode = ImeMode.Off
                    Call ChangeIMEMode(.EditingControl.Handle.ToInt32, 0)
                End If
                Call ChangeIMEMode(.Handle.ToInt32, 0)
            Else
                '日本語入力OKセル
                .ImeMode = ImeMode.Hiragana
                If .EditingControl IsNot Nothing Then
                    .EditingControl.ImeMode = ImeMode.Hiragana
                    Call ChangeIMEMode(.EditingControl.Handle.ToInt32, 1)
                End If
                Call ChangeIMEMode(.Handle.ToInt32, 1)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Right-clicking a body cell of grid 4 builds cms from the column and shows it at the mouse;
    ''' header clicks, other buttons and negative indices are ignored.
    ''' </summary>
    Private Sub spr報告書04_CellClick(sender As System.Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書04.CellClick
        If e.ColumnHeader Then
            Exit Sub
        End If
        If e.Button <> MouseButtons.Right Then
            Exit Sub
        End If
        If e.Column < 0 Or e.Row < 0 Then
            Exit Sub
        End If

        P_処理対象SPR = 4
        cms.Items.Clear()


        Select Case e.Column
            Case COL_04_地番
                cms.Items.Add(mnu地番入力)
                cms.Items.Add(mnuStrip)

            Case COL_04_原因日付
                cms.Items.Add(mnuカレンダー入力)
                cms.Items.Add(mnuStrip)

            Case COL_04_登記原因
                cms.Items.Add(mnu文章入力)
                cms.Items.Add(mnuStrip)

        End Select
        cms.Items.Add(mnuコピー)
        cms.Items.Add(mnu貼付け)
        cms.Items.Add(mnuStrip2)
        cms.Items.Add(mnu行挿入)
        cms.Items.Add(mnu行削除)

        ' The clicked cell becomes active so the menu commands act on it; the cursor's screen
        ' position is converted to form coordinates because cms is shown relative to the form.
        spr報告書04.Sheets(0).SetActiveCell(e.Row, e.Column)
        Dim spos As Point = Cursor.Position
        Dim apos As Point = Me.PointToClient(spos)
        cms.Show(Me, apos.X, apos.Y)
    End Sub

    Private Sub spr報告書04_Change(sender As System.Object, e As FarPoint.Win.Spread.ChangeEventArgs) Handles spr報告書04.Change
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Removes the editor KeyDown hook added in EditModeOn, then fits the row of a text column to
    ''' its text with a minimum of 20: a preferred height of 34 gives 34, and one of 15 gives 20.
    ''' </summary>
    Private Sub spr報告書04_EditModeOff(sender As System.Object, e As System.EventArgs) Handles spr報告書04.EditModeOff

        RemoveHandler spr報告書04.EditingControl.KeyDown, AddressOf spr報告書04_KeyDown

        With spr報告書04.Sheets(0)
            If .ActiveColumnIndex = COL_04_申請番号 Or .ActiveColumnIndex = COL_04_地番 Or .ActiveColumnIndex = COL_04_原因日付 Or .ActiveColumnIndex = COL_04_登記原因 Then
                If .GetPreferredRowHeight(.ActiveRowIndex) > 20 Then
                    .Rows(.ActiveRowIndex).Height = .GetPreferredRowHeight(.ActiveRowIndex)
                Else
                    .Rows(.ActiveRowIndex).Height = 20
                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' For text columns, Enter is kept from the editor and the KeyDown hook is added so Alt+Enter
    ''' can break the line. The IME is then set, and cms is rebuilt and attached to the editor, with
    ''' the input helper for the lot number, date or cause column.
    ''' </summary>
    Private Sub spr報告書04_EditModeOn(sender As System.Object, e As System.EventArgs) Handles spr報告書04.EditModeOn

        Select Case spr報告書04.Sheets(0).ActiveColumnIndex
            Case COL_04_申請番号, COL_04_地番, COL_04_原因日付, COL_04_登記原因
                Dim wCtrl As CellType.GeneralEditor
                wCtrl = spr報告書04.EditingControl
                wCtrl.AcceptsReturn = False
                AddHandler spr報告書04.EditingControl.KeyDown, AddressOf spr報告書04_KeyDown
        End Select

        P_処理対象SPR = 4

        With spr報告書04.Sheets(0)
            Call Sub_spr報告書04_IME設定(.ActiveRowIndex, .ActiveColumnIndex)

            cms.Items.Clear()

            Select Case .ActiveColumnIndex
                Case COL_04_地番
                    cms.Items.Add(mnu地番入力)
                    cms.Items.Add(mnuStrip)

                Case COL_04_原因日付
                    cms.Items.Add(mnuカレンダー入力)
                    cms.Items.Add(mnuStrip)

                Case COL_04_登記原因
                    cms.Items.Add(mnu文章入力)
                    cms.Items.Add(mnuStrip)


            End Select
            cms.Items.Add(mnuコピー)
            cms.Items.Add(mnu貼付け)
            cms.Items.Add(mnuStrip2)
            cms.Items.Add(mnu行挿入)
            cms.Items.Add(mnu行削除)
        End With

        spr報告書04.EditingControl.ContextMenuStrip = cms  ' コピー、貼付け

    End Sub

    '1・2・5・6・7・8頁、3頁・9頁の残り

    Private Sub spr報告書_Change(sender As System.Object, e As FarPoint.Win.Spread.ChangeEventArgs) Handles spr報告書01.Change, spr報告書02.Change, spr報告書03.Change, spr報告書05.Change, spr報告書06.Change, spr報告書07.Change, spr報告書08.Change, spr報告書09_1.Change
        ' Any edit in these grids marks the report as changed, as grid 4 and grids 09_2 to 09_6 do.
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Grids 1, 2, 3, 5, 6 and 7 open their menu on right-click of a body cell, as grid 4 does.
    ''' </summary>
    Private Sub spr報告書_CellClick(sender As System.Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書01.CellClick, spr報告書02.CellClick, spr報告書03.CellClick, spr報告書05.CellClick, spr報告書06.CellClick, spr報告書07.CellClick
        If e.ColumnHeader Or e.Button <> MouseButtons.Right Or e.Column < 0 Or e.Row < 0 Then
            Exit Sub
        End If

        Dim spr As FpSpread = DirectCast(sender, FpSpread)
        P_処理対象SPR = CInt(spr.Name.Substring(6))
        Call Sub_右クリックメニュー設定(P_処理対象SPR, e.Row, e.Column)

        spr.Sheets(0).SetActiveCell(e.Row, e.Column)
        Dim apos As Point = Me.PointToClient(Cursor.Position)
        cms.Show(Me, apos.X, apos.Y)
    End Sub

    ''' <summary>
    ''' Shared edit start for grids 1, 2, 5, 6 and 7; the editor gets the same menu as a right-click
    ''' on the cell.
    ''' </summary>
    Private Sub spr報告書_EditModeOn(sender As System.Object, e As System.EventArgs) Handles spr報告書01.EditModeOn, spr報告書02.EditModeOn, spr報告書05.EditModeOn, spr報告書06.EditModeOn, spr報告書07.EditModeOn
        Dim spr As FpSpread = DirectCast(sender, FpSpread)
        ' spr報告書 is six characters long, so the rest of the control name is the grid number:
        ' "spr報告書07" gives 7.
        P_処理対象SPR = CInt(spr.Name.Substring(6))
        With spr.Sheets(0)
            Call Sub_spr報告書_IME設定(spr, .ActiveColumnIndex)
            Call Sub_右クリックメニュー設定(P_処理対象SPR, .ActiveRowIndex, .ActiveColumnIndex)
        End With
        spr.EditingControl.ContextMenuStrip = cms  ' コピー、貼付け
    End Sub

    ''' <summary>
    ''' The row only grows: a preferred height above the current one replaces it, and a row that is
    ''' already taller is left as it is.
    ''' </summary>
    Private Sub spr報告書_EditModeOff(sender As System.Object, e As System.EventArgs) Handles spr報告書01.EditModeOff, spr報告書02.EditModeOff, spr報告書05.EditModeOff, spr報告書06.EditModeOff, spr報告書07.EditModeOff
        Dim spr As FpSpread = DirectCast(sender, FpSpread)
        With spr.Sheets(0)
            ' As in grid 4, a text cell's row grows to show all of its text.
            If TypeOf .GetCellType(.ActiveRowIndex, .ActiveColumnIndex) Is CellType.TextCellType Then
                If .GetPreferredRowHeight(.ActiveRowIndex) > .Rows(.ActiveRowIndex).Height Then
                    .Rows(.ActiveRowIndex).Height = .GetPreferredRowHeight(.ActiveRowIndex)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Grid 4 sets its IME by its own column rules and the other grids go through Sub_spr報告書_IME設定;
    ''' grid 3 has its own LeaveCell handler.
    ''' </summary>
    Private Sub spr報告書_LeaveCell(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書01.LeaveCell, spr報告書02.LeaveCell, spr報告書04.LeaveCell, spr報告書05.LeaveCell, spr報告書06.LeaveCell, spr報告書07.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If

        If sender Is spr報告書04 Then
            Call Sub_spr報告書04_IME設定(e.NewRow, e.NewColumn)
        Else
            Call Sub_spr報告書_IME設定(DirectCast(sender, FpSpread), e.NewColumn)
        End If
    End Sub

    ''' <summary>
    ''' A record of grid 1 takes two rows, so the view always starts on a record's first row.
    ''' </summary>
    Private Sub spr報告書01_TopChange(sender As Object, e As FarPoint.Win.Spread.TopChangeEventArgs) Handles spr報告書01.TopChange
        ' An odd top row is moved one row further in the scroll direction: scrolling down from 2
        ' to 3 shows from row 4, and scrolling up from 4 to 3 shows from row 2. When TopChange
        ' runs again for that even row, nothing changes.
        If e.NewTop Mod 2 = 1 Then
            If e.OldTop < e.NewTop Then
                spr報告書01.SetViewportTopRow(0, e.NewTop + 1)
            Else
                spr報告書01.SetViewportTopRow(0, e.NewTop - 1)
            End If
        End If
    End Sub

    Private Sub spr報告書03_EditModeOff(sender As System.Object, e As System.EventArgs) Handles spr報告書03.EditModeOff
        ' Pairs with the AddHandler in EditModeOn so that each edit session has one subscription.
        RemoveHandler spr報告書03.EditingControl.KeyDown, AddressOf spr報告書03_KeyDown
    End Sub

    ''' <summary>
    ''' Grid 09_1's right-click menu has only copy and paste, plus the calendar on its date cells,
    ''' and it records grid number 9.
    ''' </summary>
    Private Sub spr報告書09_1_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書09_1.CellClick
        If e.ColumnHeader Or e.Button <> MouseButtons.Right Or e.Column < 0 Or e.Row < 0 Then
            Exit Sub
        End If

        P_処理対象SPR = 9
        cms.Items.Clear()
        ' The observation dates of row 4 take the calendar, as in spr報告書09_1_EditModeOn.
        If e.Row = 4 And (e.Column = 0 Or e.Column = 4) Then
            cms.Items.Add(Me.mnuカレンダー入力)
            cms.Items.Add(Me.mnuStrip)
        End If
        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        spr報告書09_1.Sheets(0).SetActiveCell(e.Row, e.Column)
        Dim pos As Point = Me.PointToClient(Cursor.Position)
        cms.Show(Me, pos.X, pos.Y)
    End Sub

    ''' <summary>
    ''' The menu of grids 1, 2, 3, 5, 6 and 7: the cell's input helper, copy and paste, and the
    ''' insert and delete of the grids that have them (grid 5 is a fixed list).
    ''' </summary>
    Private Sub Sub_右クリックメニュー設定(ByVal intSPR As Integer, ByVal Row As Integer, ByVal Col As Integer)
        ' Stays Nothing when the column has no input helper, and then neither the helper nor its
        ' separator is added; grids 1 and 3 never get a helper here.
        Dim mnu入力 As ToolStripMenuItem = Nothing

        Select Case intSPR
            Case 2
                Select Case Col
                    Case COL_02_所在 : mnu入力 = mnu所在入力
                    Case COL_02_地番 : mnu入力 = mnu地番入力
                    Case COL_02_地積 : mnu入力 = mnu地積入力
                    Case COL_02_利用状況 : mnu入力 = mnu文章入力
                End Select
            Case 5
                ' In grid 5, every cell of row 38 also gets text input, whatever its column.
                If Col = COL_05_資料等名 Or Col = COL_05_補足事項 Or Row = 38 Then mnu入力 = mnu文章入力
            Case 6
                Select Case Col
                    Case COL_06_地番 : mnu入力 = mnu地番入力
                    Case COL_06_作成年月日 : mnu入力 = mnuカレンダー入力
                    Case COL_06_分析手法, COL_06_補足 : mnu入力 = mnu文章入力
                End Select
            Case 7
                If Col = COL_07_確認状況 Then mnu入力 = mnu文章入力
        End Select

        cms.Items.Clear()
        If mnu入力 IsNot Nothing Then
            cms.Items.Add(mnu入力)
            cms.Items.Add(mnuStrip)
        End If
        cms.Items.Add(mnuコピー)
        cms.Items.Add(mnu貼付け)
        ' Grid 3 gets item insert and delete, grid 5 gets neither, and grids 1, 2, 6 and 7 get row
        ' insert and delete.
        If intSPR = 3 Then
            cms.Items.Add(mnuStrip2)
            cms.Items.Add(mnu項目挿入)
            cms.Items.Add(mnu項目削除)
        ElseIf intSPR <> 5 Then
            cms.Items.Add(mnuStrip2)
            cms.Items.Add(mnu行挿入)
            cms.Items.Add(mnu行削除)
        End If
    End Sub

    ''' <summary>
    ''' The mode is 1 (Japanese) unless the column is one of the half-width columns below, where it
    ''' is 0. The grid is switched, and so is its editor while a cell is being edited, so the mode
    ''' holds both on entering the cell and while typing.
    ''' </summary>
    Private Sub Sub_spr報告書_IME設定(ByVal spr As FpSpread, ByVal Col As Integer)
        ' Numbers, lot numbers, areas, dates and point names are half-width; the rest takes
        ' Japanese.
        Dim intMode As Integer = 1
        Select Case spr.Name
            Case spr報告書01.Name
                If Col = COL_01_申請番号 Then intMode = 0
            Case spr報告書02.Name
                If Col = COL_02_申請番号 Or Col = COL_02_地番 Or Col = COL_02_地積 Then intMode = 0
            Case spr報告書05.Name
                If Col = COL_05_資料等番号 Then intMode = 0
            Case spr報告書06.Name
                If Col = COL_06_資料等番号 Or Col = COL_06_地番 Or Col = COL_06_作成年月日 Then intMode = 0
            Case spr報告書07.Name
                If Col = COL_07_点名 Then intMode = 0
        End Select
        Call ChangeIMEMode(spr, intMode)
        If spr.EditingControl IsNot Nothing Then
            Call ChangeIMEMode(spr.EditingControl, intMode)
        End If
    End Sub

    Private Sub spr報告書02_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書02.ButtonClicked
        ' 同上 is not saved itself: checking it copies the place of the row above, which is.
        If e.Column <> COL_02_同上 Or e.Row = 0 Then Exit Sub
        With spr報告書02.Sheets(0)
            If .Cells(e.Row, COL_02_同上).Value = True Then
                .Cells(e.Row, COL_02_所在).Text = .Cells(e.Row - 1, COL_02_所在).Text
            End If
        End With
    End Sub

    Private Sub spr報告書03_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書03.ButtonClicked
        ' In a 持分 row, 単有 (column 2) and 共有 (column 3) exclude each other.
        With spr報告書03.Sheets(0)
            ' Only a check clears the other box; unchecking changes nothing else.
            If .Cells(e.Row, 1).Text = "持分" And .Cells(e.Row, e.Column).Value = True Then
                If e.Column = 2 Then
                    .Cells(e.Row, 3).Value = False
                ElseIf e.Column = 3 Then
                    .Cells(e.Row, 2).Value = False
                End If
            End If
        End With
    End Sub

    Private Sub spr報告書05_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書05.ButtonClicked
        Dim i As Integer
        Dim m_DatNo As Integer = 0
        If e.Column <> COL_05_資料等選択 Then Exit Sub

        With spr報告書05.Sheets(0)
            ' A checked document gets the next number and unchecking closes the gap, as in the
            ' building forms. The last row (原本確認結果) is left out.
            If .Cells(e.Row, e.Column).Value = True Then
                ' A row that already has a number keeps it. Otherwise the highest number among
                ' rows 0 to RowCount minus 2 is found, with Val of an empty cell giving 0, and one
                ' more is assigned: with 1, 2 and 3 in use, the new row gets 4.
                If Val(.Cells(e.Row, COL_05_資料等番号).Text) = 0 Then
                    For i = 0 To .RowCount - 2
                        If Val(.Cells(i, COL_05_資料等番号).Text) > m_DatNo Then
                            m_DatNo = Val(.Cells(i, COL_05_資料等番号).Text)
                        End If
                    Next
                    .Cells(e.Row, COL_05_資料等番号).Text = m_DatNo + 1
                End If
            Else
                ' Unchecking clears the number and moves every higher number down by one:
                ' unchecking the row numbered 2 among 1, 2, 3 and 4 leaves 1, 2 and 3.
                m_DatNo = Val(.Cells(e.Row, COL_05_資料等番号).Text)
                .Cells(e.Row, COL_05_資料等番号).Text = ""
                If m_DatNo > 0 Then
                    For i = 0 To .RowCount - 2
                        If Val(.Cells(i, COL_05_資料等番号).Text) > m_DatNo Then
                            .Cells(i, COL_05_資料等番号).Text = Val(.Cells(i, COL_05_資料等番号).Text) - 1
                        End If
                    Next
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' The image button of a point opens the image registration of that point (chapter 7, the
    ''' row's number) and then shows the number of its files.
    ''' </summary>
    Private Sub spr報告書07_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書07.ButtonClicked
        If e.Column <> COL_07_画像登録 Then Exit Sub

        Try
            Dim objBtn As CellType.ButtonCellType
            Dim img枚数 As Integer
            ' The point name is handed to the image form before it opens; the chapter is 7 and the
            ' item number is the 1-based row.
            My.Forms.frm画像登録.G_点名 = spr報告書07.Sheets(0).Cells(e.Row, COL_07_点名).Text
            img枚数 = Fun_画像登録画面起動(7, e.Row + 1)

            ' A new button cell type replaces the old one so its caption shows the returned count:
            ' 0 gives ファイルなし and 3 gives 3ファイル.
            objBtn = New CellType.ButtonCellType
            objBtn.Text = IIf(img枚数 = 0, "ファイルなし", img枚数.ToString & "ファイル")
            objBtn.UseVisualStyleBackColor = False
            spr報告書07.Sheets(0).Cells(e.Row, COL_07_画像登録).CellType = objBtn
        Catch ex As Exception
            ' Any exception is reported through Sub_ErrMsg with the handler's name; if it happens
            ' before the button is replaced, the caption stays as it was.
            Call Sub_ErrMsg("spr報告書07_ButtonClicked", Err)
        End Try
    End Sub

End Class
