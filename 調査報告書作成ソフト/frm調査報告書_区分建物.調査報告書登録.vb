Imports System.Text
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 高さ変更
    ''' </summary>
    Private Sub Sub_07_高さ変更(Row As Integer)
        'スプレッドオブジェクトの定義
        With Me.spr報告書07_現地の状況
            Dim int項目 As Integer   '項目
            Dim int項目種類 As Integer   '項目の種類
            'シートオブジェクトの定義
            With .Sheets(0)
                ' Column 1 holds the item number within a section. Val gives 0 for blank or
                ' non-numeric text, and item 0 is among the listed items in every handled section,
                ' so such rows keep their height.
                int項目 = Val(.GetText(Row, 1))
                '項目をチェックする
                Select Case CInt(Val(.GetText(Row, 0)))
                    Case 1
                        Select Case int項目
                            Case 0, 1
                            Case Else
                                Call Sub_Spread行高さ設定_結合あり(spr報告書07_現地の状況, Row, 21, Nothing)
                        End Select
                    Case 2
                        Select Case int項目
                            Case 0, 1
                            Case Else
                                Call Sub_Spread行高さ設定_結合あり(spr報告書07_現地の状況, Row, 21, Nothing)
                        End Select
                    Case 3
                        Select Case int項目
                            Case 0, 2
                            ' In section 3, items 12 to 14, 16 to 21 and 25 also keep their
                            ' height. Item 15, for example, falls to Case Else and is resized.
                            Case 12, 13, 14, 16, 17, 18, 19, 20, 21, 25
                            Case Else
                                Call Sub_Spread行高さ設定_結合あり(spr報告書07_現地の状況, Row, 21, Nothing)
                        End Select
                    Case 4
                        Select Case int項目
                            Case 0, 2
                            Case 1
                            Case 3
                            Case 4
                            Case 8
                            ' Section 4 excludes 0 to 4, 8, 15 to 17, 19 to 24 and 28, so item 5
                            ' or item 18 is resized while item 8 is not.
                            Case 15, 16, 17, 19, 20, 21, 22, 23, 24, 28
                            Case Else
                                Call Sub_Spread行高さ設定_結合あり(spr報告書07_現地の状況, Row, 21, Nothing)
                        End Select
                End Select
            End With
        End With
    End Sub

    ''' <summary>
    ''' 8章読込
    ''' </summary>
    ''' <param name="str選択土地家屋調査士">
    ''' Ⅰ ID
    ''' </param>
    ''' <param name="str報告書番号">
    ''' Ⅱ 報告書番号
    ''' </param>
    Private Sub Sub_調査報告書読込_8章(str選択土地家屋調査士 As String, str報告書番号 As String)
        Dim sbSQL As New StringBuilder
        Dim dr結果 As DataRow()
        sbSQL.Length = 0
        sbSQL.AppendLine("SELECT ")
        sbSQL.AppendLine(" T8.章,T8.内容,T8.行番号,T8.項目 ")
        sbSQL.AppendLine(" FROM 調査報告書詳細 AS T8 ")
        ' The ID is spliced in unquoted, so it must be numeric text. The report number is quoted
        ' with its single quotes doubled, e.g. O'K becomes 'O''K'.
        sbSQL.AppendLine("WHERE " & "T8.ID = " & str選択土地家屋調査士 & " ")
        sbSQL.AppendLine("  AND T8.章 = 8 ")
        sbSQL.AppendLine("  AND T8.報告書番号 = '" & str報告書番号.Replace("'", "''") & "'")
        ' Fun_GetTableDataMDB may hand back Nothing, which is tested before any row is read. The
        ' Using block disposes the table when one is returned.
        Using dt報告書02 As DataTable = Fun_GetTableDataMDB(sbSQL.ToString)
            If dt報告書02 IsNot Nothing Then
                If 0 < dt報告書02.Rows.Count Then
                    '注意事項
                    dr結果 = dt報告書02.Select("章 = 8 AND 行番号 = 1 AND 項目 = '内容'")
                    If dr結果.Count > 0 Then
                        txt08補足_特記事項.Text = dr結果(0).Item("内容").ToString
                    End If
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' 9章読込
    ''' </summary>
    Private Sub Sub_調査報告書読込_9章(str選択土地家屋調査士 As String, str報告書番号 As String)
        Dim sbSQL As New StringBuilder
        Dim dr結果 As DataRow()
        Dim int画像数 As Integer
        sbSQL.Length = 0
        sbSQL.AppendLine("SELECT ")
        sbSQL.AppendLine(" T9.章,T9.内容,T9.行番号,T9.項目 ")
        sbSQL.AppendLine(" FROM 調査報告書詳細 AS T9 ")
        sbSQL.AppendLine("WHERE " & "T9.ID = " & str選択土地家屋調査士 & " ")
        sbSQL.AppendLine("  AND T9.章 = 9 ")
        sbSQL.AppendLine("  AND T9.報告書番号 = '" & str報告書番号.Replace("'", "''") & "'")
        Using dt報告書09 As DataTable = Fun_GetTableDataMDB(sbSQL.ToString)
            If dt報告書09 IsNot Nothing Then
                If 0 < dt報告書09.Rows.Count Then
                    ' Only a stored value of "1" ticks the box. Any other value or a missing row
                    ' leaves the checkbox as it was, so this method never clears it.
                    dr結果 = dt報告書09.Select("行番号 = 0 AND 項目 = '別紙のとおり'")
                    If dr結果.Count > 0 Then
                        If dr結果(0).Item("内容").ToString = "1" Then
                            chk09_調査図_別紙のとおり.Checked = True
                        End If
                    End If
                End If
            End If
        End Using
        '画像ファイル数の読込
        int画像数 = Fun_画像ファイル数(9, 0)
        ' The image count is read whether or not any detail rows were found. A count of 0 gives
        ' the "no file" label; 3, for example, gives 画像登録（3ファイル）.
        If int画像数 = 0 Then
            cmd画像登録09.Text = "画像登録（ファイルなし）"
        Else
            cmd画像登録09.Text = "画像登録（" & int画像数.ToString & "ファイル）"
        End If
    End Sub

#Region "調査報告書登録処理_1章"

    ''' <summary>
    ''' Saves the whole report. It validates the number, decides between inserting and updating the
    ''' ledger row, then queues a delete of every detail row for this ID and number followed by each
    ''' chapter's inserts. The whole list runs in one Fun_ExcuteNonQuery call. The function returns
    ''' False when a check stops it and True after the list has been handed over.
    ''' </summary>
    Private Function Fun_調査報告書登録() As Boolean
        Dim bln新規 As Boolean   '真：新規　偽：変更
        Dim int書込件数 As Integer   '書込み件数
        Dim sbSQL As New StringBuilder
        Dim int行番号 As Integer   '行番号
        Dim SQL書込み As New List(Of String)
        Dim bln法人 As Boolean   '調査報告書・法人に属するの会員である
        Dim str法人 As String
        Dim str所在 As String   '所在
        Dim str地番家屋番号 As String   '地番家屋番号
        Fun_調査報告書登録 = False
        '報告書番号形式確認
        If Me.txt報告書番号.Text.Length < 7 Then
            ' Only text shorter than 7 characters is rejected; longer text passes this check.
            MsgBox("報告書番号は7桁で入力してください", vbInformation)
            Exit Function
        End If
        '調査報告書・法人に属するの会員である　の登録済み値を呼び出す
        str法人 = ""
        ' A stored setting of "1" means corporate mode. Any other value, including the empty
        ' string set just above, means individual mode.
        Call Fun_設定値取得("法人", str法人)
        If str法人 = "1" Then
            bln法人 = True
        Else
            bln法人 = False
        End If
        'データ件数の確認
        sbSQL.Length = 0
        ' In individual mode the duplicate check is limited to the selected ID. In corporate mode,
        ' a report number already stored under any ID counts as existing.
        If bln法人 = False Then
            sbSQL.AppendLine("SELECT T1.ID FROM 調査報告書台帳 AS T1 ")
            sbSQL.AppendLine("WHERE T1.ID = " & G_選択土地家屋調査士 & " ")
            sbSQL.AppendLine(" AND T1.報告書番号 = '" & Me.txt報告書番号.Text.Replace("'", "''") & "'")
        Else
            sbSQL.AppendLine("SELECT T1.ID FROM 調査報告書台帳 AS T1 ")
            sbSQL.AppendLine("WHERE T1.報告書番号 = '" & Me.txt報告書番号.Text.Replace("'", "''") & "'")
        End If
        Using dt調査報告書 As DataTable = Fun_GetTableDataMDB(sbSQL.ToString)
            ' A Nothing result is handled like zero rows, so the report is treated as new.
            If dt調査報告書 Is Nothing Then
                bln新規 = True
            Else
                If dt調査報告書.Rows.Count <= 0 Then
                    bln新規 = True
                Else
                    bln新規 = False
                End If
            End If
        End Using
        SQL書込み.Clear()
        '新規モードでデータが既に存在する場合書き込み中止
        If bln新規 = False Then
            ' VB parses this as (G_報告書番号 = text) = False. An existing row therefore blocks the
            ' save unless its number is the one currently held in G_報告書番号, so renaming a loaded
            ' report to another stored number is refused.
            If G_報告書番号 = Me.txt報告書番号.Text = False Then
                MsgBox("報告書番号:" & Me.txt報告書番号.Text & _
                            "のデータは既に登録されています", vbInformation)
                Exit Function
            End If
            ' Even when the number matches, a form flagged as a new report may not write over an
            ' existing row.
            If P_ShinkiFlg = True Then
                MsgBox("報告書番号:" & Me.txt報告書番号.Text & _
                            "のデータは既に登録されています", vbInformation)
                Exit Function
            End If
        End If
        ' The ledger's 所在 and 地番家屋番号 come from fixed cells of the 2章 building sheet: column 5 of
        ' row 2 and row 3.
        With Me.spr報告書02_一棟の建物の形態
            With .Sheets(0)
                'スプレッド画面の情報を変数にセット(所在)(1行目の値)
                str所在 = .Cells(2, 5).Text
                'スプレッド画面の情報を変数にセット(地番家屋番号)(1行目の値)
                str地番家屋番号 = .Cells(3, 5).Text
            End With
        End With
        '報告書番号をプログラム内変数にセット
        G_報告書番号 = Me.txt報告書番号.Text
        ' G_報告書番号 is set before any SQL is built, so every statement below uses the validated
        ' number. A later save from this form then passes the number check above as the same
        ' report.
        sbSQL.Length = 0
        '新規の場合INSERT文
        If bln新規 = True Then
            sbSQL.Length = 0
            sbSQL.AppendLine("INSERT INTO 調査報告書台帳 ")
            sbSQL.AppendLine("(ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号")
            sbSQL.AppendLine(") VALUES (")
            ' The ID is written unquoted and the date text from imd報告年月日 is quoted as it stands.
            ' 種類 is fixed to 区分建物 for this form.
            sbSQL.AppendLine("" & G_選択土地家屋調査士.ToString & ", ")
            sbSQL.AppendLine("'" & G_報告書番号.Replace("'", "''") & "', ")
            sbSQL.AppendLine("'" & Me.imd報告年月日.Text & "', ")
            sbSQL.AppendLine("'区分建物', ")
            sbSQL.AppendLine("'" & Me.txtタイトル.Text.Replace("'", "''") & "', ")
            sbSQL.AppendLine("'" & str所在.Replace("'", "''") & "', ")
            sbSQL.AppendLine("'" & str地番家屋番号.Replace("'", "''") & "')")
            sbSQL.AppendLine(";")
            SQL書込み.Add(sbSQL.ToString)
        Else
            '既存データの場合UPDATE文
            sbSQL.Length = 0
            sbSQL.AppendLine("UPDATE 調査報告書台帳 ")
            sbSQL.AppendLine("SET 報告年月日 = '" & Me.imd報告年月日.Text & "' ")
            sbSQL.AppendLine("   ,タイトル = '" & Me.txtタイトル.Text.Replace("'", "''") & "' ")
            sbSQL.AppendLine("   ,所在 = '" & str所在.Replace("'", "''") & "' ")
            sbSQL.AppendLine("   ,地番家屋番号 = '" & str地番家屋番号.Replace("'", "''") & "' ")
            ' The UPDATE is keyed on the selected ID and the report number. ID, 報告書番号 and 種類 keep
            ' their stored values.
            sbSQL.AppendLine("WHERE ID = " & G_選択土地家屋調査士 & " ")
            sbSQL.AppendLine("  AND 報告書番号 = '" & G_報告書番号.Replace("'", "''") & "'")
            sbSQL.AppendLine(";")
            SQL書込み.Add(sbSQL.ToString)
        End If
        '調査報告書詳細のデータ削除文
        sbSQL.Length = 0
        ' The delete is queued ahead of all chapter inserts, so a save replaces the stored detail
        ' rows instead of adding to them. Moving it after the chapter builders would wipe the rows
        ' just queued.
        sbSQL.AppendLine("DELETE FROM 調査報告書詳細 ")
        sbSQL.AppendLine("WHERE ID = " & G_選択土地家屋調査士 & " ")
        sbSQL.AppendLine("  AND 報告書番号 = '" & G_報告書番号.Replace("'", "''") & "' ")
        sbSQL.AppendLine(";")
        SQL書込み.Add(sbSQL.ToString)
        '1章書込みSQL作成サブルーチン
        Call Sub_調査報告書登録SQL作成_1章(SQL書込み)
        '2章書込みSQL作成サブルーチン(一棟の建物の形態)
        Call Sub_調査報告書登録SQL作成_2章_一棟(SQL書込み)
        '2章書込みSQL作成サブルーチン(建物敷地)
        Call Sub_調査報告書登録SQL作成_2章_敷地(SQL書込み)
        '2章書込みSQL作成サブルーチン(専有部分の建物の表示)
        Call Sub_調査報告書登録SQL作成_2章_専有(SQL書込み)
        '3章書込みSQL作成サブルーチン
        Call Sub_調査報告書登録SQL作成_3章(SQL書込み)
        '4章書込みSQL作成サブルーチン
        Call Sub_調査報告書登録SQL作成_4章(SQL書込み)
        '5章書込みSQL作成サブルーチン
        Call Sub_調査報告書登録SQL作成_5章(SQL書込み)
        '6章書込みSQL作成サブルーチン
        Call Sub_調査報告書登録SQL作成_6章(SQL書込み)
        '7章書込みSQL作成サブルーチン
        Call Sub_調査報告書登録SQL作成_7章(SQL書込み)
        '7章画像書込みSQL作成サブルーチン
        Call Sub_調査報告書登録SQL作成_7章_画像(SQL書込み)
        '7章調査した箇所を反映画面へ反映
        With Me.spr報告書07_現地の状況
            ' After the 7章 statements are queued, column 3 of every row is overwritten with column
            ' 2's text. This changes only the screen and adds nothing to the SQL list.
            With .Sheets(0)
                For int行番号 = 0 To .RowCount - 1
                    .Cells(int行番号, 3).Text = .Cells(int行番号, 2).Text
                Next int行番号
            End With
        End With
        '8章
        Call Sub_調査報告書登録SQL作成_8章(SQL書込み)
        '9章
        Call Sub_調査報告書登録SQL作成_9章(SQL書込み)
        'テーブルに書込み
        int書込件数 = Fun_ExcuteNonQuery(SQL書込み)
        'プログラム内変数を初期化する
        P_UpdateFlg = False
        ' The flags and P_07削除 are reset only on this successful path; any early Exit Function
        ' above leaves them as they were.
        P_ShinkiFlg = False
        ' ReDim leaves a one-element array with index 0, not an empty one.
        ReDim P_07削除(0)
        Fun_調査報告書登録 = True
    End Function
    ''' <summary>
    ''' SQL書込み文 調査報告書01_登記の目的作成サブルーチン
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_1章(ByRef strSQL As List(Of String))
        Dim int章番号 As Integer   '章番号
        Dim int行通番 As Integer   '行通番
        Dim str値 As String
        int章番号 = 0      '1章
        int行通番 = 1      '通常　行は通し番号で登録
        str値 = ""
        ' Each checkbox cell's Value goes through CBool, so a checked cell becomes "1" and an
        ' unchecked or empty one "0". Every item is written under chapter 1 with row number 1 and
        ' is told apart only by its item name.
        With Me.spr報告書01_登記の目的.Sheets(0)
            str値 = IIf(CBool(.Cells(1, 0).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "一棟", int行通番, str値))
            str値 = IIf(CBool(.Cells(1, 1).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "専有部分", int行通番, str値))
            str値 = IIf(CBool(.Cells(1, 3).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "表題", int行通番, str値))
            str値 = IIf(CBool(.Cells(1, 4).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "滅失", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 0).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "所在", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 1).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "種類", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 3).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "構造", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 4).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "床面積", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 5).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "附属建物", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 6).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "新築", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 7).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "取壊", int行通番, str値))
            str値 = IIf(CBool(.Cells(2, 11).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "変更", int行通番, str値))
            str値 = IIf(CBool(.Cells(3, 0).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "区分", int行通番, str値))
            str値 = IIf(CBool(.Cells(3, 1).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "分割", int行通番, str値))
            str値 = IIf(CBool(.Cells(3, 3).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "合併", int行通番, str値))
            str値 = IIf(CBool(.Cells(3, 4).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "合体", int行通番, str値))
            str値 = IIf(CBool(.Cells(3, 5).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "建物図面訂正", int行通番, str値))
            str値 = IIf(CBool(.Cells(3, 6).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "各階平面図訂正", int行通番, str値))
            str値 = IIf(CBool(.Cells(3, 11).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "更生", int行通番, str値))
            str値 = IIf(CBool(.Cells(4, 0).Value), "1", "0").ToString
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "その他", int行通番, str値))
            'その他の記載
            str値 = .Cells(4, 2).Text
            ' The free-text cell (4,2) is stored as entered, including an empty string.
            strSQL.Add(Fun_調査報告書詳細登録SQL(1, "その他内容", int行通番, str値))
        End With

    End Sub
    ''' <summary>
    ''' SQL書込み文 書込み作成サブルーチン
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_2章_一棟(ByRef strSQL As List(Of String))
        Dim int章番号 As Integer   '章番号
        Dim int行 As Integer   '行
        Dim int行通番 As Integer   '行通番
        Dim str値 As String
        Dim str床面積行 As String
        Dim int項目 As Integer
        Dim int床面積行数 As Integer
        int章番号 = 0
        int行通番 = 1      '通常　行は通し番号で登録
        str値 = ""
        int項目 = 0
        int床面積行数 = 0
        With Me.spr報告書02_一棟の建物の形態.Sheets(0)
            ' Column 0 of each row picks which item that row carries. Rows with any other value,
            ' such as 6 or blank, add nothing.
            For int行 = 0 To .RowCount - 1
                int項目 = Val(.Cells(int行, 0).Text)
                Select Case int項目
                    Case 1
                        str値 = IIf(CBool(.Cells(int行, 5).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_区分形態_マンション", int行通番, str値))
                        str値 = IIf(CBool(.Cells(int行, 6).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_区分形態_縦割", int行通番, str値))
                        str値 = IIf(CBool(.Cells(int行, 7).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_区分形態_横割", int行通番, str値))
                        str値 = IIf(CBool(.Cells(int行, 8).Value), "1", "0").ToString
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_区分形態_その他", int行通番, str値))
                        str値 = .Cells(int行, 11).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_区分形態_その他内容", int行通番, str値))
                    Case 2
                        str値 = .Cells(int行, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_所在", int行通番, str値))
                    Case 3
                        str値 = .Cells(int行, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_建物の名称", int行通番, str値))
                    Case 4
                        str値 = .Cells(int行, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_構造_構成材料", int行通番, str値))
                    Case 5
                        str値 = .Cells(int行, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_構造_屋根の種類", int行通番, str値))
                    Case 7
                        str床面積行 = .Cells(int行, 1).Text.Trim.PadLeft(3, "0"c)
                        str値 = .Cells(int行, 6).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_床面積_" & str床面積行 & "開始階", int行通番, str値))
                        str値 = .Cells(int行, 9).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_床面積_" & str床面積行 & "終了階", int行通番, str値))
                        str値 = .Cells(int行, 10).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_床面積_" & str床面積行 & "床面積", int行通番, str値))
                        int床面積行数 = Val(str床面積行)
                    Case 8
                        str値 = .Cells(int行, 6).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_登記原因_日付", int行通番, str値))
                        str値 = .Cells(int行, 11).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_登記原因", int行通番, str値))
                End Select
            Next int行
            ' The count is written once after the loop, so the stored data records how many
            ' numbered floor-area lines exist.
            strSQL.Add(Fun_調査報告書詳細登録SQL(2, "一棟_床面積行数", int行通番, int床面積行数.ToString))
        End With
    End Sub

    ''' <summary>
    ''' SQL書込み文 書込み作成サブルーチン
    ''' </summary>
    Private Sub Sub_調査報告書登録SQL作成_2章_敷地(ByRef strSQL As List(Of String))
        Dim int章番号 As Integer   '章番号
        Dim int行 As Integer   '行
        Dim int行通番 As Integer   '行通番
        Dim str値 As String
        Dim int項目 As Integer
        Dim int所有者行数() As Integer
        ReDim int所有者行数(0)
        Dim str住所_行数 As String
        Dim str氏名_行数 As String
        Dim str持分_行数 As String
        Dim int敷地行数 As Integer
        int章番号 = 0
        int行通番 = 1      '通常　行は通し番号で登録
        str値 = ""
        int項目 = 0
        With Me.spr報告書02_建物敷地.Sheets(0)
            int敷地行数 = 0
            ' The site count is column 0 of the last row, so it equals the number of sites only
            ' when that row carries the highest site number. It is stored with row number 0, and
            ' an empty sheet writes no count.
            If .RowCount > 0 Then
                int敷地行数 = Val(.GetText(.RowCount - 1, 0))
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_行数", 0, int敷地行数.ToString))
            End If
            For int行 = 0 To .RowCount - 1
                ' Column 0 is the site number, used as the row number for every item of that site.
                ' Column 1 is the item type within the site.
                int行通番 = Val(.Cells(int行, 0).Text)
                int項目 = Val(.Cells(int行, 1).Text)
                ' The array grows so that site number n is a valid index; site 3, for example,
                ' resizes it to 0..3. Preserve keeps the counts already recorded.
                If UBound(int所有者行数) < int行通番 Then
                    ReDim Preserve int所有者行数(int行通番)
                End If
                Select Case int項目
                    Case 0
                        str値 = .Cells(int行, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_符号", int行通番, str値))
                    Case 1
                        str値 = .Cells(int行, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_所在地番", int行通番, str値))
                    Case 2
                        str値 = .Cells(int行, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_地目", int行通番, str値))
                    Case 3
                        str値 = .Cells(int行, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_地積", int行通番, str値))
                    Case 4
                        str値 = IIf(CBool(.Cells(int行, 7).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地権の有無_有", int行通番, str値))
                        str値 = IIf(CBool(.Cells(int行, 8).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地権の有無_無", int行通番, str値))
                    Case 5
                        str値 = IIf(CBool(.Cells(int行, 7).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_規約敷地", int行通番, str値))
                        str値 = IIf(CBool(.Cells(int行, 9).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_法定敷地", int行通番, str値))
                    Case 6
                        str値 = .Cells(int行, 9).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_登記原因_日付", int行通番, str値))
                        str値 = .Cells(int行, 14).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_登記原因", int行通番, str値))
                    Case 7
                        ' For an owner-address row, column 2 holds the owner's line within the
                        ' site. The last value seen for a site becomes that site's owner count,
                        ' and the padded text names the item, e.g. 2 gives 敷地_敷地所有者_住所_002.
                        int所有者行数(int行通番) = Val(.GetText(int行, 2))
                        str住所_行数 = .GetText(int行, 2).PadLeft(3, "0"c)
                        str値 = .Cells(int行, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地所有者_住所_" & str住所_行数, int行通番, str値))
                    Case 8
                        str氏名_行数 = .GetText(int行, 2).PadLeft(3, "0"c)
                        str値 = .Cells(int行, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地所有者_氏名_" & str氏名_行数, int行通番, str値))
                    Case 9
                        str持分_行数 = .GetText(int行, 2).PadLeft(3, "0"c)
                        str値 = IIf(CBool(.Cells(int行, 7).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地所有者_持分_単有_" & str持分_行数, int行通番, str値))
                        str値 = IIf(CBool(.Cells(int行, 8).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地所有者_持分_共有_" & str持分_行数, int行通番, str値))
                        str値 = .Cells(int行, 10).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地所有者_持分_" & str持分_行数, int行通番, str値))
                    Case 10
                        ' Item 10 takes its owner count from column 2 of the row just above it,
                        ' not from its own row.
                        str値 = .Cells(int行 - 1, 2).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地所有者_行数", int行通番, str値))
                        str値 = .Cells(int行, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地の利用権原", int行通番, str値))
                    Case 11
                        str値 = IIf(CBool(.Cells(int行, 7).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_分離処分可能規約の有無_有", int行通番, str値))
                        str値 = IIf(CBool(.Cells(int行, 8).Value), "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_分離処分可能規約の有無_無", int行通番, str値))
                End Select
            Next int行
        End With
        ' The loop starts at 1, so index 0 is never used. A site with no owner rows keeps 0 and
        ' adds nothing here.
        For i As Integer = 1 To UBound(int所有者行数)
            If int所有者行数(i) > 0 Then
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "敷地_敷地所有者_行数" & int所有者行数(i).ToString, i, str値))
            End If
        Next
    End Sub

#End Region

End Class
