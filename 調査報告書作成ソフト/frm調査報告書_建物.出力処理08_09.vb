' Writes the chapter 8 and chapter 9 parts of a building survey report into an Excel worksheet,
' and also sets up the form's input grids and helper dialogs. The two output procedures share
' P_追加行数, a running row offset left by earlier sections. Each one finds its base rows through that
' offset and lowers it when it removes an unused section, so they must run in order on the same
' sheet. Chapter 9 image rows come from the 調査報告書画像情報 table through Fun_画像情報取得SQL. The dialog
' handlers pass values in and out through the shared G_貼付文字列 and G_FlgCancel, and the enums hold
' grid column indexes.
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    'Fun画像情報取得SQL
    Private Function Fun_画像情報取得SQL(ByVal str報告書番号 As String, ByVal 章 As String, ByVal 行番号 As String, ByVal bln全景 As Boolean) As String
        Dim sb As New System.Text.StringBuilder
        sb.Length = 0
        sb.AppendLine("SELECT ")
        sb.AppendLine(" A.タイトル ")
        sb.AppendLine(",A.撮影年月日 ")
        sb.AppendLine(",A.備考 ")
        sb.AppendLine(",A.ファイル名 ")
        sb.AppendLine("FROM 調査報告書画像情報 AS A ")
        ' G_選択土地家屋調査士, 章 and 行番号 are put into the query without quotes, so each must be numeric
        ' text or the statement will not parse.
        sb.AppendLine("WHERE A.ID = " & G_選択土地家屋調査士 & " ")
        ' Only the report number is quoted, and its single quotes are doubled first; for example
        ' 12'3 becomes '12''3'.
        sb.AppendLine(" AND A.報告書番号 = '" & str報告書番号.Replace("'", "''") & "' ")
        sb.AppendLine(" AND A.章 = " & 章 & " ")
        ' The pattern 全%景%写%真 matches a trimmed title that starts with 全 and ends with 真, with 景
        ' and 写 in that order and any characters between them, such as 全景写真 or 全 景 写 真. The flag
        ' picks whether such titles are kept or left out.
        If bln全景 = True Then
            '全景が含まれる場合
            sb.AppendLine(" AND TRIM(A.タイトル) like '全%景%写%真' ")
        Else
            '全景が含まれない場合
            sb.AppendLine(" AND TRIM(A.タイトル) NOT like '全%景%写%真' ")
        End If
        sb.AppendLine(" AND A.行番号 = " & 行番号 & " ")
        ' Rows come back in 表示順 order, so images are placed on the sheet in that order.
        sb.AppendLine("ORDER BY A.表示順")
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Writes the supplementary notes of chapter 8 into the sheet, or removes their two rows when
    ''' there is nothing to print.
    ''' </summary>
    Private Sub Sub_出力処理08_補足(ByRef mySht As Object)
        Dim r As Integer = 0
        Dim str補足事項 As String = ""


        str補足事項 = txt08補足_特記事項.Text.TrimEnd

        ' Trailing spaces and line breaks are trimmed first, so text made only of them counts as
        ' empty.
        If str補足事項 = "" Then
            If P_章省略 = True Then
                ' With offset 3, rows 157:158 are deleted and the offset drops to 1. Every later
                ' section then reads rows two higher than before.
                mySht.Range((154 + P_追加行数).ToString & ":" & (155 + P_追加行数).ToString).Delete()
                P_追加行数 = P_追加行数 - 2
            End If
        Else
            ' The text goes to column 2 of the second row of the pair; the first row, 154+offset,
            ' is left untouched here.
            Call Sub_EXCELCell(mySht, 155 + P_追加行数, 2, str補足事項, 0)
        End If
    End Sub

    ''' <summary>
    ''' Writes the chapter 9 heading, then one row per registered image below it. When there are no
    ''' images and the chapter may be omitted, it removes the rows instead.
    ''' </summary>
    Private Sub Sub_出力処理09_調査図(ByRef mySht As Object)
        Dim bln画像出力済 As Boolean
        Dim i As Integer
        Dim k As Integer
        Dim sb画像情報取得SQL As System.Text.StringBuilder
        Dim str画像情報取得SQL As String
        Dim str現地案内図別紙 As String = ""
        Dim bln現地案内図別紙 As Boolean = chk09_調査図_別紙のとおり.Checked

        ' The heading shows ■ when the 別紙のとおり box is checked and □ when it is not.
        If bln現地案内図別紙 = True Then
            str現地案内図別紙 = "09　調査図（現地案内図等）　　　　■別紙のとおり"
        Else
            str現地案内図別紙 = "09　調査図（現地案内図等）　　　　□別紙のとおり"
        End If
        Call Sub_EXCELCell(mySht, 156 + P_追加行数, 2, str現地案内図別紙, 0)
        '--------------------------------------------------------------------------
        '埋込型・
        '--------------------------------------------------------------------------
        '表示データの取得
        sb画像情報取得SQL = New System.Text.StringBuilder
        str画像情報取得SQL = ""

        i = 0
        k = 0
        bln画像出力済 = False
        i = 0

        ' Asks for chapter 9 images registered on row number 0, the same row number
        ' cmd画像登録09_Click uses.
        str画像情報取得SQL = Fun_画像情報取得SQL(G_報告書番号, enm章.章9.GetHashCode.ToString, "0")

        Using tbl画像情報 As DataTable = Fun_GetTableDataMDB(str画像情報取得SQL)
            If tbl画像情報 IsNot Nothing AndAlso tbl画像情報.Rows.Count > 0 Then
                If tbl画像情報.Rows.Count > 0 Then
                    'データ取得
                    bln画像出力済 = True

                    Dim j As Integer
                    Dim m As Integer
                    ' Row j, 157+offset, is the template row. Each image gets a copy of it
                    ' inserted below, and the template itself is deleted once the loop ends.
                    j = 157 + P_追加行数

                    For m = 0 To tbl画像情報.Rows.Count - 1
                        '行の挿入
                        Dim i行目 As Integer = 157 + P_追加行数 + i + 1
                        mySht.Range(j.ToString & ":" & (j + 1 - 1).ToString).Copy()
                        ' -4121 is Excel's shift-down constant, so existing rows move down instead
                        ' of being overwritten.
                        mySht.Range(i行目.ToString & ":" & i行目.ToString).Insert(Shift:=-4121)
                        i = i + 1
                        k = k + 1
                        ' The SQL variable is reused here to hold the image file name.
                        str画像情報取得SQL = tbl画像情報.Rows(m)("ファイル名").ToString
                        ' Image files are looked for in a subfolder named after the chapter number
                        ' under P_画像保存先パス.
                        Dim str画像パス As String = P_画像保存先パス & "\" & enm章.章9.GetHashCode.ToString & "\" & str画像情報取得SQL
                        Sub_Excel画像挿入2(mySht, i行目, 2, 1, 38, str画像パス, 0)
                    Next

                    ' k is the last image row, 159 in the two-image example. The print area runs
                    ' from A1 to column 42 of that row.
                    k = 157 + P_追加行数 + i
                    '印刷範囲設定
                    mySht.PageSetup.PrintArea = mySht.Range(mySht.Cells(1, 1), mySht.Cells(k, 42)).Address

                    '余分な行削除
                    mySht.Range(j.ToString & ":" & j.ToString).Delete()

                End If

            End If
        End Using

        ' Rows are removed only when no image was written and P_章省略 allows the chapter to be left
        ' out.
        If bln画像出力済 = False Then
            If P_章省略 = True Then
                ' When 別紙のとおり is checked, the heading row stays and only the empty image row is
                ' deleted; otherwise both rows go and the offset drops by 2.
                If chk09_調査図_別紙のとおり.Checked = True Then
                    'スプレッドデータなし
                    mySht.Range((157 + P_追加行数).ToString & ":" & (157 + P_追加行数).ToString).Delete()
                    P_追加行数 = P_追加行数 - 1
                Else
                    'スプレッドデータなし
                    mySht.Range((156 + P_追加行数).ToString & ":" & (157 + P_追加行数).ToString).Delete()
                    P_追加行数 = P_追加行数 - 2
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Makes Enter move to the next cell across, wrapping to the next row, and Shift+Enter move
    ''' back.
    ''' </summary>
    Private Sub Sub_Spread設定(ByVal sprTarget As FarPoint.Win.Spread.FpSpread)

        Dim input_map As New FarPoint.Win.Spread.InputMap

        input_map = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)

        ' The WhenAncestorOfFocused map applies while a cell editor has focus, so the keys act the
        ' same during editing. Shift+Enter is mapped only in this mode.
        input_map = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap)
    End Sub
    ''' <summary>
    ''' Maps Enter and Tab to no action in both modes, so neither key moves the active cell.
    ''' </summary>
    Private Sub Sub_Spread設定2(ByVal sprTarget As FarPoint.Win.Spread.FpSpread)

        Dim input_map As New FarPoint.Win.Spread.InputMap

        input_map = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Tab, Keys.None), FarPoint.Win.Spread.SpreadActions.None)

        input_map = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Tab, Keys.None), FarPoint.Win.Spread.SpreadActions.None)
    End Sub
    ''' <summary>
    ''' Makes Enter move down one row and Shift+Enter move up one row.
    ''' </summary>
    Private Sub Sub_Spread設定次の行(ByVal sprTarget As FarPoint.Win.Spread.FpSpread)

        Dim input_map As New FarPoint.Win.Spread.InputMap

        input_map = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)


        input_map = sprTarget.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextRow)
        input_map.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousRow)
    End Sub
    Private Sub Sub_SetSprComboBox建物種類(ByRef sheet As FarPoint.Win.Spread.SheetView, intRow As Integer, intCol As Integer, intMaxLength As Integer, blnEditable As Boolean)
        Dim str建物種類リスト As String = Fun_種類リスト取得()
        ' Fun_種類リスト取得 returns one tab-separated string, and each piece becomes a combo item.
        Dim a_var項目 As String() = str建物種類リスト.Split(New Char() {Microsoft.VisualBasic.vbTab})

        Call Sub_SetSprComboBox(sheet, intRow, intCol, a_var項目, intMaxLength, blnEditable, FarPoint.Win.Spread.CellHorizontalAlignment.General)
    End Sub
    Private Sub Sub_SetSprComboBox第三者の権利の有無(ByRef sheet As FarPoint.Win.Spread.SheetView, intCol As Integer, intMaxLength As Integer, blnEditable As Boolean)
        ' The leading empty entry lets the user pick no value. The grid call passes -1 as the row.
        Dim str第三者の権利の有無リスト As String() = {"", "有", "無"}

        Call Sub_SetSprComboBox(sheet, -1, intCol, str第三者の権利の有無リスト, intMaxLength, blnEditable, FarPoint.Win.Spread.CellHorizontalAlignment.Center)
    End Sub
    ''' <summary>
    ''' Fills a combo cell from the tab-separated list returned by Fun_屋根リスト取得.
    ''' </summary>
    Private Sub Sub_SetSprComboBox屋根の種類(ByRef sheet As FarPoint.Win.Spread.SheetView, intRow As Integer, intCol As Integer, intMaxLength As Integer, blnEditable As Boolean)
        Dim str屋根リスト As String = Fun_屋根リスト取得()
        Dim a_var項目 As String() = str屋根リスト.Split(New Char() {Microsoft.VisualBasic.vbTab})

        Call Sub_SetSprComboBox(sheet, intRow, intCol, a_var項目, intMaxLength, blnEditable, FarPoint.Win.Spread.CellHorizontalAlignment.General)
    End Sub
    ''' <summary>
    ''' Opens the image registration dialog for chapter 9, then reloads chapter 9 so the form shows
    ''' the changes.
    ''' </summary>
    Private Sub cmd画像登録09_Click(sender As Object, e As EventArgs) Handles cmd画像登録09.Click
        Try
            ' The report is saved first. If saving returns False, the dialog is not opened.
            If Fun_調査報告書登録() = False Then
                Exit Sub
            End If

            With frm画像登録
                .G_種類 = "建物"
                .G_報告書番号 = G_報告書番号
                .G_章 = enm章.章9
                .G_行番号 = 0
                .ShowDialog()
                .Dispose()
            End With
            Sub_調査報告書読込_9章(G_選択土地家屋調査士, G_報告書番号)
        Catch ex As Exception
            ' Any failure is reported through Sub_ErrMsg, and the handler returns without
            ' reloading.
            Sub_ErrMsg("cmd画像登録09_Click", Err)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sentence input helper with the current supplementary notes and writes the chosen
    ''' text back.
    ''' </summary>
    Private Sub cmd文章入力08_Click(sender As Object, e As EventArgs) Handles cmd文章入力08.Click
        Dim str項目名 As String = ""
        Dim ctlName As String = ""
        Dim 自社担当者 As String = ""
        Dim G_貼付文字列2 As String = ""

        str項目名 = "補足特記事項"
        ctlName = "補足_特記事項"
        自社担当者 = txt08補足_特記事項.Text

        If str項目名 = "" Then
            Exit Sub
        End If

        With frm入力補助報告書文章
            .G_種類 = "建物"
            .G_章 = enm章.章10
            .G_項目 = str項目名
            frm入力補助報告書文章.txt内容.Text = 自社担当者
        End With

        ' The helper's position is set before it opens and saved again after it closes, keyed by
        ' the menu item's name.
        Sub_入力支援座標設定(Int入力支援Type.文章)

        Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)

        frm入力補助報告書文章.ShowDialog()

        Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)

        frm入力補助報告書文章.Dispose()

        ' On cancel the text box keeps its old content.
        If G_FlgCancel = True Then
            Exit Sub
        End If

        If G_貼付文字列 <> "" Then

            If G_FlgCancel = False Then
                G_貼付文字列2 = G_貼付文字列
            End If
        End If

        ' If the helper returns an empty G_貼付文字列 without cancelling, G_貼付文字列2 stays empty and the
        ' text box is cleared. P_UpdateFlg is set whenever this line is reached.
        txt08補足_特記事項.Text = G_貼付文字列2
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Shows the date helper and returns the picked date. The input is returned unchanged when the
    ''' user cancels or nothing is chosen.
    ''' </summary>
    Private Function Fun_入力補助日付(ByVal str日付 As String) As String
        ' The helper starts on the given date only when it parses as a date; otherwise its own
        ' default is used.
        If IsDate(str日付) Then
            frm入力補助日付.G_選択日 = str日付
        End If

        frm入力補助日付.Disp_Type = 2

        Sub_入力補助画面座標設定(Me, frm入力補助日付, imd報告年月日.Name)

        frm入力補助日付.ShowDialog()

        Sub_入力補助画面座標保持(Me, frm入力補助日付, imd報告年月日.Name)

        frm入力補助日付.Dispose()

        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                str日付 = G_貼付文字列
            End If
        End If

        ' G_貼付文字列 is cleared so a later helper does not see this date.
        G_貼付文字列 = ""

        Return str日付
    End Function
    ''' <summary>
    ''' Sends the structure and floor-area cells to the floor-area helper and writes its result back
    ''' into them. The total area can optionally go to a third cell.
    ''' </summary>
    Friend Sub Sub_入力補助表示_床面積_SpreadCell(ByVal frmCall As Form,
                                            ByRef sprName As FarPoint.Win.Spread.FpSpread,
                                            ByVal intRow1 As Integer,
                                            ByVal intCol1 As Integer,
                                            ByVal intRow2 As Integer,
                                            ByVal intCol2 As Integer,
                                            Optional ByVal intRow3 As Integer = Integer.MaxValue,
                                            Optional ByVal intCol3 As Integer = Integer.MaxValue,
                                            Optional ByVal bln自動入力補助 As Boolean = True,
                                            Optional ByVal blnIs専有部分 As Boolean = False,
                                            Optional ByVal int物件種類 As Integer = 1)
        Try
            Dim int行数 As Integer
            Dim str構造1 As String
            Dim str構造2 As String
            Dim str構造 As String
            Dim str構造1a As String()
            Dim str構造2a As String()
            Dim i As Integer
            Dim stringBuilder1 As System.Text.StringBuilder
            Dim stringBuilder2 As System.Text.StringBuilder
            Dim sheet As FarPoint.Win.Spread.SheetView = sprName.Sheets(0)
            Dim a_var構造 As String()
            Dim str構造_res As String
            Dim j As Integer
            Dim str階数 As String
            Dim str面積 As String

            ' With an empty first cell the helper is sent an empty string. The second cell is then
            ' not read.
            If sheet.Cells(intRow1, intCol1).Text <> "" Then
                str構造1 = sheet.Cells(intRow1, intCol1).Text.TrimEnd.Replace(vbCrLf, vbLf)
                str構造2 = sheet.Cells(intRow2, intCol2).Text.TrimEnd.Replace(vbCrLf, vbLf)

                int行数 = 0

                ' Each cell is split on line feeds into one entry per line.
                If str構造1.IndexOf(vbLf) >= 0 Then
                    str構造1.Replace(vbCrLf, vbLf)
                    str構造1a = str構造1.Split(vbLf)
                Else
                    ReDim str構造1a(0)
                    str構造1a(0) = str構造1
                End If

                If str構造2.IndexOf(vbLf) >= 0 Then
                    str構造2.Replace(vbCrLf, vbLf)
                    str構造2a = str構造2.Split(vbLf)
                Else
                    ReDim str構造2a(0)
                    str構造2a(0) = str構造2
                End If

                ' The loop count follows the cell with more lines. A line missing on the other
                ' side leaves that side empty next to the tab.
                If str構造1a.Length >= str構造2a.Length Then
                    int行数 = UBound(str構造1a)
                Else
                    int行数 = UBound(str構造2a)
                End If

                str構造 = ""

                For i = 0 To int行数

                    If i > 0 Then
                        str構造 = str構造 & "　"
                    End If

                    If i <= UBound(str構造1a) Then
                        str構造 = str構造 & str構造1a(i)
                    End If

                    str構造 = str構造 & vbTab

                    If i <= UBound(str構造2a) Then
                        str構造 = str構造 & str構造2a(i)
                    End If
                Next

                G_貼付文字列 = str構造
            Else
                G_貼付文字列 = ""
            End If

            frm入力補助床面積.G_bln自動入力補助 = bln自動入力補助

            frm入力補助床面積.G_str構造 = G_貼付文字列2

            frm入力補助床面積.G_bln専有部分 = blnIs専有部分

            frm入力補助床面積.G_str物件種類 = CType(int物件種類, frm入力補助床面積.G_enm不動産区分)

            frm入力補助床面積.ShowDialog()

            frm入力補助床面積.Dispose()

            If G_FlgCancel = False Then
                ' The helper's result may end with a vertical tab followed by the total area. That
                ' part is split off into str面積 before the pairs are parsed.
                If G_貼付文字列.IndexOf(vbVerticalTab) >= 0 Then
                    str面積 = G_貼付文字列.Substring(G_貼付文字列.IndexOf(vbVerticalTab) + 1)
                    G_貼付文字列 = G_貼付文字列.Substring(0, G_貼付文字列.IndexOf(vbVerticalTab))
                End If

                str階数 = "　"

                ' The result is split back on the full-width space. Pieces without a tab are
                ' dropped, and each remaining piece gives one trimmed line per cell.
                a_var構造 = G_貼付文字列.Split(str階数)

                stringBuilder1 = New System.Text.StringBuilder()

                stringBuilder2 = New System.Text.StringBuilder()

                For j = 0 To a_var構造.Length - 1
                    If a_var構造(j).IndexOf(vbTab) >= 0 Then
                        stringBuilder1.AppendLine(a_var構造(j).Substring(0, a_var構造(j).IndexOf(vbTab)).Trim())
                        stringBuilder2.AppendLine(a_var構造(j).Substring(a_var構造(j).IndexOf(vbTab) + 1).Trim())
                    End If
                Next

                sheet.Cells(intRow1, intCol1).Text = stringBuilder1.ToString().TrimEnd()
                sheet.Cells(intRow2, intCol2).Text = stringBuilder2.ToString().TrimEnd()

                ' Integer.MaxValue is the default, meaning no third cell. Otherwise the text split
                ' off after the vertical tab must convert to Decimal or CDec throws.
                If intRow3 <> Integer.MaxValue And intCol3 <> Integer.MaxValue Then
                    sheet.Cells(intRow3, intCol3).Value = CDec(str面積)
                End If
            End If

            G_貼付文字列2 = ""

            sheet = Nothing

        Finally
            ' The helper form is disposed here as well, so it is released even when an exception
            ' is raised before the normal Dispose.
            frm入力補助床面積.Dispose()
        End Try
    End Sub
    Private Sub txt報告書番号_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt報告書番号.KeyPress
        ' Only digits and Backspace reach the report number box; any other typed key is
        ' suppressed.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Column indexes in the upper row of the registration-purpose grid. The values have gaps, so
    ''' the columns between the named ones are not addressed through this enum.
    ''' </summary>
    Private Enum COL_01登記の目的_上 As Integer
        申請番号 = 0
        表題 = 1
        滅失 = 2
        表題部 = 3
        分割 = 9
        合併 = 10
        変更 = 12
    End Enum

    ''' <summary>
    ''' Column indexes in the lower row of the same grid. The values are independent of the
    ''' upper-row enum.
    ''' </summary>
    Private Enum COL_01登記の目的_下 As Integer
        合体 = 1
        建物図面訂正 = 2
        各階平面図訂正 = 4
        その他 = 6
        その他内容 = 8
        更正 = 12
    End Enum

    ''' <summary>
    ''' Column indexes of the surveyed-building grid. 床面積_階数 and 床面積_面積 hold a floor's level and its
    ''' area side by side.
    ''' </summary>
    Private Enum COL_02調査した建物 As Integer
        申請番号 = 0
        所在 = 1
        同上 = 2
        家屋番号 = 3
        主附の別及び符号 = 4
        種類 = 5
        構造 = 6
        床面積_階数 = 7
        床面積_面積 = 8
        第三者の権利の有無 = 9
        敷地の利用権限 = 10
    End Enum

    ''' <summary>
    ''' Several members share the value 3, so converting a number back to a name does not identify a
    ''' single member.
    ''' </summary>
    Private Enum COL_03名義人等 As Integer
        項目Code = 0
        申請番号 = 1
        内容 = 3
        本人確認_運転免許証 = 3
        本人確認_個人番号カード = 6
        本人確認_面識有り = 10
        本人確認_その他 = 13
        本人確認_その他内容 = 16
        単有 = 3
        共有 = 5
        持分 = 8
        連絡先 = 3
    End Enum

    ''' <summary>
    ''' Column indexes of the registration-cause grid, numbered 0 to 3.
    ''' </summary>
    Private Enum COL_04登記原因及び As Integer
        申請番号 = 0
        原因日付 = 1
        原因 = 2
        判断理由 = 3
    End Enum

    ''' <summary>
    ''' Column indexes of the materials grid, where a check-box column sits just before the material
    ''' name.
    ''' </summary>
    Private Enum COL_05資料等 As Integer
        資料等区分 = 0
        資料等番号 = 1
        資料等名CheckBox = 2
        資料等名 = 3
        補足事項 = 4
    End Enum

    ''' <summary>
    ''' Column indexes of the material-analysis grid, keyed by application number and material
    ''' number.
    ''' </summary>
    Private Enum COL_06資料_分析 As Integer
        申請番号 = 0
        資料等番号 = 1
        調査項目 = 2
        調査結果及び報告事項 = 3
    End Enum
End Class
