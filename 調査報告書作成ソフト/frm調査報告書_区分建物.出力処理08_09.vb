' Writes chapters 8 and 9 of the sectional-building report into an Excel sheet, and handles the
' form's count-reflect buttons, combo-box setup, chapter 8 text-entry dialog and digit-only count
' fields. The two output steps share P_追加行数, the running row offset applied to every fixed
' template row number, and each step adjusts it when it deletes template rows. Chapter 8 must run
' before chapter 9, because chapter 9's row 198 is only correct after chapter 8's deletion is
' counted. Each count-reflect handler compares a count typed in a textbox with the entries in a
' FarPoint Spread grid, then inserts or deletes entries until they match.
Imports System.Text
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "■出力処理"

    ''' <summary>
    ''' Builds the image query for the selected surveyor, report number, chapter and row number,
    ''' sorted by display order. Only the report number is quoted, with single quotes doubled. The
    ''' ID, chapter and row number are concatenated bare, so they must be numeric text for the SQL
    ''' to parse.
    ''' </summary>
    Private Function Fun_画像情報取得SQL(ByVal str報告書番号 As String, 章 As String, 行番号 As String) As String
        Dim SQL As New StringBuilder()

        SQL.Length = 0
        SQL.AppendLine("SELECT ")
        SQL.AppendLine(" A.タイトル ")
        SQL.AppendLine(",A.撮影年月日 ")
        SQL.AppendLine(",A.備考 ")
        SQL.AppendLine(",A.ファイル名 ")

        SQL.AppendLine("FROM 調査報告書画像情報 AS A ")
        SQL.AppendLine("WHERE A.ID = " & G_選択土地家屋調査士 & " ")
        SQL.AppendLine(" AND A.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' ")
        SQL.AppendLine(" AND A.章 = " & 章 & " ")
        SQL.AppendLine(" AND A.行番号 = " & 行番号 & " ")
        SQL.AppendLine("ORDER BY A.表示順")

        Return SQL.ToString
    End Function
    'つど追加
    Private Function Fun_画像情報取得SQL(ByVal str報告書番号 As String, 章 As String, 行番号 As String, bln全景 As Boolean) As String
        Dim SQL As New StringBuilder()

        SQL.Length = 0
        SQL.AppendLine("SELECT ")
        SQL.AppendLine(" A.タイトル ")
        SQL.AppendLine(",A.撮影年月日 ")
        SQL.AppendLine(",A.備考 ")
        SQL.AppendLine(",A.ファイル名 ")

        SQL.AppendLine("FROM 調査報告書画像情報 AS A ")
        SQL.AppendLine("WHERE A.ID = " & G_選択土地家屋調査士 & " ")
        SQL.AppendLine(" AND A.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' ")
        SQL.AppendLine(" AND A.章 = " & 章 & " ")

        If bln全景 Then
            SQL.AppendLine(" AND TRIM(A.タイトル) like '全%景%写%真' ")
        Else
            SQL.AppendLine(" AND TRIM(A.タイトル) NOT like '全%景%写%真' ")
        End If

        SQL.AppendLine(" AND A.行番号 = " & 行番号 & " ")
        SQL.AppendLine("ORDER BY A.表示順")

        Return SQL.ToString
    End Function

    '８　報告書用
    Private Sub Sub_出力処理08_補足(ByRef mySht As Object)
        Dim intExcelRow As Integer = 0
        Dim strWorkText As String = ""


        ' TrimEnd makes text that holds only trailing spaces or line breaks count as empty.
        strWorkText = txt08補足_特記事項.Text
        strWorkText = strWorkText.TrimEnd()
        ' With no text and chapter omission on, the two template rows 196–197 are deleted and the
        ' offset drops by 2. Example: offset 5 deletes rows 201:202 and leaves offset 3, so
        ' chapter 9's row 198 then addresses sheet row 201.
        If strWorkText = "" Then
            If P_章省略 Then
                mySht.Range(CStr(196 + P_追加行数) & ":" & CStr(197 + P_追加行数)).Delete()
                P_追加行数 = P_追加行数 - 2
            End If
        Else
            '次の行
            Sub_EXCELCell(mySht, 197 + P_追加行数, 2, strWorkText, 0)
        End If

        ' Advances the wait dialog by one step per chapter; DoEvents lets it repaint during the
        ' long Excel work.
        frmWait.ProgressBar1.Value += 1
        Application.DoEvents()

    End Sub
    '９　報告書用
    Private Sub Sub_出力処理09_調査図(ByRef mySht As Object)
        Dim str内容 As String = ""

        Dim blnChk As Boolean = chk09_調査図_別紙のとおり.Checked

        ' The heading goes into row 198 with a filled or empty box in front of 別紙のとおり, depending
        ' on the checkbox.
        If blnChk Then
            str内容 = "09　調査図（現地案内図等）　　　　■別紙のとおり"
        Else
            str内容 = "09　調査図（現地案内図等）　　　　□別紙のとおり"
        End If
        Sub_EXCELCell(mySht, 198 + P_追加行数, 2, str内容, 0)

        Dim sbSQL As StringBuilder = New StringBuilder

        Dim intCount As Integer = 0
        Dim intRowCount As Integer = 0
        Dim blnDeleteFlg = False


        Dim intExlRow As Integer
        intCount = 0

        Dim BufArray() As String
        Dim intExcelRowA As Integer
        Dim intExcelRowB As Integer
        Dim strSaveFile As String
        Dim strFileName As String = ""
        ' Row number "0" selects the chapter's images. GetHashCode on the Integer-backed enum
        ' gives its underlying value, and ToString turns that into the bare number the query
        ' needs.
        Dim TBL画像データ As DataTable = Fun_GetTableDataMDB(Fun_画像情報取得SQL(G_報告書番号, enm章.章9.GetHashCode.ToString, "0"))
        Try
            If Not TBL画像データ Is Nothing Then
                If TBL画像データ.Rows.Count > 0 Then
                    blnDeleteFlg = True
                    If TBL画像データ.Rows.Count > 0 Then
                        ' Row 199 (plus the offset) is a template row. For each image it is copied
                        ' and inserted as a new row below the rows already added, and the picture
                        ' is placed at column 3 of that new row.
                        intExcelRowA = 199 + P_追加行数
                        For DtRow As Integer = 0 To TBL画像データ.Rows.Count - 1 Step 1
                            ' Example: offset 0 with three images puts them in rows 200, 201 and
                            ' 202; -4121 is Excel's shift-down constant for Insert.
                            intExlRow = 199 + P_追加行数 + intCount + 1
                            mySht.Range(CStr(intExcelRowA) & ":" & CStr(intExcelRowA + 1 - 1)).Copy()
                            mySht.Range(CStr(intExlRow) & ":" & CStr(intExlRow)).Insert(Shift:=-4121)
                            intCount += 1
                            intRowCount += 1
                            strFileName = TBL画像データ.Rows(DtRow)("ファイル名").ToString
                            ' The picture path is the image folder, then the chapter number as a
                            ' subfolder, then the stored file name.
                            BufArray = New String() {P_画像保存先パス, "\", enm章.章9.GetHashCode.ToString, "\", strFileName}
                            strSaveFile = String.Concat(BufArray)
                            Sub_Excel画像挿入2(mySht, intExlRow, 3, 1, 35, strSaveFile, 0)
                        Next

                        ' Ends the print area at column 39 of the last image row (202 in the
                        ' example above), then deletes the template row so the images move up one
                        ' row.
                        intExcelRowB = 199 + P_追加行数 + intCount
                        mySht.PageSetup.PrintArea = mySht.Range(mySht.Cells(1, 1), mySht.Cells(intExcelRowB, 39)).Address
                        mySht.Range(CStr(intExcelRowA) & ":" & CStr(intExcelRowA)).Delete()

                    End If
                End If
            End If
        Finally
            ' Finally disposes the table even when an Excel call throws.
            If Not TBL画像データ Is Nothing Then TBL画像データ.Dispose()
        End Try

        ' When there are no images and chapter omission is on, a checked box keeps only the
        ' heading and removes the empty image row (offset -1). An unchecked box removes both rows
        ' (offset -2).
        If Not blnDeleteFlg Then
            If P_章省略 Then
                'チェックあり
                If chk09_調査図_別紙のとおり.Checked Then
                    mySht.Range(CStr(199 + P_追加行数) & ":" & CStr(199 + P_追加行数)).Delete()
                    P_追加行数 = P_追加行数 - 1
                Else
                    mySht.Range(CStr(198 + P_追加行数) & ":" & CStr(199 + P_追加行数)).Delete()
                    P_追加行数 = P_追加行数 - 2
                End If


            End If
        End If

        frmWait.ProgressBar1.Value += 1
        Application.DoEvents()

    End Sub

#End Region

    ''' <summary>
    ''' Shows the wait cursor and suspends layout while rows are added. Cursor and layout are
    ''' restored on success in Finally and on error in Catch, and any exception is reported through
    ''' Sub_ErrMsg.
    ''' </summary>
    Private Sub cmd敷地数反映_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd敷地数反映.Click
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Me.SuspendLayout()
            'ここから敷地
            Sub_敷地数反映02()

        Catch ex As Exception
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Sub_ErrMsg("cmb敷地数反映_Click", Err())
        Finally
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End Try

    End Sub
    ''' <summary>
    ''' The current count is the number in column 0 of the last grid row, not RowCount; an empty
    ''' grid counts as 0. Val turns a non-numeric textbox into 0. Example: last row shows 3 and the
    ''' textbox says 5, so two entries are appended at RowCount. A textbox of 1 deletes entries 3
    ''' and then 2, highest first.
    ''' </summary>
    Private Sub Sub_敷地数反映02()
        Dim intMaxRow As Integer = CInt(Val(txt02敷地数.Text))
        Dim intCount As Integer = 0

        Dim intloopIndex1 As Integer  'FOR用
        With spr報告書02_建物敷地.Sheets(0)
            If .RowCount > 0 Then
                intCount = CInt(Val(.GetText(.RowCount - 1, 0)))
            End If
            If intCount < intMaxRow Then
                For intloopIndex1 = intCount + 1 To intMaxRow Step 1
                    Sub_項目挿入_02敷地(.RowCount)
                Next
            ElseIf intCount = intMaxRow Then
            Else
                For intloopIndex1 = intCount To intMaxRow + 1 Step -1
                    Sub_項目削除_02敷地(intloopIndex1)
                Next
            End If
        End With
    End Sub
    Private Sub cmd専有部分数_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd専有部分数反映.Click
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.SuspendLayout()

            '専有

            Sub_専有部分数反映02()

        Catch ex As Exception
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Sub_ErrMsg("cmd専有部分数_Click", Err())
        Finally
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End Try
    End Sub
    ''' <summary>
    ''' Same reconcile logic as the site count, applied to the exclusive-part grid, whose last row's
    ''' column 0 holds the entry number.
    ''' </summary>
    Private Sub Sub_専有部分数反映02()
        Dim intMaxRow As Integer = CInt(Val(txt02専有部分数.Text))
        Dim intCount As Integer = 0

        Dim intloopIndex1 As Integer  'FOR用
        With spr報告書02_専有部分.Sheets(0)
            If .RowCount > 0 Then
                intCount = CInt(Val(.GetText(.RowCount - 1, 0)))
            End If
            If intCount < intMaxRow Then
                For intloopIndex1 = intCount + 1 To intMaxRow Step 1
                    Sub_項目挿入_02専有(.RowCount)
                Next
            ElseIf intCount = intMaxRow Then
            Else
                For intloopIndex1 = intCount To intMaxRow + 1 Step -1
                    Sub_項目削除_02専有(intloopIndex1)
                Next
            End If
        End With
    End Sub
    Private Sub cmd03名義人数反映_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd03名義人数反映.Click
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.SuspendLayout()
            Sub_名義人数反映03()

        Catch ex As Exception
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Sub_ErrMsg("cmb名義人数反映_Click", Err())
        Finally
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End Try
    End Sub
    Private Sub Sub_名義人数反映03()
        Dim intMaxRow As Integer = CInt(Val(txt03名義人数.Text))
        Dim intCount As Integer = 0

        Dim intloopIndex1 As Integer  'FOR用
        ' At least one 名義人 is kept, and the textbox is rewritten so it matches the clamped value.
        If intMaxRow <= 1 Then
            txt03名義人数.Text = "1"
            intMaxRow = 1
        End If
        With spr報告書03_登記名義人等.Sheets(0)
            ' Each 名義人 takes six sheet rows, so 18 rows count as 3 and a target of 5 appends two
            ' blocks.
            If .RowCount > 0 Then intCount = .RowCount \ 6
            If intCount < intMaxRow Then
                For intloopIndex1 = intCount + 1 To intMaxRow Step 1
                    Sub_項目挿入_03名義人(.RowCount)
                Next
            ElseIf intCount = intMaxRow Then
            Else
                For intloopIndex1 = intCount To intMaxRow + 1 Step -1
                    Sub_項目削除_03登記名義人(intloopIndex1)
                Next
            End If
        End With
    End Sub
    Private Sub cmd04登記原因行数反映_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd04登記原因行数反映.Click

        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.SuspendLayout()

            ' Each 登記原因 is a single row, so RowCount is the count. It is clamped to at least 1,
            ' like the 名義人 count.
            Dim intMaxRow As Integer = CInt(Val(txt04登記原因行数.Text))
            Dim intCount As Integer = 0
            Dim intloopIndex1 As Integer  'FOR用
            If intMaxRow <= 1 Then
                txt04登記原因行数.Text = "1"
                intMaxRow = 1
            End If

            With spr報告書04_登記原因.Sheets(0)
                If .RowCount > 0 Then intCount = .RowCount
                If intCount < intMaxRow Then
                    For intloopIndex1 = intCount + 1 To intMaxRow Step 1
                        Sub_項目挿入_04登記原因(.RowCount)
                    Next
                ElseIf intCount = intMaxRow Then
                Else
                    ' Shrinking is one call that is given the count to keep, not one call per
                    ' removed entry as in the 敷地 and 専有 handlers.
                    Sub_項目削除_04登記原因(intMaxRow)
                End If
            End With
        Catch ex As Exception
            Me.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Sub_ErrMsg("cmd04登記原因行数反映_Click", Err())
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.ResumeLayout(True)
        End Try

    End Sub

    ''' <summary>
    ''' Same row-count reconcile as 登記原因, but only the analysis grid's layout is suspended, not the
    ''' whole form's.
    ''' </summary>
    Private Sub cmd06資料証言事実等の分析項目数反映_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd06資料証言事実等の分析項目数反映.Click
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            spr報告書06_分析.SuspendLayout()

            Dim intMaxRow As Integer = CInt(Val(txt06分析項目数.Text))
            Dim intCount As Integer = 0
            Dim intloopIndex1 As Integer  'FOR用

            If intMaxRow <= 1 Then
                txt06分析項目数.Text = "1"
                intMaxRow = 1
            End If

            With spr報告書06_分析.Sheets(0)
                If .RowCount > 0 Then intCount = .RowCount
                If intCount < intMaxRow Then
                    For intloopIndex1 = intCount + 1 To intMaxRow Step 1
                        Sub_項目挿入_06分析(.RowCount)
                    Next
                ElseIf intCount = intMaxRow Then
                Else
                    Sub_項目削除_06分析(intMaxRow)
                End If
            End With
        Catch ex As Exception
            spr報告書06_分析.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Sub_ErrMsg("cmd06登記原因行数反映_Click", Err())
        Finally
            spr報告書06_分析.ResumeLayout(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The building-type list comes back as one tab-separated string; each piece becomes one combo
    ''' item, with the caller's row and general alignment.
    ''' </summary>
    Private Sub Sub_SetSprComboBox建物種類(ByRef sheet As SheetView, intRow As Integer, ByVal intCol As Integer, ByVal intMaxLength As Integer, ByVal blnEditable As Boolean)
        Dim strCelltext As String = Fun_種類リスト取得()
        Dim arrComboBox() As String = strCelltext.Split(vbTab)

        Call Sub_SetSprComboBox(sheet, intRow, intCol, arrComboBox, intMaxLength, blnEditable, FarPoint.Win.Spread.CellHorizontalAlignment.General)
    End Sub


    ''' <summary>
    ''' Fixed choices with a blank first entry, centered. Row -1 is passed instead of a caller row,
    ''' unlike the two list helpers.
    ''' </summary>
    Private Sub Sub_SetSprComboBox第三者の権利の有無(ByRef sheet As SheetView, ByVal intCol As Integer, ByVal intMaxLength As Integer, ByVal blnEditable As Boolean)
        Dim arrComboBox() As String = {"", "有", "無"}
        Call Sub_SetSprComboBox(sheet, -1, intCol, arrComboBox, intMaxLength, blnEditable, FarPoint.Win.Spread.CellHorizontalAlignment.Center)
    End Sub
    ''' <summary>
    ''' Same as the building-type helper, but uses the roof-type list.
    ''' </summary>
    Private Sub Sub_SetSprComboBox屋根の種類(ByRef sheet As SheetView, intRow As Integer, ByVal intCol As Integer, ByVal intMaxLength As Integer, ByVal blnEditable As Boolean)

        Dim strCelltext As String = Fun_屋根リスト取得()
        Dim arrComboBox() As String = strCelltext.Split(vbTab)

        Call Sub_SetSprComboBox(sheet, intRow, intCol, arrComboBox, intMaxLength, blnEditable, FarPoint.Win.Spread.CellHorizontalAlignment.General)

    End Sub

#Region "メニュークリックイベント"
    Private Sub cmd文章入力08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd文章入力08.Click
        Dim strHead As String = ""
        Dim strCol As String = ""
        Dim strBefore As String = ""
        Dim strAfter As String = ""

        strHead = "補足特記事項"
        strCol = "補足_特記事項"
        strBefore = txt08補足_特記事項.Text

        If strHead = "" Then Exit Sub

        '処理対象をセット（文章取込後の表示更新処理で使用）
        P_処理対象SPR = txt08補足_特記事項.Name

        ' The helper dialog opens with the current supplementary text, and its position is set
        ' before ShowDialog and saved after it, keyed by the menu name.
        With frm入力補助報告書文章
            .G_種類 = "区分建物"
            .G_章 = 10
            .G_項目 = strHead
            frm入力補助報告書文章.txt内容.Text = strBefore
        End With

        Call Sub_入力支援座標設定(Int入力支援Type.文章)

        Call Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)

        frm入力補助報告書文章.ShowDialog()

        Call Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)

        frm入力補助報告書文章.Dispose()

        ' Cancel leaves the textbox unchanged. Otherwise the text is replaced with G_貼付文字列, and an
        ' empty G_貼付文字列 clears the box. P_UpdateFlg marks the form as changed.
        If G_FlgCancel Then Exit Sub

        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then strAfter = G_貼付文字列
        End If
        txt08補足_特記事項.Text = strAfter
        P_UpdateFlg = True

    End Sub

#End Region


#Region "テキストKeyPress"
    ''' <summary>
    ''' Only the digits 0–9 and Backspace pass; every other key is marked handled, so it never
    ''' reaches the textbox.
    ''' </summary>
    Private Sub txt報告書番号_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt報告書番号.KeyPress
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same digit filter on each count field keeps the Val conversions in the reflect handlers
    ''' from seeing letters typed in.
    ''' </summary>
    Private Sub txt02敷地数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt02敷地数.KeyPress
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub txt02専有部分数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt02専有部分数.KeyPress
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub txt03名義人数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt03名義人数.KeyPress
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txt04登記原因行数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt04登記原因行数.KeyPress
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub txt06分析項目数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt06分析項目数.KeyPress
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then
        Else
            e.Handled = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Column indices for the four stacked rows of the registration-purpose grid; each enum is one
    ''' row, and its values are sheet column numbers.
    ''' </summary>
    Private Enum COL_01登記の目的_1段目
        一棟 = 0
        専有部分 = 1
        表題 = 3
        滅失 = 4
    End Enum

    Private Enum COL_01登記の目的_2段目
        所在 = 0
        種類 = 1
        構造 = 3
        床面積 = 4
        附属建物 = 5
        新築 = 6
        取壊 = 7
        変更 = 11
    End Enum

    Private Enum COL_01登記の目的_3段目
        区分 = 0
        分割 = 1
        合併 = 3
        合体 = 4
        建物図面訂正 = 5
        各階平面図訂正 = 6
        更正 = 11
    End Enum

    Private Enum COL_01登記の目的_4段目
        その他 = 0
        その他内容 = 2
    End Enum

    ''' <summary>
    ''' Several members share a value, such as 内容, 区分形態_マンション and 床面積_入力ボタン, which all equal 5. VB
    ''' allows this, but converting 5 back to a name cannot tell which member was meant, so code
    ''' must use these values as numbers only.
    ''' </summary>
    Private Enum COL_02一棟の建物の形態
        項目Code = 0
        床面積連番 = 1
        タイトル列1 = 2
        タイトル列2 = 3
        床面積_追加ボタン = 4
        内容 = 5
        区分形態_マンション = 5
        区分形態_縦割 = 6
        区分形態_横割 = 7
        区分形態_その他 = 8
        区分形態_その他内容 = 11
        床面積_入力ボタン = 5
        床面積_開始階 = 6
        床面積_FromTo = 8
        床面積_終了階 = 9
        床面積 = 10
        原因日 = 6
        原因 = 11
    End Enum

    ''' <summary>
    ''' The same shared-value rule applies here: 内容, 所有権, 有 and タイトル2-adjacent 5-valued members
    ''' index the same column, as do 追加ボタン and タイトル1 at 3.
    ''' </summary>
    Private Enum COL_02専有部分
        データ番号 = 0
        項目Code = 1
        詳細番号 = 2
        タイトル1 = 3
        追加ボタン = 3
        タイトル2 = 4
        内容 = 5
        所有権 = 5
        賃借権 = 6
        地上権 = 8
        有 = 5
        無 = 6
        原因日 = 7
        原因 = 14
    End Enum

End Class
