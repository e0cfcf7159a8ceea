' Handles mouse, edit-mode and cell-leave events for the six chapter 9 spreadsheets on the land
' report form, plus three text-entry buttons and a combo editor. Each spreadsheet event writes its
' sheet number (9 to 14) into P_処理対象SPR and rebuilds the one shared context menu cms from menu
' items owned by the form, so the menu commands can tell which sheet to act on. Entering edit mode
' or leaving a cell switches the IME between off and hiragana through a helper for each sheet.
' Every Change handler here raises P_UpdateFlg to mark unsaved edits. The text buttons pass a text
' box's content to a modal helper dialog and read its result back from shared globals.
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win
Imports Microsoft.VisualBasic

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

#Region "宣言"

#End Region

#Region "第9章_データグリッド・スプレッドシートクリック等イベント処理"

    ''' <summary>
    ''' Runs when a cell of sheet 9 starts editing. It marks sheet 9 as the target, sets the IME and
    ''' rebuilds cms. The menu is attached to the editing control only for a few cells.
    ''' </summary>
    Private Sub spr報告書09_1_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書09_1.EditModeOn
        Dim Flg As Boolean
        Flg = False

        ''処理対象設定
        P_処理対象SPR = 9

        ' The active row and column decide which cells get a context menu. Both read the first
        ' sheet only.
        With spr報告書09_1.Sheets(0)

            ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
            Call Sub_spr報告書09_1_IME設定(.ActiveRowIndex, .ActiveColumnIndex)   'IMEの設定

            '右クリックメニューを消しておく
            cms.Items.Clear()

            ''右クリックメニューの表示ができれば表示する
            Select Case .ActiveRowIndex
                ' Row 0 allows the menu in columns 4 and 8 only. For example, row 0, column 8
                ' gives a menu of copy and paste.
                Case 0
                    Select Case .ActiveColumnIndex
                        Case 4, 8
                            Flg = True
                    End Select
                ' Row 1 gets a menu only in column 3.
                Case 1     '地籍調査着手年月日
                    Dim Col As Integer = .ActiveColumnIndex
                    If Col = 3 Then
                        Flg = True
                    End If
                ' Rows 2 and 3 each get a menu only in column 8.
                Case 2     '基準点測量
                    Dim Col As Integer = .ActiveColumnIndex
                    If Col = 8 Then
                        Flg = True
                    End If
                Case 3     '要素点測量
                    Dim Col As Integer = .ActiveColumnIndex
                    If Col = 8 Then
                        Flg = True
                    End If
                ' Row 4, columns 0 and 4, put the calendar entry and a separator above copy and
                ' paste. For example, row 4, column 4 gives four items.
                Case 4     '1筆調査
                    Dim Col As Integer = .ActiveColumnIndex
                    ' Uses OrElse, so the column test stops at the first match.
                    If Col = 0 OrElse Col = 4 Then
                        cms.Items.Add(Me.mnuカレンダー入力)
                        cms.Items.Add(Me.mnuStrip)
                        Flg = True
                    End If
            End Select
            ' Copy and paste are always added, but they reach the user only when Flg is True.
            ' Otherwise cms is built and not attached here.
            cms.Items.Add(Me.mnuコピー)
            cms.Items.Add(Me.mnu貼付け)
        End With

        ''右クリックメニューの紐付け
        If Flg = True Then
            ' Attaches the menu to the editing control, because during edit mode a right click
            ' lands on that control rather than on the sheet.
            spr報告書09_1.EditingControl.ContextMenuStrip = cms
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the IME setting for the cell being entered. The helper does not read the
    ''' coordinates, so negative indices pass through harmlessly.
    ''' </summary>
    Private Sub spr報告書09_1_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書09_1.LeaveCell
        ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
        Call Sub_spr報告書09_1_IME設定(e.NewRow, e.NewColumn)
    End Sub

    ''' <summary>
    ''' Row and Col are not read. ChangeMode ends up False, so this helper always takes the hiragana
    ''' branch for sheet 9.
    ''' </summary>
    Private Sub Sub_spr報告書09_1_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        Dim Spr As FpSpread = spr報告書09_1
        Dim ChangeMode As Boolean

        ChangeMode = True

        ' Overrides the True above, so the hiragana branch is chosen.
        ChangeMode = False

        ' Both branches set the mode in three places: the spreadsheet, the editing control if one
        ' exists, and the window handles through ChangeIMEMode. A value of 0 goes with Off and 1
        ' goes with hiragana.
        If ChangeMode = True Then
            '入力モードを半角英数字にセット
            '******  入力モードの変更Ａ
            Spr.ImeMode = ImeMode.Off

            ' EditingControl exists only while a cell is being edited. When a cell is merely left,
            ' it can be Nothing, and dereferencing it would throw.
            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Off
                ' Applies the mode to the native window as well, since the ImeMode property alone
                ' may not switch an editor that already has focus.
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 0)
            End If

            ' ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 0)
        Else
            '******  入力モードの変更Ｂ
            Spr.ImeMode = ImeMode.Hiragana

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Hiragana
                ' Same native call as the Off branch, with 1 to request hiragana input.
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 1)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 1)
        End If
    End Sub

    ''' <summary>
    ''' A right click on a data cell of sheet 10 builds the row-editing menu and pops it up at the
    ''' mouse position.
    ''' </summary>
    Private Sub spr報告書09_2_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書09_2.CellClick
        'カラムヘッダー
        If e.ColumnHeader Then
            ' Header clicks are ignored, so no menu appears there.
            Exit Sub
        End If

        '右クリック以外
        If e.Button <> MouseButtons.Right Then
            ' Only the right button opens a menu. Left clicks are left to the spreadsheet's normal
            ' selection.
            Exit Sub
        End If

        '判定
        If e.Column < 0 Or e.Row < 0 Then
            ' Negative indices mean the click was outside the cell area. Without this check,
            ' SetActiveCell would get an invalid position.
            Exit Sub
        End If

        ' Menu commands read this number to decide which spreadsheet to operate on.
        P_処理対象SPR = 10

        '右クリックメニューを消しておく
        cms.Items.Clear()

        ' The order of Items.Add is the display order: copy, paste, separator, insert row, delete
        ' row.
        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        cms.Items.Add(Me.mnuStrip2)
        cms.Items.Add(Me.mnu行挿入)
        cms.Items.Add(Me.mnu行削除)

        '選択処理
        spr報告書09_2.Sheets(0).SetActiveCell(e.Row, e.Column)

        '右クリックメニューの表示位置を計算
        Dim pos As Point
        ' Cursor.Position is in screen coordinates.
        pos = Cursor.Position
        ' Converts the position to form client coordinates, because Show(Me, x, y) positions the
        ' menu relative to the form.
        pos = Me.PointToClient(pos)

        ' The active cell was set just before this, so insert and delete act on the row that was
        ' right-clicked.
        cms.Show(Me, pos.X, pos.Y)   '右クリックメニュー表示
    End Sub

    ''' <summary>
    ''' Any cell change marks the report as modified.
    ''' </summary>
    Private Sub spr報告書09_2_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spr報告書09_2.Change
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Sheet 10 always gets the full row-editing menu on the editing control, whatever cell is
    ''' being edited.
    ''' </summary>
    Private Sub spr報告書09_2_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書09_2.EditModeOn
        ''処理対象設定
        P_処理対象SPR = 10

        With spr報告書09_2.Sheets(0)
            ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
            Call Sub_spr報告書09_2_IME設定(.ActiveRowIndex, .ActiveColumnIndex)   'IMEの設定
        End With

        '右クリックメニューを消しておく
        cms.Items.Clear()

        ''右クリックメニューの表示ができれば表示する
        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        cms.Items.Add(Me.mnuStrip2)
        cms.Items.Add(Me.mnu行挿入)
        ' Unlike sheets 9 and 13, there is no Flg test, so the menu is always attached.
        cms.Items.Add(Me.mnu行削除)

        ''右クリックメニューの紐付け
        spr報告書09_2.EditingControl.ContextMenuStrip = cms
    End Sub

    ''' <summary>
    ''' Moving to a header or outside the cell area leaves the IME unchanged.
    ''' </summary>
    Private Sub spr報告書09_2_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書09_2.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub

        ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
        Call Sub_spr報告書09_2_IME設定(e.NewRow, e.NewColumn)

    End Sub

    ''' <summary>
    ''' Only the point-name column (COL_09_点名) switches the IME off for half-width entry. Every
    ''' other column uses hiragana. Row is not read.
    ''' </summary>
    Private Sub Sub_spr報告書09_2_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        Dim Spr As FpSpread = spr報告書09_2
        Dim ChangeMode As Boolean

        ChangeMode = True

        ' For example, if Col equals COL_09_点名, ChangeMode is True and input becomes half-width.
        ' Any other column sets it to False.
        Select Case Col
            Case COL_09_点名
                ChangeMode = True
            Case Else
                ChangeMode = False
        End Select

        ' The IME is applied in the same three places as the sheet 9 helper.
        If ChangeMode = True Then
            '入力モードを半角英数字にセット
            '******  入力モードの変更Ａ
            Spr.ImeMode = ImeMode.Off

            ' Skipped when no editor is open, such as when leaving a cell outside edit mode.
            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Off
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 0)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 0)
        Else
            '******  入力モードの変更Ｂ
            Spr.ImeMode = ImeMode.Hiragana

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Hiragana
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 1)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 1)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the sheet 10 right-click handler, but for sheet 11.
    ''' </summary>
    Private Sub spr報告書09_3_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書09_3.CellClick
        'カラムヘッダー
        If e.ColumnHeader Then
            Exit Sub
        End If

        '右クリック以外
        If e.Button <> MouseButtons.Right Then
            Exit Sub
        End If

        '判定
        If e.Column < 0 Or e.Row < 0 Then
            Exit Sub
        End If

        ' Sheet 11 is the target of later menu commands.
        P_処理対象SPR = 11


        '右クリックメニューを消しておく
        cms.Items.Clear()

        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        cms.Items.Add(Me.mnuStrip2)
        cms.Items.Add(Me.mnu行挿入)
        cms.Items.Add(Me.mnu行削除)

        '選択処理
        spr報告書09_3.Sheets(0).SetActiveCell(e.Row, e.Column)

        '右クリックメニューの表示位置を計算
        Dim pos As Point
        pos = Cursor.Position
        pos = Me.PointToClient(pos)

        cms.Show(Me, pos.X, pos.Y)   '右クリックメニュー表示
    End Sub

    Private Sub spr報告書09_3_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spr報告書09_3.Change
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Edit-mode menu for sheet 11. The menu is always attached, with the same five items as sheet
    ''' 10.
    ''' </summary>
    Private Sub spr報告書09_3_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書09_3.EditModeOn
        ''処理対象設定
        P_処理対象SPR = 11

        With spr報告書09_3.Sheets(0)
            ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
            Call Sub_spr報告書09_3_IME設定(.ActiveRowIndex, .ActiveColumnIndex)   'IMEの設定
        End With

        '右クリックメニューを消しておく
        cms.Items.Clear()

        ''右クリックメニューの表示ができれば表示する
        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        cms.Items.Add(Me.mnuStrip2)
        cms.Items.Add(Me.mnu行挿入)
        cms.Items.Add(Me.mnu行削除)

        ''右クリックメニューの紐付け
        spr報告書09_3.EditingControl.ContextMenuStrip = cms
    End Sub

    ''' <summary>
    ''' Skips negative target cells, as sheet 10 does.
    ''' </summary>
    Private Sub spr報告書09_3_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書09_3.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub

        ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
        Call Sub_spr報告書09_3_IME設定(e.NewRow, e.NewColumn)
    End Sub

    ''' <summary>
    ''' Point-name column gives IME off. Every other column gives hiragana.
    ''' </summary>
    Private Sub Sub_spr報告書09_3_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        Dim Spr As FpSpread = spr報告書09_3
        Dim ChangeMode As Boolean

        ChangeMode = True

        Select Case Col
            Case COL_09_点名
                ChangeMode = True
            Case Else
                ChangeMode = False
        End Select

        If ChangeMode = True Then
            '入力モードを半角英数字にセット
            '******  入力モードの変更Ａ
            Spr.ImeMode = ImeMode.Off

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Off
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 0)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 0)
        Else
            '******  入力モードの変更Ｂ
            Spr.ImeMode = ImeMode.Hiragana

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Hiragana
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 1)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 1)
        End If
    End Sub


    ''' <summary>
    ''' Same right-click flow for sheet 12.
    ''' </summary>
    Private Sub spr報告書09_4_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書09_4.CellClick
        'カラムヘッダー
        If e.ColumnHeader Then
            Exit Sub
        End If

        '右クリック以外
        If e.Button <> MouseButtons.Right Then
            Exit Sub
        End If

        '判定
        If e.Column < 0 Or e.Row < 0 Then
            Exit Sub
        End If


        ' Sheet 12 is the target of later menu commands.
        P_処理対象SPR = 12

        '右クリックメニューを消しておく
        cms.Items.Clear()

        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        cms.Items.Add(Me.mnuStrip2)
        cms.Items.Add(Me.mnu行挿入)
        cms.Items.Add(Me.mnu行削除)

        '選択処理
        spr報告書09_4.Sheets(0).SetActiveCell(e.Row, e.Column)

        '右クリックメニューの表示位置を計算
        Dim pos As Point
        pos = Cursor.Position
        pos = Me.PointToClient(pos)

        cms.Show(Me, pos.X, pos.Y)   '右クリックメニュー表示

    End Sub

    Private Sub spr報告書09_4_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spr報告書09_4.Change
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Edit-mode menu for sheet 12, always attached.
    ''' </summary>
    Private Sub spr報告書09_4_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書09_4.EditModeOn
        ''処理対象設定
        P_処理対象SPR = 12

        With spr報告書09_4.Sheets(0)

            ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
            Call Sub_spr報告書09_4_IME設定(.ActiveRowIndex, .ActiveColumnIndex)   'IMEの設定
        End With

        '右クリックメニューを消しておく
        cms.Items.Clear()

        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        cms.Items.Add(Me.mnuStrip2)
        cms.Items.Add(Me.mnu行挿入)
        cms.Items.Add(Me.mnu行削除)

        ''右クリックメニューの紐付け
        spr報告書09_4.EditingControl.ContextMenuStrip = cms
    End Sub

    Private Sub spr報告書09_4_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書09_4.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then Exit Sub

        ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
        Call Sub_spr報告書09_4_IME設定(e.NewRow, e.NewColumn)
    End Sub

    ''' <summary>
    ''' Point-name column gives IME off. Other columns give hiragana.
    ''' </summary>
    Private Sub Sub_spr報告書09_4_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        Dim Spr As FpSpread = spr報告書09_4
        Dim ChangeMode As Boolean

        ChangeMode = True

        Select Case Col
            Case COL_09_点名
                ChangeMode = True
            Case Else
                ChangeMode = False
        End Select

        If ChangeMode = True Then
            '入力モードを半角英数字にセット
            '******  入力モードの変更Ａ
            Spr.ImeMode = ImeMode.Off

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Off
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 0)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 0)
        Else
            '******  入力モードの変更Ｂ
            Spr.ImeMode = ImeMode.Hiragana

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Hiragana
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 1)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 1)
        End If
    End Sub


    ''' <summary>
    ''' For sheet 13, the right-click menu is built for every data cell but shown only for a few
    ''' cells.
    ''' </summary>
    Private Sub spr報告書09_5_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書09_5.CellClick
        Dim Flg As Boolean = False

        'カラムヘッダー
        If e.ColumnHeader Then
            Exit Sub
        End If

        '右クリック以外
        If e.Button <> MouseButtons.Right Then
            Exit Sub
        End If

        '判定
        If e.Column < 0 Or e.Row < 0 Then
            Exit Sub
        End If

        P_処理対象SPR = 13

        '右クリックメニューを消しておく
        cms.Items.Clear()

        ' Row 0, column 4 shows copy and paste. Row 1, columns 0 and 4, also add the calendar
        ' entry and a separator.
        Select Case e.Row
            Case 0   '測量方法等
                Select Case e.Column
                    ' For example, row 0, column 4 sets Flg and shows a two-item menu.
                    Case 4
                        Flg = True
                End Select
            Case 1   '概査の内容及び成果の程度
                Select Case e.Column
                    ' For example, row 1, column 0 shows calendar, separator, copy and paste.
                    Case 0, 4
                        cms.Items.Add(Me.mnuカレンダー入力)
                        cms.Items.Add(Me.mnuStrip)
                        Flg = True
                End Select
        End Select
        ' Added for every cell, but shown only when Flg is True.
        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        '選択処理
        spr報告書09_5.Sheets(0).SetActiveCell(e.Row, e.Column)

        ' For any other cell, the active cell still moves to the clicked cell, but no menu
        ' appears.
        If Flg = True Then

            '右クリックメニューの表示位置を計算
            Dim pos As Point
            pos = Cursor.Position
            pos = Me.PointToClient(pos)

            cms.Show(Me, pos.X, pos.Y)   '右クリックメニュー表示
        End If

    End Sub

    Private Sub spr報告書09_5_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spr報告書09_5.Change
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Mirrors the right-click rules for sheet 13: the same cells get the same items, and the menu
    ''' is attached to the editing control only for those cells.
    ''' </summary>
    Private Sub spr報告書09_5_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書09_5.EditModeOn
        Dim Flg As Boolean = False

        ''処理対象設定
        P_処理対象SPR = 13

        With spr報告書09_5.Sheets(0)
            ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
            Call Sub_spr報告書09_5_IME設定(.ActiveRowIndex, .ActiveColumnIndex)   'IMEの設定

            '右クリックメニューを消しておく
            cms.Items.Clear()

            ''右クリックメニューの表示ができれば表示する
            Select Case .ActiveRowIndex
                Case 0
                    Select Case .ActiveColumnIndex
                        Case 4
                            Flg = True
                    End Select
                Case 1
                    Select Case .ActiveColumnIndex
                        Case 0, 4
                            cms.Items.Add(Me.mnuカレンダー入力)
                            cms.Items.Add(Me.mnuStrip)
                            Flg = True
                    End Select
            End Select
            cms.Items.Add(Me.mnuコピー)
            cms.Items.Add(Me.mnu貼付け)
        End With

        ''右クリックメニューの紐付け
        If Flg = True Then
            ' When Flg is False, nothing is assigned here.
            spr報告書09_5.EditingControl.ContextMenuStrip = cms
        End If
    End Sub

    ''' <summary>
    ''' The helper ignores the coordinates, so no bounds check is needed.
    ''' </summary>
    Private Sub spr報告書09_5_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書09_5.LeaveCell
        ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
        Call Sub_spr報告書09_5_IME設定(e.NewRow, e.NewColumn)
    End Sub

    ''' <summary>
    ''' As with sheet 9, ChangeMode is overwritten with False, so sheet 13 is always set to
    ''' hiragana.
    ''' </summary>
    Private Sub Sub_spr報告書09_5_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        Dim Spr As FpSpread = spr報告書09_5
        Dim ChangeMode As Boolean

        ChangeMode = True

        ChangeMode = False

        If ChangeMode = True Then
            '入力モードを半角英数字にセット
            '******  入力モードの変更Ａ
            Spr.ImeMode = ImeMode.Off

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Off
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 0)
            End If

            ' ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 0)
        Else
            '******  入力モードの変更Ｂ
            Spr.ImeMode = ImeMode.Hiragana

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Hiragana
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 1)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 1)
        End If
    End Sub

    ''' <summary>
    ''' Right click on sheet 14 builds a menu whose first item depends on the column. A menu is
    ''' shown for every data cell.
    ''' </summary>
    Private Sub spr報告書09_6_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書09_6.CellClick
        Dim Flg As Boolean = False

        'カラムヘッダー
        If e.ColumnHeader Then
            Exit Sub
        End If

        '右クリック以外
        If e.Button <> MouseButtons.Right Then
            Exit Sub
        End If

        '判定
        If e.Column < 0 Or e.Row < 0 Then
            Exit Sub
        End If

        P_処理対象SPR = 14

        '右クリックメニューを消しておく
        cms.Items.Clear()

        ' Column 0 offers lot-number entry and columns 1 to 3 offer area entry. Other columns
        ' start directly with the tolerance entry.
        Select Case e.Column
            Case 0
                cms.Items.Add(Me.mnu地番入力)
            Case 1, 2, 3
                cms.Items.Add(Me.mnu地積入力)
        End Select
        ' For example, column 2 gives eight items: area, tolerance, separator, copy, paste,
        ' separator, insert row and delete row.
        cms.Items.Add(Me.mnu公差入力)
        cms.Items.Add(Me.mnuStrip)
        cms.Items.Add(Me.mnuコピー)
        cms.Items.Add(Me.mnu貼付け)

        cms.Items.Add(Me.mnuStrip2)
        cms.Items.Add(Me.mnu行挿入)
        cms.Items.Add(Me.mnu行削除)

        '選択処理
        spr報告書09_6.Sheets(0).SetActiveCell(e.Row, e.Column)

        '右クリックメニューの表示位置を計算
        Dim pos As Point
        pos = Cursor.Position
        pos = Me.PointToClient(pos)

        cms.Show(Me, pos.X, pos.Y)   '右クリックメニュー表示
    End Sub

    Private Sub spr報告書09_6_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spr報告書09_6.Change
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Besides the menu, this handler connects the combo editor for sheet 14 so that Enter can move
    ''' past a drop-down.
    ''' </summary>
    Private Sub spr報告書09_6_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書09_6.EditModeOn
        Dim shtTmp As FarPoint.Win.Spread.SheetView = spr報告書09_6.Sheets(0)
        ' Checks the cell type at the active cell first, because the editing control is an FpCombo
        ' only for combo cells, and DirectCast would throw for any other editor.
        If TypeOf shtTmp.GetCellType(shtTmp.ActiveRowIndex, shtTmp.ActiveColumnIndex) Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
            ' Assigning _Combo hooks its DropDown and KeyDown events to the handlers at the end of
            ' this file.
            _Combo = DirectCast(spr報告書09_6.EditingControl, FarPoint.Win.FpCombo)
        End If

        ''処理対象設定
        P_処理対象SPR = 14

        With spr報告書09_6.Sheets(0)
            ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
            Call Sub_spr報告書09_6_IME設定(.ActiveRowIndex, .ActiveColumnIndex)   'IMEの設定

            '右クリックメニューを消しておく
            cms.Items.Clear()

            ' Uses the same column rules as the sheet 14 right-click handler, so both menus match.
            Select Case .ActiveColumnIndex
                Case 0
                    cms.Items.Add(Me.mnu地番入力)
                Case 1, 2, 3
                    cms.Items.Add(Me.mnu地積入力)
            End Select
            cms.Items.Add(Me.mnu公差入力)
            cms.Items.Add(Me.mnuStrip)
            cms.Items.Add(Me.mnuコピー)
            cms.Items.Add(Me.mnu貼付け)

            cms.Items.Add(Me.mnuStrip2)
            cms.Items.Add(Me.mnu行挿入)
            cms.Items.Add(Me.mnu行削除)

            ''右クリックメニューの紐付け
            spr報告書09_6.EditingControl.ContextMenuStrip = cms

        End With
    End Sub

    ''' <summary>
    ''' Runs without a bounds check, since the helper does not read Row or Col.
    ''' </summary>
    Private Sub spr報告書09_6_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書09_6.LeaveCell
        ''ｽﾌﾟﾚｯﾄﾞｼｰﾄ上のIME設定を行う
        Call Sub_spr報告書09_6_IME設定(e.NewRow, e.NewColumn)
    End Sub

    ''' <summary>
    ''' ChangeMode stays True, so every cell of sheet 14 takes the IME-off branch for half-width
    ''' input.
    ''' </summary>
    Private Sub Sub_spr報告書09_6_IME設定(ByVal Row As Integer, ByVal Col As Integer)
        Dim Spr As FpSpread = spr報告書09_6
        Dim ChangeMode As Boolean

        ChangeMode = True

        ChangeMode = True

        If ChangeMode = True Then
            '入力モードを半角英数字にセット
            '******  入力モードの変更Ａ
            Spr.ImeMode = ImeMode.Off

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Off
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 0)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 0)
        Else
            '******  入力モードの変更Ｂ
            Spr.ImeMode = ImeMode.Hiragana

            If Not Spr.EditingControl Is Nothing Then
                Spr.EditingControl.ImeMode = ImeMode.Hiragana
                Call ChangeIMEMode(Spr.EditingControl.Handle.ToInt32, 1)
            End If

            ''スプレッドシートを使う場合に、必要？？
            Call ChangeIMEMode(Spr.Handle.ToInt32, 1)
        End If
    End Sub

    ''' <summary>
    ''' Opens the text helper dialog for the other-matters text box, tagged as land, chapter 7, and
    ''' writes the result back into the box.
    ''' </summary>
    Private Sub cmd文章入力07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd文章入力07.Click
        Dim 項目 As String = ""
        Dim 説明 As String = ""

        Dim 文章 As String = ""
        Dim 貼付用文章 As String = ""

        項目 = "その他事項"
        説明 = "その他必要な事項"
        文章 = txtその他事項.Text

        If 項目 = "" Then Exit Sub
        ' Loads the dialog's public fields and text before it is shown, so it opens on this item
        ' with the current text.
        With frm入力補助報告書文章
            .G_種類 = "土地"
            .G_章 = 7
            .G_項目 = 項目
            frm入力補助報告書文章.txt内容.Text = 文章
        End With

        ' Sets up the helper for text input, and then restores the dialog's saved screen position,
        ' keyed by the menu name.
        Call Sub_入力支援座標設定(Int入力支援Type.文章)
        Call Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標設定
        ' Modal call. The result comes back through G_FlgCancel and G_貼付文字列, not through a return
        ' value.
        frm入力補助報告書文章.ShowDialog()
        ' Stores the position before Dispose, while the form can still be read.
        Call Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標保持
        ' Disposing the default instance means the next use of this name creates a fresh dialog.
        frm入力補助報告書文章.Dispose()

        ' Cancel leaves the text box and the update flag untouched.
        If G_FlgCancel = True Then Exit Sub

        ' If the dialog returns an empty string, 貼付用文章 stays empty and the text box is cleared.
        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                貼付用文章 = G_貼付文字列
            End If
        End If

        txtその他事項.Text = 貼付用文章

        ' Marks the form as modified even if the text is unchanged.
        P_UpdateFlg = True
    End Sub


    ''' <summary>
    ''' Same dialog round trip for the reason-survey-impossible text box, tagged as chapter 9.
    ''' </summary>
    Private Sub cmd文章入力09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd文章入力09.Click
        Dim 項目 As String = ""
        Dim 説明 As String = ""

        Dim 文章 As String = ""
        Dim 貼付用文章 As String = ""

        項目 = "測量不能理由"
        説明 = "基本三角点等に基づく測量ができない理由"
        文章 = txt測量不能理由.Text

        If 項目 = "" Then Exit Sub
        With frm入力補助報告書文章
            .G_種類 = "土地"
            ' The chapter number is passed to the dialog as G_章 along with the item name.
            .G_章 = 9
            .G_項目 = 項目
            frm入力補助報告書文章.txt内容.Text = 文章
        End With

        Call Sub_入力支援座標設定(Int入力支援Type.文章)
        Call Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標設定
        frm入力補助報告書文章.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標保持
        frm入力補助報告書文章.Dispose()

        ' Cancel keeps the existing reason text.
        If G_FlgCancel = True Then Exit Sub

        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                貼付用文章 = G_貼付文字列
            End If
        End If

        ' Replaces the whole text box with the dialog's result, which is empty when the dialog
        ' returned nothing.
        txt測量不能理由.Text = 貼付用文章

        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Same dialog round trip for the supplementary-notes text box, tagged as chapter 10.
    ''' </summary>
    Private Sub cmd文章入力10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd文章入力10.Click
        Dim 項目 As String = ""
        Dim 説明 As String = ""

        Dim 文章 As String = ""
        Dim 貼付用文章 As String = ""


        項目 = "補足特記事項"
        説明 = "補足・特記事項"
        文章 = txt補足特記事項.Text

        If 項目 = "" Then Exit Sub
        With frm入力補助報告書文章
            .G_種類 = "土地"
            .G_章 = 10
            .G_項目 = 項目
            frm入力補助報告書文章.txt内容.Text = 文章
        End With

        Call Sub_入力支援座標設定(Int入力支援Type.文章)
        Call Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標設定
        frm入力補助報告書文章.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標保持
        frm入力補助報告書文章.Dispose()

        ' Cancel keeps the existing notes.
        If G_FlgCancel = True Then Exit Sub

        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                貼付用文章 = G_貼付文字列
            End If
        End If

        ' Overwrites the notes with the result. An empty result clears them.
        txt補足特記事項.Text = 貼付用文章

        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' When Enter opened the combo drop-down, the list is suppressed and the key acts like Tab,
    ''' moving to the next cell.
    ''' </summary>
    Private Sub _Combo_DropDown(ByVal sender As Object, ByVal e As FarPoint.Win.DropDownEventArgs) Handles _Combo.DropDown
        ' Ordinary openings, such as a mouse click or Alt+Down, pass through unchanged.
        If P_EnterKeyFlg = False Then Exit Sub
        ' P_EnterKeyFlg is True at this point, so the drop-down is cancelled.
        e.Cancel = P_EnterKeyFlg
        ' Resets the flag so the next opening is not cancelled as well.
        P_EnterKeyFlg = False
        ' Queues a Tab keystroke to the focused window, which moves the spreadsheet to the next
        ' cell.
        SendKeys.Send("{Tab}")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Records on every key press whether it was Enter, so DropDown can tell whether Enter opened
    ''' the list.
    ''' </summary>
    Private Sub _Combo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _Combo.KeyDown
        P_EnterKeyFlg = (e.KeyCode = Keys.Enter)
    End Sub

#End Region

End Class
