' Loads chapters 3 to 6 of a saved survey report from the 調査報告書詳細 table into four Spread grids.
' Each method builds a SELECT filtered by the numeric ID, the chapter number and the report
' number, gets a DataTable from mod共通関数.Fun_GetTableDataMDB, and then finds values with
' DataTable.Select on 行番号 and 項目, writing each 内容 into a fixed cell. For chapters 3, 4 and 6, a
' row with 行番号 0 and 項目 '行数' holds the entry count, and the grid is grown with Sub_項目挿入03/04/06
' before it is filled. Chapter 5 instead walks the rows the sheet already has. Row heights are
' then set through the shared mod共通関数 helpers.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports GrapeCity.Win.Editors
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 3.申請に係る不動産の表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書読込_3章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        '1  3. 申請に係る不動産の表示
        '2  申請番号 A017
        '3  住所 　○○市△△
        '4  氏名 　○○○○
        '5  本人確認(運転免許証)
        '6  持分全部（単有） 
        '7  連絡先 　090-0000-000

        '3章
        Dim do章A As data.DataRow()
        Dim StrSQL As New System.Text.StringBuilder
        StrSQL.Length = 0
        StrSQL.AppendLine("SELECT ")
        StrSQL.AppendLine(" T3.章,T3.内容,T3.行番号,T3.項目 ")
        StrSQL.AppendLine(" FROM 調査報告書詳細 AS T3 ")
        ' Val turns the ID text into a number before it goes into the SQL, so non-numeric text
        ' becomes 0 instead of breaking the statement; for example "12abc" gives 12.
        StrSQL.AppendLine("WHERE T3.ID = " & Val(str選択土地家屋調査士).ToString() & " ")
        StrSQL.AppendLine("  AND T3.章 = 3 ")
        ' Single quotes are doubled so the report number stays one SQL string literal; A'1 becomes
        ' 'A''1'.
        StrSQL.AppendLine("  AND T3.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")
        ' The Using block disposes the table when the method ends; a Nothing result is handled by
        ' the guard that follows.
        Using 調査報告書_DataTable As data.DataTable = mod共通関数.Fun_GetTableDataMDB(StrSQL.ToString())

            ' With no table or no rows, the grid is not cleared here; the padding below still runs
            ' on whatever rows the sheet already has.
            If 調査報告書_DataTable IsNot Nothing AndAlso 調査報告書_DataTable.Rows.Count > 0 Then

                '行数
                Dim lng行数 As Integer = 0
                ' Holds the sheet's row count before each block is inserted, so it is the index of
                ' that block's first row.
                Dim lng行数_基本情報 As Integer = 0
                'データ読込み
                '1  3. 申請に係る不動産の表示
                '2  申請番号 A017
                '3  住所 　○○市△△
                '4  氏名 　○○○○
                '5  本人確認(運転免許証)
                '6  持分全部（単有） 
                '7  連絡先 　090-0000-000

                '行数取得
                lng行数 = 0
                ' No 章 condition is needed here, because the query already limits the table to
                ' chapter 3.
                do章A = 調査報告書_DataTable.Select("行番号 = 0 AND 項目 = '行数'")
                If do章A.Count > 0 Then
                    ' Option Strict Off allows this implicit conversion of 内容 to Integer; chapters
                    ' 4 and 6 use Val for the same value.
                    lng行数 = do章A(0).Item("内容")
                End If


                '行数分行追加

                With Me.spr報告書03_登記名義人等.Sheets(0)
                    ' Clearing the sheet makes every saved entry append its own block starting
                    ' from row 0.
                    .RowCount = 0

                    lng行数_基本情報 = 0
                    ' Entries are numbered from 1 in 行番号; a count of 0 skips the loop and leaves
                    ' only the padding blocks.
                    For lng行 As Integer = 1 To lng行数
                        '行数再取得
                        lng行数_基本情報 = .RowCount()
                        '行追加
                        Call Sub_項目挿入03()
                        '申請番号
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '申請番号'")
                        If do章A.Count > 0 Then
                            ' Offsets from the block start pick the cells: +1 holds 申請番号 and 住所,
                            ' +2 氏名, +3 the identity checks, +4 the share fields, and +5 連絡先. For
                            ' example, the second entry starts at row 6 when blocks are six rows,
                            ' so its 住所 goes to row 7, column 3.
                            .Cells(lng行数_基本情報 + 1, 1).Text = do章A(0).Item("内容").ToString
                        End If

                        '住所
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '住所'")
                        If do章A.Count > 0 Then
                            .Cells(lng行数_基本情報 + 1, 3).Text = do章A(0).Item("内容").ToString
                        End If

                        '氏名
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '氏名'")
                        If do章A.Count > 0 Then
                            .Cells(lng行数_基本情報 + 2, 3).Text = do章A(0).Item("内容").ToString
                        End If

                        '本人確認(運転免許証)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '本人確認_運転免許証'")
                        If do章A.Count > 0 Then
                            ' Only "1" sets the checkbox. Any other value leaves the cell as
                            ' Sub_項目挿入03 created it, and nothing is ever set to False.
                            Select Case do章A(0).Item("内容").ToString
                                Case "1"
                                    .Cells(lng行数_基本情報 + 3, 3).Value = True
                            End Select
                        End If

                        '本人確認(個人番号カード)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '本人確認_個人番号カード'")
                        If do章A.Count > 0 Then
                            Select Case do章A(0).Item("内容").ToString
                                Case "1"
                                    .Cells(lng行数_基本情報 + 3, 6).Value = True
                            End Select
                        End If

                        '本人確認(面識有り)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '本人確認_面識有り'")
                        If do章A.Count > 0 Then
                            Select Case do章A(0).Item("内容").ToString
                                Case "1"
                                    .Cells(lng行数_基本情報 + 3, 10).Value = True
                            End Select
                        End If

                        '本人確認(その他)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '本人確認_その他'")
                        If do章A.Count > 0 Then
                            Select Case do章A(0).Item("内容").ToString
                                Case "1"
                                    .Cells(lng行数_基本情報 + 3, 13).Value = True
                            End Select
                        End If

                        '本人確認(内容)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '本人確認_その他_内容'")
                        If do章A.Count > 0 Then
                            ' The free-text detail for the 'other' identity check sits on the same
                            ' row as the four checkboxes, at column 16.
                            .Cells(lng行数_基本情報 + 3, 16).Text = do章A(0).Item("内容").ToString
                        End If

                        '持分(単有)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '持分_単有'")
                        If do章A.Count > 0 Then
                            Select Case do章A(0).Item("内容").ToString
                                Case "1"
                                    .Cells(lng行数_基本情報 + 4, 3).Value = True
                            End Select
                        End If

                        '持分(共有)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '持分_共有'")
                        If do章A.Count > 0 Then
                            Select Case do章A(0).Item("内容").ToString
                                Case "1"
                                    .Cells(lng行数_基本情報 + 4, 5).Value = True
                            End Select
                        End If
                        '持分(分数)
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '持分'")
                        If do章A.Count > 0 Then
                            ' The share fraction is kept as plain text at column 8, beside the
                            ' sole and shared checkboxes.
                            .Cells(lng行数_基本情報 + 4, 8).Text = do章A(0).Item("内容").ToString
                        End If

                        '連絡先
                        do章A = 調査報告書_DataTable.Select("章 = 3 AND 行番号 = " & lng行.ToString & " AND 項目 = '連絡先'")
                        If do章A.Count > 0 Then
                            .Cells(lng行数_基本情報 + 5, 3).Text = do章A(0).Item("内容").ToString
                        End If
                    Next lng行
                End With
            End If
        End Using
        '項目が入るまで行挿入
        Dim i As Integer
        ' Padding runs after the data is loaded, so the grid always shows room for at least three
        ' entries.
        With Me.spr報告書03_登記名義人等.Sheets(0)
            For i = 1 To 3
                ' Each pass tests the current count after any earlier insert. For one loaded entry
                ' (6 rows): i=1 adds nothing, i=2 grows it to 12, and i=3 grows it to 18. An empty
                ' grid reaches 18 the same way.
                If .RowCount < i * 6 Then
                    Call Sub_項目挿入03()
                End If
            Next
            Dim lngMax行 As Integer
            ' The single merge row index 1 is passed to the height helper for every row.
            Dim lngmerge行() As Integer = {1}
            lngMax行 = .RowCount - 1

            ' Heights are set for every row, padding included, with the value 21.
            For lng行 As Integer = 0 To lngMax行
                mod共通関数.Sub_Spread行高さ設定_結合あり(Me.spr報告書03_登記名義人等, lng行, 21, lngmerge行)
            Next

        End With
    End Sub

    ''' <summary>
    ''' 4.登記の原因としてすべき日付
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書読込_4章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        '1  4. 登記の原因としてすべき日付
        '2  申請番号
        '3  原因日付 【特記事項】
        '4  原因  　令和３年５月17日所有権は? 相続
        '5  判断理由 　登記識別情報を提示した後に令和３年５月29日相続登記を申請予定であり、現地調査の結果も問題がなかったため。

        '基本情報
        Dim do章A As data.DataRow()
        Dim StrSQL As New System.Text.StringBuilder
        StrSQL.Length = 0
        StrSQL.AppendLine("SELECT ")
        StrSQL.AppendLine(" T4.章,T4.内容,T4.行番号,T4.項目 ")
        StrSQL.AppendLine(" FROM 調査報告書詳細 AS T4 ")
        StrSQL.AppendLine("WHERE T4.ID = " & Val(str選択土地家屋調査士).ToString() & " ")
        StrSQL.AppendLine("  AND T4.章 = 4 ")
        StrSQL.AppendLine("  AND T4.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")
        Using 調査報告書_DataTable As data.DataTable = mod共通関数.Fun_GetTableDataMDB(StrSQL.ToString())

            '行数
            Dim lng行数 As Integer
            ' The count stays 0 when no data came back, and the minimum below then applies.
            lng行数 = 0
            
            If 調査報告書_DataTable IsNot Nothing AndAlso 調査報告書_DataTable.Rows.Count > 0 Then
                'データ読込み
                '1  4. 登記の原因としてすべき日付
                '2  申請番号
                '3  原因日付
                '4  原因
                '5  判断理由

                '行数
                do章A = 調査報告書_DataTable.Select("章 = 4 AND 行番号 = 0 AND 項目 = '行数'")
                If do章A.Count > 0 Then
                    lng行数 = Val(do章A(0).Item("内容"))
                End If
            End If

            ' The grid always has at least three entry rows, even for an empty or short report.
            If lng行数 < 3 Then lng行数 = 3

            With Me.spr報告書04_登記原因.Sheets(0)
                ' The sheet is cut back to one row, and one Sub_項目挿入04 call is made per extra
                ' entry; a count of 5 gives 4 calls.
                .RowCount = 1
                For lng行 As Integer = 2 To lng行数
                    Call Sub_項目挿入04(-1)
                Next

                ' The grid is sized before this check, so a report without chapter 4 data still
                ' shows blank rows.
                If 調査報告書_DataTable IsNot Nothing AndAlso 調査報告書_DataTable.Rows.Count > 0 Then
                    '行追加
                    For lng行 As Integer = 1 To lng行数
                        '申請番号
                        do章A = 調査報告書_DataTable.Select("章 = 4 AND 行番号 = " & lng行.ToString & " AND 項目 = '申請番号'")
                        If do章A.Count > 0 Then
                            ' Entry N from 行番号 is written to sheet row N−1, with 申請番号, 原因日付, 原因
                            ' and 判断理由 in columns 0 to 3.
                            .Cells(lng行 - 1, 0).Text = do章A(0).Item("内容").ToString
                        End If

                        '原因日付
                        do章A = 調査報告書_DataTable.Select("章 = 4 AND 行番号 = " & lng行.ToString & " AND 項目 = '原因日付'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 1).Text = do章A(0).Item("内容").ToString
                        End If

                        '原因
                        do章A = 調査報告書_DataTable.Select("章 = 4 AND 行番号 = " & lng行.ToString & " AND 項目 = '原因'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 2).Text = do章A(0).Item("内容").ToString
                        End If

                        '判断理由
                        do章A = 調査報告書_DataTable.Select("章 = 4 AND 行番号 = " & lng行.ToString & " AND 項目 = '判断理由'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 3).Text = do章A(0).Item("内容").ToString
                        End If
                        ' Height is set per filled row with 20 and no merge list, after all four
                        ' cells of that row are written.
                        Call mod共通関数.Sub_Spread行高さ設定_結合なし(Me.spr報告書04_登記原因, lng行 - 1, 20)


                    Next lng行

                End If
            End With
        End Using
        
    End Sub

    ''' <summary>
    ''' 5.添付資料
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書読込_5章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        '章
        Dim do章A As data.DataRow()

        '1  6. 添付資料、資料整理表 ※問4
        '2  資料等 A001
        '3  選択 True
        '4  資料等名 　航空写真
        '5  補足事項 　（必要であれば記入）
        '6  原本確認結果　請求人に原本返却済み

        '基本情報
        '基本情報
        '基本情報
        Dim StrSQL As New System.Text.StringBuilder
        StrSQL.Length = 0
        StrSQL.AppendLine("SELECT ")
        StrSQL.AppendLine(" T5.章,T5.内容,T5.行番号,T5.項目 ")
        StrSQL.AppendLine(" FROM 調査報告書詳細 AS T5 ")
        StrSQL.AppendLine("WHERE T5.ID = " & Val(str選択土地家屋調査士).ToString() & " ")
        StrSQL.AppendLine("  AND T5.章 = 5 ")
        StrSQL.AppendLine("  AND T5.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")
        Using 調査報告書_DataTable As data.DataTable = mod共通関数.Fun_GetTableDataMDB(StrSQL.ToString())

            ' Chapter 5 does not resize the grid, so the number of rows read depends on how the
            ' sheet was set up before this call.
            With Me.spr報告書05_資料.Sheets(0)
                If 調査報告書_DataTable IsNot Nothing AndAlso 調査報告書_DataTable.Rows.Count > 0 Then

                    '行追加
                    For lng行 As Integer = 1 To .RowCount
                        '資料等番号
                        do章A = 調査報告書_DataTable.Select("章 = 5 AND 行番号 = " & lng行.ToString & " AND 項目 = '資料等番号'")
                        If do章A.Count > 0 Then
                            ' The value is assigned without ToString; Option Strict Off lets the
                            ' object be converted to the cell text.
                            .Cells(lng行 - 1, 1).Text = do章A(0).Item("内容")
                        End If

                        '資料選択
                        do章A = 調査報告書_DataTable.Select("章 = 5 AND 行番号 = " & lng行.ToString & " AND 項目 = '資料選択'")
                        If do章A.Count > 0 Then
                            '1:チェックあり 0:チェックなし
                            .Cells(lng行 - 1, 2).Value = IIf(do章A(0).Item("内容") = "1", True, False)
                        End If

                        '資料名
                        do章A = 調査報告書_DataTable.Select("章 = 5 AND 行番号 = " & lng行.ToString & " AND 項目 = '資料等名'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 3).Text = do章A(0).Item("内容")
                        End If

                        '補足事項
                        do章A = 調査報告書_DataTable.Select("章 = 5 AND 行番号 = " & lng行.ToString & " AND 項目 = '補足事項'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 4).Text = do章A(0).Item("内容")
                        End If

                        'Spread行高さ設定
                        mod共通関数.Sub_Spread行高さ設定_結合あり(Me.spr報告書05_資料, lng行 - 1, 21, Nothing)


                    Next lng行
                End If
                
                If 調査報告書_DataTable IsNot Nothing AndAlso 調査報告書_DataTable.Rows.Count > 0 Then

                    '原本確認結果
                    '23  原本確認結果　請求人に原本返却済み
                    do章A = 調査報告書_DataTable.Select("章 = 5 AND 行番号 = 0 AND 項目 = '原本確認結果'")
                    If do章A.Count > 0 Then
                        ' 原本確認結果 is stored under 行番号 0 and is written to column 1 of the sheet's
                        ' last row. This happens after the loop, so it replaces whatever the loop
                        ' put in that cell.
                        .Cells(.RowCount - 1, 1).Text = do章A(0).Item("内容")
                    End If
                End If
            End With
            'Spread行高さ設定
            mod共通関数.Sub_Spread行高さ設定_結合あり(Me.spr報告書05_資料, ROW_05資料等_原本確認結果, ROW_05資料等_原本確認結果_高さ, Nothing)

        End Using
    End Sub

    ''' <summary>
    ''' 6.資料分析表
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書読込_6章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)

        '1  7. 資料分析表 ※問7
        '2  申請番号 A006
        '3  資料等番号 A001
        '4  調査項目  所在？家屋番号？床面積？（また分筆か合筆か）
        '5  調査結果及び報告事項 所在あり？家屋番号？床面積？（また分筆か合筆か）

        '基本情報
        Dim do章A As data.DataRow()
        Dim StrSQL As New System.Text.StringBuilder
        StrSQL.Length = 0
        StrSQL.AppendLine("SELECT ")
        StrSQL.AppendLine(" T6.章,T6.内容,T6.行番号,T6.項目 ")
        StrSQL.AppendLine(" FROM 調査報告書詳細 AS T6 ")
        StrSQL.AppendLine("WHERE T6.ID = " & Val(str選択土地家屋調査士).ToString() & " ")
        StrSQL.AppendLine("  AND T6.章 = 6 ")
        StrSQL.AppendLine("  AND T6.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")
        ' Chapter 6 follows the same sizing and filling pattern as chapter 4, with its own grid
        ' and insert routine.
        Using 調査報告書_DataTable As data.DataTable = mod共通関数.Fun_GetTableDataMDB(StrSQL.ToString())

            '行数
            Dim lng行数 As Integer
            lng行数 = 0
            If 調査報告書_DataTable IsNot Nothing AndAlso 調査報告書_DataTable.Rows.Count > 0 Then
                '行数
                do章A = 調査報告書_DataTable.Select("章 = 6 AND 行番号 = 0 AND 項目 = '行数'")
                If do章A.Count > 0 Then
                    ' Val returns 0 for non-numeric text, and the minimum below then gives three
                    ' rows.
                    lng行数 = Val(do章A(0).Item("内容"))
                End If
            End If
            ' Three rows are the minimum, as in chapter 4.
            If lng行数 < 3 Then lng行数 = 3

            With Me.spr報告書06_資料分析.Sheets(0)
                ' One row is kept, and Sub_項目挿入06 is called once for each entry after the first.
                .RowCount = 1
                For lng行 As Integer = 2 To lng行数
                    Call Sub_項目挿入06(-1)
                Next

                If 調査報告書_DataTable IsNot Nothing AndAlso 調査報告書_DataTable.Rows.Count > 0 Then
                    '行追加
                    For lng行 As Integer = 1 To lng行数
                        '申請番号
                        do章A = 調査報告書_DataTable.Select("章 = 6 AND 行番号 = " & lng行.ToString & " AND 項目 = '申請番号'")
                        If do章A.Count > 0 Then
                            ' Entry N is written to row N−1: 申請番号, 資料等番号, 調査項目 and 調査結果及び報告事項 in
                            ' columns 0 to 3.
                            .Cells(lng行 - 1, 0).Text = do章A(0).Item("内容").ToString
                        End If

                        '資料等番号
                        do章A = 調査報告書_DataTable.Select("章 = 6 AND 行番号 = " & lng行.ToString & " AND 項目 = '資料等番号'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 1).Text = do章A(0).Item("内容").ToString
                        End If

                        '調査項目
                        do章A = 調査報告書_DataTable.Select("章 = 6 AND 行番号 = " & lng行.ToString & " AND 項目 = '調査項目'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 2).Text = do章A(0).Item("内容").ToString
                        End If

                        '調査結果及び報告事項
                        do章A = 調査報告書_DataTable.Select("章 = 6 AND 行番号 = " & lng行.ToString & " AND 項目 = '調査結果及び報告事項'")
                        If do章A.Count > 0 Then
                            .Cells(lng行 - 1, 3).Text = do章A(0).Item("内容").ToString
                        End If

                        'Spread行高さ設定
                        mod共通関数.Sub_Spread行高さ設定_結合なし(Me.spr報告書06_資料分析, lng行 - 1, 20)
                    Next lng行
                End If
            End With
        End Using
    End Sub
End Class
