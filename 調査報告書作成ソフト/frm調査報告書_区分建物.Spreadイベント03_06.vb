' Handles editing, navigation, IME and right-click menus for four Spread grids on the
' sectional-building report form: sections 03 (registered holders), 04 (registration causes), 05
' (research materials) and 06 (analysis). Each grid's EditModeOn stops Enter from adding line
' breaks in some editors, attaches the shared spr報告書_KeyDown handler, stores the grid name in
' P_処理対象SPR, rebuilds the form-level cms menu and sets the IME mode. The matching EditModeOff
' removes that handler and resizes the active row. LeaveCell handlers set the IME for the
' destination cell, and section 03's also redirects Tab/Enter movement. CellClick handlers for 04
' to 06 make a right-clicked cell active and open cms at the cursor. Every menu builder clears and
' refills the same cms and relabels the same insert/delete items, so each menu must be rebuilt
' right before it is shown.
Option Explicit On
Option Strict On

Imports 調査報告書作成ソフト.mod共通関数
Imports 調査報告書作成ソフト.mod調査報告書
Imports System.Math
Imports FarPoint.Win.Spread
Imports FarPoint.Win

Imports 調査報告書作成ソフト.frm調査報告書_区分建物
Imports System.Drawing

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base row height in pixels. It is the floor for automatic row sizing in section 04, and 21
    ''' (this + 1) is passed when multiline rows in 03 and 05 are resized.
    ''' </summary>
    Private Const INT_基本行高さ As Integer = 20
    ''' <summary>
    ''' Index of the single row in the section 05 sheet that gets its own menu, height and IME rule,
    ''' separate from the column-based rules used elsewhere in that sheet.
    ''' </summary>
    Private Const ROW_05資料等_原本確認結果 As Integer = 34
    ''' <summary>
    ''' Height passed for the row at ROW_05資料等_原本確認結果 when editing ends, instead of the usual 21.
    ''' </summary>
    Private Const ROW_05資料等_原本確認結果_高さ As Integer = 58

#Region "03.登記名義人等"

    ''' <summary>
    ''' EditModeOff
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書03_登記名義人等_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書03_登記名義人等.EditModeOff
        Dim sprWork As FpSpread            '対象スプレッド
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        ' Works on the sender's first sheet, and the active cell is still the one whose edit just
        ' ended.
        sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)
        Row = sprWork.Sheets(0).ActiveRowIndex
        Col = sprWork.Sheets(0).ActiveColumnIndex

        ' Removes the KeyDown handler attached in EditModeOn, so the next edit does not stack a
        ' second copy on the editing control.
        RemoveHandler sprWork.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        ' Only multiline text cells get their row resized, with 21 passed as the height argument.
        ' Other cell types keep their current height.
        If Fun_SprCellIsTextCellTypeMultiline(sprWork.Sheets(0), Row, Col) Then
            Sub_Spread行高さ設定_結合あり(sprWork, Row, INT_基本行高さ + 1, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' EditModeOn
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書03_登記名義人等_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書03_登記名義人等.EditModeOn
        Dim sprWork As FpSpread            '対象スプレッド
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)
        Row = sprWork.Sheets(0).ActiveRowIndex
        Col = sprWork.Sheets(0).ActiveColumnIndex

        With sprWork.Sheets(0)
            If Fun_SprCellIsTextCellTypeMultiline(sprWork.Sheets(0), Row, Col) Then
                ' This cast has no Try around it and throws if the editing control is not a
                ' GeneralEditor. It is only reached for multiline text cells.
                Dim EC As CellType.GeneralEditor = CType(sprWork.EditingControl, CellType.GeneralEditor)
                ' With AcceptsReturn off, Enter does not put a line break into the multiline cell,
                ' so the key stays free for the KeyDown handler and cell movement.
                EC.AcceptsReturn = False
            End If
        End With

        ' Attached on every edit start and paired with the RemoveHandler in EditModeOff.
        AddHandler sprWork.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        ' Records which grid is being worked on. Every handler here that builds a menu sets this
        ' first.
        P_処理対象SPR = sprWork.Name

        ' 右クリックメニュー設定
        cms = Fun_右クリックメニュー設定03登記名義人等(sprWork, Row, Col)
        ' The rebuilt menu goes on the editing control, so a right-click inside the active editor
        ' opens the menu for this cell.
        spr報告書03_登記名義人等.EditingControl.ContextMenuStrip = cms

        ' Uses the same rule as LeaveCell, so the IME mode matches whether the cell was reached by
        ' moving or by starting to type.
        Call Sub_IME設定03(Row, Col)

    End Sub

    ''' <summary>
    ''' IME設定
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <remarks></remarks>
    Private Sub Sub_IME設定03(ByVal Row As Integer, ByVal Col As Integer)
        With spr報告書03_登記名義人等

            'ＩＭＥモードを変更
            Dim blnDa As Boolean = False

            'チェック項目の指定
            With .Sheets(0)

                ' Column 1 always gets mode 0. In other columns the code read from column 0 of the
                ' same row decides: 4 or 5 gives mode 0, anything else gives mode 1.
                If Col = 1 Then
                    blnDa = True
                Else
                    ' Val returns 0 for empty or non-numeric text, so such rows fall through to
                    ' mode 1. For example, a row whose column 0 shows "4" gets mode 0 in column 3.
                    Select Case CInt(Val(.Cells(Row, 0).Text))
                        Case 4, 5
                            blnDa = True
                    End Select
                End If

            End With

            If blnDa = True Then
                ChangeIMEMode(spr報告書03_登記名義人等, 0)
            Else
                ChangeIMEMode(spr報告書03_登記名義人等, 1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' LeaveCell
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書03_登記名義人等_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles spr報告書03_登記名義人等.LeaveCell

        ' A negative index means focus is leaving the grid. The IME is left unchanged here.
        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If

        Dim sprWork As FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)

        ' While the left mouse button is down, the clicked cell is kept as the target and no IME
        ' change is made.
        If MouseButtons = Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        With sprWork.Sheets(0)
            ' Only Shift alone counts as moving backward. Any other modifier state, including
            ' none, takes the forward branch. The layout repeats every 6 rows, and e.Row Mod 6
            ' gives the row's position inside its block.
            If System.Windows.Forms.Control.ModifierKeys <> Keys.Shift Then
                ' Leaving column 1 always jumps to column 3 of the same row.
                If (e.Column = 1) Then
                    e.NewRow = e.Row
                    e.NewColumn = 3
                Else
                    Select Case e.Row Mod 6
                        ' Rows at positions 1 and 2 move down one row to column 3. For example,
                        ' leaving row 8 (8 Mod 6 = 2) goes to row 9, column 3.
                        Case 1 To 2
                            e.NewRow = e.Row + 1
                            e.NewColumn = 3
                        Case 5
                            ' The last row of a block skips two rows to column 1 of the next
                            ' block. For example, row 5 goes to row 7, and 7 Mod 6 = 1. On the
                            ' grid's last row the default move is kept.
                            If e.Row < .RowCount - 1 Then
                                e.NewRow = e.Row + 2
                                e.NewColumn = 1
                            End If
                        Case 3
                            ' In a position-3 row, the cursor moves along the row until it leaves
                            ' column 10 or later, then drops to column 3 of the position-4 row.
                            ' Position-0 rows get no redirect.
                            If e.Column >= 10 Then
                                e.NewRow = e.Row + 1
                                e.NewColumn = 3
                            End If
                        Case 4
                            If e.Column >= 6 Then
                                e.NewRow = e.Row + 1
                                e.NewColumn = 3
                            End If

                    End Select
                End If

            Else
                ' Shift moves mirror the forward moves. Shift from column 1 of row 7 returns to
                ' row 5, column 3. Rows 6 and below keep the default move.
                If (e.Column = 1) Then
                    If (e.Row > 6) Then
                        e.NewRow = e.Row - 2
                        e.NewColumn = 3
                    End If
                Else
                    Select Case e.Row Mod 6
                        Case 2
                            e.NewRow = e.Row - 1
                            e.NewColumn = 3

                        Case 3 '敷地権見出しから登記名義人項目見出し
                            If e.Column <= 3 Then
                                e.NewRow = e.Row - 1
                                e.NewColumn = 3
                            End If
                        Case 4
                            ' Mirrors the forward move from position 3. Backing out of column 3 or
                            ' earlier in row 10 (10 Mod 6 = 4) lands on row 9, column 10, where
                            ' forward movement left that row.
                            If e.Column <= 3 Then
                                e.NewRow = e.Row - 1
                                e.NewColumn = 10
                            End If
                        Case 5
                            ' Backing out of a position-5 row from any column lands on column 6 of
                            ' the position-4 row above.
                            e.NewRow = e.Row - 1
                            e.NewColumn = 6
                    End Select
                End If
            End If
        End With
        ' Uses the destination after redirection, so the IME mode fits the cell the cursor
        ' actually reaches.
        Call Sub_IME設定03(e.NewRow, e.NewColumn)

    End Sub

    ''' <summary>
    ''' 右クリックメニュー設定_03登記名義人等
    ''' </summary>
    ''' <param name="sprWork">対象スプレッド</param>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <returns>右クリックメニュー</returns>
    ''' <remarks></remarks>
    Private Function Fun_右クリックメニュー設定03登記名義人等(ByRef sprWork As FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim blnFlg As Boolean = False

        ' cms is one form-level instance shared by all grids here, so its items are cleared before
        ' each rebuild.
        cms.Items.Clear()

        ' Locked cells and button cells skip every cell-specific item and get only the
        ' insert/delete entries added at the end.
        If sprWork.Sheets(0).Cells(Row, Col).Locked = False Then
            If Not TypeOf sprWork.Sheets(0).Cells(Row, Col).CellType Is CellType.ButtonCellType Then

                With sprWork.Sheets(0)
                    ' The numeric code in column 0 of the row chooses the extra entries. Code 1
                    ' adds them only in column 3. Codes 2 and 5 add them in any editable column.
                    ' Other codes add none.
                    Select Case CInt(Val(.GetText(Row, 0)))
                        Case 1 '共通
                            If Col = 3 Then
                                cms.Items.Add(mnu文章入力)

                                ' The same item object is used by other menus, so its caption is
                                ' set each time it is added here.
                                mnu所在入力.Text = "住所入力"
                                cms.Items.Add(mnu所在入力)
                                cms.Items.Add(mnuStrip)
                            End If
                        Case 2 '種類
                            cms.Items.Add(mnu文章入力)

                            cms.Items.Add(mnuStrip)
                        Case 5 '権利者
                            cms.Items.Add(mnu文章入力)
                            cms.Items.Add(mnuStrip)
                    End Select
                End With

                With sprWork.Sheets(0).Cells(Row, Col)
                    ' Copy and paste are offered only for text and combo-box cells.
                    If TypeOf .CellType Is CellType.TextCellType OrElse TypeOf .CellType Is CellType.ComboBoxCellType Then
                        If .Locked = False Then
                            cms.Items.Add(mnuコピー)
                            cms.Items.Add(mnu貼付け)
                            cms.Items.Add(mnuStrip2)
                        End If
                    End If
                End With

            End If
        End If

        ' Sections 04 and 06 relabel these same items to "行挿入"/"行削除", so the captions are reset on
        ' every build.
        mnu項目挿入.Text = "項目挿入"
        cms.Items.Add(mnu項目挿入)
        mnu項目削除.Text = "項目削除（登記名義人等）"
        cms.Items.Add(mnu項目削除)

        Return cms

    End Function


#End Region

#Region "04.登記原因"

    ''' <summary>
    ''' CellClick_右クリックのメニュー表示(項目行の挿入削除)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書04_登記原因_CellClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles spr報告書04_登記原因.CellClick
        Dim sprWork As FpSpread
        Dim point As Drawing.Point          'カーソル位置
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        Try
            ' Only right-clicks on body or row-header cells are handled. Column-header clicks and
            ' negative rows exit early.
            If e.ColumnHeader Then Exit Sub
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
            If e.Row < 0 Then Exit Sub

            sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)
            Row = e.Row
            Col = e.Column

            P_処理対象SPR = sprWork.Name

            'アクティブセルにする
            If e.Column > 0 Then
                sprWork.Sheets(0).SetActiveCell(e.Row, e.Column)
            Else
                sprWork.Sheets(0).SetActiveCell(e.Row, 0)
            End If

            ' 右クリックメニュー設定
            If e.RowHeader Then
                ' Passing -1 tells the builder to skip cell-specific items, so a row-header menu
                ' shows only insert and delete.
                cms = Fun_右クリックメニュー設定04_登記原因(sprWork, Row, -1)
            Else
                cms = Fun_右クリックメニュー設定04_登記原因(sprWork, Row, Col)
            End If

            ' Cursor.Position is in screen coordinates. Show(Me, x, y) expects coordinates
            ' relative to the form, hence the conversion.
            point = System.Windows.Forms.Cursor.Position
            point = PointToClient(point)
            ' メニューを表示
            cms.Show(Me, point.X, point.Y)

        Catch ex As Exception
            ' Any failure is reported through Sub_ErrMsg with the handler name, and no menu is
            ' shown.
            Sub_ErrMsg("spr報告書04_登記原因_CellClick", Err)
        End Try

    End Sub

    ''' <summary>
    ''' Change
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書04_登記原因_Change(ByVal sender As Object, ByVal e As ChangeEventArgs) Handles spr報告書04_登記原因.Change

        Dim intRow As Integer = e.Row
        Dim intRowHeight As Integer

        With spr報告書04_登記原因.ActiveSheet
            '行の高さを設定
            intRowHeight = CInt(.Rows(intRow).GetPreferredHeight + 4)
            Debug.Print(spr報告書04_登記原因.ActiveSheet.Rows(intRow).GetPreferredHeight.ToString)
            If intRowHeight < INT_基本行高さ Then intRowHeight = INT_基本行高さ
            .Rows(intRow).Height = intRowHeight
        End With

    End Sub

    ''' <summary>
    ''' EditModeOff
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書04_登記原因_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書04_登記原因.EditModeOff

        RemoveHandler spr報告書04_登記原因.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        With spr報告書04_登記原因.Sheets(0)
            ' The row grows to its preferred height only when that height is over 20. Otherwise
            ' the row keeps its current height, so a taller row is not shrunk here.
            If .GetPreferredRowHeight(.ActiveRowIndex, True, True) > INT_基本行高さ Then
                .Rows(.ActiveRowIndex).Height = .GetPreferredRowHeight(.ActiveRowIndex)
            End If
        End With

    End Sub

    ''' <summary>
    ''' EditModeOn
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書04_登記原因_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書04_登記原因.EditModeOn

        Dim sprWork As FpSpread            '対象スプレッド
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)

        Row = sprWork.Sheets(0).ActiveRowIndex
        Col = sprWork.Sheets(0).ActiveColumnIndex

        ' Only columns 0 and 2 turn off AcceptsReturn. Other columns keep the editor's own
        ' setting.
        Select Case sprWork.Sheets(0).ActiveColumnIndex
            Case 0, 2
                Dim EC As CellType.GeneralEditor = CType(sprWork.EditingControl, CellType.GeneralEditor)
                EC.AcceptsReturn = False
            Case Else
        End Select

        AddHandler sprWork.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        P_処理対象SPR = sprWork.Name

        ' 右クリックメニュー設定
        cms = Fun_右クリックメニュー設定04_登記原因(sprWork, Row, Col)
        spr報告書04_登記原因.EditingControl.ContextMenuStrip = cms

        ' Every column in section 04 uses mode 1, whatever cell is being edited.
        ChangeIMEMode(sprWork, 1)

    End Sub

    ''' <summary>
    ''' LeaveCell
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書04_登記原因_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles spr報告書04_登記原因.LeaveCell

        ' Sets mode 1 on every cell change, including when focus leaves the grid, because the
        ' destination is not checked here.
        ChangeIMEMode(spr報告書04_登記原因, 1)

    End Sub

    ''' <summary>
    ''' 右クリックメニュー設定_04登記原因
    ''' </summary>
    ''' <param name="sprWork">対象スプレッド</param>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <returns>右クリックメニュー</returns>
    ''' <remarks></remarks>
    Private Function Fun_右クリックメニュー設定04_登記原因(ByRef sprWork As FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim blnFlg As Boolean = False

        cms.Items.Clear()

        ' A Col of -1 from a row-header click skips all cell items. Column 0 adds calendar input,
        ' column 2 adds sentence input, and other columns add only copy/paste when they apply.
        If Col >= 0 Then
            Select Case Col
                Case 0
                    cms.Items.Add(mnuカレンダー入力)
                    cms.Items.Add(mnuStrip)
                Case 2 '名称
                    cms.Items.Add(mnu文章入力)
                    cms.Items.Add(mnuStrip)
                Case Else
            End Select

            With sprWork.Sheets(0).Cells(Row, Col)
                If TypeOf .CellType Is CellType.TextCellType OrElse TypeOf .CellType Is CellType.ComboBoxCellType Then
                    ' Copy and paste are offered only when the text or combo cell is unlocked.
                    ' Locked cells still get the insert/delete entries.
                    If .Locked = False Then
                        cms.Items.Add(mnuコピー)
                        cms.Items.Add(mnu貼付け)
                        cms.Items.Add(mnuStrip2)
                    End If
                End If
            End With

        End If

        mnu項目挿入.Text = "行挿入"
        cms.Items.Add(mnu項目挿入)
        mnu項目削除.Text = "行削除"
        cms.Items.Add(mnu項目削除)

        Return cms

    End Function

    ''' <summary>
    ''' PreviewKeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書04_登記原因_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spr報告書04_登記原因.PreviewKeyDown
        Dim intRow As Integer
        Dim intRowHeight As Integer

        Try
            ' Uses the same sizing rule as the Change handler, but runs on every key that reaches
            ' the grid before it is processed, and applies to the active row.
            With spr報告書04_登記原因.ActiveSheet
                intRow = .ActiveRowIndex
                '行の高さを設定
                intRowHeight = CInt(.Rows(intRow).GetPreferredHeight + 4)
                If intRowHeight < INT_基本行高さ Then intRowHeight = INT_基本行高さ
                .Rows(intRow).Height = intRowHeight
            End With

        Catch ex As Exception
            Sub_ErrMsg("spr報告書04_登記原因_PreviewKeyDown", Err)
        End Try

    End Sub


#End Region

#Region "05.調査資料"

    ''' <summary>
    ''' CellClick_右クリックのメニュー表示(項目行の挿入削除)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書05_資料_CellClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles spr報告書05_資料.CellClick
        Dim sprWork As FpSpread
        Dim point As Drawing.Point          'カーソル位置
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        Try
            If e.ColumnHeader Then Exit Sub
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
            ' Unlike sections 04 and 06, row-header clicks (negative column) are ignored here, so
            ' this grid offers no row insert or delete.
            If e.Column < 0 Or e.Row < 0 Then Exit Sub

            sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)

            'アクティブセルにする
            sprWork.Sheets(0).SetActiveCell(e.Row, e.Column)

            ' The row and column are read back from the sheet after SetActiveCell, not taken from
            ' the event arguments.
            Row = sprWork.Sheets(0).ActiveRowIndex
            Col = sprWork.Sheets(0).ActiveColumnIndex

            P_処理対象SPR = sprWork.Name

            ' 右クリックメニュー設定
            cms = Fun_右クリックメニュー設定05調査資料(sprWork, Row, Col)

            point = System.Windows.Forms.Cursor.Position
            point = PointToClient(point)
            ' メニューを表示
            cms.Show(Me, point.X, point.Y)

        Catch ex As Exception
            Sub_ErrMsg("spr報告書05_資料_CellClick", Err)

        End Try

    End Sub

    ''' <summary>
    ''' 右クリックメニュー設定_05調査資料
    ''' </summary>
    ''' <param name="sprWork">対象スプレッド</param>
    ''' <returns>右クリックメニュー</returns>
    ''' <remarks></remarks>
    Private Function Fun_右クリックメニュー設定05調査資料(ByRef sprWork As FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim blnFlg As Boolean = False

        cms.Items.Clear()

        ' The special row offers sentence input in every column. Other rows offer it only in
        ' column 4.
        If Row = ROW_05資料等_原本確認結果 Then
            cms.Items.Add(mnu文章入力)
            cms.Items.Add(mnuStrip)
        Else
            Select Case Col
                Case 4
                    cms.Items.Add(mnu文章入力)
                    cms.Items.Add(mnuStrip)
            End Select
        End If


        ' The menu ends without insert/delete entries or a closing separator. For a locked cell on
        ' the special row, it holds only sentence input and a separator.
        With sprWork.Sheets(0).Cells(Row, Col)
            If TypeOf .CellType Is CellType.TextCellType OrElse TypeOf .CellType Is CellType.ComboBoxCellType Then
                If .Locked = False Then
                    cms.Items.Add(mnuコピー)
                    cms.Items.Add(mnu貼付け)
                End If
            End If
        End With

        Return cms

    End Function

    ''' <summary>
    ''' EditModeOff
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書05_資料_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書05_資料.EditModeOff
        Dim sprWork As FpSpread            '対象スプレッド
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)
        Row = sprWork.Sheets(0).ActiveRowIndex
        Col = sprWork.Sheets(0).ActiveColumnIndex

        ' Runs even when EditModeOn attached nothing (any column but 4). RemoveHandler of a
        ' delegate that is not attached does nothing.
        RemoveHandler sprWork.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        ' The special row is set to 58. Every other row gets 21, whatever its content.
        If Row = ROW_05資料等_原本確認結果 Then
            Sub_Spread行高さ設定_結合あり(sprWork, Row, ROW_05資料等_原本確認結果_高さ, Nothing)
        Else
            Sub_Spread行高さ設定_結合あり(sprWork, Row, INT_基本行高さ + 1, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' EditModeOn
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書05_資料_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書05_資料.EditModeOn
        Dim sprWork As FpSpread            '対象スプレッド
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)
        Row = sprWork.Sheets(0).ActiveRowIndex
        Col = sprWork.Sheets(0).ActiveColumnIndex

        ' Only column 4 turns off AcceptsReturn and gets the shared KeyDown handler. Other columns
        ' edit without it.
        If sprWork.Sheets(0).ActiveColumnIndex = 4 Then
            Dim EC As CellType.GeneralEditor = CType(sprWork.EditingControl, CellType.GeneralEditor)
            EC.AcceptsReturn = False
            AddHandler sprWork.EditingControl.KeyDown, AddressOf spr報告書_KeyDown
        End If

        P_処理対象SPR = sprWork.Name

        ' 右クリックメニュー設定
        cms = Fun_右クリックメニュー設定05調査資料(sprWork, Row, Col)

        ' The special row uses mode 1 in every column. LeaveCell checks only the column, so it
        ' sets mode 0 when moving into column 1 of that row, and this handler switches it back to
        ' 1 once editing starts.
        If Row = ROW_05資料等_原本確認結果 Then
            ChangeIMEMode(sprWork, 1)
        Else
            If Col = 1 Then
                ChangeIMEMode(sprWork, 0)
            Else
                ChangeIMEMode(sprWork, 1)
            End If
        End If

        sprWork.EditingControl.ContextMenuStrip = cms

    End Sub

    ''' <summary>
    ''' LeaveCell
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書05_資料_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles spr報告書05_資料.LeaveCell
        Dim sprWork As FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)

        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If
        Dim blnDa As Boolean = False

        'チェック項目の指定
        With sprWork.Sheets(0)
            ' Column 1 is the only column that gets mode 0 when moving between cells in section
            ' 05.
            If e.NewColumn = 1 Then blnDa = True
        End With

        If blnDa = True Then
            ChangeIMEMode(sprWork, 0)
        Else
            ChangeIMEMode(sprWork, 1)
        End If

    End Sub

#End Region

#Region "06.資料証言事実等の分析"

    ''' <summary>
    ''' CellClick_右クリックのメニュー表示(項目行の挿入削除)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書06_分析_CellClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles spr報告書06_分析.CellClick
        Dim sprWork As FpSpread
        Dim point As Drawing.Point          'カーソル位置

        Try
            ' The sender is cast before the guards, but otherwise the flow matches section 04's
            ' CellClick.
            sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)
            If e.ColumnHeader Then Exit Sub
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
            If e.Row < 0 Then Exit Sub

            If e.Column > 0 Then
                sprWork.Sheets(0).SetActiveCell(e.Row, e.Column)
            Else
                sprWork.Sheets(0).SetActiveCell(e.Row, 0)
            End If

            P_処理対象SPR = sprWork.Name

            ' 右クリックメニュー設定
            If e.RowHeader Then
                ' Row-header clicks pass -1, so only the row insert/delete entries are built.
                cms = Fun_右クリックメニュー設定06資料証言事実等の分析(sprWork, e.Row, -1)
            Else
                cms = Fun_右クリックメニュー設定06資料証言事実等の分析(sprWork, e.Row, e.Column)
            End If

            point = System.Windows.Forms.Cursor.Position
            point = PointToClient(point)
            ' メニューを表示
            cms.Show(Me, point.X, point.Y)

        Catch ex As Exception
            Sub_ErrMsg("spr報告書06_分析_CellClick", Err)
        End Try

    End Sub

    ''' <summary>
    ''' 右クリックメニュー設定_06資料証言事実等の分析
    ''' </summary>
    ''' <param name="sprWork">対象スプレッド</param>
    ''' <returns>右クリックメニュー</returns>
    ''' <remarks></remarks>
    Private Function Fun_右クリックメニュー設定06資料証言事実等の分析(ByRef sprWork As FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim blnFlg As Boolean = False

        cms.Items.Clear()

        ' Columns 2 and 3 add sentence input, and column 1 adds nothing extra. Copy and paste are
        ' added for any column at 0 or above, without checking cell type or lock, unlike the other
        ' builders.
        If Col >= 0 Then
            Select Case Col
                Case 1
                Case 2
                    cms.Items.Add(mnu文章入力)
                    cms.Items.Add(mnuStrip)
                Case 3
                    cms.Items.Add(mnu文章入力)
                    cms.Items.Add(mnuStrip)

            End Select

            cms.Items.Add(mnuコピー)
            cms.Items.Add(mnu貼付け)

            cms.Items.Add(mnuStrip2)
        End If

        mnu項目挿入.Text = "行挿入"
        cms.Items.Add(mnu項目挿入)
        mnu項目削除.Text = "行削除"
        cms.Items.Add(mnu項目削除)

        Return cms

    End Function

    ''' <summary>
    ''' EditModeOff
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書06_分析_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書06_分析.EditModeOff

        RemoveHandler Me.spr報告書06_分析.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        With Me.spr報告書06_分析.Sheets(0)
            ' Unlike section 04, the else branch sets the row back to exactly 20, so a row can
            ' shrink after its text is shortened.
            If .GetPreferredRowHeight(.ActiveRowIndex, True, True) > INT_基本行高さ Then
                .Rows(.ActiveRowIndex).Height = .GetPreferredRowHeight(.ActiveRowIndex, True, True)
            Else
                .Rows(.ActiveRowIndex).Height = 20
            End If
        End With

    End Sub

    ''' <summary>
    ''' EditModeOn
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書06_分析_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書06_分析.EditModeOn
        Dim sprWork As FpSpread            '対象スプレッド
        Dim Row As Integer                  '操作対象行
        Dim Col As Integer                  '操作対象列

        sprWork = CType(sender, FarPoint.Win.Spread.FpSpread)
        Row = sprWork.Sheets(0).ActiveRowIndex
        Col = sprWork.Sheets(0).ActiveColumnIndex

        ' Every column is cast to GeneralEditor without a type check, so any other editor type
        ' would throw here because there is no Try.
        With CType(Me.spr報告書06_分析.EditingControl, CellType.GeneralEditor)
            .AcceptsReturn = False
        End With

        AddHandler Me.spr報告書06_分析.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        P_処理対象SPR = sprWork.Name

        ' 右クリックメニュー設定
        cms = Fun_右クリックメニュー設定06資料証言事実等の分析(sprWork, Row, Col)
        ' The IME is set before the menu is attached to the editing control, the same order as
        ' section 05.
        Call Sub_IME設定06(Row, Col)

        sprWork.EditingControl.ContextMenuStrip = cms

    End Sub

    ''' <summary>
    ''' LeaveCell
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書06_分析_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles spr報告書06_分析.LeaveCell
        Dim sprWork As FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)

        ' Moving off the grid leaves the IME unchanged. Every in-grid move goes through the shared
        ' IME rule.
        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If

        Call Sub_IME設定06(e.NewRow, e.NewColumn)

    End Sub

    ''' <summary>
    ''' IME設定
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <remarks></remarks>
    Private Sub Sub_IME設定06(ByVal Row As Integer, ByVal Col As Integer)
        With spr報告書06_分析
            'ＩＭＥモードを変更
            Dim blnDa As Boolean = False

            'チェック項目の指定
            With .Sheets(0)
                ' Only column 1 gets mode 0. Cases 2 and 3 are empty, so those columns fall
                ' through to mode 1 like every other column.
                Select Case Col
                    Case 1
                        blnDa = True
                    Case 2
                    Case 3
                End Select
            End With

            If blnDa = True Then
                ChangeIMEMode(spr報告書06_分析, 0)
            Else
                ChangeIMEMode(spr報告書06_分析, 1)
            End If
        End With
    End Sub


#End Region


End Class
