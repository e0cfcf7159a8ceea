' Builds the context menu, the IME mode and the keyboard cell navigation for the 07
' site-conditions spread, and handles copy, paste, the report-date helper dialog, change tracking
' and item insertion for this form. Each spread row carries a category ID in column 0 and an item
' ID in column 1. Both IDs, together with the column, decide which menu items, IME mode and cell
' redirects apply. EditModeOn sets the IME, rebuilds the shared cms menu and attaches a KeyDown
' handler for multiline cells, and EditModeOff removes that handler. P_処理対象SPR, P_UpdateFlg and
' cms are shared with the rest of the form.
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"

#End Region

#Region "右クリックメニュー関連"
    ''' <summary>
    ''' 07_現地の状況の右クリックメニュー設定
    ''' </summary>
    ''' <param name="Row">対象行</param>
    ''' <param name="Col">対象列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fun_右クリックメニュー設定07(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        ' Builds the menu on the shared cms strip. Category 1 and 2 rows only enable text entry in
        ' certain columns, while categories 3 and 4 also enable date entry, row deletion and item
        ' deletion, depending on item ID and column.
        Dim sprWork As FarPoint.Win.Spread.FpSpread
        Dim typeFlg_日付 As Boolean, typeFlg_文字 As Boolean
        Dim typeFlg_行削除 As Boolean, typeFlg_特記事項 As Boolean, typeFlg_項目削除 As Boolean
        Dim strLine As String, strWork As String, strTargetItem As String, intPlace As Integer
        Dim typeSig As Integer, typeCol As Integer

        sprWork = spr報告書07_現地の状況
        ' The flags start false and become true only in the matching branches, so an unrecognised
        ' category or item leaves the menu with just the item-deletion entry.
        typeFlg_日付 = False : typeFlg_文字 = False : typeFlg_行削除 = False
        typeFlg_特記事項 = False : typeFlg_項目削除 = False

        '処理対象を当スプレッドに設定
        P_処理対象SPR = sprWork.Name
        '一度メニューをクリア
        cms.Items.Clear()

        '選択されているセルの分類IDと項目IDを取得
        typeSig = -1 : typeCol = -1
        strTargetItem = ""

        With sprWork.Sheets(0)
            ' Val of an empty or non-numeric cell gives 0, so such a row matches no category below
            ' and strTargetItem stays empty.
            typeSig = Val(.GetText(Row, 0))
            typeCol = Val(.GetText(Row, 1))
        End With
Select_TypeSig:
        Select Case typeSig
            Case 1
                strTargetItem = "申請敷地内の状況"
Select_typeCol_1_a:
                Select Case typeCol
                    Case 2 To 3
                        '範囲指定の場合
                        If Col = 13 Then
                            typeFlg_文字 = True
                        End If
                        Exit Select
                    Case 4 '任意様式
                        If Col = 13 Then
                            typeFlg_文字 = True
                        ElseIf Col = 11 Then
                            typeFlg_文字 = True
                        End If
                        Exit Select
                    Case 5 '任意様式
                        '文字入力
                        If Col = 11 Then
                            typeFlg_文字 = True
                        End If
                        Exit Select
                End Select
            Case 2
                strTargetItem = "滅失建物の特定"
Select_typeCol_2_a:
                Select Case typeCol
                    Case 2 To 5
                        If Col = 13 Then
                            typeFlg_文字 = True
                        End If
                        Exit Select
                    Case 6
                        If Col = 11 Then
                            typeFlg_文字 = True
                        End If
                        Exit Select
                End Select
            Case 3
                strTargetItem = "申請建物の状況"
                ' Items 22 and 23 are text cells in columns 9 and 8, so they are checked before
                ' the per-column branches.
                If (Col = 9 And typeCol = 22) OrElse (Col = 8 And typeCol = 23) Then
                    typeFlg_文字 = True
                ElseIf Col = 11 Then
Select_typeCol_3_c:
                    Select Case typeCol
                        Case 8
                            typeFlg_文字 = True
                            Exit Select
                        Case 11
                            '文字入力
                            typeFlg_文字 = True
                            Exit Select
                    End Select

                ElseIf Col = 13 Then
Select_typeCol_3_a:
                    Select Case typeCol
                        Case 3 To 11
                            '範囲指定の場合
                            typeFlg_文字 = True
                            Exit Select
                    End Select
                ElseIf Col = 14 Then
Select_typeCol_3_b:
                    Select Case typeCol
                        Case 15, 22, 24
                            '文字入力
                            typeFlg_文字 = True
                            Exit Select
                    End Select

                End If
' This Select runs whatever the column branches above decided, so one cell can get both the text
' flag and a date, row-deletion or item-deletion flag.
Select_typeCol_3_d:
                Select Case typeCol
                    Case 1
                        If Col = 11 Then
                            typeFlg_日付 = True
                        ElseIf Col = 16 Then
                            typeFlg_日付 = True
                        End If
                        Exit Select
                    Case 9, 10
                        ' A value above 1 in column 4 enables deletion at once. Otherwise the run
                        ' of rows with the same item ID is counted from this row downward. For
                        ' example, rows 10 and 11 with item 9 and row 12 with item 10 give
                        ' intPlace 2, so the row can be deleted.
                        If CInt(Val(sprWork.Sheets(0).GetText(Row, 4))) > 1 Then
                            typeFlg_行削除 = True
                        Else
                            intPlace = 0
                            For ii As Integer = Row To sprWork.Sheets(0).RowCount - 1
                                If CInt(Val(sprWork.Sheets(0).GetText(ii, 1))) = typeCol Then
                                    intPlace += 1
                                Else
                                    Exit For
                                End If
                            Next
                            If intPlace > 1 Then typeFlg_行削除 = True
                        End If
                        Exit Select
                    Case 23, 24
                        ' Same column 4 test as items 9 and 10, but it counts every second row holding
                        ' 23 or 24 and sets the 項目削除 flag instead of the row-deletion flag.
                        If CInt(Val(sprWork.Sheets(0).GetText(Row, 4))) > 1 Then
                            typeFlg_項目削除 = True
                        Else
                            intPlace = 0
                            ' Steps by 2 because items 23 and 24 appear on alternate rows. The
                            ' count stops at the first checked row holding neither ID.
                            For ii As Integer = Row To sprWork.Sheets(0).RowCount - 1 Step 2
                                If CInt(Val(sprWork.Sheets(0).GetText(ii, 1))) = 23 OrElse CInt(Val(sprWork.Sheets(0).GetText(ii, 1))) = 24 Then
                                    intPlace += 1
                                Else
                                    Exit For
                                End If
                            Next
                            If intPlace > 1 Then typeFlg_項目削除 = True
                        End If
                        Exit Select
                End Select
            Case 4
                strTargetItem = "申請建物の状況"
                If (Col = 9 And typeCol = 25) OrElse (Col = 8 And typeCol = 26) Then
                    typeFlg_文字 = True
                ElseIf Col = 11 Then
Select_typeCol_4_c:
                    Select Case typeCol
                        Case 3, 5 To 7, 9, 14
                            '文字入力
                            typeFlg_文字 = True
                            Exit Select
                    End Select

                ElseIf Col = 13 Then
Select_typeCol_4_a:
                    Select Case typeCol
                        Case 5 To 9, 11 To 14
                            '範囲指定の場合
                            typeFlg_文字 = True
                            Exit Select

                    End Select
                ElseIf Col = 14 Then
Select_typeCol_4_b:
                    Select Case typeCol
                        Case 18, 25, 27
                            '文字入力
                            typeFlg_文字 = True
                            Exit Select
                    End Select
                End If

Select_typeCol_4_d:
                Select Case typeCol
                    Case 1
                        If Col = 11 Then
                            typeFlg_日付 = True
                        ElseIf Col = 16 Then
                            typeFlg_日付 = True
                        End If
                        Exit Select
                    Case 11 To 13
                        ' Unlike category 3, any column 4 value other than 1, including an empty
                        ' cell read as 0, enables deletion directly. Only a value of exactly 1
                        ' triggers the downward count.
                        If CInt(Val(sprWork.Sheets(0).GetText(Row, 4))) = 1 Then
                            intPlace = 0
                            For ii As Integer = Row To sprWork.Sheets(0).RowCount - 1
                                If CInt(Val(sprWork.Sheets(0).GetText(ii, 1))) = typeCol Then
                                    intPlace += 1
                                Else
                                    Exit For
                                End If
                            Next
                            If intPlace > 1 Then typeFlg_行削除 = True
                        Else
                            typeFlg_行削除 = True
                        End If
                    Case 26, 27
                        If CInt(Val(sprWork.Sheets(0).GetText(Row, 4))) = 1 Then
                            intPlace = 0
                            ' The same alternate-row count as items 23 and 24, applied to items 26
                            ' and 27.
                            For ii As Integer = Row To sprWork.Sheets(0).RowCount - 1 Step 2
                                If CInt(Val(sprWork.Sheets(0).GetText(ii, 1))) = 26 OrElse CInt(Val(sprWork.Sheets(0).GetText(ii, 1))) = 27 Then
                                    intPlace += 1
                                Else
                                    Exit For
                                End If
                            Next
                            If intPlace > 1 Then typeFlg_項目削除 = True
                        Else
                            typeFlg_項目削除 = True
                        End If
                End Select

        End Select

        ' Only unlocked text, combo or percent cells get the copy/paste entries when no text-entry
        ' flag was set.
        With sprWork.Sheets(0).Cells(Row, Col)
            '入力可能なセルかどうか
            If .Locked = True Then
            Else
                '文字入力
                If (TypeOf .CellType Is FarPoint.Win.Spread.CellType.TextCellType) OrElse _
                   (TypeOf .CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType) OrElse _
                   (TypeOf .CellType Is FarPoint.Win.Spread.CellType.PercentCellType) Then
                    typeFlg_特記事項 = True
                End If
            End If
        End With
        ' The copy and paste handlers act on the active cell, so the clicked cell is made active
        ' before the menu is shown.
        sprWork.Sheets(0).SetActiveCell(Row, Col)
        If typeFlg_日付 = True Then
            cms.Items.Add(mnuカレンダー入力)
            cms.Items.Add(mnuStrip)
        End If

        ' Text-entry cells get the text-entry item plus copy and paste. Other editable cells get
        ' only copy and paste, because the ElseIf leaves out the text-entry item.
        If typeFlg_文字 = True Then
            cms.Items.Add(mnu文章入力)
            cms.Items.Add(mnuStrip)
            cms.Items.Add(mnuコピー)
            cms.Items.Add(mnu貼付け)
            cms.Items.Add(mnuStrip2)
        ElseIf typeFlg_特記事項 = True Then
            cms.Items.Add(mnuコピー)
            cms.Items.Add(mnu貼付け)
            cms.Items.Add(mnuStrip2)
        End If

        ' Always added. Categories 3 and 4 share the same label, and a row with no category gives
        ' an empty label inside the brackets.
        mnu項目削除.Text = "項目削除（" & strTargetItem & "）"
        cms.Items.Add(mnu項目削除)
        If typeFlg_行削除 = True Then
            cms.Items.Add(mnuStrip4)
            ' The row-deletion flag is only set for category 3 items 9 and 10 and for category 4
            ' items 11 to 13, so these two Selects cover every case that reaches here.
            If typeSig = 3 Then
                '構造
                Select Case CInt(Val(sprWork.Sheets(0).GetText(Row, 1)))
                    Case 9
                        mnu行削除.Text = "行削除（構造 構成材料）"
                        Exit Select
                    Case 10
                        mnu行削除.Text = "行削除（構造 屋根の種類）"
                        Exit Select
                End Select
            Else
                Select Case CInt(Val(sprWork.Sheets(0).GetText(Row, 1)))
                    Case 11
                        mnu行削除.Text = "行削除（種類）"
                        Exit Select
                    Case 12
                        mnu行削除.Text = "行削除（構造 構成材料）"
                        Exit Select
                    Case 13
                        mnu行削除.Text = "行削除（構造 屋根の種類）"
                        Exit Select
                End Select
            End If
            cms.Items.Add(mnu行削除)
        ElseIf typeFlg_項目削除 = True Then
            cms.Items.Add(mnuStrip4)
            mnu行削除.Text = "行削除（その他）"
            cms.Items.Add(mnu行削除)
        End If

        ' Returns the shared cms instance itself, so the caller receives the same object that was
        ' just filled.
        Return cms
    End Function

#End Region

#Region "EditModeOff"
    ''' <summary>
    ''' Reads the active cell before layout is suspended, then resizes its row through Sub_07_高さ変更
    ''' inside the Suspend/Resume pair, so the spread redraws once.
    ''' </summary>
    Private Sub spr報告書07_現地の状況_EditModeOff(sender As Object, e As System.EventArgs) Handles spr報告書07_現地の状況.EditModeOff
        Dim sprWork As FarPoint.Win.Spread.FpSpread
        Dim i_Row As Integer, i_Col As Integer

        sprWork = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        i_Row = sprWork.Sheets(0).ActiveRowIndex
        i_Col = sprWork.Sheets(0).ActiveColumnIndex

        ' Undoes the AddHandler in EditModeOn. RemoveHandler on a handler that was never attached
        ' does nothing, so this is harmless for single-line cells.
        RemoveHandler sprWork.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

        sprWork.SuspendLayout()

        Call Sub_07_高さ変更(i_Row)

        sprWork.ResumeLayout(True)
    End Sub
#End Region

#Region "EditModeOn"
    ''' <summary>
    ''' Runs when a cell enters edit mode, in this order: multiline key handling, the
    ''' processing-target name, IME mode, then a context menu built for the active cell and attached
    ''' to the editing control.
    ''' </summary>
    Private Sub spr報告書07_現地の状況_EditModeOn(sender As Object, e As System.EventArgs) Handles spr報告書07_現地の状況.EditModeOn
        Dim sprWork As FarPoint.Win.Spread.FpSpread
        Dim cellType_General As FarPoint.Win.Spread.CellType.GeneralEditor
        Dim i_Row As Integer, i_Col As Integer

        sprWork = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        i_Row = sprWork.Sheets(0).ActiveRowIndex
        i_Col = sprWork.Sheets(0).ActiveColumnIndex

        With sprWork.Sheets(0)
            If Fun_SprCellIsTextCellTypeMultiline(sprWork.Sheets(0), i_Row, i_Col) = True Then
                ' DirectCast throws if the editor is not a GeneralEditor, so this cast relies on
                ' multiline text cells always editing through one.
                cellType_General = DirectCast(sprWork.EditingControl, FarPoint.Win.Spread.CellType.GeneralEditor)

                ' With AcceptsReturn off, Enter in a multiline cell does not insert a line break,
                ' and the added KeyDown handler receives the key instead.
                cellType_General.AcceptsReturn = False

                AddHandler sprWork.EditingControl.KeyDown, AddressOf spr報告書_KeyDown
            End If
        End With

        P_処理対象SPR = sprWork.Name

        Call Sub_IME設定07_現地の状況(i_Row, i_Col)

        cms = Fun_右クリックメニュー設定07(i_Row, i_Col)
        spr報告書07_現地の状況.EditingControl.ContextMenuStrip = cms

    End Sub

    ''' <summary>
    ''' IME設定
    ''' </summary>
    ''' <param name="Row">行</param>
    ''' <param name="Col">列</param>
    ''' <remarks></remarks>
    Private Sub Sub_IME設定07_現地の状況(ByVal Row As Integer, ByVal Col As Integer)
        ' Chooses between two IME settings. Column 12 of category 3 items 9 and 10, column 12 of
        ' category 4 items 11 to 13, and every percent cell get argument 0, and every other cell
        ' gets argument 1.
        Dim sprWork As FarPoint.Win.Spread.FpSpread
        Dim typeFlg_IMEMode As Boolean
        Dim intTypeSig As Integer, intTypeCol As Integer

        sprWork = spr報告書07_現地の状況
        typeFlg_IMEMode = False

        '選択されているセルの分類IDと項目IDを取得

        With sprWork.Sheets(0)
            intTypeSig = Val(.GetText(Row, 0))
            intTypeCol = Val(.GetText(Row, 1))

Select_typeSig:
            Select Case intTypeSig
                Case 1
                Case 2
                Case 3
Select_typeCol_3:
                    Select Case intTypeCol
                        Case 9 '任意様式
                            '文字入力
                            If Col = 12 Then
                                typeFlg_IMEMode = True
                            End If
                        Case 10
                            If Col = 12 Then
                                typeFlg_IMEMode = True
                            End If
                    End Select
                Case 4
Select_typeCol_4:
                    Select Case intTypeCol
                        Case 11
                            If Col = 12 Then
                                typeFlg_IMEMode = True
                            End If
                        Case 12
                            If Col = 12 Then
                                typeFlg_IMEMode = True
                            End If
                        Case 13
                            If Col = 12 Then
                                typeFlg_IMEMode = True
                            End If
                    End Select
            End Select

            ' A percent cell sets the flag whatever its category or item, overriding the checks
            ' above.
            If TypeOf (.Cells(Row, Col).CellType) Is FarPoint.Win.Spread.CellType.PercentCellType Then
                typeFlg_IMEMode = True
            End If
        End With

        If typeFlg_IMEMode = True Then
            Call ChangeIMEMode(sprWork, 0)
        Else
            Call ChangeIMEMode(sprWork, 1)
        End If

    End Sub
#End Region

#Region "Event"

    ''' <summary>
    ''' Redirects keyboard cell moves inside the two-row blocks of categories 3 and 4, then sets the
    ''' IME for the final target cell. For example, leaving columns 12 to 14 of category 3 item 13
    ''' without Shift goes to column 15 on the same row, and leaving column 20 or beyond goes to
    ''' column 15 on the next row.
    ''' </summary>
    Private Sub spr報告書07_現地の状況_LeaveCell(sender As Object, e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr報告書07_現地の状況.LeaveCell
        Dim sprWork As FarPoint.Win.Spread.FpSpread, typeFlg_分類 As Boolean
        Dim intTypeSig As Integer, intTypeCol As Integer
        Dim wSheetView As FarPoint.Win.Spread.SheetView

        sprWork = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        '行列番号が-1（見出し）の場合は処理無効
        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If

        'マウス操作でのセル変更は除外
        If Control.MouseButtons = MouseButtons.Left Then
            Exit Sub
        End If

        typeFlg_分類 = False

        With sprWork.Sheets(0)
            intTypeSig = Val(.GetText(e.Row, 0))
            intTypeCol = Val(.GetText(e.Row, 1))
            'シフトキーの押下が無い場合
            If Control.ModifierKeys <> Keys.Shift Then
                Select Case intTypeSig
                    Case 1
                    Case 2
                    Case 3
                        Select Case intTypeCol
                            Case 13
                                If e.Column > 11 AndAlso e.Column < 15 Then
                                    e.NewRow = e.Row
                                    e.NewColumn = 15
                                ElseIf e.Column >= 20 Then
                                    e.NewRow = e.Row + 1
                                    e.NewColumn = 15
                                End If
                            Case 14
                                If e.Column >= 16 Then
                                    e.NewRow = e.Row + 1
                                    e.NewColumn = 14
                                End If
                            Case 23
                                If e.Column = 12 Then
                                    e.NewRow = e.Row
                                    e.NewColumn = 15
                                ElseIf e.Column >= 16 Then
                                    e.NewRow = e.Row + 1
                                    e.NewColumn = 14
                                End If
                        End Select
                    Case 4
                        Select Case intTypeCol
                            Case 16
                                If e.Column > 11 AndAlso e.Column < 15 Then
                                    e.NewRow = e.Row
                                    e.NewColumn = 15
                                ElseIf e.Column >= 20 Then
                                    e.NewRow = e.Row + 1
                                    e.NewColumn = 15
                                End If
                            Case 17
                                If e.Column >= 16 Then
                                    e.NewRow = e.Row + 1
                                    e.NewColumn = 14
                                End If
                            Case 26
                                If e.Column = 12 Then
                                    e.NewRow = e.Row
                                    e.NewColumn = 15
                                ElseIf e.Column >= 16 Then
                                    e.NewRow = e.Row + 1
                                    e.NewColumn = 14
                                End If
                        End Select
                End Select
            Else
                ' The reverse moves for Shift navigation. For example, leaving column 15 or lower
                ' of category 3 item 14 goes back to column 20 on the previous row.
                Select Case intTypeSig
                    Case 1
                    Case 2
                    Case 3
                        Select Case intTypeCol
                            Case 14
                                If e.Column <= 15 Then
                                    e.NewRow = e.Row - 1
                                    e.NewColumn = 20
                                End If
                            Case 15
                                If e.Column <= 17 Then
                                    e.NewRow = e.Row + (-1)
                                    e.NewColumn = 16
                                End If
                            Case 24
                                If e.Column > 12 AndAlso e.Column <= 14 Then
                                    e.NewRow = e.Row + (-1)
                                    e.NewColumn = 16
                                End If
                        End Select
                    Case 4
                        Select Case intTypeCol
                            Case 17
                                If e.Column <= 15 Then
                                    e.NewRow = e.Row - 1
                                    e.NewColumn = 20
                                End If
                            Case 18
                                If e.Column <= 14 Then
                                    e.NewRow = e.Row + (-1)
                                    e.NewColumn = 16
                                End If
                            Case 27
                                If e.Column > 12 AndAlso e.Column <= 14 Then
                                    e.NewRow = e.Row + (-1)
                                    e.NewColumn = 16
                                End If
                        End Select
                End Select

            End If
        End With

        ' Uses NewRow and NewColumn after any redirect, so the IME matches the cell actually
        ' reached.
        Call Sub_IME設定07_現地の状況(e.NewRow, e.NewColumn)

    End Sub

#End Region

#Region "スプレッド名義人行ヘッダー縦書き・横罫線 設定"
    ''' <summary>
    ''' スプレッド行ヘッダー縦書き設定
    ''' </summary>
    ''' <param name="sprWork">処理対象スプレッド</param>
    ''' <param name="Row">開始行</param>
    ''' <param name="Row2">終了行</param>
    ''' <param name="Col">開始列</param>
    ''' <param name="Col2">終了列</param>
    ''' <remarks></remarks>
    Private Sub Sub_Spread行ヘッダ縦書き(ByRef sprWork As FarPoint.Win.Spread.FpSpread, Optional ByVal Row As Integer = 0, Optional ByVal Row2 As Integer = -1, Optional ByVal Col As Integer = 0, Optional ByVal Col2 As Integer = -1, Optional ByVal sheetIdx As Integer = 0)

        ' Applies one shared top-down, word-wrapping renderer to the row headers of the given
        ' range.
        Dim rnd As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim ii As Integer

        '初期設定
        If Row < 0 Then Row = 0
        ' Clamps the end row to the last row, and -1 means the last row. With 10 rows, Row2 = -1
        ' or 15 both become 9, and Row = 12 becomes 9.
        If Row2 > sprWork.Sheets(sheetIdx).RowCount - 1 Then
            Row2 = sprWork.Sheets(sheetIdx).RowCount - 1
        ElseIf Row2 = -1 Then
            Row2 = sprWork.Sheets(sheetIdx).RowCount - 1
        End If
        ' On an empty sheet Row2 becomes -1, so Row becomes -1 and the loop below, starting at 0,
        ' runs no times.
        If Row > Row2 Then Row = Row2

        '行方向の設定
        rnd = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        rnd.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        rnd.WordWrap = True
        For ii = Math.Max(Row, 0) To Row2
            sprWork.Sheets(sheetIdx).RowHeader.Rows(ii).Renderer = rnd
        Next
    End Sub
#End Region

#Region "InputMap設定"
    ''' <summary>
    ''' Makes Enter move to the next column, wrapping at the row end, both when the spread has focus
    ''' and while a cell is being edited. Shift+Enter moves to the previous column only in the
    ''' editing map.
    ''' </summary>
    Private Sub Sub_Spread設定(ByVal sprTarget As FarPoint.Win.Spread.FpSpread)
        Dim im As New FarPoint.Win.Spread.InputMap
        im = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused)

        '列方向右
        im.Put(New FarPoint.Win.Spread.Keystroke(Keys.Return, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap) 'press enter key to skip the lock cell

        '通常入力
        im = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused)
        '列方向右
        im.Put(New FarPoint.Win.Spread.Keystroke(Keys.Return, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap) 'press enter key to skip the lock cell
        '列方向左
        im.Put(New FarPoint.Win.Spread.Keystroke(Keys.Return, Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap) 'press shift enter key to skip the lock cell

    End Sub
#End Region

#Region "日付入力補助画面"

    ''' <summary>
    ''' 【調査報告・日付】キャレット
    ''' クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imd報告年月日_DropDownOpening(sender As Object, e As GrapeCity.Win.Editors.DropDownOpeningEventArgs) Handles imd報告年月日.DropDownOpening
        ' Cancelling suppresses the built-in drop-down, and the helper date dialog below is shown
        ' in its place.
        e.Cancel = True
        'フォームの表示
        If IsDate(Me.imd報告年月日.Text) Then
            ' The current text is passed on only when it parses as a date, so the dialog does not
            ' receive an invalid starting date.
            frm入力補助日付.G_選択日 = Me.imd報告年月日.Text
        End If
        frm入力補助日付.Disp_Type = 2
        ' The dialog position is set before showing it and saved after it closes, so the next
        ' opening reuses it.
        Call Sub_入力補助画面座標設定(Me, frm入力補助日付, Me.imd報告年月日.Name)
        frm入力補助日付.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助日付, Me.imd報告年月日.Name)
        frm入力補助日付.Dispose()

        '日付をセット
        If G_貼付文字列 <> "" Then '「クリア」以外
            If G_FlgCancel = False Then 'キャンセルボタン以外
                Sub_GcDate日付設定処理(Me.imd報告年月日, G_日付形式, G_貼付文字列)
            End If
        End If

        Me.imd報告年月日.Focus()

    End Sub
#End Region

#Region "画面項目の手動入力判定"
    ''' <summary>
    ''' 画面項目の値が変更したタイミングにフラグを立てる処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imd報告年月日_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imd報告年月日.ValueChanged
        ' Any value change marks the form as having unsaved updates.
        P_UpdateFlg = True
    End Sub
    ''' <summary>
    ''' テキストの値が変更したタイミングにフラグを立てる処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtタイトル.TextChanged, txt08補足_特記事項.TextChanged

        ' Shares one handler for the title and supplementary-notes text boxes.
        P_UpdateFlg = True

    End Sub
#End Region

#Region "コピー・貼り付け"
    Private Sub mnuコピー_Click(sender As Object, e As EventArgs) Handles mnuコピー.Click
        Dim sprWork As FarPoint.Win.Spread.FpSpread
        Dim strWork As String

        ' Fun_選択 returns the spread being worked on. Copy does nothing when it returns Nothing.
        sprWork = Fun_Spread選択()
        If sprWork Is Nothing Then
            Exit Sub
        End If

        With sprWork
            strWork = ""
            strWork = .Sheets(0).GetText(.Sheets(0).ActiveRowIndex, .Sheets(0).ActiveColumnIndex)
            ' Clipboard.SetText throws on an empty string, so an empty cell clears the clipboard
            ' instead.
            If strWork = "" Then
                Clipboard.Clear()
            Else
                Clipboard.SetText(strWork)
            End If
        End With

    End Sub
    ''' <summary>
    ''' Writes the clipboard text into the active cell, then moves focus right with a simulated
    ''' Right key so the next cell becomes active, and marks the form as updated.
    ''' </summary>
    Private Sub mnu貼付け_Click(sender As Object, e As EventArgs) Handles mnu貼付け.Click
        Dim sprWork As FarPoint.Win.Spread.FpSpread

        sprWork = Fun_Spread選択()
        If sprWork Is Nothing Then
            Exit Sub
        End If
        With sprWork
            .SuspendLayout()

            .Sheets(0).Cells(.Sheets(0).ActiveRowIndex, .Sheets(0).ActiveColumnIndex).Text = Clipboard.GetText()
        End With

        sprWork.Focus()
        System.Windows.Forms.SendKeys.Send("{RIGHT}")

        sprWork.ResumeLayout(True)

        P_UpdateFlg = True

    End Sub
#End Region

#Region "項目挿入処理"

    Private Sub mnu項目挿入_Click(sender As Object, e As EventArgs) Handles mnu項目挿入.Click
        Dim sprWork As FarPoint.Win.Spread.FpSpread

        sprWork = Fun_Spread選択()
        Dim strTarget As String = sprWork.Name
        Select Case strTarget
            Case Me.spr報告書02_建物敷地.Name
                Dim targetSheet As FarPoint.Win.Spread.SheetView
                targetSheet = sprWork.Sheets(0)
                Dim targetSig As Integer = Val(targetSheet.GetText(targetSheet.ActiveRowIndex, 0))
                Dim targetRow As Integer = targetSheet.ActiveRowIndex
                Dim startRow As Integer = targetSheet.ActiveRowIndex
                ' Walks upward while column 0 keeps the active row's category, to find the first
                ' row of that block. For example, if rows 5 to 7 have category 2 and row 4 has
                ' category 1, starting at row 7 gives targetRow 5. Row 0 is never checked.
                For id As Integer = startRow To 1 Step -1
                    If CInt(Val(targetSheet.GetText(id, 0))) <> targetSig Then
                        Exit For
                    Else
                        targetRow = id
                    End If
                Next
                Sub_項目挿入_02敷地(targetRow)
            Case Me.spr報告書02_専有部分.Name
                Dim targetSheet As FarPoint.Win.Spread.SheetView
                targetSheet = sprWork.Sheets(0)
                Dim targetSig As Integer = Val(targetSheet.GetText(targetSheet.ActiveRowIndex, 0))
                Dim targetRow As Integer = targetSheet.ActiveRowIndex
                Dim startRow As Integer = targetSheet.ActiveRowIndex
                For id As Integer = startRow To 1 Step -1
                    If CInt(Val(targetSheet.GetText(id, 0))) <> targetSig Then
                        Exit For
                    Else
                        targetRow = id
                    End If
                Next
                Sub_項目挿入_02専有(targetRow)

            Case Me.spr報告書03_登記名義人等.Name
                Dim targetSheet As FarPoint.Win.Spread.SheetView
                targetSheet = sprWork.Sheets(0)
                ' Searches upward, row 0 included, for the nearest row whose column 0 reads as 0.
                ' If there is none, the active row is passed on.
                Dim targetSig As Integer = targetSheet.ActiveRowIndex
                For id As Integer = targetSheet.ActiveRowIndex To 0 Step -1
                    If CInt(Val(targetSheet.GetText(id, 0))) = 0 Then
                        targetSig = id
                        Exit For
                    End If
                Next
                Sub_項目挿入_03名義人(targetSig)
            Case Me.spr報告書04_登記原因.Name
                Dim targetSheet As FarPoint.Win.Spread.SheetView
                targetSheet = Me.spr報告書04_登記原因.Sheets(0)
                ' The 04 and 06 spreads insert at the active row as it stands. Spreads not listed
                ' in this Select are left unchanged.
                Sub_項目挿入_04登記原因(targetSheet.ActiveRowIndex)
            Case Me.spr報告書06_分析.Name
                Dim targetSheet As FarPoint.Win.Spread.SheetView
                targetSheet = Me.spr報告書06_分析.Sheets(0)
                Sub_項目挿入_06分析(targetSheet.ActiveRowIndex)

        End Select
    End Sub
#End Region

End Class
