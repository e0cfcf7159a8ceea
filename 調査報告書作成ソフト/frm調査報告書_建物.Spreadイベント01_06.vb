' Handles the grid events of the building report form for sections 01 to 06. When a cell is left,
' these handlers decide where the cursor goes and which IME mode is set. When editing starts or
' ends, they switch editor behaviour on or off, and they also show the right-click menus and run
' the check boxes that renumber, copy or exclude values. Each edit start may attach an Alt+Enter
' KeyDown handler to the editing control, and each edit end detaches it and then refits the edited
' row's height. Both the right-click path and the edit-start path first store the grid's name in
' P_処理対象SPR and put the built menu in the shared field cms. IME mode 0 is marked in the code's own
' comments as half-width and mode 1 as full-width.
Imports ZendaNex
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

#Region "行移動処理"
    '-----------------------------------------------------------------
    '　処理概要：行移動処理
    '　進数　　：sender As System.Object, e As FarPoint.Win.Spread.LeaveCellEventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書03_登記名義人等_LeaveCell(sender As Object, e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書03_登記名義人等.LeaveCell
        ' Reroutes Tab and Shift+Tab inside grid 03, whose items repeat every six rows, so that
        ' the cursor visits only input cells. A change is made only by setting e.NewRow and
        ' e.NewColumn; where no case sets them, the grid's own target stands.
        Dim sprkihon As FarPoint.Win.Spread.FpSpread = sender
        ' While the left button is down the user is clicking a cell, so the clicked target is kept
        ' and only the IME is set below.
        If MouseButtons = Windows.Forms.MouseButtons.Left Then
        Else

            With sprkihon.Sheets(0)


                Const ROW_DEF As Integer = 6
                Dim row As Integer

                Dim col As Integer
                row = e.Row
                col = e.Column
                Dim ModRow As Integer
                ' Gives the row's position inside its six-row item; for example, row 9 gives 3 and
                ' row 10 gives 4. Offsets 0 and 5 keep the grid's own target when moving forward.
                ModRow = row Mod ROW_DEF
                'カーソル移動に支障をきたさないように_Leaveでカーソル移動をコントロール
                If (Windows.Forms.Control.ModifierKeys <> Keys.Shift) Then
                    ' Column 1 is skipped over to column 3 on the same row.
                    If col = 1 Then
                        e.NewColumn = 3
                        e.NewRow = row
                    Else
                        ' On offsets 1 and 2, leaving any column other than 1 wraps to column 3 of
                        ' the next row, so each of those rows has one stop after the jump from
                        ' column 1.
                        Select Case ModRow
                            Case 1
                                e.NewRow = row + 1
                                e.NewColumn = 3
                            Case 2
                                e.NewRow = row + 1
                                e.NewColumn = 3
                            Case 3
                                ' On offset 3, only leaving column 16 or beyond wraps to column 3
                                ' of the next row; for example, row 9 column 16 goes to row 10
                                ' column 3.
                                If col >= 16 Then
                                    e.NewRow = row + 1
                                    e.NewColumn = 3
                                End If
                            Case 4
                                ' Offset 4 rows end at column 8, so leaving column 8 or later
                                ' wraps to the next row.
                                If col >= 8 Then
                                    e.NewRow = row + 1
                                    e.NewColumn = 3
                                End If
                            Case 5
                        End Select
                    End If

                Else
                    'shift + tabでの移動
                    If col = 1 Then
                    Else
                        ' Shift+Tab mirrors the forward jumps: from column 3 or less, the cursor
                        ' goes back to the column where the previous row ended going forward. For
                        ' example, row 10 (offset 4) column 3 returns to row 9 column 16, and an
                        ' offset 5 row returns to column 8 of its offset 4 row. Offset 1 and
                        ' column 1 keep the grid's own target.
                        Select Case ModRow
                            Case 1
                            Case 2
                                If col <= 3 Then
                                    e.NewRow = row - 1
                                    e.NewColumn = 3
                                End If
                            Case 3
                                If col <= 3 Then
                                    e.NewRow = row - 1
                                    e.NewColumn = 3
                                End If
                            Case 4
                                If col <= 3 Then
                                    e.NewRow = row - 1
                                    e.NewColumn = 16
                                End If
                            Case 5
                                If col <= 3 Then
                                    e.NewRow = row - 1
                                    e.NewColumn = 8
                                End If
                        End Select
                    End If
                End If

            End With
        End If
        ' Runs on every leave, by mouse or by key, so the IME always matches the cell finally
        ' entered, whether or not it was rerouted.
        Sub_IME設定03(e.NewRow, e.NewColumn)


    End Sub

#End Region

#Region "03登記名義"
    '-----------------------------------------------------------------
    '　処理概要：IME入力設定
    '　進数　　：ByVal Row As Integer, ByVal COl As Integer
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub Sub_IME設定03(ByVal Row As Integer, ByVal COl As Integer)
        ' Starts false, so offsets 0 and 2, which no case sets to true, get mode 1.
        Dim ImeFlg As Boolean = False
        Dim sprkihon As FarPoint.Win.Spread.FpSpread = spr報告書03_登記名義人等

        With sprkihon.Sheets(0)
            Const ROW_DEF As Integer = 6
            Dim ModRow As Integer
            ModRow = Row Mod ROW_DEF

            ' Offset 1 uses mode 0 only in column 1, and offsets 4 and 5 use mode 0 in any column;
            ' offsets 0, 2 and 3 use mode 1. For example, row 10 in any column is offset 4 and
            ' gets mode 0.
            Select Case ModRow
                Case 1
                    If COl = 1 Then
                        ImeFlg = True
                    Else
                        ImeFlg = False
                    End If
                    Exit Select

                Case 2
                Case 3
                    ImeFlg = False
                Case 4
                    ImeFlg = True
                Case 5
                    ImeFlg = True
            End Select
        End With
        If ImeFlg = True Then
            Call ChangeIMEMode(sprkihon, 0)
        Else
            Call ChangeIMEMode(sprkihon, 1)
        End If


    End Sub

#End Region

#Region "06資料分析IME設定"
    '-----------------------------------------------------------------
    '　処理概要：IME入力設定
    '　進数　　：ByVal Row As Integer, ByVal COl As Integer
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub Sub_IME設定06(ByVal Row As Integer, ByVal COl As Integer)
        Dim ImeFlg As Boolean = False
        Dim sprkihon As FarPoint.Win.Spread.FpSpread = spr報告書06_資料分析

        ' Only the column decides: Def_Inp_Column01 and Def_Inp_Column02 get mode 0, and every
        ' other column gets mode 1, whatever the row.
        Select Case COl
            Case Def_Inp_Column01, Def_Inp_Column02 : ImeFlg = True
        End Select

        If ImeFlg = True Then
            Call ChangeIMEMode(sprkihon, 0)
        Else
            Call ChangeIMEMode(sprkihon, 1)
        End If


    End Sub

#End Region

#Region "登記原因のクリック"
    '-----------------------------------------------------------------
    '　処理概要：クリックイベント
    '　進数　　：sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書04_登記原因_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書04_登記原因.CellClick
        ' Only a right-click on a body cell opens the menu; header clicks, other buttons and
        ' negative indexes return at once.
        Try
            If e.ColumnHeader = True Then Exit Sub
            '右クリックかどうか見る
            If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub

            If e.Column < 0 Or e.Row < 0 Then Exit Sub

            P_処理対象SPR = spr報告書04_登記原因.Name
            ' The clicked cell is made active first, so the menu built next belongs to that cell.
            spr報告書04_登記原因.Sheets(0).SetActiveCell(e.Row, e.Column)

            cms = Fun_右クリックメニュー設定04(e.Row, e.Column)
            Dim p As Point = Cursor.Position
            ' Cursor.Position is in screen coordinates, but the menu is shown relative to the
            ' form, so the point is converted to form client coordinates.
            p = Me.PointToClient(p)
            cms.Show(Me, p.X, p.Y)

        Catch ex As Exception

            ' Any failure while building or showing the menu is passed to Sub_ErrMsg with the
            ' handler's name instead of leaving the event.
            Call Sub_ErrMsg("spr報告書04_登記原因_CellClick", Err)
        End Try

    End Sub

    '-----------------------------------------------------------------
    '　処理概要：EditorOff
    '　進数　　：ByVal sender As System.Object, ByVal e As System.EventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書04_登記原因_EditModeOff(sender As Object, e As EventArgs) Handles spr報告書04_登記原因.EditModeOff
        ' Detaches the Alt+Enter handler added at edit start; removing a handler that was never
        ' added, as for the other columns, does nothing.
        RemoveHandler spr報告書04_登記原因.EditingControl.KeyDown, AddressOf spr報告書04_登記原因_KeyDown
        '行の高さを適正化
        With spr報告書04_登記原因.Sheets(0)
            ' The row gets the height its text prefers, but never less than 21; for example, a
            ' preferred 40 gives 40 and a preferred 15 gives 21.
            If .GetPreferredRowHeight(spr報告書04_登記原因.Sheets(0).ActiveRowIndex) > 21.0F Then
                .Rows(spr報告書04_登記原因.Sheets(0).ActiveRowIndex).Height = .GetPreferredRowHeight(spr報告書04_登記原因.Sheets(0).ActiveRowIndex)
            Else
                .Rows(spr報告書04_登記原因.Sheets(0).ActiveRowIndex).Height = 21.0F
            End If
        End With
    End Sub

    '-----------------------------------------------------------------
    '　処理概要：編集情報を取得
    '　進数　　：ByVal sender As System.Object, ByVal e As System.EventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書04_登記原因_EditModeOn(sender As Object, e As EventArgs) Handles spr報告書04_登記原因.EditModeOn
        Dim col As Integer
        Dim row As Integer
        Dim sprkihon As FarPoint.Win.Spread.FpSpread
        sprkihon = sender
        row = sprkihon.Sheets(0).ActiveRowIndex
        col = sprkihon.Sheets(0).ActiveColumnIndex
        Select Case sprkihon.Sheets(0).ActiveColumnIndex

            '一覧表
            Case Def_Inp_Column01, Def_Inp_Column02, Def_Inp_Column04
                ' With AcceptsReturn off, Enter ends the edit and Alt+Enter goes to the KeyDown
                ' handler attached next, which EditModeOff detaches.
                DirectCast(sprkihon.EditingControl, FarPoint.Win.Spread.CellType.GeneralEditor).AcceptsReturn = False
                AddHandler sprkihon.EditingControl.KeyDown, AddressOf spr報告書04_登記原因_KeyDown

        End Select

        P_処理対象SPR = sprkihon.Name
        ' The menu is also attached to the editing control, so a right-click inside an open editor
        ' shows the same menu as a right-click on the cell.
        cms = Fun_右クリックメニュー設定04(sprkihon.Sheets(0).ActiveRowIndex, sprkihon.Sheets(0).ActiveColumnIndex)
        sprkihon.EditingControl.ContextMenuStrip = cms

        ' Column 0 edits in mode 0 and every other column in mode 1.
        Select Case col
            Case 0
                ChangeIMEMode(sprkihon, 0)
            Case Else
                ChangeIMEMode(sprkihon, 1)
        End Select

    End Sub

    Private Sub spr報告書04_登記原因_KeyDown(sender As Object, e As KeyEventArgs) Handles spr報告書04_登記原因.KeyDown
        ' Alt+Enter hands the key event to Sub_SprTextAltEnter with the grid that Fun_Spread選択
        ' returns. This handler runs for the grid's own KeyDown and for the editing control while
        ' it is attached.
        If e.Alt = True And e.KeyCode = Keys.Enter Then
            Call Sub_SprTextAltEnter(Fun_Spread選択(), e)
        End If
    End Sub

    Private Sub spr報告書04_登記原因_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spr報告書04_登記原因.LeaveCell
        Dim sprkihon As FarPoint.Win.Spread.FpSpread
        sprkihon = sender
        Dim col As Integer
        ' A negative new row or column means there is no target cell, so the IME is left as it is.
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub
        col = e.NewColumn
        Select Case col
            Case Def_Inp_Column01
                ChangeIMEMode(sprkihon, 0) '半角
            Case Else
                ChangeIMEMode(sprkihon, 1) '全角
        End Select

    End Sub

#End Region

#Region "05資料等クリック"
    '-----------------------------------------------------------------
    '　処理概要：
    '　進数　　：sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書05_資料_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書05_資料.ButtonClicked
        Dim i As Integer    '行
        Dim m_DatNo As Integer = 0
        ' Column 2 is the check box that gives a row its serial number in column 1.
        If e.Column <> 2 Then Exit Sub


        With spr報告書05_資料.Sheets(0)

            If .Cells(e.Row, e.Column).Value = True Then
                '連番入れる
                If Val(.Cells(e.Row, 1).Text) = 0 Then
                    For i = 0 To .RowCount - 2
                        If Val(.Cells(i, 1).Text) > m_DatNo Then
                            m_DatNo = Val(.Cells(i, 1).Text)
                        End If
                    Next
                    .Cells(e.Row, 1).Text = m_DatNo + 1

                End If
            Else
                '連番消す
                m_DatNo = Val(.Cells(e.Row, 1).Text)
                .Cells(e.Row, 1).Text = ""
                If m_DatNo > 0 Then
                    For i = 0 To .RowCount - 2
                        If Val(.Cells(i, 1).Text) > m_DatNo Then
                            .Cells(i, 1).Text = Val(.Cells(i, 1).Text) - 1
                        End If
                    Next
                End If
            End If

        End With

    End Sub


    Private Sub spr報告書05_資料_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書05_資料.CellClick
        Try
            If e.ColumnHeader = True Then Exit Sub
            '右クリックかどうか見る
            If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub

            If e.Column < 0 Or e.Row < 0 Then Exit Sub

            P_処理対象SPR = spr報告書05_資料.Name
            spr報告書05_資料.Sheets(0).SetActiveCell(e.Row, e.Column)

            ' The previous menu's items are cleared before a new menu is built for this cell.
            cms.Items.Clear()
            With spr報告書05_資料.Sheets(0)
                cms = Fun_右クリックメニュー設定05(e.Row, e.Column)
            End With
            Dim p As Point = Cursor.Position
            p = Me.PointToClient(p)
            cms.Show(Me, p.X, p.Y)

        Catch ex As Exception

            Call Sub_ErrMsg("spr報告書05_資料_CellClick", Err)
        End Try

    End Sub
    '-----------------------------------------------------------------
    '　処理概要：
    '　進数　　：ByVal sender As System.Object, ByVal e As System.EventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書05_資料_EditModeOff(sender As Object, e As EventArgs) Handles spr報告書05_資料.EditModeOff
        RemoveHandler spr報告書05_資料.EditingControl.KeyDown, AddressOf spr報告書05_資料_KeyDown
        '行の高さを適正化
        With spr報告書05_資料.Sheets(0)

            ' The 原本確認結果 row is refitted against its own base height and every other row against
            ' 21, using the helper that accounts for merged cells.
            If .ActiveRowIndex = ROW_05資料等_原本確認結果 Then
                mod共通関数.Sub_Spread行高さ設定_結合あり(spr報告書05_資料, .ActiveRowIndex, ROW_05資料等_原本確認結果_高さ, Nothing)
            Else
                mod共通関数.Sub_Spread行高さ設定_結合あり(spr報告書05_資料, .ActiveRowIndex, 21, Nothing)
            End If

        End With
    End Sub

    '-----------------------------------------------------------------
    '　処理概要：編集情報を取得
    '　進数　　：ByVal sender As System.Object, ByVal e As System.EventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書05_資料_EditModeOn(sender As Object, e As EventArgs) Handles spr報告書05_資料.EditModeOn
        With spr報告書05_資料


            With spr報告書05_資料.Sheets(0)
                Dim strA As String
                strA = .GetText(.ActiveRowIndex, 1)
                If strA = "" Then
                End If
            End With
            ' Columns 01 to 03 keep the editor's own Enter behaviour and get no Alt+Enter handler.
            ' All other columns end the edit on Enter and break lines with Alt+Enter.
            Select Case .Sheets(0).ActiveColumnIndex

                '連番、日付、結果
                Case Def_Inp_Column01, Def_Inp_Column02, Def_Inp_Column03

                Case Else
                    DirectCast(.EditingControl, FarPoint.Win.Spread.CellType.GeneralEditor).AcceptsReturn = False
                    AddHandler .EditingControl.KeyDown, AddressOf spr報告書05_資料_KeyDown

            End Select

            P_処理対象SPR = .Name

            cms = Fun_右クリックメニュー設定05(.Sheets(0).ActiveRowIndex, .Sheets(0).ActiveColumnIndex)
            .EditingControl.ContextMenuStrip = cms

            ' Columns 02 and 03 edit in mode 0 and other columns in mode 1.
            Select Case .Sheets(0).ActiveColumnIndex
                Case Def_Inp_Column02, Def_Inp_Column03
                    ChangeIMEMode(spr報告書05_資料, 0) '半角
                Case Else
                    ChangeIMEMode(spr報告書05_資料, 1) '全角
            End Select

            ' Runs after the column choice, so in the 原本確認結果 row mode 1 wins in every column.
            Select Case .Sheets(0).ActiveRowIndex
                Case ROW_05資料等_原本確認結果
                    ChangeIMEMode(spr報告書05_資料, 1) '全角
                    Exit Select

            End Select

        End With



    End Sub
    Private Sub spr報告書05_資料_KeyDown(sender As Object, e As KeyEventArgs) Handles spr報告書05_資料.KeyDown
        If e.Alt = True And e.KeyCode = Keys.Enter Then
            Call Sub_SprTextAltEnter(Fun_Spread選択(), e)
        End If
    End Sub


    Private Sub spr報告書05_資料_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spr報告書05_資料.LeaveCell
        Dim sprkihon As FarPoint.Win.Spread.FpSpread
        sprkihon = sender
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub
        ' The row being left (e.Row, not the new row) is refitted: the 原本確認結果 row to its own
        ' height and others to 21. The IME then follows the new column only.
        Select Case e.Row
            Case ROW_05資料等_原本確認結果
                mod共通関数.Sub_Spread行高さ設定_結合あり(sprkihon, e.Row, ROW_05資料等_原本確認結果_高さ, Nothing)
            Case Else
                mod共通関数.Sub_Spread行高さ設定_結合あり(sprkihon, e.Row, 21, Nothing)

        End Select
        Select Case e.NewColumn
            Case Def_Inp_Column02, Def_Inp_Column03
                ChangeIMEMode(sprkihon, 0) '半角
            Case Else
                ChangeIMEMode(sprkihon, 1) '全角
        End Select

    End Sub

#End Region

#Region "クリックイベント06資料分析"
    '-----------------------------------------------------------------
    '　処理概要：クリックイベント
    '　進数　　：sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書06_資料分析_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書06_資料分析.CellClick
        Try
            If e.ColumnHeader = True Then Exit Sub
            '右クリックかどうか見る
            If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub

            ' Unlike the other grids, a negative column is allowed here, so a right-click on the
            ' row header also opens a menu.
            If e.Row < 0 Then Exit Sub

            P_処理対象SPR = spr報告書06_資料分析.Name

            ' A click on column 0 and a header click both make column 0 of the row active.
            If e.Column > 0 Then
                spr報告書06_資料分析.Sheets(0).SetActiveCell(e.Row, e.Column)

            Else
                spr報告書06_資料分析.Sheets(0).SetActiveCell(e.Row, 0)

            End If

            ' A row-header click passes -1 as the column to the menu builder instead of the
            ' header's column index.
            If e.RowHeader = True Then
                cms = Fun_右クリックメニュー設定06(e.Row, -1)
            Else
                cms = Fun_右クリックメニュー設定06(e.Row, e.Column)
            End If
            Dim p As Point = Cursor.Position
            p = Me.PointToClient(p)
            cms.Show(Me, p.X, p.Y)


        Catch ex As Exception

            Call Sub_ErrMsg("spr報告書06_資料分析_CellClick", Err)
        End Try

    End Sub

    '-----------------------------------------------------------------
    '　処理概要：EditorOff
    '　進数　　：ByVal sender As System.Object, ByVal e As System.EventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書06_資料分析_EditModeOff(sender As Object, e As EventArgs) Handles spr報告書06_資料分析.EditModeOff
        RemoveHandler spr報告書06_資料分析.EditingControl.KeyDown, AddressOf spr報告書06_資料分析_KeyDown
        '行の高さを適正化
        With spr報告書06_資料分析.Sheets(0)
            ' Uses the same fit as grid 04: the preferred height, but not less than 21.
            If .GetPreferredRowHeight(spr報告書06_資料分析.Sheets(0).ActiveRowIndex) > 21.0F Then
                .Rows(spr報告書06_資料分析.Sheets(0).ActiveRowIndex).Height = .GetPreferredRowHeight(spr報告書06_資料分析.Sheets(0).ActiveRowIndex)
            Else
                .Rows(spr報告書06_資料分析.Sheets(0).ActiveRowIndex).Height = 21.0F
            End If
        End With
    End Sub

    '-----------------------------------------------------------------
    '　処理概要：編集情報を取得
    '　進数　　：ByVal sender As System.Object, ByVal e As System.EventArgs
    '　戻り値　：なし
    '-----------------------------------------------------------------
    Private Sub spr報告書06_資料分析_EditModeOn(sender As Object, e As EventArgs) Handles spr報告書06_資料分析.EditModeOn
        Dim col As Integer
        Dim row As Integer
        Dim sprkihon As FarPoint.Win.Spread.FpSpread
        sprkihon = sender
        row = sprkihon.Sheets(0).ActiveRowIndex
        col = sprkihon.Sheets(0).ActiveColumnIndex
        ' Columns 01 to 04 end the edit on Enter and take Alt+Enter through the KeyDown handler.
        Select Case col

            '一覧表
            Case Def_Inp_Column01, Def_Inp_Column02, Def_Inp_Column03, Def_Inp_Column04
                DirectCast(sprkihon.EditingControl, FarPoint.Win.Spread.CellType.GeneralEditor).AcceptsReturn = False
                AddHandler sprkihon.EditingControl.KeyDown, AddressOf spr報告書06_資料分析_KeyDown

        End Select
        ' The IME, the active-grid name and the menu all follow the active cell read above.
        Call Sub_IME設定06(row, col)
        P_処理対象SPR = sprkihon.Name
        cms = Fun_右クリックメニュー設定06(row, col)
        sprkihon.EditingControl.ContextMenuStrip = cms
    End Sub

    Private Sub spr報告書06_資料分析_KeyDown(sender As Object, e As KeyEventArgs) Handles spr報告書06_資料分析.KeyDown
        If e.Alt = True And e.KeyCode = Keys.Enter Then
            Call Sub_SprTextAltEnter(Fun_Spread選択(), e)
        End If
    End Sub

    Private Sub spr報告書06_資料分析_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spr報告書06_資料分析.LeaveCell
        Dim sprkihon As FarPoint.Win.Spread.FpSpread
        sprkihon = sender
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub


        ' The IME for the target cell comes from the same column rule as at edit start.
        Call Sub_IME設定06(e.NewRow, e.NewColumn)

    End Sub
#End Region


#Region "01登記の目的・02調査した建物・03登記名義人等"
    ''' <summary>
    ''' The right-click menu of a cell of grid 01, 02 or 03.
    ''' </summary>
    Private Function Fun_右クリックメニュー設定01_03(ByVal spr As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        ' Picks the menu builder by comparing the grid reference; any grid other than 01 and 02
        ' gets the 03 menu.
        If spr Is spr報告書01_登記の目的 Then Return Fun_右クリックメニュー設定01(Row, Col)
        If spr Is spr報告書02_調査した建物 Then Return Fun_右クリックメニュー設定02(Row, Col)
        Return Fun_右クリックメニュー設定03(Row, Col)
    End Function

    Private Sub spr報告書01_03_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書01_登記の目的.CellClick, spr報告書02_調査した建物.CellClick, spr報告書03_登記名義人等.CellClick
        Dim spr As FarPoint.Win.Spread.FpSpread = sender
        Try
            ' All four conditions are evaluated, because Or does not short-circuit; if any one is
            ' true, no menu is shown.
            If e.ColumnHeader Or e.Button <> System.Windows.Forms.MouseButtons.Right Or e.Column < 0 Or e.Row < 0 Then Exit Sub
            P_処理対象SPR = spr.Name
            spr.Sheets(0).SetActiveCell(e.Row, e.Column)
            cms = Fun_右クリックメニュー設定01_03(spr, e.Row, e.Column)
            Dim p As Point = Me.PointToClient(Cursor.Position)
            cms.Show(Me, p.X, p.Y)
        Catch ex As Exception
            ' The error names the grid that raised the click, since one handler serves three
            ' grids.
            Call Sub_ErrMsg(spr.Name & "_CellClick", Err)
        End Try
    End Sub

    Private Sub spr報告書01_03_EditModeOn(sender As Object, e As EventArgs) Handles spr報告書01_登記の目的.EditModeOn, spr報告書02_調査した建物.EditModeOn, spr報告書03_登記名義人等.EditModeOn
        Dim spr As FarPoint.Win.Spread.FpSpread = sender
        Dim row As Integer = spr.Sheets(0).ActiveRowIndex
        Dim col As Integer = spr.Sheets(0).ActiveColumnIndex
        ' Only multiline text cells get the Enter and Alt+Enter handling; other cell types keep
        ' their editor's default.
        If Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), row, col) Then
            ' Enter ends the edit; Alt+Enter breaks the line through the KeyDown handler.
            DirectCast(spr.EditingControl, FarPoint.Win.Spread.CellType.GeneralEditor).AcceptsReturn = False
            AddHandler spr.EditingControl.KeyDown, AddressOf spr報告書01_03_KeyDown
        End If
        P_処理対象SPR = spr.Name
        cms = Fun_右クリックメニュー設定01_03(spr, row, col)
        spr.EditingControl.ContextMenuStrip = cms
    End Sub

    ''' <summary>
    ''' Attached only through AddHandler at edit start and never through Handles, so it runs only
    ''' while a multiline cell is being edited.
    ''' </summary>
    Private Sub spr報告書01_03_KeyDown(sender As Object, e As KeyEventArgs)
        If e.Alt = True And e.KeyCode = Keys.Enter Then
            Call Sub_SprTextAltEnter(Fun_Spread選択(), e)
        End If
    End Sub

    Private Sub spr報告書01_03_EditModeOff(sender As Object, e As EventArgs) Handles spr報告書01_登記の目的.EditModeOff, spr報告書02_調査した建物.EditModeOff, spr報告書03_登記名義人等.EditModeOff
        Dim spr As FarPoint.Win.Spread.FpSpread = sender
        ' Pairs with the AddHandler in spr報告書01_03_EditModeOn; for cells that never got the
        ' handler, the removal does nothing.
        RemoveHandler spr.EditingControl.KeyDown, AddressOf spr報告書01_03_KeyDown
        ' The edited row fits its text, as the loaders set it: grid 02 at least 42 high, the others 21.
        If spr Is spr報告書02_調査した建物 Then
            Sub_Spread行高さ設定_結合なし(spr, spr.Sheets(0).ActiveRowIndex, ROW_02調査した建物.初期行高さ)
        Else
            Sub_Spread行高さ設定_結合あり(spr, spr.Sheets(0).ActiveRowIndex, INT_基本行高さ)
        End If
    End Sub

    Private Sub spr報告書01_登記の目的_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spr報告書01_登記の目的.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub
        ' 申請番号 takes half-width input, その他内容 full-width.
        ChangeIMEMode(spr報告書01_登記の目的, If(e.NewColumn = COL_01登記の目的_上.申請番号, 0, 1))
    End Sub

    Private Sub spr報告書01_登記の目的_TopChange(sender As Object, e As TopChangeEventArgs) Handles spr報告書01_登記の目的.TopChange
        ' A purpose takes two rows: an odd top row is pushed one further in the scroll direction,
        ' so the view never starts in the middle of one.
        If e.NewTop Mod 2 = 1 Then
            ' For example, scrolling down from top 2 to 3 sets the top to 4, and scrolling up from
            ' 4 to 3 sets it to 2. An even top passes through unchanged, so the corrected top is
            ' not moved again.
            spr報告書01_登記の目的.SetViewportTopRow(0, If(e.OldTop < e.NewTop, e.NewTop + 1, e.NewTop - 1))
        End If
    End Sub

    Private Sub spr報告書02_調査した建物_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr報告書02_調査した建物.ButtonClicked
        ' 同上 is not saved itself: checking it copies the place of the row above, which is.
        If e.Column <> COL_02調査した建物.同上 Or e.Row = 0 Then Exit Sub
        With spr報告書02_調査した建物.Sheets(0)
            If .Cells(e.Row, e.Column).Value = True Then
                .Cells(e.Row, COL_02調査した建物.所在).Text = .Cells(e.Row - 1, COL_02調査した建物.所在).Text
            End If
        End With
    End Sub

    Private Sub spr報告書02_調査した建物_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spr報告書02_調査した建物.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub
        Select Case e.NewColumn
            ' 申請番号, 家屋番号 and the two 床面積 columns take mode 0, marked half-width; all other columns
            ' take mode 1.
            Case COL_02調査した建物.申請番号, COL_02調査した建物.家屋番号, COL_02調査した建物.床面積_階数, COL_02調査した建物.床面積_面積
                ChangeIMEMode(spr報告書02_調査した建物, 0) '半角
            Case Else
                ChangeIMEMode(spr報告書02_調査した建物, 1) '全角
        End Select
    End Sub

    Private Sub spr報告書03_登記名義人等_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr報告書03_登記名義人等.ButtonClicked
        ' In a 持分 row, 単有 and 共有 exclude each other.
        With spr報告書03_登記名義人等.Sheets(0)
            ' Acts only in the 持分 row of each item block, and only when the box has just become
            ' checked. Unchecking either box changes nothing, so both boxes may be clear at once.
            If e.Row Mod ROW_03名義人等.項目単位の行数 <> ROW_03名義人等.持分 Or .Cells(e.Row, e.Column).Value <> True Then Exit Sub
            If e.Column = COL_03名義人等.単有 Then
                .Cells(e.Row, COL_03名義人等.共有).Value = False
            ElseIf e.Column = COL_03名義人等.共有 Then
                .Cells(e.Row, COL_03名義人等.単有).Value = False
            End If
        End With
    End Sub
#End Region

End Class
