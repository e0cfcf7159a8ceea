' Keeps the report's FarPoint Spread sheets in order when items are added or removed, handles the
' image-registration button, and reacts to clicks and edits in the sheets. Row deletion walks each
' sheet from the bottom so that removing a row never shifts a row still to be visited, and it
' relies on item numbers that the renumbering helpers write into column 0. Every insert helper
' widens the sheet first, fills the new rows through Sub_SprRowsCopy and Sub_SprRowClear, then
' fixes merged-cell spans and sequence columns. Any Change event sets P_UpdateFlg, and the
' floor-area helper exchanges text with frm入力補助床面積 through G_貼付文字列 and G_貼付文字列2.
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "Function・Sub"
    ''' <summary>
    ''' Renumbers column 0 from row 1 down, leaving row 0 untouched. A row whose column 1 reads as 0
    ''' (Val also gives 0 for blank text) starts a new item, and the rows after it share that
    ''' number. Example: column 1 values 0,1,2,0,1 give 1,1,1,2,2.
    ''' </summary>
    Private Sub Sub_項目番号再設定_02敷地()
        Dim blnImage As Boolean = False
        Dim intNo As Integer = 0
        Dim int項目 As Integer
        Dim intRow As Integer

        With spr報告書02_建物敷地.Sheets(0)
            For intRow = 1 To .RowCount - 1
                int項目 = Val(.GetText(intRow, 1))
                If int項目 = 0 Then '項目
                    intNo += 1
                End If

                .Cells(intRow, 0).Text = intNo.ToString
            Next
        End With
    End Sub
    ''' <summary>
    ''' Deletes every row whose column-0 item equals int削除番号 and stops at the first smaller number,
    ''' so it relies on column 0 ascending down the sheet. Rows with larger numbers are skipped, not
    ''' removed. Example: items 1,1,2,2,3 with 2 removes the two 2-rows, then exits at the first 1.
    ''' </summary>
    Private Sub Sub_項目削除_02専有(ByVal int削除番号 As Integer)
        Dim int項目 As Integer
        Dim intRow As Integer

        With spr報告書02_専有部分.Sheets(0)
            For intRow = .RowCount - 1 To 0 Step -1
                int項目 = Val(.GetText(intRow, 0))
                If int項目 = int削除番号 Then
                    .RemoveRows(intRow, 1)
                ElseIf int項目 < int削除番号 Then
                    Exit For
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Same numbering rule as the 敷地 sheet, applied to the 専有部分 sheet.
    ''' </summary>
    Private Sub Sub_項目番号再設定_02専有()
        Dim blnImage As Boolean = False
        Dim intNo As Integer = 0
        Dim int項目 As Integer
        Dim intRow As Integer

        With spr報告書02_専有部分.Sheets(0)
            For intRow = 1 To .RowCount - 1
                int項目 = Val(.GetText(intRow, 1))
                If int項目 = 0 Then '項目
                    intNo += 1
                End If

                .Cells(intRow, 0).Text = intNo.ToString
            Next
        End With
    End Sub
    ''' <summary>
    ''' Items here are fixed blocks of six rows, so the item number comes from the row index rather
    ''' than from any cell. Deleting item 2 removes rows 11 down to 6, and any later blocks move up
    ''' six rows and so take over the lower item numbers.
    ''' </summary>
    Private Sub Sub_項目削除_03登記名義人(ByVal int削除番号 As Integer)
        Dim int項目 As Integer
        Dim intRow As Integer

        With spr報告書03_登記名義人等.Sheets(0)
            For intRow = .RowCount - 1 To 0 Step -1
                ' Integer division, for example row 13 gives 13 \ 6 + 1 = 3.
                int項目 = intRow \ 6 + 1
                If int項目 = int削除番号 Then
                    .RemoveRows(intRow, 1)
                ElseIf int項目 < int削除番号 Then
                    Exit For
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Trims rows from the bottom until RowCount equals intData数, and never removes row 0. Example:
    ''' 5 rows and intData数 2 removes rows 4, 3 and 2. If the sheet is already at or below that
    ''' size, it exits on the first pass.
    ''' </summary>
    Private Sub Sub_項目削除_04登記原因(ByVal intData数 As Integer)
        Dim intRow As Integer

        With spr報告書04_登記原因.Sheets(0)
            For intRow = .RowCount - 1 To 1 Step -1
                If .RowCount > intData数 Then
                    .RemoveRows(intRow, 1)
                Else
                    Exit For
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Same bottom-up trimming as the 登記原因 sheet, applied to the 分析 sheet.
    ''' </summary>
    Private Sub Sub_項目削除_06分析(ByVal intData数 As Integer)
        Dim intRow As Integer

        With spr報告書06_分析.Sheets(0)
            For intRow = .RowCount - 1 To 1 Step -1
                If .RowCount > intData数 Then
                    .RemoveRows(intRow, 1)
                Else
                    Exit For
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' The button's name picks the chapter, the copy source offset and the block height (6, 7, 26
    ''' or 29 rows). Any other button leaves without changes.
    ''' </summary>
    Private Sub Sub_項目挿入_07(ByVal sender As Button)
        Dim cButton As Button = DirectCast(sender, Button)
        Dim int追加数 As Integer
        Dim int章 As Integer
        Dim intRow As Integer
        Dim intNo As Integer = spr報告書07_現地の状況_Sheet1.RowCount
        Dim intFromSRow As Integer
        Dim intCopy元COL As Integer
        Dim intNo集 As Integer
        Dim i As Integer
        Dim int採番 As Integer = 1
        Dim intCopy先Row As Integer

        Select Case cButton.Name
            Case cmd07申請敷地内の状況_項目挿入.Name
                intCopy元COL = 0
                intCopy先Row = 6
                int章 = 1
            Case cmd07滅失建物の特定_項目挿入.Name
                intCopy元COL = 6
                intCopy先Row = 7
                int章 = 2
            Case cmd07一棟建物の状況_項目挿入.Name
                intCopy元COL = 13
                intCopy先Row = 26
                int章 = 3
            Case cmd07専有部分の状況_項目挿入.Name
                intCopy元COL = 39
                intCopy先Row = 29
                int章 = 4
            Case Else
                Exit Sub
        End Select

        ' Finds the row just after the leading run of rows whose column-0 chapter is at or below
        ' int章, which assumes chapters ascend. Example: chapters 1,1,2,2,3 and int章 2 give
        ' intFromSRow 4.
        intFromSRow = 0
        With spr報告書07_現地の状況.Sheets(0)
            For i = 0 To .RowCount - 1
                If CInt(Val(.GetText(i, 0))) > int章 Then
                    Exit For
                Else
                    intFromSRow = i + 1
                End If
            Next
        End With

        With spr報告書07_現地の状況.Sheets(0)
            ' The new block's number is one more than column 2 of the row above it, or 1 when
            ' inserting at the top.
            If intFromSRow > 0 Then int採番 = CInt(Val(.Cells(intFromSRow - 1, 2).Text)) + 1
        End With

        ' At the very end of the sheet the rows are appended by raising RowCount instead of
        ' calling AddRows.
        If intFromSRow = spr報告書07_現地の状況.Sheets(0).RowCount Then
            With spr報告書07_現地の状況.Sheets(0)
                .RowCount = .RowCount + intCopy先Row
            End With
        Else
            spr報告書07_現地の状況.Sheets(0).AddRows(intFromSRow, intCopy先Row)
        End If

        ' Fills the freshly added rows at intFromSRow with the template block located by
        ' intCopy元COL.
        Sub_SprRowsCopy(spr報告書07_現地の状況, 1, 0, intCopy元COL, intCopy先Row, intFromSRow)

        With spr報告書07_現地の状況.Sheets(0)
            ' Every row of the new block carries the same block number in column 2.
            .Cells(intFromSRow, 2, intFromSRow + intCopy先Row - 1, 2).Text = int採番.ToString
            ' Each row below the new block has its column-2 number raised by one, so the numbering
            ' stays consecutive.
            For i = intFromSRow + intCopy先Row To .RowCount - 1
                .Cells(i, 2).Text = (CInt(Val(.GetText(i, 2))) + 1).ToString
            Next
        End With

    End Sub
    ''' <summary>
    ''' Adds one row at intCopy先Row by copying row intFromSRow, then extends the merged cells that
    ''' should cover it. Spans are set back to 1 before the copy so that no merge is copied, and
    ''' afterwards each span is restored one row taller.
    ''' </summary>
    Private Sub Sub_行挿入_07種類_構造(ByVal intFromSRow As Integer, ByVal intCopy先Row As Integer, ByVal COL_Button As Integer)
        Dim intNo集 As Integer
        Dim int項目 As Integer
        Dim int同一合せる列 As Integer
        Dim int同一合せる行 As Integer
        Dim int同一合せる結合 As Integer        '種類
        Dim int同一合せる区分建物名称結合 As Integer
        Dim intCopy数 As Integer = 1

        With spr報告書07_現地の状況

            int同一合せる列 = 0
            int同一合せる行 = 0
            int同一合せる結合 = 0
            int同一合せる区分建物名称結合 = 0

            int項目 = Val(.Sheets(0).GetText(intFromSRow, 1))
            intNo集 = Val(.Sheets(0).GetText(intFromSRow, 0))

            ' Chapter 3 walks upward while column 1 is 9 or more and keeps the topmost such row.
            ' Chapter 4 keeps the row itself when column 1 is 11, otherwise the row just below the
            ' nearest 11. For other chapters the row and span both stay 0.
            If intNo集 = 3 Then
                For i = intFromSRow To 0 Step -1
                    If CInt(Val(.Sheets(0).GetText(i, 1))) < 9 Then
                        Exit For
                    End If
                    int同一合せる区分建物名称結合 = .Sheets(0).Cells(i, 5).RowSpan
                    int同一合せる行 = i

                Next
            ElseIf intNo集 = 4 Then
                If int項目 = 11 Then
                    int同一合せる行 = intFromSRow
                    int同一合せる区分建物名称結合 = .Sheets(0).Cells(intFromSRow, 5).RowSpan
                Else
                    For i = intFromSRow To 0 Step -1
                        If CInt(Val(.Sheets(0).GetText(i, 1))) = 11 Then
                            Exit For
                        End If
                        int同一合せる区分建物名称結合 = .Sheets(0).Cells(i, 5).RowSpan
                        int同一合せる行 = i

                    Next
                End If
            End If

            ' These span reads happen after the insert. They assume intCopy先Row lies below
            ' intFromSRow + 1, so those cells have not moved.
            .Sheets(0).AddRows(intCopy先Row, 1)

            int同一合せる列 = .Sheets(0).Cells(intFromSRow, 6).RowSpan
            int同一合せる結合 = .Sheets(0).Cells(intFromSRow + 1, COL_Button).RowSpan

            .Sheets(0).Cells(intFromSRow, 5).RowSpan = 1
            .Sheets(0).Cells(intFromSRow, 6).RowSpan = 1
            .Sheets(0).Cells(intFromSRow, COL_Button).RowSpan = 1

            .Sheets(0).Cells(intFromSRow + 1, COL_Button).RowSpan = 1

            Sub_SprRowsCopy(spr報告書07_現地の状況, 0, 0, intFromSRow, intCopy数, intCopy先Row)
            Sub_SprRowClear(.Sheets(0), intCopy先Row, intCopy先Row + intCopy数 - 1, 4, -1, False)
            .Sheets(0).Cells(intCopy先Row, 5).RowSpan = 1

            ' The copied row gets a locked text cell in COL_Button in place of whatever cell type
            ' was copied.
            Dim xxCell_00_2 As New FarPoint.Win.Spread.CellType.TextCellType

            With .Sheets(0)
                .Cells(intCopy先Row, COL_Button).CellType = xxCell_00_2
                .Cells(intCopy先Row, COL_Button).Locked = True
                .Cells(intCopy先Row, COL_Button).BackColor = Fun_RGB(198, 215, 238)
                ' When the new row sits directly under intFromSRow, the cell at intFromSRow + 1 is
                ' the new row itself, so its span is not widened.
                If intFromSRow + 1 <> intCopy先Row Then .Cells(intFromSRow + 1, COL_Button).RowSpan = int同一合せる結合 + 1
                .Cells(int同一合せる行, 5).RowSpan = int同一合せる区分建物名称結合 + 1
                .Cells(intFromSRow, 6).RowSpan = int同一合せる列 + 1
                ' The new row's column-4 sequence is the row above plus one.
                .Cells(intCopy先Row, 4).Text = (CInt(Val(.GetText(intCopy先Row - 1, 4))) + 1).ToString
            End With

        End With
    End Sub
    ''' <summary>
    ''' Copies the two rows starting at intFromSRow into two new rows at intCopy先Row, clears them
    ''' from column 4, and locks column 5 as text. Column 4 takes the value two rows up plus one, so
    ''' a pair numbered 3,3 directly above yields 4,4.
    ''' </summary>
    Private Sub Sub_行挿入_07床面積_その他(ByVal intFromSRow As Integer, ByVal intCopy先Row As Integer)
        Dim intCopy数 As Integer = 2
        With spr報告書07_現地の状況
            .Sheets(0).AddRows(intCopy先Row, intCopy数)
            Sub_SprRowsCopy(spr報告書07_現地の状況, 0, 0, intFromSRow, intCopy数, intCopy先Row)
            Sub_SprRowClear(.Sheets(0), intCopy先Row, intCopy先Row + 1, 4, -1, False)
            Dim xxCell_00_2 As New FarPoint.Win.Spread.CellType.TextCellType
            Dim i As Integer
            With .Sheets(0)
                For i = 0 To intCopy数 - 1
                    .Cells(intCopy先Row + i, 5).CellType = xxCell_00_2
                    .Cells(intCopy先Row + i, 5).Locked = True
                    .Cells(intCopy先Row + i, 5).BackColor = Fun_RGB(198, 215, 238)
                    .Cells(intCopy先Row + i, 4).Text = (CInt(Val(.GetText(intCopy先Row + i - intCopy数, 4))) + 1).ToString
                Next
            End With
        End With
    End Sub

#End Region

#Region "バッチ処理..."

    '添付画像付加
    Private Sub cmd画像登録09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd画像登録09.Click
        ' Opens image registration for chapter 9, row 0, and writes the stored file count into the
        ' button caption.
        Try
            Dim img枚数 As Integer = 0
            img枚数 = Fun_画像登録画面起動(9, 0)
            If img枚数 = 0 Then
                cmd画像登録09.Text = "画像登録（ファイルなし）"
            Else
                cmd画像登録09.Text = "画像登録（" & img枚数.ToString & "ファイル）"
            End If
        Catch ex As Exception
            Call Sub_ErrMsg("cmd画像登録09_Click", Err)
        End Try
    End Sub

    ''' <summary>
    ''' The report is saved through Fun_調査報告書登録 first. If that fails, the function returns 0 without
    ''' opening the dialog. The count is read back from the database after the modal dialog closes
    ''' rather than taken from the dialog.
    ''' </summary>
    Private Function Fun_画像登録画面起動(ByVal int章 As Integer, Optional ByVal int行番号 As Integer = 0) As Integer
        Dim img枚数 As Integer = 0

        If Fun_調査報告書登録() = False Then
            Exit Function
        End If

        With frm画像登録
            .G_種類 = "区分建物"
            .G_報告書番号 = G_報告書番号
            .G_章 = int章
            .G_行番号 = int行番号
            .ShowDialog()
            .Dispose()
        End With

        img枚数 = Fun_画像ファイル数(int章, int行番号)

        Return img枚数

    End Function

    ''' <summary>
    ''' Counts the image rows for the selected surveyor ID, report number, chapter and row number.
    ''' COUNT(表示順) skips NULL values, and an empty or missing result gives 0.
    ''' </summary>
    Private Function Fun_画像ファイル数(ByVal int章 As Integer, Optional ByVal int行番号 As Integer = 0) As Integer
        Dim intファイル数 As Integer = 0
        Dim sb As New System.Text.StringBuilder

        sb.Length = 0
        sb.AppendLine("SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 ")
        sb.AppendLine("WHERE ID = " & G_選択土地家屋調査士 & " ")
        ' Single quotes in the report number are doubled, as the SQL string literal requires.
        sb.AppendLine("AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' ")
        sb.AppendLine("AND 章 = " & int章.ToString & " ")
        sb.AppendLine("AND 行番号 = " & int行番号.ToString)
        Using dt As DataTable = Fun_GetTableDataMDB(sb.ToString)
            If (dt IsNot Nothing) AndAlso (dt.Rows.Count > 0) Then
                intファイル数 = Val(dt.Rows(0).Item("ファイル数").ToString)
            End If
        End Using

        Return intファイル数

    End Function


#End Region

#Region "Spread..."
    Private Sub spr報告書03_登記名義人等_ButtonClicked(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書03_登記名義人等.ButtonClicked
        Dim FPS01 As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)
        Dim SV01 As FarPoint.Win.Spread.SheetView = FPS01.Sheets(0)

        Try
            FPS01.SuspendLayout() : Me.SuspendLayout()

            P_処理対象SPR = FPS01.Name

            ' In rows whose column-0 text is 4, the checkboxes in columns 3 and 4 work as a pair:
            ' checking one unchecks the other.
            If TypeOf SV01.Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                If SV01.Cells(e.Row, e.Column).Value = True Then
                    Select Case SV01.Cells(e.Row, 0).Text
                        Case 4
                            If e.Column = 3 Then
                                SV01.Cells(e.Row, 4).Value = False
                            ElseIf e.Column = 4 Then
                                SV01.Cells(e.Row, 3).Value = False
                            End If
                    End Select
                End If
            ElseIf TypeOf SV01.Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.ButtonCellType Then
                Dim int選択対象 As Integer

                int選択対象 = Val(SV01.Cells(e.Row, 0).Text)
            End If

        Catch ex As Exception
            Me.BringToFront() : FPS01.ResumeLayout(True) : Me.ResumeLayout(True)
            Call Sub_ErrMsg("spr報告書03_登記名義人等_ButtonClicked", Err)
        Finally
            Me.BringToFront() : FPS01.ResumeLayout(True) : Me.ResumeLayout(True)
        End Try
    End Sub

    ''' <summary>
    ''' The column-2 checkbox keeps a selection order in column 1. Checking an unnumbered row gives
    ''' it the highest number plus one, with the last row left out of the scan. Unchecking blanks
    ''' the number and moves every higher number down, so 1,2,3 with 2 unchecked becomes 1,blank,2.
    ''' </summary>
    Private Sub spr報告書05_資料_ButtonClicked(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書05_資料.ButtonClicked
        Dim intNo集 As Integer = 0
        Dim int項目 As Integer

        Dim row As Integer
        If e.Column <> 2 Then Exit Sub

        P_処理対象SPR = Me.spr報告書05_資料.Name
        With Me.spr報告書05_資料.Sheets(0)
            If .Cells(e.Row, e.Column).Value = True Then
                If Val(.Cells(e.Row, 1).Text) = 0 Then
                    For row = 0 To .RowCount - 2
                        If Val(.Cells(row, 1).Text) > intNo集 Then
                            intNo集 = Val(.Cells(row, 1).Text)
                        End If
                    Next
                    .Cells(e.Row, 1).Text = CStr(intNo集 + 1)
                End If
            Else
                intNo集 = Val(.Cells(e.Row, 1).Text)
                .Cells(e.Row, 1).Text = ""
                If intNo集 > 0 Then
                    For row = 0 To .RowCount - 2
                        If Val(.Cells(row, 1).Text) > intNo集 Then
                            .Cells(row, 1).Text = CStr(Val(.Cells(row, 1).Text) - 1)
                        End If
                    Next
                End If
            End If

        End With
    End Sub
#End Region
    ''' <summary>
    ''' Any edit in these sheets marks the report as changed.
    ''' </summary>
    Private Sub spr報告書_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles _
spr報告書04_登記原因.Change, spr報告書07_現地の状況.Change, spr報告書06_分析.Change, spr報告書01_登記の目的.Change, spr報告書05_資料.Change, _
spr報告書02_建物敷地.Change, spr報告書02_一棟の建物の形態.Change, spr報告書02_専有部分.Change, spr報告書03_登記名義人等.Change
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Builds a tab and ideographic-space list from the rows with column 0 equal to 7, starting at
    ''' intRow1, and shows frm入力補助床面積. Unless G_FlgCancel is set, it rebuilds those rows from the
    ''' returned G_貼付文字列. The dialog's structure text comes from G_貼付文字列2, which is cleared at the
    ''' end.
    ''' </summary>
    Private Sub Sub_入力補助表示_床面積_SpreadCell(ByVal frmCall As Form, ByRef sprWork As FarPoint.Win.Spread.FpSpread, ByVal intRow1 As Integer, ByVal intCol1 As Integer, Optional ByVal blnIs専有部分 As Boolean = False, Optional ByVal int物件種類 As Integer = frm入力補助床面積.G_enm不動産区分.区分建物)
        Dim frm As New frm入力補助床面積
        Try
            With sprWork.Sheets(0)
                Dim strWork As String = ""
                Dim str一連前 As String = ""
                Dim intCnt As Integer
                Dim intRow As Integer

                Dim int階_先頭項目With As Integer
                Dim int階_その他 As Integer
                Dim str地下差分のみ As String
                Dim sint階数1 As Integer
                Dim sint階数2 As Integer
                Dim strWork2 As String
                Dim strWork3 As String
                Dim str床面積 As String
                Dim aryBuf() As String
                Dim str分割文字 As String
                Dim intLoop As Integer
                Dim strYushoKubun As String
                Dim int開始row As Integer
                Dim strWork構造 As String
                Dim strWork階数 As String
                Dim sb貼付文字列 As System.Text.StringBuilder
                Dim sb住所 As System.Text.StringBuilder
                Dim int追加数 As Integer

                If .GetText(intRow1, 6).TrimEnd <> "" OrElse .GetText(intRow1, 9).TrimEnd <> "" Then
                    intCnt = 0

                    For intRow = intRow1 To .RowCount - 1
                        If CInt(Val(.GetText(intRow, 0))) = 7 Then

                            str一連前 = .GetText(intRow, 10)

                            strWork構造 = .GetText(intRow, 6).TrimEnd
                            strWork階数 = .GetText(intRow, 9).TrimEnd
                            If strWork階数 = "" Then
                                strWork += .GetText(intRow, 6)
                                strWork += vbTab & str一連前 & "　"
                            Else
                                str地下差分のみ = ""
                                If strWork構造.IndexOf("地下") >= 0 Then str地下差分のみ = "地下"
                                ' "階" and "地下" are stripped and full-width digits narrowed so that
                                ' Val can parse them. The floor numbers are widened again when
                                ' written.
                                sint階数1 = Val(StrConv(strWork構造.Replace("階", "").Replace("地下", "").ToString, VbStrConv.Narrow))
                                sint階数2 = Val(StrConv(strWork階数.Replace("階", "").Replace("地下", "").ToString, VbStrConv.Narrow))
                                For i = sint階数1 To sint階数2
                                    If strWork = "" Then
                                        strWork = str地下差分のみ & StrConv(i.ToString, VbStrConv.Wide) & "階"
                                    Else
                                        strWork &= str地下差分のみ & StrConv(i.ToString, VbStrConv.Wide) & "階"
                                    End If
                                    strWork &= vbTab & str一連前 & "　"
                                Next
                            End If

                        Else
                            Exit For
                        End If

                    Next
                    G_貼付文字列 = strWork.TrimEnd
                Else
                    G_貼付文字列 = ""
                End If


                frm.G_bln自動入力補助 = True
                frm.G_str構造 = G_貼付文字列2
                frm.G_bln専有部分 = blnIs専有部分
                frm.G_str物件種類 = CType(int物件種類, frm入力補助床面積.G_enm不動産区分)
                frm.chk階部分.Visible = False
                frm.ShowDialog()
                frm.Dispose()

                '行追加
                If Not G_FlgCancel Then
                    For i As Integer = intRow1 + 1 To .RowCount - 1
                        ' Always tests the row just under intRow1, because each Remove pulls the
                        ' next row up into that spot.
                        If CInt(Val(.GetText(intRow1 + 1, 0))) = 7 Then
                            .Rows(intRow1 + 1).Remove()
                        Else
                            Exit For
                        End If
                    Next

                    .Cells(intRow1, 2).RowSpan = 1

                    ' Text after a vertical tab is split off into strYushoKubun, and only the part
                    ' before it is laid out.
                    If G_貼付文字列.IndexOf(vbVerticalTab) >= 0 Then
                        strYushoKubun = G_貼付文字列.Substring(G_貼付文字列.IndexOf(vbVerticalTab) + 1)
                        G_貼付文字列 = G_貼付文字列.Substring(0, G_貼付文字列.IndexOf(vbVerticalTab))
                    End If

                    str分割文字 = "　"
                    aryBuf = G_貼付文字列.Split(str分割文字)
                    sb貼付文字列 = New System.Text.StringBuilder
                    sb住所 = New System.Text.StringBuilder

                    int追加数 = 0

                    Call Sub_SprRowClear(sprWork.Sheets(0), intRow1, intRow1, 6, 10, True)

                    For intLoop = 0 To aryBuf.Length - 1
                        If intLoop > 0 Then
                            If aryBuf(intLoop).IndexOf(vbTab) >= 0 Then
                                strWork2 = aryBuf(intLoop).Substring(0, aryBuf(intLoop).IndexOf(vbTab))
                                strWork3 = aryBuf(intLoop).Substring(aryBuf(intLoop).IndexOf(vbTab) + 1)

                                ' An entry with the same column-10 value and the same basement
                                ' status as the current row becomes the end of its range (column 9
                                ' with "～"). Otherwise a new row is inserted. Example: １階 A, ２階 A,
                                ' ３階 B gives 1階～2階 A and a new row for 3階 B.
                                If strWork3 = .GetText(intRow1 + int追加数, 10) AndAlso _
                                    ((.Cells(intRow1 + int追加数, 6).Text.IndexOf("地下") >= 0 And strWork2.IndexOf("地下") >= 0) OrElse _
                                    (.Cells(intRow1 + int追加数, 6).Text.IndexOf("地下") < 0 And strWork2.IndexOf("地下") < 0)) Then
                                    .Cells(intRow1 + int追加数, 9).Text = strWork2
                                    .Cells(intRow1 + int追加数, 8).Text = "～"
                                Else
                                    int追加数 += 1
                                    Sub_行挿入_02床面積(intRow1, intRow1 + int追加数)

                                    .Cells(intRow1 + int追加数, 0).Text = .Cells(intRow1 + int追加数 - 1, 0).Text
                                    ' The new row's column 1 counts the rows within this group,
                                    ' starting at 2 for the first added row.
                                    .Cells(intRow1 + int追加数, 1).Text = (int追加数 + 1).ToString
                                    .Cells(intRow1 + int追加数, 6).Text = strWork2
                                    .Cells(intRow1 + int追加数, 10).Text = strWork3
                                End If
                            End If
                        Else
                            If aryBuf(intLoop).IndexOf(vbTab) >= 0 Then
                                .Cells(intRow1 + int追加数, 6).Text = aryBuf(intLoop).Substring(0, aryBuf(intLoop).IndexOf(vbTab))
                                .Cells(intRow1 + int追加数, 10).Text = aryBuf(intLoop).Substring(aryBuf(intLoop).IndexOf(vbTab) + 1)
                            End If
                        End If
                    Next
                End If
                G_貼付文字列2 = ""

            End With
        Finally
            frm.Dispose()
        End Try
    End Sub


End Class
