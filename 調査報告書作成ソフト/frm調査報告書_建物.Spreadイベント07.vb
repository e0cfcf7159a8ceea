' Event handlers for the report form's section-07 spread, plus tab-change, date-picker, edit-flag
' and copy handlers. In the spread, column 0 holds a chapter number, column 1 a row ID and column
' 2 a row number, and every branch is chosen from these. Checking a box clears its partner box;
' button cells insert rows or open image registration. EditModeOn attaches an Alt+Enter KeyDown
' handler to multiline editors, and EditModeOff detaches it and then re-fits the row height.
' Keyboard moves on some row IDs are redirected to fixed columns, and each cell move resets the
' IME mode and the right-click menu.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Text
Imports System.Drawing.Imaging
Imports System
Imports System.ComponentModel
Imports GrapeCity.Win.Editors

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

#Region "スプレッドイベント"
    ''' ==================================================================================
    ''' <summary>
    ''' spr報告書07_現地の状況_ButtonClicked
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub spr報告書07_現地の状況_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書07_現地の状況.ButtonClicked
        ' The sender is the spread that raised the event, and only its first sheet is read and
        ' changed.
        Dim spr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        Dim sheet As FarPoint.Win.Spread.SheetView = spr.Sheets(0)

        ' Layout stays suspended while cells are changed and is resumed in Finally; the Catch
        ' block also resumes layout before it reports the error.
        Try
            '処理開始
            spr.SuspendLayout()
            Me.SuspendLayout()

            '対象セル取得
            If TypeOf sheet.Cells(e.Row, e.Column).CellType Is CheckBoxCellType Then
                ' Only a click that checks a box is handled. Unchecking never changes the partner
                ' box.
                Dim BLN_ON As Boolean
                BLN_ON = (sheet.Cells(e.Row, e.Column).Value = True)
                If BLN_ON = True Then
                    ' Which column pairs are exclusive depends on the chapter in column 0 and the
                    ' row ID in column 1. For example, chapter 1 with row ID 3 and column 11
                    ' checked sets column 12 to False.
                    Select Case CInt(Val(sheet.Cells(e.Row, 0).Text))
                        Case 1
                            Select Case CInt(Val(sheet.Cells(e.Row, 1).Text))
                                Case 3, 4
                                    ' Columns 11 and 12 act as a pair of options, so at most one
                                    ' of them stays checked.
                                    If e.Column = 11 Then
                                        sheet.Cells(e.Row, 12).Value = False
                                    ElseIf e.Column = 12 Then
                                        sheet.Cells(e.Row, 11).Value = False
                                    End If
                            End Select
                        Case 2
                            Select Case sheet.Cells(e.Row, 1).Text
                                Case 3, 4, 5, 6
                                    If (e.Column = 11) Then
                                        sheet.Cells(e.Row, 12).Value = False
                                    ElseIf e.Column = 12 Then
                                        sheet.Cells(e.Row, 11).Value = False
                                    End If
                            End Select
                        Case 3
                            Select Case sheet.Cells(e.Row, 1).Text
                                Case 12, 19, 20, 23, 24, 25, 26, 27, 28, 29, 30
                                    If (e.Column = 11) Then
                                        sheet.Cells(e.Row, 12).Value = False
                                    ElseIf e.Column = 12 Then
                                        sheet.Cells(e.Row, 11).Value = False
                                    End If
                            End Select

                            ' In chapter 3, columns 15 and 16 form a second exclusive pair, but
                            ' only for row IDs 20, 21, 23, 24, 25 and 30. These checks run
                            ' independently of the 11/12 block above, so a row such as ID 20 can
                            ' have several pairs.
                            Select Case sheet.Cells(e.Row, 1).Text
                                Case 20, 21, 23, 24, 25, 30
                                    If (e.Column = 16) Then
                                        sheet.Cells(e.Row, 15).Value = False
                                    ElseIf e.Column = 15 Then
                                        sheet.Cells(e.Row, 16).Value = False
                                    End If
                            End Select
                            ' Columns 19 and 20 form a third exclusive pair, for row IDs 20, 24
                            ' and 25 only.
                            Select Case sheet.Cells(e.Row, 1).Text
                                Case 20
                                    If (e.Column = 19) Then
                                        sheet.Cells(e.Row, 20).Value = False
                                    ElseIf e.Column = 20 Then
                                        sheet.Cells(e.Row, 19).Value = False
                                    End If
                                Case 24, 25
                                    If (e.Column = 19) Then
                                        sheet.Cells(e.Row, 20).Value = False
                                    ElseIf e.Column = 20 Then
                                        sheet.Cells(e.Row, 19).Value = False
                                    End If
                            End Select
                    End Select
                End If
            ElseIf TypeOf sheet.Cells(e.Row, e.Column).CellType Is ButtonCellType Then
                ' For a button cell, the chapter, row ID and row number are read once, and Val
                ' turns blank text into 0.
                Dim int画面ID As Integer = Val(sheet.Cells(e.Row, 0).Text)
                Dim int項目ID As Integer = Val(sheet.Cells(e.Row, 1).Text)
                Dim int行番号 As Integer = Val(sheet.Cells(e.Row, 2).Text)
                Select Case int画面ID
                    Case 1
                    Case 2
                    Case 3
                        Select Case int項目ID
                            ' Row IDs 15 to 17 form a block of rows that share one ID. The insert
                            ' point is found by scanning down from the row below the click.
                            Case 15, 16, 17
                                '行挿入
                                Dim row As Integer = e.Row + 1
                                ' The scan stops at the first row whose ID differs. For example,
                                ' with a click on row 5, rows 6 and 7 with ID 15 and row 8 with ID
                                ' 16, row ends as 8. If no row differs, row ends at the last row.
                                ' If the click is on the last row, the loop never runs and row
                                ' stays e.Row + 1.
                                For i As Integer = e.Row + 1 To sheet.RowCount - 1
                                    row = i
                                    If CInt(Val(sheet.Cells(i, 1).Text)) <> int項目ID Then Exit For
                                Next
                                ' The clicked row, the found boundary row and the clicked column
                                ' are passed on to the insert routine.
                                Call Sub_項目挿入07_種類_構造(e.Row, row, e.Column)
                            ' The floor-area button acts only in column 5. The scan starts two
                            ' rows below the click and stops at the first row whose ID is greater
                            ' than 31.
                            Case 30     '床面積
                                If e.Column = 5 Then
                                    '行挿入
                                    Dim row As Integer = e.Row + 2

                                    For i As Integer = e.Row + 2 To sheet.RowCount - 1
                                        row = i
                                        If CInt(Val(sheet.Cells(i, 1).Text)) > int項目ID + 1 Then Exit For
                                    Next
                                    ' The clicked row and the first row past the 30/31 block are
                                    ' passed to the row-insert routine.
                                    Call Sub_行挿入_07床面積_その他(e.Row, row)
                                End If
                            Case 32
                                ' The image registration form is opened for chapter 7 with this
                                ' row's number from column 2. It returns the number of files, and
                                ' that count becomes the button caption.
                                If e.Column = 11 Then       '写真
                                    Dim filecount As Integer = 0
                                    filecount = Fun_画像登録画面起動(7, int行番号)
                                    '画像件数表示
                                    Dim btn As ButtonCellType = DirectCast(sheet.Cells(e.Row, 11).CellType, ButtonCellType)
                                    If filecount > 0 Then
                                        btn.Text = filecount.ToString & "ファイル"
                                    Else
                                        btn.Text = "登録なし"
                                    End If
                                    ' The changed button type is assigned back to the cell so that
                                    ' the new caption is applied to it.
                                    sheet.Cells(e.Row, 11).CellType = btn
                                End If
                        End Select
                End Select
            End If

        Catch ex As System.Exception
            ' The form is brought to the front and layout is resumed before the error message is
            ' shown.
            Me.BringToFront()
            '後処理
            spr.ResumeLayout(True)
            Me.ResumeLayout(True)
            Call Sub_ErrMsg(System.Reflection.MethodBase.GetCurrentMethod.Name, Err)
        Finally
            Me.BringToFront()
            '後処理
            spr.ResumeLayout(True)
            Me.ResumeLayout(True)
        End Try
    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' spr報告書07_現地の状況_CellClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub spr報告書07_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書07_現地の状況.CellClick
        ' Left and right clicks both move the active cell. Only a right click goes on to build and
        ' show the context menu.
        Dim spr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        Try
            If e.ColumnHeader = True Then Exit Sub
            ' Header clicks and clicks outside the cells, where the indices are negative, are
            ' ignored.
            If e.Column < 0 Or e.Row < 0 Then Exit Sub

            'クリックされたセルへ移動
            spr.Sheets(0).ActiveRowIndex = e.Row
            spr.Sheets(0).ActiveColumnIndex = e.Column

            '右クリック判定
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

            ' The spread name is stored before the menu is built, so that the menu commands can
            ' find which spread to act on.
            P_処理対象SPR = spr.Name    '対象スプレッド名設定
            '右クリックメニュー設定
            cms.Items.Clear()
            ' The menu is rebuilt for the clicked row and column, so its items depend on that
            ' cell.
            cms = Fun_右クリックメニュー設定07(e.Row, e.Column)

            'メニュー表示
            Dim point As System.Drawing.Point = System.Windows.Forms.Cursor.Position
            ' Cursor.Position is in screen coordinates and Show expects coordinates relative to
            ' the form, so the point is converted first.
            point = Me.PointToClient(point)
            cms.Show(Me, point.X, point.Y)

        Catch ex As System.Exception
            Call Sub_ErrMsg(sender.name & "_CellClick", Err)
        End Try
    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' spr報告書07_現地の状況_EditModeOff
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub spr報告書07_現地の状況_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書07_現地の状況.EditModeOff
        ' The KeyDown handler added in EditModeOn is removed here. Removing a handler that was
        ' never added does nothing, so cells that are not multiline pass through without harm.
        Try
            'KeyDownイベント削除
            RemoveHandler spr報告書07_現地の状況.EditingControl.KeyDown, AddressOf spr報告書07_現地の状況_KeyDown

            With spr報告書07_現地の状況.Sheets(0)

                '処理開始
                spr報告書07_現地の状況.SuspendLayout()
                Me.SuspendLayout()

                ' The row height is re-fitted for the cell that was just edited, using the sheet's
                ' active cell.
                Call Sub_07_高さ変更(.ActiveRowIndex, .ActiveColumnIndex)

            End With

        Catch ex As System.Exception
            Call Sub_ErrMsg(System.Reflection.MethodBase.GetCurrentMethod.Name, Err)
        Finally
            '後処理
            spr報告書07_現地の状況.ResumeLayout(True)
            Me.ResumeLayout(True)
        End Try
    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' 行高さ再調整
    ''' </summary>
    ''' <param name="Row">対象行</param>
    ''' <param name="Col">対象列</param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub Sub_07_高さ変更(ByVal Row As Integer, ByVal Col As Integer)
        Dim spr As FpSpread = spr報告書07_現地の状況
        With spr.Sheets(0)
            Dim int章 As Integer = Val(.GetText(Row, 0))
            Dim int行ID As Integer = Val(.GetText(Row, 1))
            Dim bln注記入力のみ As Boolean = False


            ' Only multiline or word-wrapped text cells need their height re-fitted; other cell
            ' types leave the row unchanged.
            If Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), Row, Col) = True Then
                Sub_Spread行高さ設定_結合あり(spr, Row, 21, Nothing)
            ElseIf Fun_SprCellIsTextCellTypeWordWrap(spr.Sheets(0), Row, Col) = True Then
                Sub_Spread行高さ設定_結合あり(spr, Row, 21, Nothing)
            End If
        End With
    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' spr報告書07_現地の状況_EditModeOn
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub spr報告書07_現地の状況_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr報告書07_現地の状況.EditModeOn
        Dim spr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        Dim row, col As Integer
        row = spr報告書07_現地の状況.Sheets(0).ActiveRowIndex
        col = spr報告書07_現地の状況.Sheets(0).ActiveColumnIndex

        Dim flgTextMulti As Boolean = False

        'スプレッドで各セルタイプの判定
        With spr.Sheets(0).Cells(row, col)

            ' Locked cells and non-text cells never get the Alt+Enter handler.
            If Not .Locked Then
                If TypeOf .CellType Is TextCellType Then
                    Dim ctTextType As TextCellType = DirectCast(.CellType, TextCellType)
                    If ctTextType.Multiline = True Then flgTextMulti = True
                End If
            End If

        End With

        'TextBox（マルチライン有り）ならキーイベント追加
        If flgTextMulti = True Then
            ' AcceptsReturn is turned off so that a plain Enter ends the edit. A line break is
            ' inserted only by the Alt+Enter path in the KeyDown handler.
            Dim editor As GeneralEditor = DirectCast(spr.EditingControl, GeneralEditor)
            editor.AcceptsReturn = False
            AddHandler spr.EditingControl.KeyDown, AddressOf spr報告書07_現地の状況_KeyDown
        End If

        '単独で右クリックされた時の為、フォーカスセル設定
        P_処理対象SPR = spr.Name    '対象スプレッド名設定
        Sub_IME設定07(row, col)
        ' The same menu built for a right click on the cell is attached to the editing control, so
        ' a right click while editing shows it as well.
        cms = Fun_右クリックメニュー設定07(row, col)
        spr.EditingControl.ContextMenuStrip = cms
    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' spr報告書07_現地の状況_KeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub spr報告書07_現地の状況_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spr報告書07_現地の状況.KeyDown
        ' Only Alt+Enter is acted on. The same handler runs for the spread's own KeyDown and for
        ' the editing control when EditModeOn has attached it.
        Dim boolAltEnter As Boolean = (e.Alt = True And e.KeyCode = Keys.Enter)
        If boolAltEnter = True Then
            Sub_SprTextAltEnter(Fun_Spread選択, e)
        End If

    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' spr報告書07_現地の状況_LeaveCell
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub spr報告書07_現地の状況_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles spr報告書07_現地の状況.LeaveCell
        ' Moves that leave the sheet, shown by a negative new index, are ignored. Otherwise the
        ' row that was left is re-fitted and the IME is set for the new cell after any redirection
        ' below.
        If (e.NewColumn < 0 Or e.NewRow < 0) Then Exit Sub
        Dim spr As FpSpread = DirectCast(sender, FpSpread)
        ' When the left mouse button is down, the move came from a click, and the clicked cell is
        ' kept. Only keyboard moves are redirected.
        If Control.MouseButtons <> MouseButtons.Left Then   'クリックでのカーソル移動なら移動先は変更しない

            With spr.Sheets(0)

                Dim int章 As Integer = Val(.GetText(e.Row, 0))
                Dim int行ID As Integer = Val(.GetText(e.Row, 1))

                ' The comparison is with Shift alone, so Shift combined with another modifier
                ' takes the forward branch.
                If Control.ModifierKeys <> Keys.Shift Then
                    '下にセルを移動する
                    Select Case int章
                        Case 1
                        Case 2
                        Case 3
                            Select Case int行ID
                                ' For chapter 3, row ID 20, leaving column 12 to 14 jumps to
                                ' column 15 in the same row. Leaving column 20 or later wraps to
                                ' column 15 of the next row.
                                Case 20
                                    If (e.Column > 11 AndAlso e.Column < 15) Then
                                        e.NewRow = e.Row
                                        e.NewColumn = 15
                                    ElseIf e.Column >= 20 Then
                                        e.NewRow = e.Row + 1
                                        e.NewColumn = 15
                                    End If
                                ' For row ID 21, leaving column 16 or later wraps to column 14 of
                                ' the next row.
                                Case 21
                                    If (e.Column >= 16) Then
                                        e.NewRow = e.Row + 1
                                        e.NewColumn = 14
                                    End If
                                ' For row ID 30, leaving column 12 skips to column 15. Leaving
                                ' column 16 or later wraps to column 14 of the next row.
                                Case 30
                                    If (e.Column = 12) Then
                                        e.NewRow = e.Row
                                        e.NewColumn = 15
                                    ElseIf e.Column >= 16 Then
                                        e.NewRow = e.Row + 1
                                        e.NewColumn = 14
                                    End If
                            End Select
                    End Select
                Else
                    '上にセルを移動する
                    Select Case int章
                        Case 1
                        Case 2
                        Case 3
                            Select Case int行ID
                                ' A backward move from row ID 21 at column 15 or earlier goes to
                                ' column 20 of the previous row, the last stop on row ID 20 in the
                                ' forward path.
                                Case 21
                                    If (e.Column <= 15) Then
                                        e.NewRow = e.Row - 1
                                        e.NewColumn = 20
                                    End If
                                ' A backward move from row ID 22 at column 14 or earlier goes to
                                ' column 16 of the previous row.
                                Case 22
                                    If (e.Column <= 14) Then
                                        e.NewRow = e.Row + -1
                                        e.NewColumn = 16
                                    End If
                                ' A backward move from row ID 31 at column 13 or 14 goes to column
                                ' 16 of the previous row.
                                Case 31
                                    If (e.Column > 12 AndAlso e.Column <= 14) Then
                                        e.NewRow = e.Row + -1
                                        e.NewColumn = 16
                                    End If
                            End Select
                    End Select
                End If
            End With
        End If

        '行高さ再調整
        Sub_07_高さ変更(e.Row, e.Column)

        'IME設定
        Call Sub_IME設定07(e.NewRow, e.NewColumn)

    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' IME設定
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="Col"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub Sub_IME設定07(ByVal Row As Integer, ByVal Col As Integer)

        Dim spr As FarPoint.Win.Spread.FpSpread = spr報告書07_現地の状況

        Dim ime As Boolean = False
        '起動時、セル移動時
        With spr.Sheets(0)
            Dim int章 As Integer = Val(.Cells(Row, 0).Text)
            Dim int行ID As Integer = Val(.Cells(Row, 1).Text)
            ' The flag is set for chapter 1 row ID 1, chapter 2 row ID 1 and chapter 3 row ID 2,
            ' and for any percent cell. All other cells get the other mode.
            Select Case int章
                Case 1
                    Select Case int行ID
                        Case 1

                            ime = True

                    End Select
                Case 2
                    Select Case int行ID
                        Case 1

                            ime = True

                    End Select
                Case 3
                    Select Case int行ID
                        Case 2

                            ime = True

                    End Select
            End Select

            '数値セルはＩＭＥオフ
            If TypeOf .Cells(Row, Col).CellType Is PercentCellType Then
                ime = True
            End If
        End With

        ' A set flag passes 0 to ChangeIMEMode, and an unset flag passes 1.
        If ime = True Then
            ChangeIMEMode(spr, 0)
        Else
            ChangeIMEMode(spr, 1)
        End If

    End Sub

    ''' <summary>
    ''' 画像件数取得
    ''' </summary>
    ''' <param name="int章"></param>
    ''' <param name="int行番号"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fun_画像ファイル数(ByVal int章 As Integer, Optional ByVal int行番号 As Integer = 0) As Integer

        ' The result stays 0 when the query returns no table or no rows.
        Dim int戻り値 As Integer = 0  '戻り値

        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        ' The query counts the image rows for the selected ID, report number, chapter and row
        ' number. When no row number is given, it defaults to 0.
        strSQL.AppendLine("SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 ")
        strSQL.AppendLine("WHERE ID = " & G_選択土地家屋調査士 & " ")
        ' Single quotes in the report number are doubled so that the value stays inside the quoted
        ' SQL literal.
        strSQL.AppendLine("AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' ")
        strSQL.AppendLine("AND 章 = " & int章.ToString & " ")
        strSQL.AppendLine("AND 行番号 = " & int行番号.ToString)

        ' The count comes back as the ファイル数 column of the first row and is parsed with Val.
        Using dt As DataTable = Fun_GetTableDataMDB(strSQL.ToString())
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                int戻り値 = Val(dt.Rows(0)("ファイル数").ToString)
            End If
        End Using

        Return int戻り値
    End Function

    ''' <summary>
    ''' スプレッドの行ヘッダ縦書き表示設定
    ''' </summary>
    ''' <param name="sprWork">対象スプレッド</param>
    ''' <param name="Row">開始行</param>
    ''' <param name="Row2">終了行</param>
    ''' <remarks></remarks>
    Private Sub Sub_Spread行ヘッダ縦書き(ByRef sprWork As FarPoint.Win.Spread.FpSpread, Optional ByVal Row As Integer = 0, Optional ByVal Row2 As Integer = -1, Optional ByVal Col As Integer = 0, _
                                     Optional ByVal Col2 As Integer = -1, Optional ByVal sheetIdx As Integer = 0)

        '指定行の縦書き
        If Row < 0 Then Row = 0
        ' The row range is clamped to the sheet. Row2 = -1 means the last row. For example, with
        ' 10 rows, Row2 = -1 or Row2 = 15 both become 9. If Row is above Row2, it is lowered to
        ' Row2.
        If Row2 > sprWork.Sheets(sheetIdx).RowCount - 1 Then Row2 = sprWork.Sheets(sheetIdx).RowCount - 1 Else If Row2 = -1 Then Row2 = sprWork.Sheets(sheetIdx).RowCount - 1
        If Row > Row2 Then Row = Row2

        ' Row header renderer に EnhancedRowHeaderRenderer を指定する
        Dim rh As New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        ' A single renderer instance is shared by every row in the range. It draws header text top
        ' to bottom and wraps it.
        rh.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        rh.WordWrap = True  ' WordWrap を有効

        ' On an empty sheet Row2 is -1, so the loop starts at 0 and runs no times.
        For i As Integer = Math.Max(Row, 0) To Row2
            sprWork.Sheets(sheetIdx).RowHeader.Rows(i).Renderer = rh
        Next

    End Sub
#End Region


    ''' ==================================================================================
    ''' <summary>
    ''' 申告書番号フォーカス処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub tab報告書_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab報告書.SelectedIndexChanged
        ' Every tab change runs the 01→04 link. The Finally block then resumes layout and brings
        ' the form to the front.
        Try
            '処理開始
            Me.SuspendLayout()

            '01と04有連動（01に記載された物件数のサイズ（行数）を04に反映する）
            Sub_申告書番号_01_04連動()

        Catch ex As System.Exception
            '後処理
            Me.ResumeLayout(True)
            Call Sub_ErrMsg(System.Reflection.MethodBase.GetCurrentMethod.Name, Err)
        Finally
            '後処理
            Me.ResumeLayout(True)
            fncWinFront(Me.Name)
            Me.BringToFront()
        End Try

    End Sub

    ''' <summary>
    ''' 01と04有連動（01に記載された物件数のサイズ（行数）を04に反映する）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_申告書番号_01_04連動()

        ' The link copies section 01 into section 04 only when 04 is still blank and 01 has some
        ' input, so text already in 04 is never overwritten.
        Dim sh As SheetView
        Dim flg As Boolean = True
        With spr報告書04_登記原因
            sh = .Sheets(0)

            '入力があれば処理しない
            For i As Integer = 0 To sh.RowCount - 1
                ' Any non-blank cell in column 0 of section 04 cancels the copy.
                If sh.Cells(i, 0).Text.TrimEnd <> "" Then flg = False
            Next
        End With

        If flg = False Then Exit Sub

        ' Section 01 is checked only on even rows, where each entry's first line sits, stepping by
        ' 2.
        flg = False
        With spr報告書01_登記の目的
            sh = .Sheets(0)

            '入力がなければ処理しない
            For i As Integer = 0 To sh.RowCount - 2 Step 2
                If sh.Cells(i, 0).Text.TrimEnd <> "" Then flg = True
            Next
        End With

        If flg = False Then Exit Sub    '処理終了

        ' Each entry in section 01 takes two rows. For example, 6 rows give 3 entries, and 01 rows
        ' 0, 2 and 4 are copied to 04 rows 0, 1 and 2.
        Dim intRow As Integer = spr報告書01_登記の目的.Sheets(0).RowCount / 2
        '不足行数があれば追加する
        If spr報告書04_登記原因.Sheets(0).RowCount < intRow Then
            ' Section 04 is only ever grown to the entry count, never shrunk.
            spr報告書04_登記原因.Sheets(0).RowCount = intRow
        End If

        For i As Integer = 0 To intRow - 1
            spr報告書04_登記原因.Sheets(0).Cells(i, 0).Text = spr報告書01_登記の目的.Sheets(0).Cells(i * 2, 0).Text
        Next

    End Sub

#Region "日付ドロップダウン処理"

    ''' ==================================================================================
    ''' <summary>
    ''' imd報告年月日_DropDownOpening
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub imd報告年月日_DropDownOpening(ByVal sender As System.Object, ByVal e As GrapeCity.Win.Editors.DropDownOpeningEventArgs) Handles imd報告年月日.DropDownOpening
        Try
            ' The editor's own drop-down is cancelled, and the date helper form is shown as a
            ' dialog in its place.
            e.Cancel = True

            ' The helper starts at the current date only when the text parses as a date.
            If IsDate(imd報告年月日.Text) Then
                frm入力補助日付.G_選択日 = imd報告年月日.Text
            End If
            frm入力補助日付.Disp_Type = 2
            Sub_入力補助画面座標設定(Me, frm入力補助日付, imd報告年月日.Name)
            ' The helper's position is set before it opens and saved after it closes. The form is
            ' disposed once its results have been read.
            frm入力補助日付.ShowDialog()
            Sub_入力補助画面座標保持(Me, frm入力補助日付, imd報告年月日.Name)
            frm入力補助日付.Dispose()

            ' The date is written back only when the helper left a string and the cancel flag is
            ' not set. It is formatted with G_日付形式.
            If G_貼付文字列 <> "" Then
                If G_FlgCancel = False Then
                    Sub_GcDate日付設定処理(imd報告年月日, G_日付形式, G_貼付文字列)
                End If
            End If
            imd報告年月日.Focus()
        Catch ex As Exception
            Call Sub_ErrMsg(System.Reflection.MethodBase.GetCurrentMethod.Name, Err)
        End Try
    End Sub

    ''' ==================================================================================
    ''' <summary>
    ''' 「imd報告年月日_ValueChanged」
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub imd報告年月日_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imd報告年月日.ValueChanged
        ' Any change to the report date marks the form as edited.
        P_UpdateFlg = True      '編集検知
    End Sub

#End Region

    ''' ==================================================================================
    ''' <summary>
    ''' 編集検知
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub txtTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtタイトル.TextChanged, txt08補足_特記事項.TextChanged
        ' Changes to the title or the notes text mark the form as edited.
        P_UpdateFlg = True      '編集検知
    End Sub

#Region "コピー"

    ''' ==================================================================================
    ''' <summary>
    ''' コピー処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' ==================================================================================
    Private Sub mnuコピー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuコピー.Click
        ' The copy acts on the spread picked by Fun_Spread選択 and does nothing when it returns
        ' Nothing.
        Dim spr As FarPoint.Win.Spread.FpSpread = Fun_Spread選択()
        If spr Is Nothing = True Then Exit Sub
        Dim str As String = ""
        With spr
            str = .Sheets(0).GetText(.Sheets(0).ActiveRowIndex, .Sheets(0).ActiveColumnIndex)
            ' Clipboard.SetText rejects an empty string, so an empty cell clears the clipboard
            ' instead.
            If str = "" Then
                Clipboard.Clear()
            Else
                Clipboard.SetText(str)
            End If
        End With
    End Sub
#End Region

End Class
