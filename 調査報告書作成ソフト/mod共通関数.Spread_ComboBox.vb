' Helpers for FarPoint Spread grids and WinForms controls. They find the last data row, build
' combo boxes from tab-separated lists, read and write combo selections, change fonts, copy and
' clear rows, size rows to fit their text, insert line breaks while editing, and build borders,
' colours and Enter-key wiring. Almost every routine works on Sheets(0) of the spread it is given.
' The same tab-separated list text feeds both the plain ComboBox filler and the Spread combo cell
' setters. Items written into a combo cell type by Sub_TypeComboBoxList are what
' Fun_GetTypeComboBoxIndex and Sub_SetTypeComboBoxIndex later read back to convert between cell
' text and item index.
Imports FarPoint.Win.Spread
Imports ZendaNex

Partial Module mod共通関数

    ''' <summary>
    ''' SprのChkColから前後幅のカラムを10行単位で調べ、データーがある最終行を返す
    ''' </summary>
    ''' <param name="ChkSprd">チェックするスプレット</param>
    ''' <param name="chkCol">チェックするカラムIndex</param>
    ''' <param name="ChkHaba">前後幅</param>
    ''' <returns>最終行</returns>
    ''' <remarks></remarks>
    Public Function GetLastRow(ByVal ChkSprd As FarPoint.Win.Spread.FpSpread, ByRef chkCol As Byte, ByRef ChkHaba As Byte) As Short
        ' Rows and columns are 1-based here and become zero-based with -1 at each Cells call.
        ' Every tenth row of the key column is tested as the start of an empty block, and only an
        ' empty block of 11 rows ends the search.
        Dim lngRow As Short
        Dim chkRow As Short
        Dim endRow As Short
        Dim intResult As Byte
        Dim i As Integer
        Dim j As Integer

        ' Turns the width into an offset, so chkCol..chkCol+ChkHaba covers exactly ChkHaba columns
        ' (chkCol=2, width 3 gives columns 2..4). ChkHaba is ByRef, so the caller's variable comes
        ' back one smaller.
        ChkHaba = ChkHaba - 1

        With ChkSprd
            ' Example with data in rows 1-13 of the window: rows 1 and 11 have key text, row 21 is
            ' empty, rows 21..31 are all empty, and the backward scan from row 20 returns 13.
            For chkRow = 1 To .Sheets(0).RowCount Step 10
                If .Sheets(0).Cells(chkRow - 1, chkCol - 1).Text = "" Then
                    intResult = 0
                    ' Looks at rows chkRow..chkRow+10 across the whole column window; any text
                    ' sets intResult and the outer search moves on to the next tenth row.
                    For endRow = chkRow To chkRow + 10
                        For i = chkCol To chkCol + ChkHaba
                            If Not .Sheets(0).Cells(endRow - 1, i - 1).Text = "" Then
                                intResult = 1
                                Exit For
                            End If
                        Next
                        If intResult = 1 Then Exit For
                    Next
                    If intResult = 0 Then
                        If chkRow > 1 Then
                            ' Walks back from the row just above the empty block and returns the
                            ' first row, seen from the bottom, that has text in any window column,
                            ' as a 1-based number. If none has text, the outer loop carries on.
                            For endRow = chkRow - 1 To 1 Step -1
                                For i = chkCol To chkCol + ChkHaba
                                    If Not .Sheets(0).Cells(endRow - 1, i - 1).Text = "" Then
                                        GetLastRow = endRow
                                        Exit Function
                                    End If
                                Next
                            Next
                        Else
                            ' An empty key cell and empty block at row 1 mean the sheet is treated
                            ' as having no data.
                            GetLastRow = 0
                            Exit Function
                        End If
                    End If
                End If
            Next
            ' Reached only when no empty block was found. The result then comes from
            ' NonEmptyRowCount instead of the row scan.
            If GetLastRow = 0 Then GetLastRow = .Sheets(0).NonEmptyRowCount
        End With

    End Function
    ''' <summary>
    ''' コンボボックスコントロールに項目名を付けて戻す
    ''' </summary>
    ''' <param name="cmbBox">対象となるコンボボックス(ByRefで)</param>
    ''' <param name="strリスト名称">項目名</param>
    ''' <param name="bln空行">空行を入れるか（デフォルト：する）</param>
    ''' <remarks></remarks>
    Friend Sub Sub_SetComboBox(ByRef cmbBox As ComboBox, strリスト名称 As String, Optional bln空行 As Boolean = True)
        Dim i As Integer
        Dim strTmp() As String

        ' Clearing first means repeated calls replace the list instead of appending to it.
        cmbBox.Items.Clear()
        ' The list text for the given name is split on tab characters into its entries.
        strTmp = Fun_項目リスト取得(strリスト名称).Split(vbTab)
        If strTmp Is Nothing Then Exit Sub

        ' The blank choice goes before all list entries, so it is always item 0 when requested.
        If bln空行 Then cmbBox.Items.Add("")
        For i = 0 To UBound(strTmp)
            ' Entries that are empty or only trailing spaces are dropped, but kept entries are
            ' added untrimmed: "A", "" and "B " give "A" and "B ".
            If Not strTmp(i).TrimEnd() = "" Then cmbBox.Items.Add(strTmp(i))
        Next

    End Sub

    '*************************************************************************************************
    '*機能：セル内のコンボボックスの設定
    '*　　　FpSpread0以外の場合はDimのところを変更する
    '*パラメタ：fpspread          (I/O)   スプレッドコントロールの名前
    '*　　　　：intRow            (INPUT) 設定する対象のセル行
    '*　　　　：intCol            (INPUT) 設定する対象のセル列
    '*　　　　：strTemp           (INPUT) セルに設定する値（strTemp1 & vbTab & strTemp2 & vbTab...）
    '*戻り値　：無し
    '*クラスＣ／Ｆ：無し　
    '*備考：
    '*************************************************************************************************
    Public Sub Sub_TypeComboBoxList(ByRef fpspread As FarPoint.Win.Spread.FpSpread, ByVal intRow As Integer, ByVal intCol As Integer, ByVal strTemp As String)

        Dim typ As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim intStart As Integer             '設定Start位置
        Dim intEnd As Integer               '設定End位置
        Dim intCount As Integer             '設定数
        Dim strArray() As String            '設定文字列配列
        Dim i As Integer                    '繰り返しIndex

        '文字列が無い場合
        If strTemp = "" Then
            ' With no list text the cell still becomes an editable combo, just without items, and
            ' any earlier settings on the new type are reset.
            typ.Clear()                                                                                         '既存の設定をクリア
            typ.AutoSearch = FarPoint.Win.AutoSearch.SingleCharacter
            typ.Editable = True                                                                                 'テキスト
            typ.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
            ' A clone is assigned so each cell gets its own cell type instance rather than sharing
            ' typ.
            fpspread.Sheets(0).Cells(intRow, intCol).CellType = typ.Clone

            'ある場合には以下の処理
        Else
            intStart = 0
            intEnd = 0
            intCount = 0
            ' Splits strTemp on tabs by hand. For "A"&vbTab&"B": InStr finds the tab at 2, so "A"
            ' is stored and intStart=2. The next InStr returns 0, so Mid from 3 stores "B", and
            ' intEnd=0 ends the loop with two items.
            Do
                intEnd = InStr(intStart + 1, strTemp, vbTab)    '最初の区切り位置検索（ 1 回目の検索開始位置は 1 ）
                If intEnd > 0 Then                              '区切り文字列が発見された場合
                    ' Sizes the array one slot past the item just found. If the text ends with a
                    ' tab ("A"&vbTab), the loop stops at intStart = Len and that extra slot stays
                    ' Nothing.
                    ReDim Preserve strArray(intCount + 1)       '項目数を確保（内容を維持したまま増やす Preserve）
                    strArray(intCount) = Mid(strTemp, intStart + 1, intEnd - intStart - 1)
                    intStart = intEnd                           '項目の開始位置を変更
                    intCount = intCount + 1
                ElseIf intEnd = 0 And ((Len(strTemp) - intStart + 1) >= 0) Then    '区切り文字列がない場合（最後）
                    ReDim Preserve strArray(intCount)
                    strArray(intCount) = Mid(strTemp, intStart + 1)
                    ' Setting intStart to intEnd (0) together with intEnd = 0 satisfies the Until
                    ' condition, so the last item ends the loop.
                    intStart = intEnd
                    intCount = intCount + 1
                End If
            Loop Until intStart = Len(strTemp) Or intEnd = 0

            If intCount > 0 Then
                typ.Items = strArray                                                                            '新規設定
                typ.AutoSearch = FarPoint.Win.AutoSearch.SingleCharacter
                typ.Editable = True                                                                             'テキスト
                typ.MaxDrop = 5                                                                                 '表示するドロップダウンの数
                ' EditorValue.Index makes the cell value the chosen item's index, while the cell
                ' text stays the item string.
                typ.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Index
                fpspread.Sheets(0).Cells(intRow, intCol).CellType = typ.Clone
            End If
        End If

    End Sub
    '*************************************************************************************************
    '*機能：指定セルのコンボボックスへの選択インデックスを返す
    '*　　　FpSpread0以外の場合はDimのところを変更する
    '*パラメタ：fpspread              (INPUT)   スプレッドコントロールの名前
    '*　　　　：intRow                (INPUT)   調べる対象のセル行(1から)
    '*　　　　：intCol                (INPUT)   調べる対象のセル列(1から)
    '*戻り値　：コンボボックスへのINDEX
    '*クラスＣ／Ｆ：無し　
    '*備考：
    '*************************************************************************************************
    Public Function Fun_GetTypeComboBoxIndex(ByRef fpspread As FarPoint.Win.Spread.FpSpread, ByVal intRow As Integer, ByVal intCol As Integer) As Integer

        Dim typ As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim i As Integer
        Dim strTemp As String

        ' -1 is the result for bad coordinates, an empty cell or text that matches no item.
        Fun_GetTypeComboBoxIndex = -1
        ' Row and column go straight to Cells, so they are used as zero-based indexes.
        If intRow < 0 Or intCol < 0 Then Exit Function
        With fpspread.Sheets(0)
            ' Replaces the New instance with the cell's own type, so the cell must carry a
            ' ComboBoxCellType for the cast to succeed.
            typ = .Cells(intRow, intCol).CellType
            strTemp = .Cells(intRow, intCol).Text
            If strTemp = "" Then Exit Function
            ' Compares the displayed text with each item exactly and returns the first match, so
            ' with duplicate items the lower index wins.
            For i = 0 To typ.Items.Length - 1
                If typ.Items(i) = strTemp Then
                    Fun_GetTypeComboBoxIndex = i
                    Exit Function
                End If
            Next
        End With

    End Function
    '*************************************************************************************************
    '*機能：指定セルのコンボボックスに選択インデックスをセットする
    '*　　　FpSpread0以外の場合はDimのところを変更する
    '*パラメタ：fpspread              (I/O)   スプレッドコントロールの名前
    '*　　　　：intRow                (INPUT)   調べる対象のセル行(1から)
    '*　　　　：intCol                (INPUT)   調べる対象のセル列(1から)
    '*　　　　：intCmbIndex           (INPUT)   選択するコンボボックスByRefを(0から)
    '*戻り値　：コンボボックスへへの設定　
    '*クラスＣ／Ｆ：無し　
    '*備考：コンボボックス位置を指定した場合は、以下を呼べば戻り値を返し設定しなくてすむ
    '*************************************************************************************************
    Public Sub Sub_SetTypeComboBoxIndex(ByRef fpspread As FarPoint.Win.Spread.FpSpread, ByVal intRow As Integer, ByVal intCol As Integer, ByRef intCmbIndex As Integer)

        Dim typ As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim strTxt As String

        ' A negative index, such as the -1 from Fun_GetTypeComboBoxIndex, leaves the cell as it
        ' is, so the two routines can be chained directly.
        If intCmbIndex < 0 Then Exit Sub
        With fpspread.Sheets(0)
            typ = .Cells(intRow, intCol).CellType
            ' The index must lie inside the cell type's Items array; the chosen item's string
            ' becomes the cell text.
            strTxt = typ.Items(intCmbIndex)
            .Cells(intRow, intCol).Text = strTxt
        End With

    End Sub

    Public Sub Sub_FontChangeName(ByRef fpspread As FarPoint.Win.Spread.FpSpread, ByVal pintRow As Integer, ByVal pintCol As Integer, ByVal pstrFont As String, Optional ByVal pstrFontSize As String = "")

        Dim iCol As Integer
        Dim iRow As Integer
        Dim iCol2 As Integer
        Dim iRow2 As Integer

        ' An empty font name or a missing control means there is nothing to change.
        If pstrFont = "" Then Exit Sub
        If fpspread Is Nothing Then Exit Sub
        With fpspread
            ' -1 selects every row; the same rule for columns below means (-1, -1) covers the
            ' whole sheet as one range.
            If pintRow = -1 Then
                iRow = 0
                iRow2 = .Sheets(0).RowCount - 1
            Else
                iRow = pintRow
                iRow2 = pintRow
            End If
            If pintCol = -1 Then
                iCol = 0
                iCol2 = .Sheets(0).ColumnCount - 1
            Else
                iCol = pintCol
                iCol2 = pintCol
            End If
            ' When the range has no font of its own, the new font is derived from the control's
            ' Font; otherwise it is derived from the range's current font, so its other attributes
            ' carry over.
            If .Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font Is Nothing Then
                .Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font = Microsoft.VisualBasic.Compatibility.VB6.Support.FontChangeName(.Font, pstrFont)
                If pstrFontSize <> "" Then
                    ' The size string is converted with CDec, so a non-numeric size raises an
                    ' exception after the name has already been applied.
                    .Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font = Microsoft.VisualBasic.Compatibility.VB6.Support.FontChangeSize(.Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font, CDec(pstrFontSize))
                End If
            Else
                .Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font = Microsoft.VisualBasic.Compatibility.VB6.Support.FontChangeName(.Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font, pstrFont)
                If pstrFontSize <> "" Then
                    .Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font = Microsoft.VisualBasic.Compatibility.VB6.Support.FontChangeSize(.Sheets(0).Cells(iRow, iCol, iRow2, iCol2).Font, CDec(pstrFontSize))
                End If
            End If
        End With
    End Sub

    Public Sub Sub_SprdHenshuSet(ByRef fpspread As FarPoint.Win.Spread.FpSpread, ByVal uwagaki As Integer)

        With fpspread
            ' 0 turns replace-on-edit off; any other value turns it on.
            If uwagaki = 0 Then
                .EditModeReplace = False
            Else
                .EditModeReplace = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' 行コピー
    ''' </summary>
    ''' <param name="sprWork">対象シート</param>
    ''' <param name="intFromIdx">コピー元インデックス</param>
    ''' <param name="intToIdx">コピー先インデックス</param>
    ''' <param name="iRowFrom">コピー元行インデックス</param>
    ''' <param name="intCopy行数">コピー行数</param>
    ''' <param name="iRowTo">コピー先行インデックス</param>
    ''' <remarks></remarks>
    Friend Sub Sub_SprRowsCopy(ByRef sprWork As FarPoint.Win.Spread.FpSpread, ByVal intFromIdx As Integer, ByVal intToIdx As Integer, ByVal iRowFrom As Integer, ByVal intCopy行数 As Integer, ByVal iRowTo As Integer)
        Try
            Dim iRow As Integer
            Dim iCol As Integer
            Dim bakRow As Integer
            Dim bakCol As Integer
            Dim bakTopRow As Integer
            Dim bakLeftCol As Integer
            Dim fromSheet As FarPoint.Win.Spread.SheetView
            Dim toSheet As FarPoint.Win.Spread.SheetView

            ' The destination's active cell and scroll position are saved because the paste below
            ' moves the active cell; they are restored at the end.
            bakRow = sprWork.Sheets.Item(intToIdx).ActiveRowIndex
            bakCol = sprWork.Sheets.Item(intToIdx).ActiveColumnIndex
            bakTopRow = sprWork.GetViewportTopRow(intToIdx, 0)
            bakLeftCol = sprWork.GetViewportLeftColumn(intToIdx, 0)

            fromSheet = sprWork.Sheets(intFromIdx)
            toSheet = sprWork.Sheets(intToIdx)
            ' 1. スタイルコピー
            toSheet.ColumnCount = fromSheet.ColumnCount

            For iRow = 0 To intCopy行数 - 1
                For iCol = 0 To fromSheet.ColumnCount - 1
                    ' Cell types are copied before the data so the pasted values land in cells of
                    ' the same type as the source.
                    toSheet.Cells(iRowTo + iRow, iCol).CellType = fromSheet.Cells(iRowFrom + iRow, iCol).CellType
                Next
            Next
            ' 2.データコピー
            With fromSheet
                ' A column index and count of -1 make the range whole rows. The copy and paste go
                ' through the Windows clipboard, so its earlier content is replaced.
                .ClipboardCopy(New FarPoint.Win.Spread.Model.CellRange(iRowFrom, -1, intCopy行数, -1))
            End With
            With toSheet
                ' The paste is anchored at the active cell, so the destination row's first column
                ' is made active first.
                .SetActiveCell(iRowTo, 0)
                .ClipboardPaste(FarPoint.Win.Spread.ClipboardPasteOptions.All)
                .ClearSelection()
                For iRow = 0 To intCopy行数 - 1
                    ' 3.高さ、幅、ロック状態
                    .Rows(iRowTo + iRow).Height = fromSheet.Rows(iRowFrom + iRow).Height
                    For iCol = 0 To fromSheet.ColumnCount - 1
                        ' Column widths are copied only when pasting at destination row 0, and
                        ' then only once, on the first copied row.
                        If (iRow = 0 And iRowTo = 0) = True Then .Columns(iCol).Width = fromSheet.Columns(iCol).Width
                        ' Lock state is copied per cell after the paste, so locked cells in the
                        ' source stay locked in the copy.
                        .Cells(iRowTo + iRow, iCol).Locked = fromSheet.Cells(iRowFrom + iRow, iCol).Locked
                    Next
                Next
            End With
            With toSheet
                .SetActiveCell(bakRow, bakCol)
                sprWork.SetViewportTopRow(intToIdx, 0, bakTopRow)
                sprWork.SetViewportLeftColumn(intToIdx, 0, bakLeftCol)
            End With
        Catch ex As Exception
            ' The exception is rethrown unchanged to the caller.
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' スプレッド行クリア
    ''' </summary>
    ''' <param name="sheetWork">対象シート</param>
    ''' <param name="sRow">開始行</param>
    ''' <param name="eRow">終了行</param>
    ''' <param name="sCol">開始列</param>
    ''' <param name="eCol">終了列</param>
    ''' <param name="blnLockClear">ロックセルもクリアする場合はTrue（デフォルト：False）</param>
    ''' <remarks></remarks>
    Friend Sub Sub_SprRowClear(ByRef sheetWork As FarPoint.Win.Spread.SheetView, Optional ByVal sRow As Integer = 0, Optional ByVal eRow As Integer = -1, Optional ByVal sCol As Integer = 0, Optional ByVal eCol As Integer = -1, Optional ByVal blnLockClear As Boolean = False)

        Dim iRow As Integer
        Dim iCol As Integer

        With sheetWork
            ' -1 means up to the last row or column, so calling with only the sheet clears the
            ' entire sheet.
            If eRow = -1 Then eRow = .RowCount - 1
            If eCol = -1 Then eCol = .ColumnCount - 1
            For iRow = sRow To eRow
                For iCol = sCol To eCol
                    ' A cell is cleared when it is unlocked, or when blnLockClear is True; a
                    ' locked cell with blnLockClear False is skipped.
                    If (.Cells(iRow, iCol).Locked = True And blnLockClear = False) = False Then
                        ' Text cells get an empty string and check boxes get False. Combo cells
                        ' and every other type get Nothing, whether the combo type is set on the
                        ' cell or on the column.
                        If TypeOf .Cells(iRow, iCol).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                            .Cells(iRow, iCol).Text = ""
                        ElseIf TypeOf .Cells(iRow, iCol).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                            .Cells(iRow, iCol).Value = False
                        ElseIf TypeOf .Cells(iRow, iCol).CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                            .Cells(iRow, iCol).Value = Nothing
                        ElseIf TypeOf .Columns(iCol).CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                            .Cells(iRow, iCol).Value = Nothing
                        Else
                            .Cells(iRow, iCol).Value = Nothing
                        End If
                    End If
                Next
            Next
        End With

    End Sub
    ''' <summary>
    ''' ボタンへのテキスト設定
    ''' </summary>
    ''' <param name="sheetWork">対象シート</param>
    ''' <param name="row">行</param>
    ''' <param name="Col">カラム</param>
    ''' <param name="strText">設定するテキスト</param>
    ''' <remarks></remarks>
    Friend Sub Sub_SprButtonText(ByRef sheetWork As FarPoint.Win.Spread.SheetView, ByVal Row As Integer, ByVal Col As Integer, ByVal strText As String)

        ' Only cells whose type is ButtonCellType are changed; other cells are left untouched.
        If TypeOf sheetWork.Cells(Row, Col).CellType Is FarPoint.Win.Spread.CellType.ButtonCellType Then
            Dim typButton As FarPoint.Win.Spread.CellType.ButtonCellType = sheetWork.Cells(Row, Col).CellType
            typButton.Text = strText
            ' The edited button type is assigned back to the cell so the new caption is applied to
            ' it.
            sheetWork.Cells(Row, Col).CellType = typButton
        End If

    End Sub
    ''' <summary>
    ''' スプレッドコンボボックスにリスト名称から項目リストのセット
    ''' </summary>
    ''' <param name="sheet">対象シート</param>
    ''' <param name="intRow">行</param>
    ''' <param name="intCol">列</param>
    ''' <param name="intMaxLength">最大入力長</param>
    ''' <param name="blnEditable">自由入力</param>
    ''' <param name="strリスト名称">項目名</param>
    ''' <remarks></remarks>
    Friend Sub Sub_SetSprComboBox(ByRef sheet As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer, ByVal intMaxLength As Integer, ByVal blnEditable As Boolean, ByVal strリスト名称 As String)

        Dim strTmp() As String
        ' Splits the named list on tabs and passes it to the array overload with its default
        ' alignment. Unlike Sub_SetComboBox, empty entries are kept here as items.
        strTmp = Fun_項目リスト取得(strリスト名称).Split(vbTab)
        Call Sub_SetSprComboBox(sheet, intRow, intCol, strTmp, intMaxLength, blnEditable)

    End Sub
    ''' <summary>
    ''' 行の高さを調整セル結合なし
    ''' </summary>
    ''' <param name="sprWork">対象スプレット</param>
    ''' <param name="Row">対象行</param>
    ''' <param name="int最小">最小高さ</param>
    ''' <remarks></remarks>
    Friend Sub Sub_Spread行高さ設定_結合なし(ByRef sprWork As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, Optional int最小 As Integer = 20)

        With sprWork.Sheets(0)
            'セル内シンプルテキスト
            If .GetPreferredRowHeight(Row, True, True) > int最小 Then
                .Rows(Row).Height = .GetPreferredRowHeight(Row, True, True) + 4
            Else
                .Rows(Row).Height = int最小
            End If
        End With

    End Sub
    ''' <summary>
    ''' 行の高さを調整
    ''' </summary>
    ''' <param name="sprWork">対象スプレット</param>
    ''' <param name="Row">対象行</param>
    ''' <param name="intMinHeight">最小高さ</param>
    ''' <remarks></remarks>
    Friend Sub Sub_Spread行高さ設定_結合あり(ByRef sprWork As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, Optional intMinHeight As Integer = 21, Optional 除外Cols() As Integer = Nothing)

        ' Measures a row that has merged cells. Spans are undone for the measurement, and each
        ' merged cell's width is widened to stand in for its merge. Then the row height is set,
        ' and the text, widths and spans are put back.
        With sprWork.Sheets(0)
            Dim iCol As Integer
            Dim iCol2 As Integer
            Dim iRow As Integer
            Dim lngMaxSpan As Integer
            Dim intColHaba() As Integer         'カラム幅
            Dim intColSpan() As Integer         'カラムスパン
            Dim intRowSpan() As Integer         'ロースパン
            Dim strText() As String
            Dim i As Integer
            Dim j As Integer

            ' With no exclusion list, a one-item list holding -999 is used; it matches no column
            ' index.
            If 除外Cols Is Nothing Then
                ReDim 除外Cols(0)
                除外Cols(0) = -999
            End If
            ' The arrays are indexed by column, so they are sized to ColumnCount (one spare slot).
            ReDim intColSpan(.ColumnCount)
            ReDim intRowSpan(.ColumnCount)
            ReDim intColHaba(.ColumnCount)
            ReDim strText(.ColumnCount)

            For iCol = 0 To .ColumnCount - 1
                ' Text in locked cells and excluded columns is saved and blanked, so it does not
                ' count toward the measured height.
                If .Cells(Row, iCol).Locked Then
                    strText(iCol) = .GetText(Row, iCol)
                    .Cells(Row, iCol).Text = ""
                Else
                    For iCol2 = 0 To UBound(除外Cols)
                        If iCol = 除外Cols(iCol2) Then
                            strText(iCol) = .GetText(Row, iCol)
                            .Cells(Row, iCol).Text = ""
                            Exit For
                        End If
                    Next
                End If
                intRowSpan(iCol) = .Cells(Row, iCol).RowSpan
                intColSpan(iCol) = .Cells(Row, iCol).ColumnSpan
                intColHaba(iCol) = CInt(.Columns(iCol).Width)

                ' RowSpan is reset to 1 for the measurement. Before that, each column's width is
                ' widened by the widths of the columns its cell spans: widths 50, 60 and 70 with
                ' ColumnSpan 3 give 180.
                .Cells(Row, iCol).RowSpan = 1
                For iCol2 = 1 To intColSpan(iCol) - 1
                    .Columns(iCol).Width = .Columns(iCol).Width + .Columns(iCol + iCol2).Width
                Next

                If intRowSpan(iCol) > 1 Then
                    ' A cell spanning several rows has its width multiplied by the span (180 with
                    ' RowSpan 2 gives 360). Its text is then measured as if the merged block's
                    ' height were spread along one row.
                    .Columns(iCol).Width = .Columns(iCol).Width * intRowSpan(iCol)
                End If
            Next
            ' Same height rule as the unmerged version: preferred plus 4 above the minimum,
            ' otherwise the minimum.
            If .GetPreferredRowHeight(Row, True) > intMinHeight Then
                .Rows(Row).Height = .GetPreferredRowHeight(Row, True) + 4
            Else
                .Rows(Row).Height = intMinHeight
            End If

            For iCol = 0 To .ColumnCount - 1
                ' Only saved, non-empty text is written back; cells blanked during measuring get
                ' their text back here.
                If strText(iCol) <> "" Then
                    .Cells(Row, iCol).Text = strText(iCol)
                End If
                ' Widths are restored from the values saved before any widening, so the order of
                ' widening across columns does not affect the result.
                .Columns(iCol).Width = intColHaba(iCol)
                ' The original spans recorded for each column are reapplied.
                If intColSpan(iCol) > 0 Then
                    .Cells(Row, iCol).ColumnSpan = intColSpan(iCol)
                End If
                If intRowSpan(iCol) > 0 Then
                    sprWork.Sheets(0).Cells(Row, iCol).RowSpan = intRowSpan(iCol)
                End If
            Next

        End With

    End Sub
    ''' <summary>
    ''' スプレッドセルはテキスト＆複数行かどうか
    ''' </summary>
    ''' <param name="sheetWork"></param>
    ''' <param name="Row">対象行</param>
    ''' <param name="Col">対象カラム</param>
    ''' <returns>多行かどうか</returns>
    ''' <remarks></remarks>
    Friend Function Fun_SprCellIsTextCellTypeMultiline(ByVal sheetWork As FarPoint.Win.Spread.SheetView, ByVal Row As Integer, ByVal Col As Integer) As Boolean

        Dim blnOK As Boolean = False
        Dim typText As FarPoint.Win.Spread.CellType.TextCellType

        With sheetWork
            ' Returns False for locked cells, cells of any other type, and text cells without
            ' Multiline; only an unlocked multiline text cell gives True.
            If .Cells(Row, Col).Locked Then Exit Function
            If TypeOf .Cells(Row, Col).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                typText = .Cells(Row, Col).CellType
                If typText.Multiline = False Then Exit Function
                blnOK = True
            Else
                Exit Function
            End If
        End With

        Fun_SprCellIsTextCellTypeMultiline = blnOK

    End Function

    ''' <summary>
    ''' スプレッドセルはテキスト＆折り返しかどうか
    ''' </summary>
    ''' <param name="sheetWork"></param>
    ''' <param name="Row">対象行</param>
    ''' <param name="Col">対象カラム</param>
    ''' <returns>折り返しかどうか</returns>
    ''' <remarks></remarks>
    Friend Function Fun_SprCellIsTextCellTypeWordWrap(ByVal sheetWork As FarPoint.Win.Spread.SheetView, ByVal Row As Integer, ByVal Col As Integer) As Boolean

        Dim blnOK As Boolean = False
        Dim typText As FarPoint.Win.Spread.CellType.TextCellType

        With sheetWork
            ' Same rules as the Multiline check, but based on the WordWrap setting of the text
            ' cell.
            If .Cells(Row, Col).Locked Then Exit Function
            If TypeOf .Cells(Row, Col).CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                typText = .Cells(Row, Col).CellType
                If typText.WordWrap = False Then Exit Function
                blnOK = True
            Else
                Exit Function
            End If
        End With

        Fun_SprCellIsTextCellTypeWordWrap = blnOK

    End Function


    '*************************************************************************************************
    '*機能：スプレッドシート内での改行対応
    '*パラメタ：e              (I/O)   KeyDownイベントの引数
    '*戻り値　：無し　
    '*クラスＣ／Ｆ：無し　
    '*備考：
    '*************************************************************************************************
    Friend Sub Sub_SprTextAltEnter(ByVal sprWork As FarPoint.Win.Spread.FpSpread, ByRef e As KeyEventArgs)
        With sprWork.Sheets(0)
            ' Works only on the active cell and only when it is an unlocked multiline text cell;
            ' otherwise the key is left to the grid.
            If Not Fun_SprCellIsTextCellTypeMultiline(sprWork.Sheets(0), .ActiveRowIndex, .ActiveColumnIndex) Then Exit Sub
        End With

        ' Marking the key handled stops the grid's normal Enter handling, such as moving to
        ' another cell.
        e.Handled = True

        ' The editing control is read as a GeneralEditor, so the cell must be in edit mode when
        ' this runs.
        Dim editingControl As FarPoint.Win.Spread.CellType.GeneralEditor = sprWork.EditingControl
        Dim selStart As Integer = editingControl.SelectionStart
        Dim str As String = editingControl.Text
        If Not str Is Nothing AndAlso str.Length > 0 Then
            ' The selected text is replaced with a CRLF: "abcd" with the caret at 2 and one
            ' character selected becomes "ab"&vbCrLf&"d".
            str = str.Substring(0, editingControl.SelectionStart) & vbCrLf & str.Substring(editingControl.SelectionStart + editingControl.SelectionLength)
        End If
        editingControl.Text = str
        ' Adding 2 puts the caret right after the two inserted line-break characters (position 4
        ' in the example).
        editingControl.SelectionStart = selStart + 2

    End Sub

    Friend Sub Sub_SprTextAltEnter(ByVal sprWork As FarPoint.Win.Spread.FpSpread, ByVal e As PreviewKeyDownEventArgs)
        With sprWork.Sheets(0)
            If Not Fun_SprCellIsTextCellTypeMultiline(sprWork.Sheets(0), .ActiveRowIndex, .ActiveColumnIndex) Then Exit Sub
        End With

        e = Nothing
        ' Makes the same CRLF insertion and caret move as the KeyDown overload, for the
        ' PreviewKeyDown event.
        Dim editingControl As FarPoint.Win.Spread.CellType.GeneralEditor = sprWork.EditingControl
        Dim selStart As Integer = editingControl.SelectionStart
        Dim str As String = editingControl.Text
        If Not str Is Nothing AndAlso str.Length > 0 Then
            str = str.Substring(0, editingControl.SelectionStart) & vbCrLf & str.Substring(editingControl.SelectionStart + editingControl.SelectionLength)
        End If
        editingControl.Text = str
        editingControl.SelectionStart = selStart + 2

    End Sub

    ''' <summary>
    ''' スプレッドコンボボックス　項目文字列を指定してセット
    ''' </summary>
    ''' <param name="sheet">対象シート</param>
    ''' <param name="intRow">行</param>
    ''' <param name="intCol">列</param>
    ''' <param name="str項目">項目配列：str() = Split(",")等</param>
    ''' <param name="intMaxLength">最大入力長</param>
    ''' <param name="blnEditable">自由入力</param>
    ''' <remarks></remarks>
    Friend Sub Sub_SetSprComboBox(ByRef sheet As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer, _
                                    ByVal str項目() As String, ByVal intMaxLength As Integer, ByVal blnEditable As Boolean, _
                                    Optional ByVal HorizontalAlignment As FarPoint.Win.Spread.CellHorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General)
        Dim typCombo As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ii As Integer
        With sheet
            ' The editor's character set is set to Hiragana, and the given array becomes the item
            ' list as is.
            typCombo.CharacterSet = FarPoint.Win.ComboCharacterSet.Hiragana         'Hiragana
            typCombo.Items = str項目                                    '項目
            typCombo.Editable = blnEditable                     '自由入力
            typCombo.MaxLength = intMaxLength                         '最大入力長
            ' A row above 0 targets that one cell; row 0 or less sets the type on the whole
            ' column.
            If intRow > 0 Then
                .Cells(intRow, intCol).CellType = typCombo.Clone()
            Else
                .Columns(intCol).CellType = typCombo.Clone()
            End If
            typCombo = Nothing
            ' Integer.MaxValue means "leave alignment as it is"; the default General is still
            ' applied.
            If HorizontalAlignment <> Integer.MaxValue Then
                If intRow > 0 Then
                    .Cells(intRow, intCol).HorizontalAlignment = HorizontalAlignment
                Else
                    ' In the column case, alignment is set cell by cell for every row that
                    ' currently exists.
                    For ii = 0 To .RowCount - 1
                        .Cells(ii, intCol).HorizontalAlignment = HorizontalAlignment
                    Next
                End If
            End If
        End With

    End Sub
    ''' <summary>
    ''' スプレッドコンボボックス　構造用
    ''' </summary>
    ''' <param name="sheet"></param>
    ''' <param name="intRow"></param>
    ''' <param name="intCol"></param>
    ''' <param name="intMaxLength"></param>
    ''' <param name="blnEditable"></param>
    ''' <remarks></remarks>
    Friend Sub Sub_SetSprComboBox階数(ByRef sheet As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal intCol As Integer, ByVal intMaxLength As Integer, ByVal blnEditable As Boolean)
        Dim str項目() As String

        'スペース＆全角カッコで半角にならない
        ReDim str項目(8)
        ' The first of the nine fixed items is blank, so it can be chosen to leave the cell empty.
        str項目(0) = ""
        str項目(1) = "●階建"
        str項目(2) = "平家建"
        str項目(3) = "地下●階付●階建"
        str項目(4) = "地下●階付平家建"
        str項目(5) = "ガード下付●階建"
        str項目(6) = "ガード下付平家建"
        str項目(7) = "渡廊下付●階建"
        str項目(8) = "渡廊下付平家建"


        ' The fixed list is passed to the array overload with its default alignment.
        Sub_SetSprComboBox(sheet, intRow, intCol, str項目, intMaxLength, blnEditable)

    End Sub
    ''' <summary>
    ''' セル罫線の色設定
    ''' </summary>
    ''' <param name="LeftColor">左色</param>
    ''' <param name="TopColor">上色</param>
    ''' <param name="RightColor">右色</param>
    ''' <param name="BottomColor">下色</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function Fun_SprComplexBorder(LeftColor As Color, ByVal TopColor As Color, RightColor As Color, ByVal BottomColor As Color) As FarPoint.Win.ComplexBorder

        Dim Left As FarPoint.Win.ComplexBorderSide
        Dim Top As FarPoint.Win.ComplexBorderSide
        Dim Right As FarPoint.Win.ComplexBorderSide
        Dim Bottom As FarPoint.Win.ComplexBorderSide

        ' Color.Empty on a side gives no line; any other colour gives a double line in that
        ' colour. Color equality also compares how the colour was made, so FromArgb(0,0,0,0) is
        ' not equal to Color.Empty.
        If LeftColor = System.Drawing.Color.Empty Then
            Left = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Empty)
        Else
            Left = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, LeftColor)
        End If
        If TopColor = System.Drawing.Color.Empty Then
            Top = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Empty)
        Else
            Top = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, TopColor)
        End If
        If RightColor = System.Drawing.Color.Empty Then
            Right = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Empty)
        Else
            Right = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, RightColor)
        End If
        If BottomColor = System.Drawing.Color.Empty Then
            Bottom = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Empty)
        Else
            Bottom = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, BottomColor)
        End If

        ' The four sides are passed in left, top, right, bottom order.
        Fun_SprComplexBorder = New FarPoint.Win.ComplexBorder(Left, Top, Right, Bottom)
    End Function
    ''' <summary>
    ''' 色の設定
    ''' </summary>
    ''' <param name="R">0-255</param>
    ''' <param name="G">0-255</param>
    ''' <param name="B">0-255</param>
    ''' <returns>色</returns>
    ''' <remarks></remarks>
    Friend Function Fun_RGB(ByVal R As Byte, ByVal G As Byte, ByVal B As Byte) As System.Drawing.Color

        ' The three-argument FromArgb makes a fully opaque colour, and the Byte parameters already
        ' limit each part to 0-255.
        Return System.Drawing.Color.FromArgb(CInt(R), CInt(G), CInt(B))

    End Function
    ''' <summary>
    ''' Enterキーを押すとTABキーへ変更する  ※１改行しかないテキストBOX以外
    ''' </summary>
    ''' <param name="objControl">対象となるフォーム等　通常はMe</param>
    ''' <remarks></remarks>
    Friend Sub Sub_SetEnterSendTabKey(ByVal objControl As System.Windows.Forms.Control)
        Dim objChildControl As System.Windows.Forms.Control
        Dim blnSet As Boolean

        ' Recursion comes first for each child, so controls nested inside containers at any depth
        ' are processed too.
        For Each objChildControl In objControl.Controls
            '再帰的に探す
            Sub_SetEnterSendTabKey(objChildControl)
            ' Every control gets the handler unless its type is excluded below.
            blnSet = True
            '取得したコントロールの型で処理を分岐
            If TypeOf objChildControl Is System.Windows.Forms.TextBox Then
                ' Multiline text boxes are excluded so that Enter still inserts a line break in
                ' them.
                If CType(objChildControl, TextBox).Multiline = True Then blnSet = False
            ElseIf TypeOf objChildControl Is GrapeCity.Win.Editors.GcTextBox Then
                If CType(objChildControl, GrapeCity.Win.Editors.GcTextBox).Multiline = True Then blnSet = False
            ElseIf TypeOf objChildControl Is FarPoint.Win.Spread.FpSpread Then
                '複数起動する可能性があるSPREAD
                blnSet = False
            ElseIf TypeOf objChildControl Is System.Windows.Forms.TabControl Then
                blnSet = False
            ElseIf TypeOf objChildControl Is System.Windows.Forms.TabPage Then
                blnSet = False
            ElseIf TypeOf objChildControl Is System.Windows.Forms.GroupBox Then
                blnSet = False
            ElseIf TypeOf objChildControl Is System.Windows.Forms.Panel Then
                blnSet = False
            ElseIf TypeOf objChildControl Is System.Windows.Forms.Label Then
                blnSet = False
            ElseIf TypeOf objChildControl Is System.Windows.Forms.Button Then
                blnSet = False
            End If
            If blnSet = True Then
                ' AddHandler adds a new subscription each time, so calling this twice on the same
                ' form attaches Sub_KeyPressEnterToTab twice.
                AddHandler objChildControl.KeyDown, AddressOf Sub_KeyPressEnterToTab
            End If
        Next
    End Sub

End Module
