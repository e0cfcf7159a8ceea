' Handles the right-click menus, edit-mode hooks, IME switching and block row insertion for two
' Spread grids on the report form, the building-site grid and the exclusive-part grid, and the
' right-click for the registered-holder grid. A right click sets the active cell, records the grid
' name in P_処理対象SPR, rebuilds the form-level cms through the grid's menu function and shows it at
' the cursor. EditModeOn and EditModeOff work as a pair: the first attaches spr報告書_KeyDown to
' multiline editors and puts cms on the editing control, and the second detaches the handler and
' resets the row height. Each row-insert routine copies a fixed block of rows below its group,
' clears the copied input columns, locks the item column and numbers each new row's 条 one above
' the matching row of the block before it.
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports System.Runtime.InteropServices
Imports FarPoint.Win
Imports VB = Microsoft.VisualBasic
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "建物敷地"

    ''' <summary>
    ''' 敷地所有者行挿入
    ''' </summary>
    ''' <param name="intFromSRow"></param>
    ''' <param name="intCopy先Row"></param>
    ''' <remarks></remarks>
    Private Sub Sub_行挿入_02建物敷地_敷地所有者(ByVal intFromSRow As Integer, Optional ByVal intCopy先Row As Integer = -1)

        Dim i As Integer
        Dim intR As Integer
        ' Owners are stored as blocks of three rows, and each insert copies one whole block.
        ' Column 1 holds the row-kind code read with Val, column 2 the 条 sequence number and
        ' column 4 the item label. Copied values are cleared from column 7 onward.
        Dim intRowCnt As Integer = 3
        Const COL_行番号 As Integer = 1
        Const COL_条 As Integer = 2
        Const COL_項目 As Integer = 4
        Const COL_クリア開始 As Integer = 7

        Dim objSpr As FarPoint.Win.Spread.FpSpread = Me.spr報告書02_建物敷地

        With objSpr

            ' With no destination given, the loop scans down from the source row while the
            ' column-1 code is 7 to 9. The destination is the first row outside that range. For
            ' example, with rows 10-15 coded 7,8,9,7,8,9 and row 16 coded 10, the new block goes
            ' in at 16. If every row to the end matches, the destination stays at the last row
            ' index.
            If intCopy先Row = -1 Then
                With .Sheets(0)
                    For intR = intFromSRow To .RowCount - 1
                        intCopy先Row = intR
                        Select Case Val(.GetText(intR, COL_行番号))
                            Case 7 To 9
                            Case Else
                                Exit For
                        End Select
                    Next
                End With
            End If

            'Sheet１の5行目に行挿入してcopy
            .Sheets(0).AddRows(intCopy先Row, intRowCnt)
            ' AddRows opens three empty rows at the destination, and Sub_SprRowsCopy fills them
            ' from the three rows starting at intFromSRow on sheet 0. Sub_SprRowClear then blanks
            ' the new rows from the clear-start column to the end, so the labels and layout carry
            ' over but the entered values do not.
            Sub_SprRowsCopy(objSpr, 0, 0, intFromSRow, intRowCnt, intCopy先Row)

            'クリア
            Sub_SprRowClear(.Sheets(0), intCopy先Row, intCopy先Row + intRowCnt - 1, COL_クリア開始, -1, False)

            '所在入力規則の設定
            Dim cellType As New TextCellType

            ' Each new row reads 条 from the row exactly intRowCnt above, which is the same
            ' position in the previous block, and adds one. A previous block numbered 1,1,1 gives
            ' 2,2,2. A blank cell reads as 0 through Val, so the new row gets 1.
            For i = 0 To intRowCnt - 1

                '所在
                With .Sheets(0).Cells(intCopy先Row + i, COL_項目)
                    ' One TextCellType instance is assigned to all three item cells, so they end
                    ' up locked, read-only labels with the pale blue background.
                    .CellType = cellType
                    .Locked = True
                    .BackColor = Fun_RGB(198, 215, 238)

                End With

                '条
                .Sheets(0).Cells(intCopy先Row + i, COL_条).Text = _
                    (CInt(Val(.Sheets(0).GetText(intCopy先Row + i - intRowCnt, COL_条))) + 1).ToString
            Next i

        End With

    End Sub


    ''' <summary>
    ''' 建物敷地
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書02_建物敷地_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書02_建物敷地.CellClick

        'FpSpreadオブジェクトの取得
        Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        Try

            ' Layout is suspended before the guard checks. The early Exit Sub statements inside
            ' Try still pass through Finally, so every exit path resumes the layout. On an error,
            ' ResumeLayout runs in both Catch and Finally.
            Me.SuspendLayout()
            objSpr.SuspendLayout()

            'クリックしたセルが列ヘッダーならreturn
            If e.ColumnHeader = True Then Exit Sub

            'クリックしたセルにフォーカスを設定する
            objSpr.Sheets(0).SetActiveCell(e.Row, e.Column)

            'その他の部分かどうか
            If (e.Column < 0) Or (e.Row < 0) Then
                ' The active cell has already been moved by this point, so any click, including a
                ' left click, shifts focus to the clicked cell.
                Exit Sub
            End If

            '右クリックされた時以外は処理を行わない()
            If e.Button <> System.Windows.Forms.MouseButtons.Right Then
                ' Only the right button continues on to build and show a menu.
                Exit Sub
            End If

            ' The grid name goes into form-level state. This state, like cms, is shared by every
            ' grid handler in this file.
            P_処理対象SPR = objSpr.Name

            ' cms is a single form-level menu, and the call clears and refills it for the clicked
            ' row and column.
            cms = Fun_右クリックメニュー設定02建物敷地(objSpr, e.Row, e.Column)

            '座標位置の取得
            Dim p As Point = Cursor.Position
            ' Cursor.Position is in screen coordinates. It is converted to form-client coordinates
            ' because the menu is shown relative to the form, not the grid.
            p = Me.PointToClient(p)
            'ContextMenuStripのプロパティをつかってメニューを表示
            cms.Show(DirectCast(Me, Control), p.X, p.Y)

        Catch ex As Exception
            Me.ResumeLayout(True)
            objSpr.ResumeLayout(True)
            Call Sub_ErrMsg("spr報告書02_建物敷地_CellClick", Err)
        Finally
            Me.ResumeLayout(True)
            objSpr.ResumeLayout(True)
        End Try

    End Sub


    ''' <summary>
    ''' 右クリックメニュー設定
    ''' </summary>
    ''' <param name="sprWork"></param>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fun_右クリックメニュー設定02建物敷地(ByRef sprWork As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip

        ' blnCopy decides whether the owner row-delete item is offered. The menu is cleared first
        ' because cms and its items are shared, and leftovers from the last call or the other grid
        ' would otherwise remain.
        Dim blnCopy As Boolean = False

        'メニューをクリア
        cms.Items.Clear()

        With sprWork
            With .Sheets(0)

                '2008/10/01 行番号の横の行を無条件で削除できるのはまずい との指摘

                Const COL_行番号 As Integer = 1
                Const COL_条 As Integer = 2

                ' Row 0 and negative rows return the menu already emptied, so the top row never
                ' gets a menu.
                If Row <= 0 Then
                    Return cms
                End If

                ' Both codes come from Val of the cell text, so a blank cell reads as 0. A blank
                ' column-1 cell therefore falls into the Case 0 branch.
                Dim 行番号 As Integer = Val(.GetText(Row, COL_行番号))
                Dim 条 As Integer = Val(.GetText(Row, COL_条))

                '集計行でない
                If .Cells(Row, Col).Locked = True Then

                ElseIf TypeOf .Cells(Row, Col).CellType Is ButtonCellType Then

                Else
                    'メニュー作成
                    Select Case 行番号
                        ' Input items are added only for unlocked cells that are not buttons. The
                        ' items chosen depend on the row-kind code.
                        Case 0
                            cms.Items.Add(mnu文章入力)
                            cms.Items.Add(mnuStrip)

                        Case 1
                            ' mnu所在入力 is one shared item whose caption is switched per row kind:
                            ' 所在入力 for code 1 and 住所入力 for code 7. The caption must be set every
                            ' time the item is added.
                            mnu所在入力.Text = "所在入力"
                            cms.Items.Add(mnu所在入力)
                            cms.Items.Add(mnu地番入力)
                            cms.Items.Add(mnu文章入力)
                            cms.Items.Add(mnuStrip)

                        Case 3
                            cms.Items.Add(mnu地積入力)
                            cms.Items.Add(mnuStrip)

                        Case 6
                            ' The offset is counted from column 9. Column 9 gets the calendar
                            ' item, and column 14 (offset 5) deliberately adds nothing.
                            Select Case Col - 9
                                Case 0
                                    cms.Items.Add(mnuカレンダー入力)
                                    cms.Items.Add(mnuStrip)

                                Case 5
                            End Select
                        Case 7
                            mnu所在入力.Text = "住所入力"
                            cms.Items.Add(mnu所在入力)
                            cms.Items.Add(mnu文章入力)
                            cms.Items.Add(mnuStrip)

                        ' Codes 8 and 10 get only text entry. Codes not listed, such as 2, 4, 5
                        ' and 9, get no input item at all.
                        Case 8, 10

                            cms.Items.Add(mnu文章入力)
                            cms.Items.Add(mnuStrip)
                    End Select

                End If

                ' For owner rows (codes 7-9), delete is always offered when 条 is not 1. For the
                ' first owner (条 = 1), delete is offered only when the row three below still has
                ' the same code, meaning a second owner block follows. For example, row 20 coded 7
                ' with row 23 coded 7 is allowed, but row 23 coded 10 is not, so the only
                ' remaining owner block cannot be deleted. Row+3 must also lie before the last
                ' row.
                Select Case 行番号
                    Case 7 To 9

                        If 条 = 1 Then

                            '1行目
                            If .RowCount - 1 > Row + 3 Then
                                If Val(.GetText(Row + 3, COL_行番号)) = 行番号 Then
                                    blnCopy = True
                                End If
                            End If
                        Else
                            blnCopy = True
                        End If

                End Select

            End With

            'コピー貼付
            If TypeOf sprWork.Sheets(0).Cells(Row, Col).CellType Is TextCellType _
                        OrElse TypeOf sprWork.Sheets(0).Cells(Row, Col).CellType Is ComboBoxCellType _
            Then
                ' Copy and paste are offered only for unlocked text or combo cells, independently
                ' of the input items above.
                If sprWork.Sheets(0).Cells(Row, Col).Locked = False Then
                    cms.Items.Add(mnuコピー)
                    cms.Items.Add(mnu貼付け)
                    cms.Items.Add(mnuStrip2)
                End If
            End If


            ' The insert and delete items are always appended. Their captions are rewritten on
            ' each call because the same items also serve the exclusive-part grid with different
            ' wording.
            mnu項目挿入.Text = "項目挿入"
            cms.Items.Add(mnu項目挿入)

            mnu項目削除.Text = "項目削除（建物敷地）"
            cms.Items.Add(mnu項目削除)

            ' The row-delete item and its separator appear only when the eligibility test above
            ' allowed it.
            If blnCopy = True Then
                cms.Items.Add(mnuStrip3)
                mnu行削除.Text = "行削除（敷地所有者）"
                cms.Items.Add(mnu行削除)
            End If

        End With

        Return cms

    End Function

    ''' <summary>
    ''' 建物敷地
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書02_建物敷地_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書02_建物敷地.EditModeOff
        ' This undoes the KeyDown hookup made in EditModeOn for multiline cells, so handlers do
        ' not pile up across edits. Removing a delegate that was never added has no effect.
        Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        RemoveHandler objSpr.EditingControl.KeyDown, AddressOf Me.spr報告書_KeyDown

        With objSpr.Sheets(0)
            ' After a multiline text cell is edited, its row height is reset to 21. Rows coded 10
            ' get 42 instead. The value is handed to Sub_Spread行高さ設定_結合あり together with the active
            ' row.
            If Fun_SprCellIsTextCellTypeMultiline(objSpr.Sheets(0), .ActiveRowIndex, .ActiveColumnIndex) Then
                Dim height As Integer = 21
                Dim 行番号 As Integer = Val(.GetText(.ActiveRowIndex, 1))
                Select Case 行番号
                    Case 10
                        height = 42
                End Select
                Call Sub_Spread行高さ設定_結合あり(objSpr, .ActiveRowIndex, height, Nothing)
            End If
        End With

    End Sub

    ''' <summary>
    ''' 建物敷地
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書02_建物敷地_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書02_建物敷地.EditModeOn
        ' Row and Col are taken from the active cell, which is the cell entering edit mode. They
        ' drive the editor setup, the IME choice and the menu.
        Dim Col, Row As Integer
        'FpSpreadオブジェクトの取得
        Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        With objSpr.Sheets(0)
            Row = .ActiveRowIndex
            Col = .ActiveColumnIndex
            If Fun_SprCellIsTextCellTypeMultiline(objSpr.Sheets(0), Row, Col) Then
                ' For multiline cells, Enter is disabled in the editor and the form's KeyDown
                ' handler is attached, to be detached again in EditModeOff. DirectCast throws
                ' InvalidCastException if the editor is not a GeneralEditor.
                Dim e2 As CellType.GeneralEditor = DirectCast(objSpr.EditingControl, CellType.GeneralEditor)
                e2.AcceptsReturn = False
                AddHandler objSpr.EditingControl.KeyDown, AddressOf Me.spr報告書_KeyDown
            End If
        End With

        ' The menu built for the edited cell is attached to the editing control, so a right click
        ' inside the editor shows the same items as a right click on the grid.
        P_処理対象SPR = objSpr.Name
        'ＩＭＥの設定
        Call Sub_IME設定02_建物敷地(Row, Col)

        cms = Me.Fun_右クリックメニュー設定02建物敷地(objSpr, Row, Col)
        objSpr.EditingControl.ContextMenuStrip = cms
    End Sub

    ''' <summary>
    ''' IMEの設定
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <remarks></remarks>
    Private Sub Sub_IME設定02_建物敷地(ByVal Row As Integer, ByVal Col As Integer)
        ' The IME mode is set for the whole grid from the row-kind code alone, and Col does not
        ' affect the result. Codes 0, 3 and 9 set the Japanese-input flag, which passes 0 to
        ' ChangeIMEMode. Every other code, including blank rows (which read as 0 only when numeric
        ' text is absent and so land in Case 0), passes 1.
        Dim objSpr As FarPoint.Win.Spread.FpSpread = Me.spr報告書02_建物敷地
        With objSpr
            Dim imeMode_JPN As Boolean = False
            With .Sheets(0)

                Select Case Val(.GetText(Row, 1))
                    Case 0, 3, 9

                        imeMode_JPN = True
                    Case Else
                        imeMode_JPN = False
                End Select
            End With

            If imeMode_JPN Then
                ChangeIMEMode(objSpr, 0)
            Else
                ChangeIMEMode(objSpr, 1)
            End If
        End With
    End Sub
    ''' <summary>
    ''' The IME mode is switched for the destination cell before it becomes active. Moves to headers
    ''' or off-grid areas (negative index) leave the mode unchanged.
    ''' </summary>
    Private Sub spr報告書02_建物敷地_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書02_建物敷地.LeaveCell
        Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        'その他の部分かどうか
        If (e.NewColumn < 0) Or (e.NewRow < 0) Then
            Exit Sub
        End If

        Call Sub_IME設定02_建物敷地(e.NewRow, e.NewColumn)

    End Sub

#End Region

#Region "専有部分"

    ''' <summary>
    ''' 専有部分
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書02_専有部分_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書02_専有部分.ButtonClicked

        'FpSpreadオブジェクトの取得
        Dim objSpread As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        ' Two kinds of cell are handled. Checkbox clicks enforce a one-of rule on rows coded 12
        ' (columns 5 and 6) and on rows coded 8 (columns 5, 6 and 8). Button clicks in the item
        ' column on rows coded 7-12 insert another 敷地権の目的たる土地 block.
        Try

            objSpread.SuspendLayout()
            Me.SuspendLayout()

            P_処理対象SPR = objSpread.Name

            Const COL_行番号 As Integer = 1
            Const COL_項目 As Integer = 3

            '行番号を取得する
            Dim 行番号 As Integer = Val(objSpread.Sheets(0).GetText(e.Row, COL_行番号))

            If TypeOf objSpread.Sheets(0).Cells(e.Row, e.Column).CellType Is CheckBoxCellType Then

                Select Case 行番号

                    Case 12
                        ' The rule applies only when a box has just been checked, in which case
                        ' the other boxes in the group are cleared. Unchecking a box leaves the
                        ' others as they are, so all of them may end up unchecked.
                        If objSpread.Sheets(0).Cells(e.Row, e.Column).Value = True Then
                            '排他制御（チェックを入れている列以外をfalse）
                            Select Case e.Column
                                Case 5
                                    objSpread.Sheets(0).Cells(e.Row, 6).Value = False

                                Case 6
                                    objSpread.Sheets(0).Cells(e.Row, 5).Value = False


                            End Select
                        End If

                    Case 8
                        If objSpread.Sheets(0).Cells(e.Row, e.Column).Value = True Then
                            '排他制御（チェックを入れている列以外をfalse）
                            Select Case e.Column
                                Case 5
                                    objSpread.Sheets(0).Cells(e.Row, 6).Value = False
                                    objSpread.Sheets(0).Cells(e.Row, 8).Value = False

                                Case 6
                                    objSpread.Sheets(0).Cells(e.Row, 5).Value = False
                                    objSpread.Sheets(0).Cells(e.Row, 8).Value = False

                                Case 8
                                    objSpread.Sheets(0).Cells(e.Row, 5).Value = False
                                    objSpread.Sheets(0).Cells(e.Row, 6).Value = False

                            End Select
                        End If
                End Select


            ElseIf TypeOf objSpread.Sheets(0).Cells(e.Row, e.Column).CellType Is ButtonCellType Then

                Select Case 行番号

                    ' The clicked row is passed to the insert routine, which treats it as the last
                    ' row of its six-row block.
                    Case 7 To 12

                        Select Case e.Column
                            Case COL_項目
                                '敷地権の目的たる土地上の数
                                Call Sub_行挿入_02専有部分_敷地権の目的たる土地(e.Row)
                        End Select

                End Select

            End If

        Catch ex As Exception
            objSpread.ResumeLayout(True)
            Me.ResumeLayout(True)
            Call Sub_ErrMsg("spr報告書02_建物敷地_ButtonClicked", Err)
        Finally
            objSpread.ResumeLayout(True)
            Me.ResumeLayout(True)
        End Try

    End Sub

    ''' <summary>
    ''' 敷地権の目的たる土地の挿入
    ''' </summary>
    ''' <param name="intFromSRow"></param>
    ''' <param name="intCopy先Row"></param>
    ''' <remarks></remarks>
    Private Sub Sub_行挿入_02専有部分_敷地権の目的たる土地(ByVal intFromSRow As Integer, Optional ByVal intCopy先Row As Integer = -1)

        ' Each land entry is a block of six rows. Column 3 holds the vertically written item
        ' label, and copied values are cleared from column 5 onward.
        Dim i As Integer
        Dim intR As Integer
        Const intRowCnt As Integer = 6
        Const COL_行番号 As Integer = 1
        Const COL_条 As Integer = 2
        Const COL_項目 As Integer = 3
        Const COL_クリア開始 As Integer = 5

        Dim objSpr As FarPoint.Win.Spread.FpSpread = Me.spr報告書02_専有部分

        ' The given row is shifted back to the start of its block. For example, a click reported
        ' at row 30 gives a source block of rows 25-30.
        intFromSRow = intFromSRow - (intRowCnt - 1)

        With objSpr

            ' When the source block is the last six rows of the sheet, the new block is appended
            ' at RowCount. Otherwise the loop scans for the first row whose code is outside 7-12.
            ' A scan that stops at the last row, whether on a non-matching code or by running out
            ' of rows, is also turned into an append. For example, with RowCount 40 and the block
            ' starting at 34, the destination is 40.
            If intCopy先Row = -1 Then
                With .Sheets(0)
                    If intFromSRow = .RowCount - intRowCnt Then
                        intCopy先Row = .RowCount
                    Else
                        For intR = intFromSRow To .RowCount - 1
                            intCopy先Row = intR
                            Select Case Val(.GetText(intR, COL_行番号))
                                Case 7 To 12
                                Case Else
                                    Exit For
                            End Select
                        Next
                        If intCopy先Row = .RowCount - 1 Then intCopy先Row = .RowCount
                    End If
                End With
            End If

            'Sheet１の5行目に行挿入してcopy
            .Sheets(0).AddRows(intCopy先Row, intRowCnt)
            Call Sub_SprRowsCopy(objSpr, 0, 0, intFromSRow, intRowCnt, intCopy先Row)

            'クリア
            Sub_SprRowClear(.Sheets(0), intCopy先Row, intCopy先Row + intRowCnt - 1, COL_クリア開始, -1, False)

            ''所在入力規則の設定
            Dim cellType As New TextCellType
            ' The item column shows vertical, multiline text. One cell-type instance is shared by
            ' all six new item cells.
            cellType.TextOrientation = TextOrientation.TextTopDownRTL
            cellType.Multiline = True

            ' As in the owner insert, each new row's 条 is the value six rows above plus one, so a
            ' new block after block 1 is numbered 2 throughout.
            For i = 0 To intRowCnt - 1
                With .Sheets(0).Cells(intCopy先Row + i, COL_項目)
                    .CellType = cellType
                    .Locked = True
                    .BackColor = Fun_RGB(198, 215, 238)
                End With

                '条
                .Sheets(0).Cells(intCopy先Row + i, COL_条).Text = _
                    (CInt(Val(.Sheets(0).GetText(intCopy先Row + i - intRowCnt, COL_条))) + 1).ToString
            Next i

            ' The first new item cell spans all six rows, so the block's label is a single merged
            ' cell.
            .Sheets(0).Cells(intCopy先Row, COL_項目).RowSpan = intRowCnt

            ' The borders around both the source block and the new block are redone from the item
            ' column to the last column. Fun_SprComplexBorder receives Color.Empty for every
            ' argument except the two WindowFrame cases at the end.
            Dim intMaxCol As Integer = .Sheets(0).ColumnCount - 1

            '罫線上
            With .Sheets(0).Cells(intFromSRow + intRowCnt - 1, COL_項目, intFromSRow + intRowCnt - 1, intMaxCol)
                .Border = Fun_SprComplexBorder(Color.Empty, Color.Empty, Color.Empty, Color.Empty)
            End With

            '罫線下（この行の上に挿入される）
            With .Sheets(0).Cells(intFromSRow + intRowCnt, COL_項目, intFromSRow + intRowCnt, intMaxCol)
                ' When the new block was appended directly after the source block, this range is
                ' the first new row. The later setting on the first new item cell then overrides
                ' this one for that cell.
                .Border = Fun_SprComplexBorder(Color.Empty, Color.Empty, Color.Empty, Color.Empty)
            End With

            '上の行
            Dim intRow As Integer = intCopy先Row + intRowCnt - 1
            .Sheets(0).Cells(intCopy先Row - 1, COL_項目, intCopy先Row - 1, intMaxCol).Border = Fun_SprComplexBorder(Color.Empty, Color.Empty, Color.Empty, Color.Empty)
            ' intCopy先Row - intRowCnt is the first row of the block just above the new one, which
            ' is where its merged item cell sits.
            .Sheets(0).Cells(intCopy先Row - intRowCnt, COL_項目).Border = Fun_SprComplexBorder(Color.Empty, Color.Empty, Color.Empty, Color.Empty)
            ' Only the last new row (from the column after the item column) and the new merged
            ' item cell get SystemColors.WindowFrame, passed as the fourth argument.
            .Sheets(0).Cells(intRow, COL_項目 + 1, intRow, intMaxCol).Border = Fun_SprComplexBorder(Color.Empty, Color.Empty, Color.Empty, SystemColors.WindowFrame)
            .Sheets(0).Cells(intCopy先Row, COL_項目).Border = Fun_SprComplexBorder(Color.Empty, Color.Empty, Color.Empty, SystemColors.WindowFrame)

        End With

    End Sub

    ''' <summary>
    ''' 専有部分
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書02_専有部分_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書02_専有部分.CellClick

        ' Row 0 is excluded here, and no layout suspension is used. Focus moves only after the
        ' header, button and range checks pass, unlike in the building-site grid.
        Try
            'クリックしたセルが列ヘッダーならreturn
            If e.ColumnHeader = True Then Exit Sub

            '右クリックされた時以外は処理を行わない()
            If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub

            'その他の部分かどうか
            If (e.Column < 0) Or (e.Row < 1) Then Exit Sub

            P_処理対象SPR = spr報告書02_専有部分.Name

            '指定されたセルにフォーカス移動する（アクティブセル位置へ右クリックメニュー表示）
            Me.spr報告書02_専有部分.Sheets(0).SetActiveCell(e.Row, e.Column)

            ' The menu function is always given this grid, whichever object raised the event.
            cms = Fun_右クリックメニュー設定02専有(Me.spr報告書02_専有部分, e.Row, e.Column)

            '座標位置の取得
            Dim p As Point = Cursor.Position
            p = Me.PointToClient(p)

            'ContextMenuStripのプロパティをつかってメニューを表示
            cms.Show(DirectCast(Me, Control), p.X, p.Y)

        Catch ex As Exception
            Call Sub_ErrMsg("spr報告書02_専有部分_CellClick", Err)
        End Try

    End Sub

    ''' <summary>
    ''' 右クリックメニュー設定
    ''' </summary>
    ''' <param name="sprWork"></param>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fun_右クリックメニュー設定02専有(ByRef sprWork As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip

        ' The whole menu, including the insert and delete items, is built only for rows above 0.
        ' Row 0 gets an empty menu.
        Dim blnCopy As Boolean = False

        'メニューをクリア
        cms.Items.Clear()

        With sprWork

            If Row > 0 Then

                With .Sheets(0)

                    '2008/10/01 行番号の横の行を無条件で削除できるのはまずい との指摘

                    Const COL_行番号 As Integer = 1
                    Const COL_条 As Integer = 2

                    Dim 行番号 As Integer = Val(.GetText(Row, COL_行番号))
                    Dim 条 As Integer = Val(.GetText(Row, COL_条))

                    ' Delete is always offered for land rows (codes 7-12) when 条 is not 1. For the
                    ' first block, it is offered only when the row six below exists and has the
                    ' same code. For example, row 25 coded 9 with row 31 coded 9 allows delete, so
                    ' a lone first block cannot be removed.
                    Select Case 行番号
                        Case 7 To 12
                            If 条 = 1 Then
                                If Row + 6 <= .RowCount - 1 Then
                                    If Val(.GetText(Row + 6, COL_行番号)) = 行番号 Then
                                        blnCopy = True
                                    End If
                                End If
                            Else
                                blnCopy = True
                            End If
                    End Select

                End With

                With sprWork.Sheets(0)

                    '集計行でない
                    If sprWork.Sheets(0).Cells(Row, Col).Locked = True Then

                        'BUTTONの場合の処理
                    ElseIf TypeOf sprWork.Sheets(0).Cells(Row, Col).CellType Is ButtonCellType Then

                    Else
                        'メニュー作成

                        With sprWork.Sheets(0)
                            Select Case Val(.GetText(Row, 1))

                                ' Code 7 gets text entry and code 4 gets structure plus text
                                ' entry. Codes 6 and 10 get the calendar only in column 7, and
                                ' column 14 adds nothing.
                                Case 7
                                    cms.Items.Add(mnu文章入力)
                                    cms.Items.Add(mnuStrip)
                                Case 4
                                    cms.Items.Add(mnu構造入力)
                                    cms.Items.Add(mnu文章入力)
                                    cms.Items.Add(mnuStrip)
                                Case 6, 10

                                    Select Case Col
                                        Case 7
                                            cms.Items.Add(mnuカレンダー入力)
                                            cms.Items.Add(mnuStrip)
                                        Case 14
                                            '原因
                                    End Select

                            End Select
                        End With


                    End If

                    'コピー貼付
                    If TypeOf sprWork.Sheets(0).Cells(Row, Col).CellType Is TextCellType _
                                OrElse TypeOf sprWork.Sheets(0).Cells(Row, Col).CellType Is ComboBoxCellType _
                    Then
                        ' Copy and paste are offered only for unlocked text or combo cells.
                        If sprWork.Sheets(0).Cells(Row, Col).Locked = False Then
                            cms.Items.Add(mnuコピー)
                            cms.Items.Add(mnu貼付け)
                            cms.Items.Add(mnuStrip2)
                        End If
                    End If

                End With

                ' These captions are shared with the building-site menu and are rewritten here so
                ' the labels name this grid.
                mnu項目挿入.Text = "項目挿入"
                cms.Items.Add(mnu項目挿入)

                mnu項目削除.Text = "項目削除（専有部分）"
                cms.Items.Add(mnu項目削除)

                ' The row-delete item appears only when the eligibility test at the top allowed
                ' it.
                If blnCopy = True Then
                    cms.Items.Add(mnuStrip3)
                    mnu行削除.Text = "行削除（敷地の目的たる土地）"
                    cms.Items.Add(mnu行削除)
                End If
            End If
        End With

        Return cms

    End Function

    ''' <summary>
    ''' 専有部分
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書02_専有部分_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書02_専有部分.EditModeOff

        Try
            ' Unlike the building-site grid, every multiline cell here goes back to a height of 21
            ' with no per-code exception. Layout is resumed in Finally even if the height update
            ' throws.
            Me.spr報告書02_専有部分.SuspendLayout()

            'FpSpreadオブジェクトの取得
            Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

            RemoveHandler Me.spr報告書02_専有部分.EditingControl.KeyDown, AddressOf Me.spr報告書_KeyDown

            With objSpr.Sheets(0)
                If Fun_SprCellIsTextCellTypeMultiline(objSpr.Sheets(0), .ActiveRowIndex, .ActiveColumnIndex) Then
                    Dim height As Integer = 21
                    Call Sub_Spread行高さ設定_結合あり(objSpr, .ActiveRowIndex, height, Nothing)
                End If
            End With
        Finally
            Me.spr報告書02_専有部分.ResumeLayout(True)
        End Try

    End Sub

    ''' <summary>
    ''' 専有部分
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書02_専有部分_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書02_専有部分.EditModeOn
        ' The editor setup matches the building-site grid. Here, though, the menu is attached
        ' before the IME is set, and both use the active cell captured here.
        Dim Col, Row As Integer
        'FpSpreadオブジェクトの取得
        Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        With objSpr.Sheets(0)

            Row = .ActiveRowIndex
            Col = .ActiveColumnIndex

            If Fun_SprCellIsTextCellTypeMultiline(objSpr.Sheets(0), Row, Col) Then
                Dim e2 As CellType.GeneralEditor = DirectCast(Me.spr報告書02_専有部分.EditingControl, CellType.GeneralEditor)
                e2.AcceptsReturn = False
                AddHandler Me.spr報告書02_専有部分.EditingControl.KeyDown, AddressOf Me.spr報告書_KeyDown
            End If
        End With

        P_処理対象SPR = objSpr.Name

        cms = Me.Fun_右クリックメニュー設定02専有(objSpr, Row, Col)
        ' Attaching cms to the editing control gives the in-cell editor the same right-click menu
        ' as the grid.
        Me.spr報告書02_専有部分.EditingControl.ContextMenuStrip = cms

        'ＩＭＥの設定
        Call Sub_IME設定02_専有部分(Row, Col)

    End Sub

    ''' <summary>
    ''' IMEの設定
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <remarks></remarks>
    Private Sub Sub_IME設定02_専有部分(ByVal Row As Integer, ByVal Col As Integer)
        ' Row codes 2, 5, 7, 9 and 11 set the Japanese-input flag, which passes 0 to
        ' ChangeIMEMode. All other codes pass 1, and Col is not used.
        Dim objSpr As FarPoint.Win.Spread.FpSpread = Me.spr報告書02_専有部分
        With objSpr
            Dim imeMode_JPN As Boolean = False
            With .Sheets(0)

                Dim 行項目は日本語入力 As Integer = Val(.GetText(Row, 1))
                Select Case 行項目は日本語入力
                    Case 2, 5, 7, 9, 11

                        imeMode_JPN = True
                    Case Else
                        imeMode_JPN = False
                End Select
            End With

            If imeMode_JPN Then
                ChangeIMEMode(objSpr, 0)
            Else
                ChangeIMEMode(objSpr, 1)
            End If
        End With
    End Sub
    ''' <summary>
    ''' The IME is switched for the cell being entered. Negative indices skip the change.
    ''' </summary>
    Private Sub spr報告書02_専有部分_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書02_専有部分.LeaveCell
        Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        'その他の部分かどうか
        If (e.NewColumn < 0) Or (e.NewRow < 0) Then
            Exit Sub
        End If

        Call Sub_IME設定02_専有部分(e.NewRow, e.NewColumn)

    End Sub

#End Region

#Region "不動産登記名義人等"
    ''' <summary>
    ''' 不動産登記記録に記録されている不動産登記名義人等
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spr報告書03_登記名義人等_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書03_登記名義人等.CellClick

        ' Header clicks, non-right clicks and off-grid clicks return before any focus change.
        Try
            'クリックしたセルが列ヘッダーならreturn
            If e.ColumnHeader = True Then Exit Sub

            '右クリックされた時以外は処理を行わない()
            If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub

            'その他の部分かどうか
            If (e.Column < 0) Or (e.Row < 0) Then Exit Sub

            Dim objSpr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
            '指定されたセルにフォーカス移動する（アクティブセル位置へ右クリックメニュー表示）
            objSpr.Sheets(0).SetActiveCell(e.Row, e.Column)

            ' The row and column are read back from the active cell after SetActiveCell, rather
            ' than taken from the event arguments, before the menu is built.
            Dim intRow As Integer = objSpr.Sheets(0).ActiveRowIndex
            Dim intCol As Integer = objSpr.Sheets(0).ActiveColumnIndex

            P_処理対象SPR = objSpr.Name

            cms = Fun_右クリックメニュー設定03登記名義人等(objSpr, intRow, intCol)

            '座標位置の取得
            Dim p As Point = Cursor.Position
            ' The screen cursor position is converted to form-client coordinates because the menu
            ' is shown relative to the form.
            p = Me.PointToClient(p)

            'ContextMenuStripのプロパティをつかってメニューを表示
            cms.Show(DirectCast(Me, Control), p.X, p.Y)

        Catch ex As Exception
            Call Sub_ErrMsg("spr報告書03_登記名義人等_CellClick", Err)
        End Try

    End Sub

#End Region


End Class
