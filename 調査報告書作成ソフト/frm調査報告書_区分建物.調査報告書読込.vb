' Clears and reloads the sectional-building survey report form. The clear routine blanks the
' header fields and the report spreads, refilling the document-list labels from settings. The load
' routine reads the report's header row from 調査報告書台帳 and then calls the chapter loaders one after
' another. Each chapter loader queries 調査報告書詳細 by the selected ID, chapter and report number. It
' then picks values out of the returned DataTable with Select on 章, 行番号 and 項目, and writes each
' one into a fixed cell of a Spread sheet.
Imports System.Text
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports GrapeCity.Win.Editors
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the form for a new report: the number, date and title boxes, every row of the
    ''' document-list sheet, the chapter-1 spreads and the image output size combo, which goes back
    ''' to its first entry.
    ''' </summary>
    Private Sub Sub_調査報告書クリア()
        Dim strData As String = ""
        txt報告書番号.Text = ""
        ' The report date defaults to today, formatted with the era pattern gggee年mm月dd日.
        imd報告年月日.Text = Format(Today.ToString, "gggee年mm月dd日")
        txtタイトル.Text = ""
        '---------------------------------------------------
        '報告書【表紙】
        '---------------------------------------------------
        For i As Integer = 1 To spr報告書05_資料.Sheets(0).RowCount
            ' The loop counter starts at 1 because it is also the settings key suffix, while the
            ' sheet row index is i - 1; row 0 is labelled from key 資料等名_区分建物1, row 1 from
            ' 資料等名_区分建物2, and so on.
            spr報告書05_資料.Sheets(0).Cells(i - 1, 1).Text = ""
            spr報告書05_資料.Sheets(0).Cells(i - 1, 2).Value = False
            spr報告書05_資料.Sheets(0).Cells(i - 1, 3).Text = ""
            ' strData is reset on every pass so a label found for one row is never carried into
            ' the next; column 3 stays blank when the lookup leaves strData empty.
            strData = ""
            Call Fun_設定値取得("資料等名_区分建物" & i.ToString, strData)
            If strData <> "" Then spr報告書05_資料.Sheets(0).Cells(i - 1, 3).Text = strData
        Next i
        spr報告書05_資料.Sheets(0).Cells(ROW_05資料等_原本確認結果, 1).Text = ""

        '----------------------------------------
        '１章基本事項
        '----------------------------------------
        Call Sub_SprRowClear(spr報告書01_登記の目的.Sheets(0), 0, spr報告書01_登記の目的.Sheets(0).RowCount - 1, 0, -1, False)
        Call Sub_SprRowClear(spr報告書02_一棟の建物の形態.Sheets(0), 0, spr報告書02_一棟の建物の形態.Sheets(0).RowCount - 1, 3, -1, False)
        Call Sub_SprRowClear(spr報告書04_登記原因.Sheets(0), 0, -1, 0, -1, False)

        '*************
        '画像出力サイズ
        '*************
        cmb画像出力サイズ.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Loads a saved report by number. It fills the header (date and title) from the ledger table
    ''' and then fills chapters 1 to 9 in that fixed order, passing the same selected ID and report
    ''' number to each loader.
    ''' </summary>
    Private Sub Sub_調査報告書読込(ByVal str報告書番号 As String)

        Dim strSQL As New StringBuilder
        Dim strData As String
        Dim dtで As String
        Dim dtgcdate As Date
        txt報告書番号.Text = str報告書番号

        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T1.報告年月日 ")
        strSQL.AppendLine(",T1.タイトル ")
        strSQL.AppendLine(" FROM 調査報告書台帳 AS T1 ")
        ' The ID is concatenated without quotes, so it must be numeric text. The report number is
        ' quoted with any single quote doubled, so A'1 becomes 'A''1'.
        strSQL.AppendLine("WHERE T1.ID = " & G_選択土地家屋調査士 & " ")
        strSQL.AppendLine("  AND T1.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        Using dt報告書台帳 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)
            ' When the query returns Nothing or no rows, the date and title keep their current
            ' values, but the chapter loaders below still run.
            If Not dt報告書台帳 Is Nothing AndAlso dt報告書台帳.Rows.Count > 0 Then
                '''''報告年月日
                strData = ""
                ' When the setting 報告年月日本日 is "1", today's date replaces the stored one. Any other
                ' value, including empty, uses the stored 報告年月日 column.
                Call Fun_設定値取得("報告年月日本日", strData)
                If strData = "1" Then
                    dtgcdate = Today
                    strData = Format(dtgcdate.ToString, "gggee年mm月dd日")
                Else
                    strData = dt報告書台帳.Rows(0).Item("報告年月日").ToString
                End If
                ' An empty date is skipped, so the date control keeps its previous text instead of
                ' being set from an empty string.
                If strData <> "" Then
                    ' The era format built from the date text and the raw text itself are both
                    ' passed on to set the date control.
                    dtで = Fun_和暦日付書式作成(strData)
                    Call Sub_GcDate日付設定処理(imd報告年月日, dtで, strData)
                End If
                ''''タイトル
                txtタイトル.Text = dt報告書台帳.Rows(0).Item("タイトル").ToString
            End If
        End Using

        ' Each chapter loader opens its own query and writes only to its own spreads, so none of
        ' them depends on another's result.
        Call Sub_調査報告書読込_1章(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_2章_一棟(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_2章_敷地(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_2章_専有(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_3章(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_4章(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_5章(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_6章(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_7章(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_8章(G_選択土地家屋調査士, str報告書番号)
        Call Sub_調査報告書読込_9章(G_選択土地家屋調査士, str報告書番号)

    End Sub

    ''' <summary>
    ''' Fills the 登記の目的 sheet from the chapter-1 detail rows. Each 項目 maps to one fixed cell. Every
    ''' value except その他内容 goes through Val, so stored text becomes a number; その他内容 is copied as
    ''' text into column 2 of row 4.
    ''' </summary>
    Private Sub Sub_調査報告書読込_1章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        Dim strSQL As New StringBuilder
        Dim tmpRows() As DataRow
        Dim i As Integer

        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T2.章,T2.内容,T2.行番号,T2.項目 ")
        strSQL.AppendLine(" FROM 調査報告書詳細 AS T2 ")
        strSQL.AppendLine("WHERE T2.ID = " & str選択土地家屋調査士 & " ")
        strSQL.AppendLine("  AND T2.章 = 1 ")
        strSQL.AppendLine("  AND T2.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        '****************************
        '仮の処理　仮で空打して件数読み込んでいるので
        '****************************
        Using dt調査報告書詳細 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)
            With spr報告書01_登記の目的
            End With
        End Using
        '****************************

        Using dt調査報告書詳細 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

            i = 0

            With spr報告書01_登記の目的.Sheets(0)
                ' With no rows the sheet is left exactly as the clear routine or an earlier load
                ' left it.
                If Not dt調査報告書詳細 Is Nothing AndAlso dt調査報告書詳細.Rows.Count > 0 Then
                    ' Only the first matching row is used, so if two rows share 項目 一棟, the second
                    ' is ignored.
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '一棟'")
                    If tmpRows.Count > 0 Then
                        ' Val turns "1" into 1, "" into 0, and "12abc" into 12, so a missing or
                        ' non-numeric value still yields a number in the cell.
                        .Cells(1, 0).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '専有部分'")
                    If tmpRows.Count > 0 Then
                        .Cells(1, 1).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '表題'")
                    If tmpRows.Count > 0 Then
                        .Cells(1, 3).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '滅失'")
                    If tmpRows.Count > 0 Then
                        .Cells(1, 4).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '所在'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 0).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '種類'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 1).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '構造'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 3).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '床面積'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 4).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '附属建物'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 5).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '新築'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 6).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '取壊'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 7).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '変更'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 11).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '区分'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 0).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '分割'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 1).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '合併'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 3).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '合体'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 4).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '建物図面訂正'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 5).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '各階平面図訂正'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 6).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = '更生'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 11).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = 'その他'")
                    If tmpRows.Count > 0 Then
                        .Cells(4, 0).Value = Val(tmpRows(0).Item("内容"))
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 1 AND 行番号 = 1 AND 項目 = 'その他内容'")
                    If tmpRows.Count > 0 Then
                        .Cells(4, 2).Text = tmpRows(0).Item("内容").ToString
                    End If

                End If

            End With

        End Using


    End Sub

    ''' <summary>
    ''' Fills the building-form sheet from the chapter-2 rows whose 項目 begins with 一棟. It sets the
    ''' form flags, location, name, structure and registration cause, then one floor-area row per
    ''' stored entry, inserting rows as needed.
    ''' </summary>
    Private Sub Sub_調査報告書読込_2章_一棟(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        Dim strSQL As New StringBuilder
        Dim tmpRows() As DataRow
        Dim i_loop As Integer
        Dim strマンション As String
        Dim str縦割 As String
        Dim str横割 As String
        Dim strその他 As String
        Dim int一棟床面積行数 As Integer
        Dim sprタイトル As FarPoint.Win.Spread.FpSpread = spr報告書02_一棟の建物の形態

        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T2.章,T2.内容,T2.行番号,T2.項目 ")
        strSQL.AppendLine(" FROM 調査報告書詳細 AS T2 ")
        strSQL.AppendLine("WHERE T2.ID = " & str選択土地家屋調査士 & " ")
        strSQL.AppendLine("  AND T2.章 = 2 ")
        ' LEFT(T2.項目,2) keeps only keys prefixed 一棟, so the other chapter-2 loaders' rows are not
        ' read here.
        strSQL.AppendLine("  AND LEFT(T2.項目,2) = '一棟' ")
        strSQL.AppendLine("  AND T2.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        Using dt調査報告書詳細 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

            ' Starts at 0 so the floor-area loop does not run at all when the count row is missing
            ' or the query returns nothing.
            int一棟床面積行数 = 0

            If Not dt調査報告書詳細 Is Nothing AndAlso dt調査報告書詳細.Rows.Count > 0 Then
                '床面積行数が先にないとおかしくなる。
                tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_床面積行数'")
                ' The count is read before any cell is written because it sets the loop bound
                ' further down; a non-numeric value becomes 0 through Val and no floor rows are
                ' loaded.
                If tmpRows.Count > 0 Then
                    int一棟床面積行数 = Val(tmpRows(0).Item("内容"))
                End If
            End If

            With sprタイトル.Sheets(0)
                If Not dt調査報告書詳細 Is Nothing AndAlso dt調査報告書詳細.Rows.Count > 0 Then
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_区分形態_マンション'")
                    If tmpRows.Count > 0 Then
                        strマンション = tmpRows(0).Item("内容").ToString
                        ' A flag is set only when the stored text is exactly "1"; any other value
                        ' leaves the cell as it was instead of writing False.
                        If strマンション = CStr(1) Then
                            .Cells(1, 5).Value = True
                        End If
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_区分形態_縦割'")
                    If tmpRows.Count > 0 Then
                        str縦割 = tmpRows(0).Item("内容").ToString
                        If str縦割 = CStr(1) Then
                            .Cells(1, 6).Value = True
                        End If
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_区分形態_横割'")
                    If tmpRows.Count > 0 Then
                        str横割 = tmpRows(0).Item("内容").ToString
                        If str横割 = CStr(1) Then
                            .Cells(1, 7).Value = True
                        End If
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_区分形態_その他'")
                    If tmpRows.Count > 0 Then
                        strその他 = tmpRows(0).Item("内容").ToString
                        If strその他 = CStr(1) Then
                            .Cells(1, 8).Value = True
                        End If
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_区分形態_その他内容'")
                    If tmpRows.Count > 0 Then
                        .Cells(1, 11).Text = tmpRows(0).Item("内容").ToString
                    End If
                    '''''所在
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_所在'")
                    If tmpRows.Count > 0 Then
                        .Cells(2, 5).Text = tmpRows(0).Item("内容").ToString
                        ' After the location text is set, the row height of row 2 is recalculated
                        ' from INT_基本行高さ. The name and registration-cause rows below are handled
                        ' the same way.
                        Call Sub_Spread行高さ設定_結合あり(sprタイトル, 2, INT_基本行高さ, Nothing)
                    End If
                    '''''建物の名称
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_建物の名称'")
                    If tmpRows.Count > 0 Then
                        .Cells(3, 5).Text = tmpRows(0).Item("内容").ToString
                        Call Sub_Spread行高さ設定_結合あり(sprタイトル, 3, INT_基本行高さ, Nothing)
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_構造_構成材料'")
                    If tmpRows.Count > 0 Then
                        .Cells(4, 5).Text = tmpRows(0).Item("内容").ToString
                    End If
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_構造_屋根の種類'")
                    If tmpRows.Count > 0 Then
                        .Cells(5, 5).Text = tmpRows(0).Item("内容").ToString
                    End If
                    '''''登記原因_日付
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_登記原因_日付'")
                    If tmpRows.Count > 0 Then
                        .Cells(8, 6).Text = tmpRows(0).Item("内容").ToString
                        Call Sub_Spread行高さ設定_結合あり(sprタイトル, 8, INT_基本行高さ, Nothing)
                    End If
                    '''''登記原因
                    tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_登記原因'")
                    If tmpRows.Count > 0 Then
                        .Cells(8, 11).Text = tmpRows(0).Item("内容").ToString
                        ' Row 8 is recalculated a second time here because its date and cause are
                        ' separate cells that are set independently.
                        Call Sub_Spread行高さ設定_結合あり(sprタイトル, 8, INT_基本行高さ, Nothing)
                    End If
                    ' Floor-area entries start at sheet row 7. For the first entry the existing
                    ' row is used; for each later entry Sub_行挿入_02床面積 is called with target row 7
                    ' + i_loop - 1 before writing. With a count of 3, entries go to rows 7, 8 and
                    ' 9, and the insert call runs for rows 8 and 9.
                    For i_loop = 1 To int一棟床面積行数
                        If i_loop > 1 Then
                            Call Sub_行挿入_02床面積(7, 7 + i_loop - 1)
                        End If
                        '''''行番号
                        .Cells(7 + i_loop - 1, 1).Text = i_loop.ToString
                        '''''開始階
                        tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_床面積_" & i_loop.ToString.PadLeft(3, "0"c) & "開始階'")
                        If tmpRows.Count > 0 Then
                            .Cells(7 + i_loop - 1, 6).Text = tmpRows(0).Item("内容").ToString
                        End If
                        '''''終了階
                        tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_床面積_" & i_loop.ToString.PadLeft(3, "0"c) & "終了階'")
                        If tmpRows.Count > 0 Then
                            .Cells(7 + i_loop - 1, 9).Text = tmpRows(0).Item("内容").ToString
                            ' The "～" separator in column 8 is written only when an end floor is
                            ' stored, so a single-floor entry shows just its start floor.
                            If tmpRows(0).Item("内容").ToString <> "" Then
                                .Cells(7 + i_loop - 1, 8).Text = "～"
                            End If
                        End If
                        '''''床面積
                        tmpRows = dt調査報告書詳細.Select("章 = 2 AND 行番号 = 1 AND 項目 = '一棟_床面積_" & i_loop.ToString.PadLeft(3, "0"c) & "床面積'")
                        If tmpRows.Count > 0 Then
                            .Cells(7 + i_loop - 1, 10).Text = tmpRows(0).Item("内容").ToString
                        End If
                    Next i_loop
                End If
            End With

        End Using
    End Sub

End Class
