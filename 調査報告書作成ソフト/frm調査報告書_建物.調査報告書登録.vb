Imports GrapeCity.Win.Editors
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    '削除データ保持

    Private Sub Sub_調査報告書読込_8章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)
        ' Builds the chapter 8 query for one surveyor and one report number. The ID is
        ' concatenated without quotes, so it must be numeric text. Single quotes in the report
        ' number are doubled so they stay inside the string literal.
        Dim stbSQL As New System.Text.StringBuilder
        stbSQL.Length = 0
        stbSQL.AppendLine("SELECT ")
        stbSQL.AppendLine(" T8.章,T8.内容,T8.行番号,T8.項目 ")
        stbSQL.AppendLine(" FROM 調査報告書詳細 AS T8 ")
        stbSQL.AppendLine("WHERE T8.ID = " & str選択土地家屋調査士 & " ")
        stbSQL.AppendLine("  AND T8.章 = 8 ")
        stbSQL.AppendLine("  AND T8.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")
        '読込結果出力
        Using tbl_8 As DataTable = Fun_GetTableDataMDB(stbSQL.ToString)
            ' When the table is Nothing or empty, the remark box keeps whatever text it already
            ' held; it is not cleared.
            If tbl_8 IsNot Nothing AndAlso tbl_8.Rows.Count > 0 Then
                Dim dmyrows() As DataRow
                ' The filter repeats 章 = 8 even though the query already limits the chapter. Only
                ' the first row with line number 0 and item '内容' is used, and any further matches
                ' are ignored.
                dmyrows = tbl_8.Select("章 = 8 AND 行番号 = 0 AND 項目 = '内容'")
                If dmyrows.Count > 0 Then txt08補足_特記事項.Text = dmyrows(0)("内容").ToString
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Reads chapter 9 in two steps: first the 別紙のとおり flag from the detail table, then the count of
    ''' registered images, which is shown in the image button's caption.
    ''' </summary>
    Private Sub Sub_調査報告書読込_9章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)
        Dim stbSQL As New System.Text.StringBuilder
        stbSQL.Length = 0
        stbSQL.AppendLine("SELECT ")
        stbSQL.AppendLine(" T9.章,T9.内容,T9.行番号,T9.項目 ")
        stbSQL.AppendLine(" FROM 調査報告書詳細 AS T9 ")
        stbSQL.AppendLine("WHERE T9.ID = " & str選択土地家屋調査士 & " ")
        stbSQL.AppendLine("  AND T9.章 = 9 ")
        stbSQL.AppendLine("  AND T9.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")
        '読込結果出力
        Using tbl_9 As DataTable = Fun_GetTableDataMDB(stbSQL.ToString)
            If tbl_9 IsNot Nothing AndAlso tbl_9.Rows.Count > 0 Then
                Dim dmyrows() As DataRow
                dmyrows = tbl_9.Select("行番号 = 0 AND 項目 = '別紙のとおり'")
                If dmyrows.Count > 0 Then
                    ' Only the stored value "1" ticks the box. Any other value leaves the checkbox
                    ' as it was, because this code never sets it to False.
                    If dmyrows(0)("内容").ToString = "1" Then chk09_調査図_別紙のとおり.Checked = True
                End If
            End If
        End Using
        '画像件数確認
        '9章画像ファイル数取得
        stbSQL.Length = 0
        ' COUNT returns a single row even when nothing matches, so a report without images shows
        ' "画像登録（ファイルなし）". Three images show "画像登録（3ファイル）".
        stbSQL.AppendLine("SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 ")
        stbSQL.AppendLine("WHERE ID = " & str選択土地家屋調査士 & " ")
        stbSQL.AppendLine("AND 報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' ")
        stbSQL.AppendLine("AND 章 = 9 ")
        stbSQL.AppendLine("AND 行番号 = 0")
        Using tbl_9 As DataTable = Fun_GetTableDataMDB(stbSQL.ToString)
            Dim strFileCnt As String
            If tbl_9 IsNot Nothing AndAlso tbl_9.Rows.Count > 0 Then
                strFileCnt = tbl_9.Rows(0)("ファイル数").ToString
                If strFileCnt = "0" Then
                    cmd画像登録09.Text = "画像登録（ファイルなし）"
                Else
                    cmd画像登録09.Text = "画像登録（" & strFileCnt & "ファイル）"
                End If
            End If
        End Using
    End Sub
    '登録処理
    Private Function Fun_調査報告書登録() As Boolean
        ' Checks the number, decides between insert and update, and queues the ledger statement,
        ' one detail DELETE and every chapter's inserts in a single list. The list goes to
        ' Fun_ExcuteNonQuery in one call. The result is False on any early exit, and True once
        ' that call returns.
        Dim P_新規 As Boolean
        Dim stbSQL As New System.Text.StringBuilder
        Dim strSQll As New List(Of String)
        Dim intKensuu As Integer = 0
        Dim P_法人 As Boolean
        Fun_調査報告書登録 = False
        '報告書番号７桁チェック
        If txt報告書番号.Text.Length < 7 Then
            ' Only the length is checked here: text shorter than 7 characters is refused, while
            ' longer or non-digit text passes.
            MsgBox("報告書番号は7桁で入力してください", MsgBoxStyle.Information)
            Exit Function
        End If
        '1-4印字反転
        Call Sub_申告書番号_01_04連動()
        '所在,地番家屋番号
        Dim strShozai As String
        Dim stribanTatemonoibango As String
        '法人設定取得
        Dim strVal As String = ""
        Dim strKeyWord As String = "法人"
        Call Fun_設定値取得(strKeyWord, strVal)
        ' Only the exact setting "1" turns on 法人 mode. An empty or different value turns it off.
        If strVal = "1" Then P_法人 = True Else P_法人 = False
        '登録済みかチェック
        stbSQL.Length = 0
        ' Outside 法人 mode the existence check is limited to the selected surveyor's ID. In 法人 mode
        ' the report number alone is searched across all IDs, so a number used under another ID
        ' also counts as already registered.
        If P_法人 = False Then
            stbSQL.AppendLine("SELECT T1.ID FROM 調査報告書台帳 AS T1 ")
            stbSQL.AppendLine("WHERE T1.ID = " & G_選択土地家屋調査士 & " ")
            stbSQL.AppendLine(" AND T1.報告書番号 = '" & txt報告書番号.Text.Replace("'", "''") & "'")
        Else
            stbSQL.AppendLine("SELECT T1.ID FROM 調査報告書台帳 AS T1 ")
            stbSQL.AppendLine("WHERE T1.報告書番号 = '" & txt報告書番号.Text.Replace("'", "''") & "'")
        End If
        Using tbl調査報告書20 As DataTable = Fun_GetTableDataMDB(stbSQL.ToString)
            If tbl調査報告書20 IsNot Nothing AndAlso tbl調査報告書20.Rows.Count > 0 Then
                ' A matching ledger row sends the save down the UPDATE path below.
                P_新規 = False
            Else
                P_新規 = True
            End If
        End Using
        'SQL文作成
        'SQL作成前にクリア
        strSQll.Clear()
        '読込済み台帳の報告書番号変更されている場合はエラー扱い
        If P_新規 = False Then
            ' An existing number may only be saved when it is the report currently loaded. For
            ' example, if 1234567 is loaded and the user types 1234568, which already exists, the
            ' save stops here and nothing is written.
            If G_報告書番号 <> txt報告書番号.Text Then
                MsgBox("報告書番号:" & txt報告書番号.Text & "のデータは既に登録されています", MsgBoxStyle.Information)
                Exit Function
            Else
                '新規没番号復活時にエラーチェックかからないよう
                If P_ShinkiFlg = True Then
                    ' Even when the number matches the loaded one, a record in new-entry mode
                    ' (P_ShinkiFlg) cannot reuse a number that is already registered.
                    MsgBox("報告書番号:" & txt報告書番号.Text & "のデータは既に登録されています", MsgBoxStyle.Information)
                    Exit Function
                End If
            End If
        End If
        '1章データ取得
        With spr報告書02_調査した建物.Sheets(0)
            ' The ledger's location and house-number columns are taken from the first row of the
            ' chapter 2 grid only, from columns 1 and 3.
            strShozai = .Cells(0, 1).Text
            stribanTatemonoibango = .Cells(0, 3).Text
        End With
        '報告書番号グローバル変数に格納
        G_報告書番号 = txt報告書番号.Text
        '台帳登録SQL
        '調査報告書台帳 
        stbSQL.Length = 0
        ' A new report gets a ledger row whose type is fixed to '建物'.
        If P_新規 = True Then
            stbSQL.Length = 0
            stbSQL.AppendLine("INSERT INTO 調査報告書台帳 ")
            stbSQL.AppendLine("(ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号")
            stbSQL.AppendLine(") VALUES (")
            stbSQL.AppendLine("" & G_選択土地家屋調査士.ToString & ", ")
            stbSQL.AppendLine("'" & Replace(G_報告書番号, "'", "''") & "', ")
            stbSQL.AppendLine("'" & Replace(imd報告年月日.Text, "'", "''") & "', ")
            stbSQL.AppendLine("'建物', ")
            stbSQL.AppendLine("'" & txtタイトル.Text.Replace("'", "''") & "', ")
            stbSQL.AppendLine("'" & strShozai.Replace("'", "''") & "', ")
            stbSQL.AppendLine("'" & stribanTatemonoibango.Replace("'", "''") & "')")
            stbSQL.AppendLine(";")
            strSQll.Add(stbSQL.ToString)
        Else
            stbSQL.Length = 0
            ' The update is keyed by ID and G_報告書番号. By this point that number equals the text box
            ' value, because of the check above.
            stbSQL.AppendLine("UPDATE 調査報告書台帳 ")
            stbSQL.AppendLine("SET 報告年月日 = '" & Replace(imd報告年月日.Text, "'", "''") & "' ")
            stbSQL.AppendLine("   ,タイトル = '" & txtタイトル.Text.Replace("'", "''") & "' ")
            stbSQL.AppendLine("   ,所在 = '" & strShozai.Replace("'", "''") & "' ")
            stbSQL.AppendLine("   ,地番家屋番号 = '" & stribanTatemonoibango.Replace("'", "''") & "' ")
            stbSQL.AppendLine("WHERE ID = " & G_選択土地家屋調査士 & " ")
            stbSQL.AppendLine("  AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "'")
            stbSQL.AppendLine(";")
            strSQll.Add(stbSQL.ToString)
        End If

        '報告書詳細
        '共通でDELETE文実装
        stbSQL.Length = 0
        ' Detail rows are not updated in place. Every row for this ID and report number is
        ' deleted, and this DELETE is queued before the chapter builders add their INSERTs, so the
        ' grids are written back in full.
        stbSQL.AppendLine("DELETE FROM 調査報告書詳細 ")
        stbSQL.AppendLine("WHERE ID = " & G_選択土地家屋調査士 & " ")
        stbSQL.AppendLine("  AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' ")
        stbSQL.AppendLine(";")
        strSQll.Add(stbSQL.ToString)
        '章ごとのSQL文を作成
        '1章
        Call Sub_調査報告書登録SQL作成_1章(strSQll)
        '2章
        Call Sub_調査報告書登録SQL作成_2章(strSQll)
        '3章
        Call Sub_調査報告書登録SQL作成_3章(strSQll)
        '4章
        Call Sub_調査報告書登録SQL作成_4章(strSQll)
        '5章
        Call Sub_調査報告書登録SQL作成_5章(strSQll)
        '6章
        Call Sub_調査報告書登録SQL作成_6章(strSQll)
        '7章
        Call Sub_調査報告書登録SQL作成_7章(strSQll)
        '7章用画像
        Call Sub_調査報告書登録SQL作成_7章_画像(strSQll)
        ' Each chapter 7 row's column 3 text is overwritten with its column 2 text. The chapter 7
        ' statements were built before this loop, so they hold the values as they were before the
        ' copy.
        With spr報告書07_現地の状況.Sheets(0)
            For intNo As Integer = 0 To .RowCount - 1
                .Cells(intNo, 3).Text = .Cells(intNo, 2).Text
            Next
        End With
        '8章
        Call Sub_調査報告書登録SQL作成_8章(strSQll)
        '9章
        Call Sub_調査報告書登録SQL作成_9章(strSQll)

        '登録実行
        intKensuu = Fun_ExcuteNonQuery(strSQll)
        ' Once the batch has run, the edit and new-entry flags are cleared. ReDim leaves P_07削除
        ' with one empty element.
        P_UpdateFlg = False
        P_ShinkiFlg = False
        ReDim P_07削除(0)
        Fun_調査報告書登録 = True
    End Function
    ''' <summary>
    ''' Each chapter 1 entry spans two grid rows, so integer division gives the entry count. For
    ''' example, 6 rows save 行数 3, and 7 rows also give 3, because the odd last row is not read.
    ''' Checkbox cells are saved as "1" or "0" through CBool.
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_1章(ByRef strSQL As List(Of String))
        Dim strMsg As String = ""
        With spr報告書01_登記の目的.Sheets(0)
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "行数", 0, (.RowCount \ 2).ToString))
            For intNo As Integer = 1 To .RowCount \ 2
                ' Entry intNo reads grid row (intNo-1)*2 and the row after it. Entry 2, for
                ' instance, uses rows 2 and 3.
                strMsg = .Cells(((intNo - 1) * 2), 0).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "申請番号", intNo, strMsg))
                '１行目
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2), 1).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "表題", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2), 2).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "滅失", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2), 3).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "表題部", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2), 9).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "分割", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2), 10).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "合併", intNo, strMsg))
                '２行目
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2) + 1, 1).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "合体", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2) + 1, 2).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "建物図面訂正", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2) + 1, 4).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "各階平面図訂正", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2) + 1, 6).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "その他", intNo, strMsg))
                strMsg = .Cells(((intNo - 1) * 2) + 1, 8).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "その他内容", intNo, strMsg))
                ' 変更 and 更正 both come from column 12, 変更 from the entry's first row and 更正 from
                ' its second.
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2), 12).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "変更", intNo, strMsg))
                strMsg = IIf(CBool(.Cells(((intNo - 1) * 2) + 1, 12).Value), "1", "0").ToString
                strSQL.Add(Fun_調査報告書詳細登録SQL(1, "更正", intNo, strMsg))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Chapter 2 has one grid row per building. 行数 stores the row count, and entry numbers start at
    ''' 1 for grid row 0. Column 2 is not saved.
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_2章(ByRef strSQL As List(Of String))
        Dim strMsg As String = ""
        With spr報告書02_調査した建物.Sheets(0)
            strSQL.Add(Fun_調査報告書詳細登録SQL(2, "行数", 0, .RowCount.ToString))
            For intNo As Integer = 1 To .RowCount
                strMsg = .Cells(intNo - 1, 0).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "申請番号", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 1).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "所在", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 3).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "家屋番号", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 4).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "主附の別及び符号", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 5).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "種類", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 6).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "構造", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 7).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "床面積_階", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 8).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "床面積_面積", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 9).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "第三者の権利の有無", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 10).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地の利用権限", intNo, strMsg))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Chapter 3 uses six grid rows per owner, so 行数 is RowCount \ 6; 13 rows give 2. Rows whose
    ''' position in the block is 0 write nothing, and positions 1 to 5 each save their own fields.
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_3章(ByRef strSQL As List(Of String))
        Dim strMsg As String = ""
        Dim DefRowCount As Integer = 0
        With spr報告書03_登記名義人等.Sheets(0)
            Dim intRowCount As Integer
            Dim intNo As Integer
            Dim intWork As Integer
            DefRowCount = .RowCount
            strSQL.Add(Fun_調査報告書詳細登録SQL(3, "行数", 0, CLng(DefRowCount.ToString) \ 6))
            For intRowCount = 0 To .RowCount - 1
                intWork = intRowCount Mod 6
                intNo = 0
                ' The entry number comes from each row's own column 0 text through Val, so a blank
                ' or non-numeric cell files that row's fields under entry 0.
                intNo = CInt(Val(.Cells(intRowCount, 0).Text))
                Select Case intWork
                    Case 1
                        strMsg = .Cells(intRowCount, 1).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "申請番号", intNo, strMsg))
                        strMsg = .Cells(intRowCount, 3).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "住所", intNo, strMsg))
                    Case 2
                        strMsg = .Cells(intRowCount, 3).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "氏名", intNo, strMsg))
                    Case 3
                        strMsg = IIf(CBool(.Cells(intRowCount, 3).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認_運転免許証", intNo, strMsg))
                        strMsg = IIf(CBool(.Cells(intRowCount, 6).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認_個人番号カード", intNo, strMsg))
                        strMsg = IIf(CBool(.Cells(intRowCount, 10).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認_面識有り", intNo, strMsg))
                        strMsg = IIf(CBool(.Cells(intRowCount, 13).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認_その他", intNo, strMsg))
                        strMsg = .Cells(intRowCount, 16).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認_その他_内容", intNo, strMsg))
                    Case 4
                        ' Unlike the other cases, this one converts the IIf result with CStr. The
                        ' stored text is the same "1" or "0".
                        strMsg = CStr(IIf(CBool(.Cells(intRowCount, 3).Value), "1", "0"))
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "持分_単有", intNo, strMsg))
                        strMsg = CStr(IIf(CBool(.Cells(intRowCount, 5).Value), "1", "0"))
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "持分_共有", intNo, strMsg))
                        strMsg = .Cells(intRowCount, 8).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "持分", intNo, strMsg))
                    Case 5
                        strMsg = .Cells(intRowCount, 3).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "連絡先", intNo, strMsg))
                End Select
            Next
        End With
    End Sub

    ''' <summary>
    ''' Chapter 4 follows the chapter 2 pattern: 行数 is the row count, and entry n comes from grid
    ''' row n-1.
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_4章(ByRef strSQL As List(Of String))
        Dim strMsg As String = ""
        With spr報告書04_登記原因.Sheets(0)
            strSQL.Add(Fun_調査報告書詳細登録SQL(4, "行数", 0, .RowCount.ToString))
            For intNo As Integer = 1 To .RowCount
                strMsg = .Cells(intNo - 1, 0).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(4, "申請番号", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 1).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(4, "原因日付", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 2).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(4, "原因", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 3).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(4, "判断理由", intNo, strMsg))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Chapter 5 saves no 行数 row. All rows except the last are saved as entries 1 to RowCount-1,
    ''' and the last row's column 1 is saved as 原本確認結果 under entry 0. For example, 5 rows give
    ''' entries 1 to 4 plus the result taken from row 4. The grid must have at least one row,
    ''' because the last row is read unconditionally.
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_5章(ByRef strSQL As List(Of String))
        Dim strMsg As String = ""
        With spr報告書05_資料.Sheets(0)
            For intNo As Integer = 1 To .RowCount - 1
                strMsg = .Cells(intNo - 1, 1).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料等番号", intNo, strMsg))
                ' The selection cell is compared with True directly instead of being passed
                ' through CBool, but it is still stored as "1" or "0".
                strMsg = IIf(.Cells(intNo - 1, 2).Value = True, "1", "0")
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料選択", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 3).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料等名", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 4).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "補足事項", intNo, strMsg))
            Next
            strMsg = .Cells(.RowCount - 1, 1).Text
            strSQL.Add(Fun_調査報告書詳細登録SQL(5, "原本確認結果", 0, strMsg))
        End With
    End Sub

    ''' <summary>
    ''' Chapter 6 follows the same one-row-per-entry pattern as chapters 2 and 4, with 行数 set to the
    ''' grid's row count.
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_6章(ByRef strSQL As List(Of String))
        Dim strMsg As String = ""
        With spr報告書06_資料分析.Sheets(0)
            strSQL.Add(Fun_調査報告書詳細登録SQL(6, "行数", 0, .RowCount.ToString))
            For intNo As Integer = 1 To .RowCount
                strMsg = .Cells(intNo - 1, 0).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(6, "申請番号", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 1).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(6, "資料等番号", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 2).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(6, "調査項目", intNo, strMsg))
                strMsg = .Cells(intNo - 1, 3).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(6, "調査結果及び報告事項", intNo, strMsg))
            Next
        End With
    End Sub

End Class
