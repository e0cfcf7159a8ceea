''' <summary>
''' Lets the user edit the word list for each category, stored as rows of the 項目 table. Choosing a
''' category in cmb種別 reloads spr項目 from the table, ordered by 表示順. If the table holds nothing for
''' 【土地】地目, 建物種類, 屋根種類 or 構成材料, the grid is filled from a tab-separated built-in list instead. The
''' grid is edited in place through the right-click menu and the up/down buttons, and nothing is
''' written until 登録. Saving replaces every row of the category with the sheet's non-empty
''' first-column cells.
''' </summary>
Friend Class frm報告書単語登録
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared right-click menu; its items are cleared and added again on every right-click in
    ''' spr項目.
    ''' </summary>
    Private cms As New ContextMenuStrip
    ''' <summary>
    ''' Category to preselect when the form opens. It is read only in Load, so it must be set before
    ''' the form is shown; an empty value leaves no category selected and 登録 disabled.
    ''' </summary>
    Public G_単語登録種別 As String
	''' <summary>
	''' Reloads the grid before setting the caption. Most cases show the item text unchanged, but
	''' 建物種類, 屋根種類, 構成材料 and 特殊構造 get a longer caption. Items with no case of their own, such as the
	''' 画像タイトル entries and 調査図タイトル, fall to Case Else and show their own text.
	''' </summary>
	Private Sub cmb種別_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb種別.SelectedIndexChanged
        Call Sub_項目表示()

        Select Case cmb種別.Text

            Case "【土地】登記の目的"
                lbl説明.Text = "【土地】登記の目的"

            Case "【建物】登記の目的"
                lbl説明.Text = "【建物】登記の目的"

            Case "【区分】登記の目的"
                lbl説明.Text = "【区分】登記の目的"

            Case "【土地】地目"
                lbl説明.Text = "【土地】地目"

            Case "本人確認方法"
                lbl説明.Text = "本人確認方法"

            Case "名義人との関係：親族"
                lbl説明.Text = "名義人との関係：親族"

            Case "名義人との関係：管理者"
                lbl説明.Text = "名義人との関係：管理者"

            Case "名義人との関係：その他"
                lbl説明.Text = "名義人との関係：その他"

            Case "【土地】登記原因"
                lbl説明.Text = "【土地】登記原因"

            Case "【建物】登記原因"
                lbl説明.Text = "【建物】登記原因"

            Case "【区分】登記原因"
                lbl説明.Text = "【区分】登記原因"

            Case "境界標の種類"
                lbl説明.Text = "境界標の種類"

            Case "変換パラメータ"
                lbl説明.Text = "変換パラメータ"

            Case "任意座標"
                lbl説明.Text = "任意座標"

            Case "使用機器"
                lbl説明.Text = "使用機器"

            Case "観測方法"
                lbl説明.Text = "観測方法"

            Case "点名"
                lbl説明.Text = "点名"

            Case "等級・種別"
                lbl説明.Text = "等級・種別"

            Case "標識"
                lbl説明.Text = "標識"

            Case "名称・種別"
                lbl説明.Text = "名称・種別"

            Case "地物の名称"
                lbl説明.Text = "地物の名称"

            Case "建物種類"
                lbl説明.Text = "建物の種類"

            Case "屋根種類"
                lbl説明.Text = "建物の構造（屋根）"

            Case "構成材料"
                lbl説明.Text = "建物の構造（構成材料）"

            Case "特殊構造"
                lbl説明.Text = "建物の構造（特殊構造）"

            Case "主附の別及び符号"
                lbl説明.Text = "主附の別及び符号"

            Case "【区分】申請人符号"
                lbl説明.Text = "【区分】申請人符号"

            Case "【区分】区分形態"
                lbl説明.Text = "【区分】区分形態"

            Case Else
                lbl説明.Text = cmb種別.Text
        End Select
        cmd登録.Enabled = True
	End Sub


	''' <summary>
	''' The message appears after every click. Sub_項目登録 returns silently when no category is chosen,
	''' and its result is not checked here.
	''' </summary>
	Private Sub cmd登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd登録.Click
		Call Sub_項目登録()

        MsgBox("登録しました。", MsgBoxStyle.Information)
	End Sub
	
	Private Sub cmd閉じる_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd閉じる.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' The order of the Items.Add calls is the order of the dropdown.
	''' </summary>
	Public Sub frm単語登録_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'フォームのアイコンをMDIMainと同じにする
		Me.Icon = mdiMain.Icon
		
		'処理中はマウスポインタを砂時計にする
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		'行クリア
        spr項目.Sheets(0).RowCount = 0

		'コンボボックス初期化
		cmb種別.Items.Clear()
		cmb種別.Items.Add("【土地】登記の目的")
		cmb種別.Items.Add("【建物】登記の目的")
		cmb種別.Items.Add("【区分】登記の目的")
		cmb種別.Items.Add("【土地】地目")
		cmb種別.Items.Add("本人確認方法")
		cmb種別.Items.Add("名義人との関係：親族")
		cmb種別.Items.Add("名義人との関係：管理者")
		cmb種別.Items.Add("名義人との関係：その他")
		cmb種別.Items.Add("【土地】登記原因")
		cmb種別.Items.Add("【建物】登記原因")
		cmb種別.Items.Add("【区分】登記原因")
		cmb種別.Items.Add("境界標の種類")
		cmb種別.Items.Add("変換パラメータ")
		cmb種別.Items.Add("任意座標")
		cmb種別.Items.Add("使用機器")
		cmb種別.Items.Add("観測方法")
		cmb種別.Items.Add("点名")
		cmb種別.Items.Add("等級・種別")
		cmb種別.Items.Add("標識")
		cmb種別.Items.Add("名称・種別")
		cmb種別.Items.Add("地物の名称")
		cmb種別.Items.Add("建物種類")
		cmb種別.Items.Add("屋根種類")
		cmb種別.Items.Add("構成材料")
		cmb種別.Items.Add("特殊構造")
        cmb種別.Items.Add("【区分】申請人符号")
        cmb種別.Items.Add("【区分】区分形態")


        '主附の別及び符号を単語登録できるようにする
        cmb種別.Items.Add("主附の別及び符号")
        cmb種別.Items.Add("【土地】画像タイトル")
        cmb種別.Items.Add("【建物】画像タイトル")
        cmb種別.Items.Add("【区分】画像タイトル")

		cmb種別.Items.Add("調査図タイトル")

        ' A preset category is put straight into the combo text and 登録 is enabled without waiting
        ' for a selection change.
        If G_単語登録種別 <> "" Then
            cmb種別.Text = G_単語登録種別
            cmd登録.Enabled = True
        Else
            cmb種別.SelectedIndex = -1
            cmd登録.Enabled = False
        End If

        '全項目IME入力モードを日本語入力にする
        Call ChangeIMEMode(spr項目.Handle.ToInt32, 1)

        '処理を終えたらマウスポインタを元に戻す
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' With no selected range, only the active cell's text is cleared. Otherwise the selected rows
    ''' are removed, and at least one row is kept so the grid never ends up empty.
    ''' </summary>
    Public Sub mnu行削除_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles mnu行削除.Click
        Dim ｼｰﾄ As FarPoint.Win.Spread.SheetView
        Dim sel As FarPoint.Win.Spread.Model.CellRange

        ｼｰﾄ = spr項目.Sheets(0)

        If IsNothing(ｼｰﾄ.GetSelection(0)) = True Then
            ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex, ｼｰﾄ.ActiveColumnIndex).Text = ""
        Else
            sel = ｼｰﾄ.GetSelection(0)
            ｼｰﾄ.RemoveRows(sel.Row, sel.RowCount)

            If ｼｰﾄ.RowCount = 0 Then
                ｼｰﾄ.RowCount = 1
            End If
        End If

        ｼｰﾄ = Nothing
    End Sub

    ''' <summary>
    ''' Adds exactly one row, above the first selected row or above the active row, however many
    ''' rows are selected.
    ''' </summary>
    Public Sub mnu行挿入_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles mnu行挿入.Click
        Dim ｼｰﾄ As FarPoint.Win.Spread.SheetView
        Dim sel As FarPoint.Win.Spread.Model.CellRange

        'ｼｰﾄにｱｸｾｽ
        ｼｰﾄ = spr項目.Sheets(0)

        '選択範囲にｱｸｾｽ
        sel = ｼｰﾄ.GetSelection(0)

        '選択範囲の行を挿入(列は意味無し)
        If sel Is Nothing Then
            ｼｰﾄ.AddRows(ｼｰﾄ.ActiveRowIndex, 1)
        Else
            ｼｰﾄ.AddRows(sel.Row, 1)
        End If

        ' 1000 rows is the cap used by every path that grows the grid. Inserting into a full grid
        ' drops its last row.
        If ｼｰﾄ.RowCount > 1000 Then
            ｼｰﾄ.RowCount = 1000
        End If

        ｼｰﾄ = Nothing

    End Sub

    Public Sub mnu最終行追加_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles mnu最終行追加.Click
        Dim ｼｰﾄ As FarPoint.Win.Spread.SheetView

        'ｼｰﾄにｱｸｾｽ
        ｼｰﾄ = spr項目.Sheets(0)

        '最終行に追加(行数 1増加)
        ｼｰﾄ.RowCount = ｼｰﾄ.RowCount + 1

        If ｼｰﾄ.RowCount > 1000 Then
            ｼｰﾄ.RowCount = 1000
        End If

        ｼｰﾄ = Nothing
    End Sub

    ''' <summary>
    ''' Clears the grid and fills column 0 with 内容 from each 項目 row of the current category. When
    ''' there are none, it falls back to a built-in list, then appends blank rows for typing.
    ''' </summary>
    Private Sub Sub_項目表示()
        Dim MainSql As String
        Dim ｼｰﾄ As FarPoint.Win.Spread.SheetView

        Dim i As Integer
        Dim AA As String
        Dim BB As String
        Dim 種別 As String

        種別 = cmb種別.Text
        If 種別 = "" Then Exit Sub

        ' Single quotes are doubled so the category text stays inside the SQL literal; a'b becomes
        ' a''b.
        MainSql = "SELECT * FROM 項目 WHERE 種別 = '" & Replace(種別, "'", "''") & "' ORDER BY 表示順"

        ｼｰﾄ = spr項目.Sheets(0)
        ｼｰﾄ.RowCount = 0


        ' A Nothing result from the query is treated the same as zero rows.
        Using 単語 As DataTable = Fun_GetTableDataMDB(MainSql)
            If 単語 Is Nothing = False AndAlso 単語.Rows.Count > 0 Then
                ｼｰﾄ.RowCount = 単語.Rows.Count
                For i = 0 To 単語.Rows.Count - 1
                    ｼｰﾄ.Cells(i, 0).Text = 単語.Rows.Item(i).Item("内容").ToString
                Next
            End If
        End Using


        ' The built-in list is used only when the table had no rows for this category. Saving an
        ' empty grid therefore brings the list back the next time the category is opened.
        If ｼｰﾄ.RowCount = 0 Then
            AA = ""

            Select Case cmb種別.Text
                Case "【土地】地目"
                    AA = Fun_地目リスト取得()

                Case "建物種類"
                    AA = Fun_種類リスト取得()

                Case "屋根種類"
                    AA = Fun_屋根リスト取得()

                Case "構成材料"
                    AA = Fun_構造リスト取得()
            End Select

            If Len(AA) >= 1 Then
                ' A leading tab is removed so the first entry is not an empty string.
                If InStr(1, AA, vbTab) = 1 Then
                    AA = Mid(AA, 2)
                End If
            End If

            ' Splits on tabs, one row per piece. For example, A<tab>B gives rows A and B, while
            ' A<tab><tab>B gives A, an empty row, and B.
            Do Until AA = ""
                If InStr(AA, vbTab) > 0 Then
                    BB = Microsoft.VisualBasic.Left(AA, InStr(AA, vbTab) - 1)
                    AA = Mid(AA, InStr(AA, vbTab) + 1)
                Else
                    BB = AA
                    AA = ""
                End If
                ｼｰﾄ.RowCount = ｼｰﾄ.RowCount + 1
                ｼｰﾄ.Cells(ｼｰﾄ.RowCount - 1, 0).Text = BB
            Loop
        End If
        ｼｰﾄ.RowCount = ｼｰﾄ.RowCount + 10
        ' After the ten blank rows appended for new entries, the total is capped at 1000.
        If ｼｰﾄ.RowCount > 1000 Then
            ｼｰﾄ.RowCount = 1000
        End If


        ｼｰﾄ = Nothing
    End Sub

    ''' <summary>
    ''' Builds one DELETE for the whole category, then one INSERT per non-empty cell, and runs them
    ''' as one list in that order. 表示順 is the row index plus one, so blank rows leave gaps but keep
    ''' the order. For example, words in rows 0 and 2 are stored as 1 and 3.
    ''' </summary>
    Private Sub Sub_項目登録()
        Dim 種別 As String
        ' Short is wide enough because the grid is capped at 1000 rows.
        Dim A As Short
        Dim B As Integer
        Dim strSQL As New List(Of String)
        Dim 項目 As String
        Dim ｼｰﾄ As FarPoint.Win.Spread.SheetView

        種別 = cmb種別.Text
        If 種別 = "" Then Exit Sub

        strSQL.Clear()
        strSQL.Add("DELETE * FROM 項目 WHERE 種別 = '" & Replace(種別, "'", "''") & "'")
        ｼｰﾄ = spr項目.Sheets(0)

        For A = 0 To ｼｰﾄ.RowCount - 1

            項目 = ｼｰﾄ.Cells(A, 0).Text

            If 項目 <> "" Then
                strSQL.Add("INSERT INTO 項目 (種別, 表示順, 内容) VALUES ('" & Replace(種別, "'", "''") & "', " & (A + 1).ToString & ", '" & Replace(項目, "'", "''") & "')")
            End If

        Next
        ｼｰﾄ = Nothing

        ' The DELETE is first in the list, ahead of all the INSERTs for the category.
        B = Fun_ExcuteNonQuery(strSQL)
    End Sub

    Private Sub spr項目_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr項目.CellClick
        Dim loc As System.Drawing.Point

        'Spreadのヘッダーを押されたら終了
        If e.ColumnHeader = True Then Exit Sub
        ' The menu items are put into the shared context menu on every right-click. They are not
        ' parked in the hidden mnu項目: Mono keeps an item moved out of a hidden menu hidden.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            cms.Items.Clear()
            cms.Items.Add(mnu行挿入)
            cms.Items.Add(mnu行削除)
            cms.Items.Add(mnuLine1)
            cms.Items.Add(mnu最終行追加)

            ' Cursor.Position is in screen coordinates and is converted to form coordinates
            ' because the menu is shown relative to Me.
            loc = Cursor.Position
            loc = Me.PointToClient(loc)
            cms.Show(Me, loc.X, loc.Y)
        End If

    End Sub

    ''' <summary>
    ''' The cell editor is a separate control with its own handle, so it needs its own IME setting
    ''' in addition to the grid's.
    ''' </summary>
    Private Sub spr項目_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr項目.EditModeOn
        '全項目IME入力モードを日本語入力にする
        spr項目.ImeMode = Windows.Forms.ImeMode.Hiragana
        Call ChangeIMEMode(spr項目.Handle.ToInt32, 1)

        spr項目.EditingControl.ImeMode = Windows.Forms.ImeMode.Hiragana
        Call ChangeIMEMode(spr項目.EditingControl.Handle.ToInt32, 1)
    End Sub

    ''' <summary>
    ''' The Japanese input mode is set again whenever focus enters the grid.
    ''' </summary>
    Private Sub spr項目_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr項目.Enter
        '全項目IME入力モードを日本語入力にする
        spr項目.ImeMode = Windows.Forms.ImeMode.Hiragana
        Call ChangeIMEMode(spr項目.Handle.ToInt32, 1)
    End Sub

    ''' <summary>
    ''' The input mode is set again on each move to another cell.
    ''' </summary>
    Private Sub spr項目_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr項目.LeaveCell
        '全項目IME入力モードを日本語入力にする
        spr項目.ImeMode = Windows.Forms.ImeMode.Hiragana
        Call ChangeIMEMode(spr項目.Handle.ToInt32, 1)
    End Sub

    ''' <summary>
    ''' Swaps column 0 of the active row with the row above, then moves the active cell up so
    ''' repeated clicks keep carrying the same word. Nothing happens on row 0. ActiveRowIndex stays
    ''' the same until SetActiveCell, so the swap reads the same row throughout.
    ''' </summary>
    Private Sub cmdUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUP.Click
        Dim 退避 As String
        Dim ｼｰﾄ As FarPoint.Win.Spread.SheetView

        ｼｰﾄ = spr項目.Sheets(0)

        If ｼｰﾄ.ActiveRowIndex > 0 Then
            退避 = ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex, 0).Text
            ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex, 0).Text = ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex - 1, 0).Text
            ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex - 1, 0).Text = 退避
            ｼｰﾄ.SetActiveCell(ｼｰﾄ.ActiveRowIndex - 1, 0)
        End If

        ｼｰﾄ = Nothing

    End Sub

    ''' <summary>
    ''' Mirror of cmdUP: swaps with the row below and follows it down. Nothing happens on the last
    ''' row.
    ''' </summary>
    Private Sub cmdDOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDOWN.Click
        Dim 退避 As String
        Dim ｼｰﾄ As FarPoint.Win.Spread.SheetView

        ｼｰﾄ = spr項目.Sheets(0)

        If ｼｰﾄ.ActiveRowIndex < (ｼｰﾄ.RowCount - 1) Then
            退避 = ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex, 0).Text
            ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex, 0).Text = ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex + 1, 0).Text
            ｼｰﾄ.Cells(ｼｰﾄ.ActiveRowIndex + 1, 0).Text = 退避
            ｼｰﾄ.SetActiveCell(ｼｰﾄ.ActiveRowIndex + 1, 0)
        End If

        ｼｰﾄ = Nothing
    End Sub

End Class
