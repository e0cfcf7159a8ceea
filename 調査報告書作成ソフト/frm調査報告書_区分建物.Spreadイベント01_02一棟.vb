' Handles grid events for the registration-purpose sheet, the building-form sheet and the
' building-site sheet of the partitioned-building report form, plus a floor-area input aid. Most
' handlers read a row category from column 0 (column 1 on the site sheet) to choose menus, IME
' mode and button actions. EditModeOn records the active grid's name in P_処理対象SPR and attaches
' spr報告書_KeyDown to the editing control, and EditModeOff detaches it. Fun_Spread選択 uses that name
' to send Alt+Enter to the right grid. Right-click menus are rebuilt into the shared cms strip on
' each call.
Imports GrapeCity.Win.Editors
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports ZendaNex

Partial Public Class frm調査報告書_区分建物
    Inherits Form

    ''' <summary>
    ''' 入力補助表示  床面積 セル対応  住所を専有部分と建物でそれぞれ設定（一棟の建物の形態））
    ''' </summary>
    Private Sub Sub_入力補助表示_床面積_SpreadCell専有(ByVal frmCall As Form, ByRef sprWork As FpSpread, ByVal intRow1 As Integer, ByVal intCol1 As Integer, ByVal blnIs専有部分 As Boolean,
                                              Optional ByVal int物件種類 As Integer = 1)
        ' Turns the category-7 floor-area rows starting at intRow1 into a text list and passes it
        ' to the input dialog through G_貼付文字列. After the dialog closes, unless it was cancelled,
        ' those rows are rebuilt from G_貼付文字列. The dialog is created here and disposed in Finally,
        ' so it is released even if a grid call throws.
        Dim wf As New frm入力補助床面積
        Try
            With sprWork.Sheets(0)
                Dim str地下 As String = ""
                Dim str地上 As String = ""
                Dim int地下階 As Integer
                Dim int地上階 As Integer
                Dim str条件 As String
                Dim str単位 As String
                Dim strTmp() As String
                Dim int貼付始行 As Integer
                Dim str内容 As String
                Dim int行数 As Integer
                Dim str場所 As String
                Dim str階数 As String
                Dim str終了階 As String
                Dim str残り As String

                Dim int = 0

                ' The list is built only when the first row has a start floor (column 6) or an end
                ' floor (column 9). Otherwise an empty string is passed to the dialog.
                If .GetText(intRow1, 6).TrimEnd <> "" OrElse .GetText(intRow1, 9).TrimEnd <> "" Then int = 1
                If int = 1 Then
                    int行数 = 0
                    ' Reads consecutive category-7 rows and stops at the first row of any other
                    ' category. Each floor is written as "floor, tab, area (column 10), full-width
                    ' space".
                    For int貼付始行 = intRow1 To .RowCount - 1
                        If (CInt(Val(.GetText(int貼付始行, 0))) = 7) Then
                            str内容 = .GetText(int貼付始行, 10)
                            str階数 = .GetText(int貼付始行, 6).TrimEnd
                            str終了階 = .GetText(int貼付始行, 9).TrimEnd
                            ' With no end floor, column 6 is copied as written. With an end floor,
                            ' the range is expanded into one entry per floor.
                            If str終了階 = "" Then
                                str地上 &= .GetText(int貼付始行, 6)
                                str地上 &= vbTab & str内容 & "　"
                            Else
                                str地下 = ""
                                If str階数.IndexOf("地下") >= 0 Then
                                    str地下 = "地下"
                                End If
                                int地上階 = Val(StrConv(str階数.Replace("階", "").Replace("地下", "").ToString, VbStrConv.Narrow))
                                int地下階 = Val(StrConv(str終了階.Replace("階", "").Replace("地下", "").ToString, VbStrConv.Narrow))

                                For i As Integer = int地上階 To int地下階
                                    If str地上 = "" Then
                                        str地上 = str地下 & StrConv(i.ToString, VbStrConv.Wide) & "階"
                                    Else
                                        str地上 &= str地下 & StrConv(i.ToString, VbStrConv.Wide) & "階"
                                    End If
                                    str地上 &= vbTab & str内容 & "　"
                                Next
                            End If
                        Else
                            Exit For
                        End If
                    Next
                    ' TrimEnd drops the trailing separator, so splitting the string later yields
                    ' no empty last entry.
                    G_貼付文字列 = str地上.TrimEnd
                Else
                    G_貼付文字列 = ""
                End If

                ' G_貼付文字列2 is passed to the dialog as its structure text. It is cleared at the end
                ' of this method, whether or not the dialog was cancelled.
                wf.G_bln自動入力補助 = True
                wf.G_str構造 = G_貼付文字列2
                wf.G_bln専有部分 = blnIs専有部分  '専有部分、建物
                wf.G_str物件種類 = int物件種類
                wf.chk階部分.Visible = False
                wf.ShowDialog()
                wf.Dispose()
                If G_FlgCancel = False Then
                    ' Removes every category-7 row below intRow1. Each removal shifts the next row
                    ' up, so intRow1 + 1 is checked again each time, and the loop ends at the
                    ' first row of another category.
                    For i As Integer = intRow1 + 1 To .RowCount - 1
                        If (CInt(Val(.GetText(intRow1 + 1, 0))) = 7) Then
                            .Rows(intRow1 + 1).Remove()

                        Else
                            Exit For
                        End If

                    Next

                    .Cells(intRow1, 2).RowSpan = 1
                    ' Only the text before a vertical tab is used to rebuild the rows.
                    If G_貼付文字列.IndexOf(vbVerticalTab) >= 0 Then
                        str残り = G_貼付文字列.Substring(G_貼付文字列.IndexOf(vbVerticalTab) + 1)
                        G_貼付文字列 = G_貼付文字列.Substring(0, G_貼付文字列.IndexOf(vbVerticalTab))
                    End If

                    str条件 = "　"
                    ' Each entry separated by a full-width space is one floor with its area, the
                    ' two split by a tab.
                    strTmp = G_貼付文字列.Split(str条件)
                    Dim wsb地上 As New System.Text.StringBuilder
                    Dim wsb地下 As New System.Text.StringBuilder

                    ''行追加は結合されないため こまめにspanを設定しなくてはならない=>ロジック見直し大変のため
                    '一旦破棄し、改めて挿入・・・・定型は行が増えるので


                    Dim Page = 0

                    ' Columns 6 to 10 of the first row are cleared so that old start floors, end
                    ' floors and areas do not mix with the new ones.
                    Sub_SprRowClear(sprWork.Sheets(0), intRow1, intRow1, 6, 10, True)
                    For i As Integer = 0 To strTmp.Length - 1
                        If i > 0 Then
                            If strTmp(i).IndexOf(vbTab) >= 0 Then
                                str場所 = strTmp(i).Substring(0, strTmp(i).IndexOf(vbTab))
                                str単位 = strTmp(i).Substring(strTmp(i).IndexOf(vbTab) + 1)

                                If str単位 = .GetText(intRow1 + Page, 10) AndAlso (((.Cells(intRow1 + Page, 6).Text.IndexOf("地下") >= 0) And (str場所.IndexOf("地下") >= 0)) OrElse ((.Cells(intRow1 + Page, 6).Text.IndexOf("地下") < 0) And (str場所.IndexOf("地下") < 0))) Then
                                    .Cells(intRow1 + Page, 9).Text = str場所
                                    .Cells(intRow1 + Page, 8).Text = "～"
                                Else
                                    ' Any other floor starts a new row. The new row gets the
                                    ' category from the row above, the sequence number Page + 1 in
                                    ' column 1, and its own floor and area.
                                    Page += 1
                                    Sub_行挿入_02床面積(intRow1, intRow1 + Page)
                                    .Cells(intRow1 + Page, 0).Text = .Cells(intRow1 + Page - 1, 0).Text
                                    .Cells(intRow1 + Page, 1).Text = (Page + 1).ToString
                                    .Cells(intRow1 + Page, 6).Text = str場所
                                    .Cells(intRow1 + Page, 10).Text = str単位
                                End If

                            End If
                        Else
                            ' The first entry always goes into row intRow1 itself, with no
                            ' comparison.
                            If strTmp(i).IndexOf(vbTab) >= 0 Then
                                .Cells(intRow1 + Page, 6).Text = strTmp(i).Substring(0, strTmp(i).IndexOf(vbTab))
                                .Cells(intRow1 + Page, 10).Text = strTmp(i).Substring(strTmp(i).IndexOf(vbTab) + 1)
                            End If
                        End If
                    Next

                End If
                G_貼付文字列2 = ""
            End With
        Finally
            wf.Dispose()
        End Try

    End Sub

    Private Sub spr報告書01_登記の目的_CellClick(sender As Object, e As CellClickEventArgs) Handles spr報告書01_登記の目的.CellClick
        Try
            ' Only right-clicks on data cells go on. The column header, other buttons and negative
            ' indexes leave at once.
            If e.ColumnHeader = True Then
                Exit Sub

            ElseIf e.Button <> MouseButtons.Right Then       '右クリックのみ
                Exit Sub

            ElseIf e.Column < 0 Or e.Row < 0 Then
                Exit Sub
            End If

            ' Records this grid as the target for later menu and Alt+Enter handling and empties
            ' the shared menu. This sheet adds no menu items of its own.
            P_処理対象SPR = spr報告書01_登記の目的.Name
            cms.Items.Clear()

        Catch ex As Exception
            Sub_ErrMsg("spr報告書01_登記の目的_CellClick", Err)
        End Try
    End Sub

    Private Sub spr報告書01_登記の目的_EditModeOff(sender As Object, e As EventArgs) Handles spr報告書01_登記の目的.EditModeOff
        Dim CurCol As Integer
        Dim CurRow As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        CurRow = spr.Sheets(0).ActiveRowIndex
        CurCol = spr.Sheets(0).ActiveColumnIndex
        ' Removes the Alt+Enter handler that EditModeOn attached, so it stays attached only while
        ' a cell is being edited.
        RemoveHandler spr.EditingControl.KeyDown, AddressOf spr報告書_KeyDown

    End Sub

    Private Sub spr報告書01_登記の目的_EditModeOn(sender As Object, e As EventArgs) Handles spr報告書01_登記の目的.EditModeOn
        Dim CurCol As Integer
        Dim CurRow As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        CurRow = spr.Sheets(0).ActiveRowIndex
        CurCol = spr.Sheets(0).ActiveColumnIndex

        With spr.Sheets(0)
            ' For unlocked text cells, the editor does not take a plain Enter as a line break.
            ' spr報告書_KeyDown handles Alt+Enter instead.
            If TypeOf .Cells(CurRow, CurCol).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                If Not .Cells(CurRow, CurCol).Locked Then
                    Dim ctl As FarPoint.Win.Spread.CellType.GeneralEditor
                    ctl = CType(spr.EditingControl, CellType.GeneralEditor)
                    ctl.AcceptsReturn = False
                End If
            End If
        End With


        ' P_処理対象SPR is set here so that Fun_Spread選択 can return this grid when Alt+Enter is
        ' pressed.
        AddHandler spr.EditingControl.KeyDown, AddressOf spr報告書_KeyDown
        P_処理対象SPR = spr.Name
    End Sub

    Private Sub spr報告書01_登記の目的_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spr報告書01_登記の目的.LeaveCell
        ' A target outside the sheet, or a move made while the left mouse button is held down,
        ' keeps the default cell movement.
        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        If Control.MouseButtons = MouseButtons.Left Then
            'マウス移動では移動しない・・ただし列見出し押下を考慮
            Exit Sub
        End If
        With spr.Sheets(0)
            ' Without Shift, moving past the last input column of a row jumps to the first input
            ' cell of the next logical row. Cases are chosen by e.Row - 1, so Case 0 is row 1. For
            ' example, leaving row 2 at column 7 or beyond goes to row 3, column 0.
            If Control.ModifierKeys <> Keys.Shift Then
                Select Case e.Row - 1
                    Case 0
                        If e.Column >= 4 Then e.NewRow = 2 : e.NewColumn = 0
                    Case 1
                        If e.Column >= 11 Then
                            e.NewRow = 3  '３行目
                            e.NewColumn = 11
                        ElseIf e.Column >= 7 Then
                            e.NewRow = 3
                            e.NewColumn = 0
                        End If

                    Case 2
                        If e.Column >= 11 Then
                            ' From the end of row 3, focus moves to cell (1, 5) of the
                            ' building-form grid. The target cell on this sheet is left as it was.
                            spr報告書02_一棟の建物の形態.Focus()
                            spr報告書02_一棟の建物の形態.Sheets(0).SetActiveCell(1, 5)
                        ElseIf e.Column >= 6 Then
                            e.NewRow = 4  '３行目
                            e.NewColumn = 0
                        End If
                    Case 3
                        If e.Column >= 2 Then '３行目
                            e.NewRow = 2
                            e.NewColumn = 11
                        End If
                End Select      'Root

            Else
                ' With Shift, the moves run backwards. Leaving the start of a row goes to the last
                ' input cell of the row before it; for example, row 1 at column 0 or less goes to
                ' row 3, column 11.
                Select Case e.Row - 1
                    Case 0
                        If e.Column <= 0 Then '１行目
                            e.NewRow = 3
                            e.NewColumn = 11
                        End If
                    Case 1
                        If e.Column <= 0 Then
                            e.NewRow = 1  '２行目
                            e.NewColumn = 4
                        ElseIf e.Column >= 11 Then
                            e.NewRow = 4
                            e.NewColumn = 2
                        End If
                    Case 2
                        If e.Column >= 11 Then
                            e.NewRow = 2  '３行目
                            e.NewColumn = 11
                        ElseIf e.Column <= 0 Then
                            e.NewRow = 2
                            e.NewColumn = 7
                        End If
                    Case 3
                        If e.Column <= 0 Then
                            e.NewRow = 3 '４行目
                            e.NewColumn = 6
                        End If
                End Select
            End If
        End With

        ' Sets the same IME mode that Sub_IME設定02_一棟の建物の形態 uses for number-only rows.
        ChangeIMEMode(spr報告書01_登記の目的, 0)
    End Sub

    Private Sub spr報告書01_登記の目的_TopChange(sender As Object, e As TopChangeEventArgs) Handles spr報告書01_登記の目的.TopChange
        Try
            ' Keeps the top visible row even. An odd new top moves one more row in the scroll
            ' direction: scrolling down from 0 to 1 shows 2, and scrolling up from 2 to 1 shows 0.
            If e.NewTop Mod 2 = 1 Then
                If e.OldTop < e.NewTop Then
                    Me.spr報告書01_登記の目的.SetViewportTopRow(0, e.NewTop + 1)
                Else
                    Me.spr報告書01_登記の目的.SetViewportTopRow(0, e.NewTop - 1)
                End If
            End If

        Catch ex As Exception
            MsgBox("spr報告書01_登記の目的_TopChange" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub spr報告書02_一棟の建物の形態_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr報告書02_一棟の建物の形態.ButtonClicked
        Dim CurCol As Integer
        Dim CurRow As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        CurRow = spr.Sheets(0).ActiveRowIndex
        CurCol = spr.Sheets(0).ActiveColumnIndex
        Try
            spr.SuspendLayout()
            Me.SuspendLayout()
            P_処理対象SPR = spr.Name

            With spr.Sheets(0)
                ' Buttons act only on category-6 rows. Column 4 adds a floor-area row and column 5
                ' opens the input aid for the row below.
                Select Case CInt(Val(.GetText(.ActiveRowIndex, 0))) '行区分
                    Case 6    '床面積
                        'また、１列目が7（続き行）でなかったら、終了
                        Select Case CurCol
                            Case 4 '追加
                                Dim int終了行 As Integer = CurRow
                                ' Finds the first row after the category-7 block. For example,
                                ' with CurRow 5 and rows 6 and 7 of category 7, int終了行 becomes 8.
                                ' If the block runs to the last row, it becomes the last row.
                                For int行 As Integer = CurRow + 1 To .RowCount - 1
                                    int終了行 = int行
                                    If Not CInt(Val(.GetText(int行, 0))) = 7 Then
                                        Exit For
                                    End If
                                Next
                                Sub_行挿入_02床面積(CurRow + 1, int終了行)
                            Case 5
                                Call Sub_入力補助表示_床面積_SpreadCell(Me, spr, CurRow + 1, 5, False, 2)
                            Case Else
                                ' Exit Sub still runs Finally, but P_UpdateFlg stays unchanged.
                                ' For rows of any category other than 6, execution falls through
                                ' and P_UpdateFlg is set.
                                Exit Sub
                        End Select
                End Select
            End With
            P_UpdateFlg = True

        Catch ex As Exception
            Me.ResumeLayout(True)
            spr.ResumeLayout(True)
            Sub_ErrMsg("spr報告書02_一棟の建物の形態_ButtonClicked", Err)
        Finally
            spr.ResumeLayout(True)
            Me.ResumeLayout(True)
            ' Brings this form back to the front after a dialog opened by the button has closed.
            fncWinFront(Me.Text)
            Me.BringToFront()
        End Try
    End Sub

    Private Sub spr報告書02_一棟の建物の形態_CellClick(sender As Object, e As CellClickEventArgs) Handles spr報告書02_一棟の建物の形態.CellClick
        Try
            Dim sprWork As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
            If e.ColumnHeader = True Then
                Exit Sub
            ElseIf e.Button <> MouseButtons.Right Then       '右クリックのみ
                Exit Sub
            ElseIf e.Column < 0 Or e.Row < 0 Then
                Exit Sub
            End If
            P_処理対象SPR = spr報告書02_一棟の建物の形態.Name
            ' Rebuilds the menu for the clicked cell and makes that cell active, so that menu
            ' commands act on the clicked cell.
            cms = Fun_右クリックメニュー設定02一棟(sprWork, e.Row, e.Column)
            sprWork.Sheets(0).SetActiveCell(e.Row, e.Column)
            'CellClickでは必要
            Dim pos As Point = Cursor.Position
            'このままでは画面上の座標なので、フォーム上の位置に変換する
            pos = Me.PointToClient(pos)
            'ContextMenuStripコントロールを表示する
            'Showメソッドの戻り値は、これから表示しようとする位置
            cms.Show(Me, pos.X, pos.Y)
        Catch ex As Exception
            Sub_ErrMsg("spr報告書02_一棟の建物の形態_CellClick", Err)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the shared cms strip from the row category in column 0 and the cell's lock state and
    ''' type, then returns that same strip instance.
    ''' </summary>
    Private Function Fun_右クリックメニュー設定02一棟(ByRef sprWork As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip

        cms.Items.Clear()

        With sprWork.Sheets(0)
            Select Case CInt(Val(.GetText(Row, 0))) '行区分
                Case 2    '所在番地
                    ' A locked address cell gets no address items. An unlocked text cell gets
                    ' address input, text input and a separator.
                    If .Cells(Row, Col).Locked Then '住所はロック
                    ElseIf TypeOf .Cells(Row, Col).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                        Me.mnu所在入力.Text = "所在入力"
                        cms.Items.Add(Me.mnu所在入力)
                        cms.Items.Add(Me.mnu文章入力)
                        cms.Items.Add(mnuStrip)
                    End If

                Case 7    '床面積
                    Dim flg As Boolean = True
                    Dim a床数 As Integer = Val(.GetText(Row, 1))
                    ' Row deletion is offered when column 1 holds a floor-area sequence number
                    ' above 1, or the next row is also category 7. For example, a single row
                    ' numbered 1 followed by another category gets no delete item.
                    If a床数 > 1 Then

                    ElseIf Not CInt(Val(.GetText(Row + 1, 0))) = 7 Then
                        flg = False
                    End If
                    If flg Then
                        mnu行削除.Text = "行削除（床面積）"
                        cms.Items.Add(mnu行削除)
                    End If
                Case 8
                    ' For category 8, column 6 gets calendar input.
                    If Col = 6 Then
                        cms.Items.Add(mnuカレンダー入力)
                        cms.Items.Add(mnuStrip)
                    ElseIf Col = 11 Then

                    End If

            End Select
            '共通の右クリック
            If .Cells(Row, Col).Locked Then
            ElseIf TypeOf .Cells(Row, Col).CellType Is FarPoint.Win.Spread.CellType.TextCellType _
           OrElse TypeOf .Cells(Row, Col).CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                ' Copy and paste are added for unlocked text and combo cells, with a separator
                ' only when other items are already present.
                If cms.Items.Count > 0 Then
                    cms.Items.Add(mnuStrip)
                End If
                cms.Items.Add(mnuコピー)
                cms.Items.Add(mnu貼付け)
            End If
        End With
        Return cms
    End Function

    Private Sub spr報告書02_一棟の建物の形態_EditModeOff(sender As Object, e As EventArgs) Handles spr報告書02_一棟の建物の形態.EditModeOff
        Dim CurCol As Integer
        Dim CurRow As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        CurRow = spr.Sheets(0).ActiveRowIndex
        CurCol = spr.Sheets(0).ActiveColumnIndex

        RemoveHandler spr.EditingControl.KeyDown, AddressOf spr報告書_KeyDown
        With spr.Sheets(0)
            ' Category-8 rows grow to the height their content prefers, but never fall below 20.
            If CInt(Val(.GetText(CurRow, 0))) = 8 Then

                If .GetPreferredRowHeight(CurRow, True, True) > 20 Then
                    .Rows(CurRow).Height = .GetPreferredRowHeight(CurRow, True, True)
                Else
                    .Rows(CurRow).Height = 20
                End If
            End If
            ' Multiline text cells have their row height recomputed, including merged rows, with
            ' INT_基本行高さ as the base height.
            If Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), CurRow, CurCol) Then
                Sub_Spread行高さ設定_結合あり(spr, CurRow, INT_基本行高さ, Nothing)
            End If

        End With
    End Sub

    Private Sub spr報告書02_一棟の建物の形態_EditModeOn(sender As Object, e As EventArgs) Handles spr報告書02_一棟の建物の形態.EditModeOn
        Dim CurCol As Integer
        Dim CurRow As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        CurRow = spr.Sheets(0).ActiveRowIndex
        CurCol = spr.Sheets(0).ActiveColumnIndex

        With spr.Sheets(0)
            Select Case CInt(Val(.GetText(CurRow, 0)))
                Case 2
                Case 8
            End Select
            ' As on the registration-purpose sheet, Enter does not insert a line break in unlocked
            ' text cells.
            If TypeOf .Cells(CurRow, CurCol).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                If Not .Cells(CurRow, CurCol).Locked Then
                    Dim ctl As FarPoint.Win.Spread.CellType.GeneralEditor
                    ctl = CType(spr.EditingControl, CellType.GeneralEditor)
                    ctl.AcceptsReturn = False
                End If
            End If
        End With


        AddHandler spr.EditingControl.KeyDown, AddressOf spr報告書_KeyDown
        P_処理対象SPR = spr.Name

        ' Sets the IME for the cell being edited, then attaches the same context menu to the
        ' editing control, so a right-click inside the editor shows the cell's menu.
        Sub_IME設定02_一棟の建物の形態(CurRow, CurCol)

        cms = Fun_右クリックメニュー設定02一棟(spr, CurRow, CurCol)
        spr.EditingControl.ContextMenuStrip = cms
    End Sub
    Private Sub Sub_IME設定02_一棟の建物の形態(ByVal Row As Integer, ByVal Col As Integer)
        Dim sprWork As FarPoint.Win.Spread.FpSpread
        sprWork = Me.spr報告書02_一棟の建物の形態
        Dim blnonly As Boolean = False
        With sprWork.Sheets(0)

            ' Category-7 rows (floor area, number-only per the inline comment) use IME mode 0. All
            ' other rows use mode 1.
            Dim int分類 As Integer = Val(.GetText(Row, 0))
            Select Case int分類
                Case 7  '床面積は数字のみ
                    blnonly = True
            End Select
        End With
        If blnonly Then
            ChangeIMEMode(sprWork, 0)
        Else
            ChangeIMEMode(sprWork, 1)
        End If
    End Sub
    Private Sub spr報告書_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only Alt+Enter is handled. The target grid comes from P_処理対象SPR, which was set when
        ' editing began.
        If e.Alt = True AndAlso e.KeyCode = Keys.Enter Then
            Dim spr As FarPoint.Win.Spread.FpSpread = Fun_Spread選択()

            Sub_SprTextAltEnter(spr, e)
        End If
    End Sub
    Private Function Fun_Spread選択() As FarPoint.Win.Spread.FpSpread
        ' Matches the recorded name against each report grid. An unknown name returns Nothing.
        Select Case P_処理対象SPR
            Case spr報告書01_登記の目的.Name
                Return spr報告書01_登記の目的

            Case spr報告書02_一棟の建物の形態.Name
                Return spr報告書02_一棟の建物の形態

            Case spr報告書02_専有部分.Name
                Return spr報告書02_専有部分

            Case spr報告書02_建物敷地.Name
                Return spr報告書02_建物敷地

            Case spr報告書03_登記名義人等.Name
                Return spr報告書03_登記名義人等

            Case spr報告書04_登記原因.Name
                Return spr報告書04_登記原因

            Case spr報告書05_資料.Name
                Return spr報告書05_資料

            Case spr報告書06_分析.Name
                Return spr報告書06_分析

            Case spr報告書07_現地の状況.Name
                Return spr報告書07_現地の状況

            Case Else
                Return Nothing
        End Select
    End Function
    Private Sub spr報告書02_一棟の建物の形態_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spr報告書02_一棟の建物の形態.LeaveCell
        If e.NewColumn < 0 Or e.NewRow < 0 Then
            Exit Sub
        End If
        '行高さを続行行も含め変更
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        ' The multiline height check uses the cell being left. The IME is set for the cell being
        ' entered.
        If Fun_SprCellIsTextCellTypeMultiline(spr.Sheets(0), e.Row, e.Column) Then
            Sub_Spread行高さ設定_結合あり(spr報告書02_一棟の建物の形態, e.Row, INT_基本行高さ, Nothing)
        End If

        Sub_IME設定02_一棟の建物の形態(e.NewRow, e.NewColumn)   'IME
    End Sub

    Private Sub spr報告書02_建物敷地_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr報告書02_建物敷地.ButtonClicked
        Dim spr As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        Try
            spr.SuspendLayout()
            Me.SuspendLayout()
            P_処理対象SPR = spr.Name
            ' On this sheet, the row category is read from column 1 rather than column 0.
            Dim int分類 As Integer = Val(spr.Sheets(0).GetText(e.Row, 1))
            If TypeOf spr.Sheets(0).Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                Select Case int分類
                    ' For categories 4, 9 and 11, checking column 7 clears column 8 and checking
                    ' column 8 clears column 7. For category 5, the pair is columns 7 and 9.
                    ' Unchecking a box changes nothing else.
                    Case 4, 9, 11
                        If (spr.Sheets(0).Cells(e.Row, e.Column).Value = True) Then
                            Select Case e.Column
                                Case 7
                                    spr.Sheets(0).Cells(e.Row, 8).Value = False
                                Case 8
                                    spr.Sheets(0).Cells(e.Row, 7).Value = False
                            End Select
                        End If
                    Case 5
                        If (spr.Sheets(0).Cells(e.Row, e.Column).Value = True) Then
                            Select Case e.Column
                                Case 7
                                    spr.Sheets(0).Cells(e.Row, 9).Value = False
                                Case 9
                                    spr.Sheets(0).Cells(e.Row, 7).Value = False
                            End Select
                        End If
                End Select
            ElseIf TypeOf spr.Sheets(0).Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.ButtonCellType Then
                Select Case CInt(Val(spr.Sheets(0).GetText(e.Row, 1)))
                    Case 7, 8, 9
                        ' For categories 7, 8 and 9, the button in column 4 inserts a site-owner
                        ' row for this row, passing -1 as the second argument.
                        If e.Column = 4 Then
                            Sub_行挿入_02建物敷地_敷地所有者(e.Row, -1)
                        End If
                End Select
            End If

        Catch ex As Exception
            spr.ResumeLayout(True)
            Me.ResumeLayout(True)
            Sub_ErrMsg("spr報告書02_建物敷地_ButtonClicked", Err)
        Finally
            spr.ResumeLayout(True)
            Me.ResumeLayout(True)

        End Try
    End Sub

End Class
