' Right-click menu handlers that edit the FarPoint Spread sheets of this form: pasting clipboard
' text, inserting and deleting records, and filling cells through input helper dialogs. Most
' handlers get the target spread from Fun_Spread選択. Row insert and delete branch on P_処理対象SPR, the
' name of the sheet being worked on, because each sheet groups a different number of rows per
' record. Deleting shifts later records up by copying and then trims the tail, so a sheet keeps at
' least one record. mnu所在入力_Click and mnu構造入力_Click share P_住所入力: after an address is entered, the
' next structure input appends to the cell instead of replacing it.
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the clipboard text into the active cell of sheet 0 of the spread returned by
    ''' Fun_Spread選択, then moves one cell right; nothing happens when no spread is returned.
    ''' </summary>
    Private Sub mnu貼付け_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu貼付け.Click

        Dim spr As FarPoint.Win.Spread.FpSpread = Fun_Spread選択()
        If spr Is Nothing Then Exit Sub

        spr.SuspendLayout()
        With spr
            .Sheets(0).Cells(.Sheets(0).ActiveRowIndex, .Sheets(0).ActiveColumnIndex).Text = Clipboard.GetText
        End With
        spr.Focus()
        ' SendKeys goes to whichever control has focus, so Focus must come first for RIGHT to move
        ' the spread's active cell.
        System.Windows.Forms.SendKeys.Send("{RIGHT}")
        spr.ResumeLayout(True)
        P_UpdateFlg = True

    End Sub


    ''' <summary>
    ''' One handler serves three menu items. The sender's Name picks which add-item button is passed
    ''' to Sub_項目挿入07, along with the active row of spr報告書07_現地の状況, which is the sheet used for all
    ''' three.
    ''' </summary>
    Private Sub mnu項目挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu項目挿入_滅失建物の特定.Click, mnu項目挿入_建物の状況.Click, mnu項目挿入_敷地内の状況.Click
        Try
            Dim spr As System.Windows.Forms.ToolStripMenuItem = sender
            Dim kyoukaiRow As Integer = spr報告書07_現地の状況.Sheets(0).ActiveRowIndex
            Select Case sender.name
                Case mnu項目挿入_敷地内の状況.Name
                    Call Sub_項目挿入07(cmd07申請敷地内の状況_項目追加, kyoukaiRow)
                Case mnu項目挿入_滅失建物の特定.Name
                    Call Sub_項目挿入07(cmd07滅失建物の特定_項目追加, kyoukaiRow)
                Case mnu項目挿入_建物の状況.Name
                    Call Sub_項目挿入07(cmd07申請建物の状況_項目追加, kyoukaiRow)
            End Select
            P_UpdateFlg = True
        Catch ex As Exception
            Call Sub_ErrMsg(sender.name & "_Click", Err)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a whole item from spr報告書07_現地の状況, where an item is the run of adjacent rows whose
    ''' column 2 holds the same number as the active row.
    ''' </summary>
    Private Sub mnu項目削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu項目削除.Click
        Try
            Dim spr As System.Windows.Forms.ToolStripMenuItem = sender
            Dim spr07 As FarPoint.Win.Spread.FpSpread = spr報告書07_現地の状況
            Dim kyoukaiRow As Integer = spr07.Sheets(0).ActiveRowIndex

            With spr07.Sheets(0)
                Dim kyoukaino As Integer = Val(.GetText(kyoukaiRow, 2))

                Dim start, last As Integer
                start = kyoukaiRow : last = kyoukaiRow
                ' Walks up, then down, from the active row while column 2 keeps the same value,
                ' giving the item's first and last rows; e.g. column 2 values 1,1,2,2,2,3 with row
                ' 3 active give start 2 and last 4.
                For i As Integer = kyoukaiRow To 0 Step -1
                    If CInt(Val(.GetText(i, 2))) = kyoukaino Then
                        start = i
                    Else
                        Exit For
                    End If
                Next
                For i As Integer = kyoukaiRow To .RowCount - 1
                    If CInt(Val(.GetText(i, 2))) = kyoukaino Then
                        last = i
                    Else
                        Exit For
                    End If
                Next

                ' A positive number in column 3 of the item's first row is appended to P_07削除,
                ' growing the array by one; blank or zero values are not recorded.
                If CInt(Val(.GetText(start, 3))) > 0 Then
                    ReDim Preserve P_07削除(UBound(P_07削除) + 1)
                    P_07削除(UBound(P_07削除)) = .GetText(start, 3).Trim
                End If

                .Rows(start, last).Remove()

                ' Every row after the removed block has its column 2 number lowered by one so
                ' numbering stays continuous; in the example above the remaining item 3 becomes 2.
                For i As Integer = start To .RowCount - 1
                    .Cells(i, 2).Text = (CInt(Val(.GetText(i, 2))) - 1).ToString
                Next


            End With
            P_UpdateFlg = True

        Catch ex As Exception
            Call Sub_ErrMsg(sender.name & "_Click", Err)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts an empty record at the active row of the sheet named by P_処理対象SPR, copying an
    ''' existing record's layout into it and then clearing its contents. Rows per record are 2, 1, 6
    ''' and 1 for sheets 01 to 04, and sheet 06 is handed to Sub_項目挿入06.
    ''' </summary>
    Private Sub mnu行挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu行挿入.Click

        Dim r, c As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread = Fun_Spread選択()

        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' Layout is suspended on the form, not the spread; Finally resumes it and restores the
            ' cursor on both success and error.
            Me.SuspendLayout()

            r = spr.Sheets(0).ActiveRowIndex
            c = spr.Sheets(0).ActiveColumnIndex

            Select Case P_処理対象SPR
                Case spr報告書01_登記の目的.Name
                    With spr報告書01_登記の目的.Sheets(0)
                        Dim 行数 As Integer = 2
                        Dim step2kai As Integer
                        ' Sheet 01 records are row pairs starting at even rows, so an odd active
                        ' row is moved back one; e.g. active row 5 inserts at row 4.
                        If .ActiveRowIndex Mod 2 = 0 Then
                            step2kai = .ActiveRowIndex
                        Else
                            step2kai = .ActiveRowIndex - 1
                        End If
                        .Rows.Add(step2kai, 行数)
                        ' When inserting at row 0 the old first record has been pushed down to row
                        ' 行数, so it becomes the copy source; otherwise row 0 still holds a record
                        ' and is copied.
                        If step2kai = 0 Then
                            .CopyRange(行数, 0, step2kai, 0, 行数, .ColumnCount, False)
                        Else
                            .CopyRange(0, 0, step2kai, 0, 行数, .ColumnCount, False)
                        End If
                        Call Sub_SprRowClear(spr報告書01_登記の目的.Sheets(0), step2kai, step2kai + 行数 - 1, 0, -1, False)

                        Dim kaisu As Integer
                        ' Renumbers every pair from the insertion point down: each row header
                        ' spans two rows and is labelled j \ 2 + 1, so rows 4, 6 and 8 get labels
                        ' 3, 4 and 5.
                        For j As Integer = step2kai To .RowCount - 行数 Step 行数
                            .RowHeader.Cells(j, 0).RowSpan = 行数
                            kaisu = j \ 行数 + 1
                            .Rows(j).Label = kaisu.ToString
                        Next

                    End With

                Case spr報告書02_調査した建物.Name
                    With spr報告書02_調査した建物.Sheets(0)
                        Dim 行数 As Integer = 1
                        Dim step2kai As Integer
                        step2kai = .ActiveRowIndex
                        .Rows.Add(step2kai, 行数)
                        If step2kai = 0 Then
                            .CopyRange(行数, 0, step2kai, 0, 行数, .ColumnCount, False)
                        Else
                            .CopyRange(0, 0, step2kai, 0, 行数, .ColumnCount, False)
                        End If
                        Call Sub_SprRowClear(spr報告書02_調査した建物.Sheets(0), step2kai, step2kai + 行数 - 1, 0, -1, False)
                        ' The cleared row gets a fixed height; sheet 04 does the same with 21.
                        .Rows(step2kai).Height = 42
                    End With

                Case spr報告書03_登記名義人等.Name
                    With spr報告書03_登記名義人等.Sheets(0)
                        Dim 行数 As Integer = 6
                        Dim step2kai As Integer
                        ' Rounds the active row down to the start of its six-row record; e.g.
                        ' active row 14 gives 12.
                        step2kai = ((.ActiveRowIndex \ 行数) * 行数)
                        .Rows.Add(step2kai, 行数)
                        Call Sub_SprRowsCopy(spr報告書03_登記名義人等, 1, 0, 0, 行数, step2kai)
                        Call Sub_SprRowClear(spr報告書03_登記名義人等.Sheets(0), step2kai, step2kai + 行数 - 1, 0, -1, False)

                        ' Column 0 of all six rows of a record holds its number; rewriting from
                        ' the inserted record onward raises each later record's number by one.
                        For j As Integer = step2kai To .RowCount - 行数 Step 行数
                            Dim kaisu As Integer = j \ 行数 + 1
                            .Cells(j, 0, j + 行数 - 1, 0).Text = kaisu
                        Next
                    End With

                Case spr報告書04_登記原因.Name
                    With spr報告書04_登記原因.Sheets(0)
                        Dim 行数 As Integer = 1
                        Dim step2kai As Integer = .ActiveRowIndex
                        .Rows.Add(step2kai, 行数)
                        If step2kai = 0 Then
                            .CopyRange(行数, 0, step2kai, 0, 行数, .ColumnCount, False)
                        Else
                            .CopyRange(0, 0, step2kai, 0, 行数, .ColumnCount, False)
                        End If
                        Call Sub_SprRowClear(spr報告書04_登記原因.Sheets(0), step2kai, step2kai + 行数 - 1, 0, -1, False)
                        .Rows(step2kai).Height = 21
                    End With

                Case spr報告書06_資料分析.Name
                    Call Sub_項目挿入06(r)

            End Select

            P_UpdateFlg = True

        Catch ex As Exception
            ' Finally still runs after this Exit Sub, so layout resume and cursor reset happen
            ' again there.
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Call Sub_ErrMsg(P_処理対象SPR & " " & "mnu行挿入_Click", Err)
            Exit Sub
        Finally
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Deletes the record at the active row by copying each following record one record up and then
    ''' dropping the last one; when only one record is left it is cleared instead, so the sheet
    ''' never loses its final record.
    ''' </summary>
    Private Sub mnu行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu行削除.Click

        Dim k As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread = Nothing

        Try

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            spr = Fun_Spread選択()
            If spr Is Nothing Then Exit Sub
            ' Edit mode is off while rows are moved; EditModePermanent is turned back on in both
            ' Catch and Finally.
            spr.EditModePermanent = False
            spr.EditMode = False
            spr.SuspendLayout()

            Select Case P_処理対象SPR
                Case spr報告書01_登記の目的.Name
                    With spr.Sheets(0)
                        Const 行数 As Integer = 2
                        Dim step2kai As Integer
                        If .ActiveRowIndex Mod 行数 = 0 Then
                            step2kai = .ActiveRowIndex
                        Else
                            step2kai = .ActiveRowIndex - 1
                        End If
                        ' The last copy lands on RowCount - 4, the second-to-last pair; e.g. with
                        ' 8 rows and active row 3, pairs 4-5 and 6-7 are copied onto 2-3 and 4-5,
                        ' then RowCount drops to 6.
                        For j As Integer = step2kai To .RowCount - 4 Step 行数
                            Call Sub_SprRowsCopy(spr, 0, 0, j + 行数, 行数, j)
                        Next
                        If .RowCount > 行数 Then
                            .RowCount -= 行数
                        Else ' 全部消す場合 
                            Call Sub_SprRowClear(spr.Sheets(0), .RowCount - 行数, .RowCount - 1, 0, -1, False)
                        End If
                    End With

                Case spr報告書02_調査した建物.Name
                    spr.EditMode = False
                    With spr.Sheets(0)
                        Const 行数 As Integer = 1
                        Dim step2kai As Integer
                        step2kai = .ActiveRowIndex
                        For j As Integer = step2kai To .RowCount - 行数 - 1
                            Call Sub_SprRowsCopy(spr, 0, 0, j + 行数, 行数, j)
                        Next
                        If .RowCount > 行数 Then
                            .RemoveRows(.RowCount - 行数, 行数)
                        Else ' 全部消す場合 
                            Call Sub_SprRowClear(spr.Sheets(0), .RowCount - 行数, .RowCount - 1, 0, -1, False)
                        End If
                    End With

                Case spr報告書03_登記名義人等.Name
                    With spr.Sheets(0)
                        Const 行数 As Integer = 6
                        Dim m As Integer = .ActiveRowIndex
                        ' Sheet 03 finds the record from the number in column 0 rather than the
                        ' active row: record n starts at row (n - 1) * 6.
                        Dim n As Integer = Val(.GetText(m, 0))
                        m = (n - 1) * 6
                        ' E.g. 18 rows and record 2: the loop runs only for j = 6, copying rows
                        ' 12-17 onto 6-11; rows 12-17 are then removed and column 0 is renumbered
                        ' 1 and 2.
                        For j As Integer = m To .RowCount - 行数 * 2 Step 行数
                            Call Sub_SprRowsCopy(spr, 0, 0, j + 行数, 行数, j)
                        Next
                        If .RowCount > 行数 Then
                            .RemoveRows(.RowCount - 行数, 行数)
                        Else ' 全部消す場合 
                            Call Sub_SprRowClear(spr.Sheets(0), .RowCount - 行数, .RowCount - 1, 0, -1, False)
                        End If
                        For j As Integer = 0 To .RowCount - 1 Step 行数
                            k = j \ 行数 + 1
                            .Cells(j, 0, j + 行数 - 1, 0).Text = k.ToString
                        Next
                    End With

                Case spr報告書04_登記原因.Name
                    With spr.Sheets(0)
                        Const 行数 As Integer = 1
                        Dim m As Integer = .ActiveRowIndex
                        For j As Integer = m To .RowCount - 行数 - 1
                            Call Sub_SprRowsCopy(spr, 0, 0, j + 行数, 行数, j)
                        Next
                        If .RowCount > 行数 Then
                            .RemoveRows(.RowCount - 行数, 行数)
                        Else ' 全部消す場合 
                            Call Sub_SprRowClear(spr.Sheets(0), .RowCount - 行数, .RowCount - 1, 0, -1, False)
                        End If
                    End With

                Case spr報告書06_資料分析.Name
                    With spr.Sheets(0)
                        Const 行数 As Integer = 1
                        Dim step2kai As Integer = .ActiveRowIndex
                        For j As Integer = step2kai To .RowCount - 行数 - 1
                            Call Sub_SprRowsCopy(spr, 0, 0, j + 行数, 行数, j)
                        Next
                        If .RowCount > 行数 Then
                            .RemoveRows(.RowCount - 行数, 行数)
                        Else ' 全部消す場合 
                            Call Sub_SprRowClear(spr.Sheets(0), .RowCount - 行数, .RowCount - 1, 0, -1, False)
                        End If
                    End With

                ' Sheet 07 has no row-delete action here; its items are removed by mnu項目削除_Click.
                Case spr報告書07_現地の状況.Name

            End Select
            P_UpdateFlg = True

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            If Not spr Is Nothing Then
                spr.EditModePermanent = True
                spr.ResumeLayout(True)
            End If
            Call Sub_ErrMsg(P_処理対象SPR & "  " & "mnu項目削除_Click", Err)
            Exit Sub
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            If Not spr Is Nothing Then
                spr.EditModePermanent = True
                spr.ResumeLayout(True)
            End If
            ' Because this runs in Finally, the flag is set even when the deletion fails or exits
            ' early for lack of a spread.
            P_UpdateFlg = True
        End Try

    End Sub

    ''' <summary>
    ''' Opens frm構造 with the active cell split into a roof part and the rest, then writes the
    ''' dialog's result back into the cell.
    ''' </summary>
    Private Sub mnu構造入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu構造入力.Click

        Dim T As String = ""
        Dim ty, ts As Integer
        Dim spr As FarPoint.Win.Spread.FpSpread = Fun_Spread選択()
        If spr Is Nothing Then Exit Sub

        With spr.Sheets(0)
            T = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        ts = CInt(Microsoft.VisualBasic.Compatibility.VB6.Support.PixelsToTwipsX(spr.Left))
        ty = CInt(Microsoft.VisualBasic.Compatibility.VB6.Support.PixelsToTwipsY(spr.Top))

        Call Sub_入力支援座標設定(Int入力支援Type.数字)

        With frm構造

            Dim st1 As String = ""
            Dim st2 As String = ""

            ' Splits at the first marker found in the order 葺, ぶき, 屋根, 造り, 造; st1 runs through the
            ' end of the marker and st2 is the trimmed remainder. E.g. "木造瓦葺2階建" has 葺 at position
            ' 4, giving st1 "木造瓦葺" and st2 "2階建" even though it also contains 造; text with no
            ' marker goes wholly to st2.
            If InStr(T, "葺") > 0 Then
                st1 = Mid(T, 1, InStr(T, "葺")).Trim
                st2 = Mid(T, InStr(T, "葺") + 1).Trim
            ElseIf InStr(T, "ぶき") > 0 Then
                st1 = Mid(T, 1, InStr(T, "ぶき") + 1).Trim
                st2 = Mid(T, InStr(T, "ぶき") + 2).Trim
            ElseIf InStr(T, "屋根") > 0 Then
                st1 = Mid(T, 1, InStr(T, "屋根") + 1).Trim
                st2 = Mid(T, InStr(T, "屋根") + 2).Trim
            ElseIf InStr(T, "造り") > 0 Then
                st1 = Mid(T, 1, InStr(T, "造り") + 1).Trim
                st2 = Mid(T, InStr(T, "造り") + 2).Trim
            ElseIf InStr(T, "造") > 0 Then
                st1 = Mid(T, 1, InStr(T, "造")).Trim
                st2 = Mid(T, InStr(T, "造") + 1).Trim
            Else
                st1 = ""
                st2 = T
            End If
            ' The split strings reach frm構造 through the shared G_貼付文字列 and G_貼付文字列2, which are
            ' read back after ShowDialog and cleared at the end.
            G_貼付文字列 = st1
            G_貼付文字列2 = st2

            .G_bo屋根付き = True
            .ShowDialog()
            .Dispose()
        End With

        ' When P_住所入力 is set (mnu所在入力_Click sets it), the first string is appended to the cell's
        ' existing text instead of replacing it, and the flag is reset so later calls replace
        ' again.
        If P_住所入力 Then
            P_住所入力 = False
            T += G_貼付文字列
        Else
            T = G_貼付文字列
            T += G_貼付文字列2
        End If

        With spr.Sheets(0)
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = T
        End With
        G_貼付文字列 = ""
        G_貼付文字列2 = ""
        P_UpdateFlg = True

    End Sub

    ''' <summary>
    ''' Shows the floor-area input helper for the active row through Sub_入力補助表示_床面積_SpreadCell,
    ''' passing columns 7 and 8 of that row, then sets the row height to 42; errors go to
    ''' Sub_ErrMsg.
    ''' </summary>
    Private Sub mnu床面積入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu床面積入力.Click
        Try

            Dim stT As String = ""

            Dim spr As FarPoint.Win.Spread.FpSpread = Fun_Spread選択()
            If spr Is Nothing Then Exit Sub
            With spr.Sheets(0)

                Call Sub_入力補助表示_床面積_SpreadCell(Me, spr, .ActiveRowIndex, 7, .ActiveRowIndex, 8, .ActiveRowIndex, Integer.MaxValue, True, False, 1)

                Call Sub_Spread行高さ設定_結合なし(spr, .ActiveRowIndex, 42)
            End With
            P_UpdateFlg = True

        Catch ex As Exception
            Call Sub_ErrMsg("mnu床面積入力_Click", Err)
        End Try

    End Sub

    ''' <summary>
    ''' Gets an address from MinetiaOcx21 and writes it, in full-width form, into the active cell,
    ''' then moves one cell right.
    ''' </summary>
    Private Sub mnu所在入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu所在入力.Click
        Dim stT As String = Fun_所属会都道府県()
        MinetiaOcx21.AddressStr = ""
        MinetiaOcx21.ChimeiNoKen = False
        Dim address As String
        address = MinetiaOcx21.InputAddress
        ' An empty result, or one equal to the value from Fun_所属会都道府県, leaves the cell unchanged.
        If address = "" Then Exit Sub
        If stT = address Then Exit Sub
        stT = address
        ' 丁目前の漢数字を数字に
        stT = StrConv(TyoumeMaeKanSuuzi(stT), VbStrConv.Wide)

        Dim spr As FarPoint.Win.Spread.FpSpread = Fun_Spread選択()
        If spr Is Nothing Then Exit Sub

        spr.SuspendLayout()

        With spr.Sheets(0)
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = stT
        End With
        spr.Focus()
        System.Windows.Forms.SendKeys.Send("{RIGHT}")
        spr.ResumeLayout(True)

        ' Makes the next mnu構造入力_Click append to the cell rather than overwrite it.
        P_住所入力 = True
        P_UpdateFlg = True

    End Sub

End Class
