Option Explicit On
Imports System.Data.OleDb
Imports FarPoint.Win.Spread
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    '章ごとの詳細表読込み・登録SQL作成

    '****************************************************************************
    '   機      能：第2章 専有部分 に関する登録SQL作成関数
    '   返   り   値： 
    '   引      数： strSQL ：ＳＱＬ文
    '   機能説明  ：
    '   備      考：
    '****************************************************************************
    Private Sub Sub_調査報告書登録SQL作成_2章_専有(ByRef strSQL As List(Of String))

        Dim strValue As String = ""
        Dim lngRow As Integer = 0           'スプレッドの行
        Dim lngBun As Integer = 1           'スプレッドの表分類
        Dim lngIndex As Integer = 0         'スプレッドのインデックス

        With Me.spr報告書02_専有部分.Sheets(0)
            Dim lngRowCnt As Integer = 0    '行数
            ' Cell (0,8) is the section-wide "see attachment" checkbox, stored with row number 0.
            ' Row 0 holds only this checkbox and is skipped by the loop below.
            strValue = IIf(CType(.Cells(0, 8).Value, Boolean) = True, "1", "0")
            strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_別紙のとおり", 0, strValue))

            If .RowCount > 0 Then
                ' Column 0 of the last row carries the highest unit group number, which is taken
                ' as the unit count. An empty sheet writes no count.
                lngRowCnt = CInt(Val(.GetText(.RowCount - 1, 0)))
                strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_行数", 0, lngRowCnt.ToString))
            End If
            ' Rows start at 1 because row 0 was handled above. Column 0 gives the unit group,
            ' which is used as the row number, and column 1 gives the item type.
            For intRowIndex As Integer = 1 To .RowCount - 1
                lngBun = CInt(Val(.Cells(intRowIndex, 0).Text))
                lngIndex = CInt(Val(.Cells(intRowIndex, 1).Text))

                '該当行の固定列のCol
                Select Case lngIndex
                    Case 0
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_家屋番号", lngBun, strValue))
                    Case 1
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_主附の別及び符号", lngBun, strValue))
                    Case 2
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_建物名称", lngBun, strValue))
                    Case 3
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_種類", lngBun, strValue))
                    Case 4
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_構造", lngBun, strValue))
                    Case 5
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_床面積", lngBun, strValue))
                    Case 6
                        strValue = .Cells(intRowIndex, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_登記原因_日付", lngBun, strValue))
                        strValue = .Cells(intRowIndex, 14).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_登記原因", lngBun, strValue))
                    Case 7
                        ' Items 7 to 12 repeat once per site line within a unit. Column 2 gives
                        ' that line number, padded to three digits, e.g. 1 becomes 001 in
                        ' 専有_敷地権割合_001.
                        Dim strIndex As String = CInt(Val(.GetText(intRowIndex, 2))).ToString.PadLeft(3, "0"c)
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地権の目的たる土地の符号_" & strIndex, lngBun, strValue))
                    Case 8
                        Dim strIndex As String = CInt(Val(.GetText(intRowIndex, 2))).ToString.PadLeft(3, "0"c)
                        strValue = IIf(CType(.Cells(intRowIndex, 5).Value, Boolean) = True, "1", "0")
                        ' Item 8 stores three checkbox flags (所有権, 賃借権, 地上権) under the same line
                        ' number, each as "1" or "0".
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地権の種類_所有権_" & strIndex, lngBun, strValue))
                        strValue = IIf(CType(.Cells(intRowIndex, 6).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地権の種類_賃借権_" & strIndex, lngBun, strValue))
                        strValue = IIf(CType(.Cells(intRowIndex, 8).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地権の種類_地上権_" & strIndex, lngBun, strValue))
                    Case 9
                        Dim strIndex As String = CInt(Val(.GetText(intRowIndex, 2))).ToString.PadLeft(3, "0"c)
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地権割合_" & strIndex, lngBun, strValue))
                    Case 10
                        Dim strIndex As String = CInt(Val(.GetText(intRowIndex, 2))).ToString.PadLeft(3, "0"c)
                        strValue = .Cells(intRowIndex, 7).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地件の目的たる土地_原因日_" & strIndex, lngBun, strValue))
                        strValue = .Cells(intRowIndex, 14).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地件の目的たる土地_原因_" & strIndex, lngBun, strValue))
                    Case 11
                        Dim strIndex As String = CInt(Val(.GetText(intRowIndex, 2))).ToString.PadLeft(3, "0"c)
                        strValue = .Cells(intRowIndex, 5).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_申請人符号_" & strIndex, lngBun, strValue))
                    Case 12
                        Dim strIndex As String = CInt(Val(.GetText(intRowIndex, 2))).ToString.PadLeft(3, "0"c)
                        strValue = IIf(CType(.Cells(intRowIndex, 5).Value, Boolean) = True, "1", "0")
                        ' Item 12 writes both its 有 and 無 flags before deciding whether this row
                        ' closes the unit.
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_第三者の権利の有無_有_" & strIndex, lngBun, strValue))
                        strValue = IIf(CType(.Cells(intRowIndex, 6).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_第三者の権利の有無_無_" & strIndex, lngBun, strValue))

                        '敷地行数（データを抜ける手前で追加）
                        Dim blnBreak As Boolean = False

                        ' The Do loop runs at most once and only serves as a block that Exit Do
                        ' can leave early.
                        Do
                            '最終行の場合はその時点で抜ける
                            If intRowIndex = .RowCount - 1 Then
                                blnBreak = True
                                Exit Do
                            End If
                            '行№が上下で異なっている場合は、次が一行目なので抜ける
                            If CInt(Val(.GetText(intRowIndex, 0))) <> CInt(Val(.GetText(intRowIndex + 1, 0))) Then
                                blnBreak = True
                                Exit Do
                            End If
                            Exit Do
                        Loop

                        ' The site-line count is written only when this item-12 row ends its unit:
                        ' either the sheet ends here or the next row has a different group in
                        ' column 0. For example, if row 20 is item 12 and row 21 starts group 2,
                        ' row 20's column 2 becomes unit 1's count.
                        If blnBreak = True Then
                            Dim intRowCount As Integer = 0      '行数
                            intRowCount = CInt(Val(.GetText(intRowIndex, 2)))
                            strSQL.Add(Fun_調査報告書詳細登録SQL(2, "専有_敷地の目的たる土地_行数", lngBun, intRowCount.ToString))
                        End If

                End Select
            Next
        End With

    End Sub

    '****************************************************************************
    '   機      能：第3章 に関する登録SQL作成関数
    '   返   り   値： 
    '   引      数： strSQL ：ＳＱＬ文
    '   機能説明  ：
    '   備      考：
    '****************************************************************************
    Private Sub Sub_調査報告書登録SQL作成_3章(ByRef strSQL As List(Of String))
        Dim strValue As String = ""
        Dim lngRow As Integer = 0           'スプレッドの行
        Dim lngBun As Integer = 1           'スプレッドの表分類
        Dim lngIndex As Integer = 0         'スプレッドのインデックス

        With Me.spr報告書03_登記名義人等.Sheets(0)
            Dim lngRowCnt As Integer = 0    '行数
            If .RowCount > 0 Then
                ' The register uses six rows per person, so the count is RowCount \ 6 with integer
                ' division, e.g. 13 rows give 2.
                lngRowCnt = .RowCount \ 6
                strSQL.Add(Fun_調査報告書詳細登録SQL(3, "行数", 0, lngRowCnt.ToString))
            End If
            For intRowIndex As Integer = 1 To .RowCount - 1
                ' The person number comes from the row position, not from a cell: rows 1 to 5 map
                ' to 1 and rows 6 to 11 to 2, and row 0 is never read. Column 0 tells which of the
                ' five line kinds the row is.
                lngBun = (intRowIndex \ 6) + 1
                lngIndex = CInt(Val(.Cells(intRowIndex, 0).Text))

                '該当行の固定列のCol
                Select Case lngIndex
                    Case 1
                        strValue = .Cells(intRowIndex, 1).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "申請人符号", lngBun, strValue))
                        strValue = .Cells(intRowIndex, 3).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "住所", lngBun, strValue))
                    Case 2
                        strValue = .Cells(intRowIndex, 3).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "氏名", lngBun, strValue))
                    Case 3
                        ' An item-3 row holds four identity-check checkboxes and one free-text
                        ' field. Each checkbox is stored as "1" or "0".
                        strValue = IIf(CType(.Cells(intRowIndex, 3).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認方法_運転免許証", lngBun, strValue))
                        strValue = IIf(CType(.Cells(intRowIndex, 5).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認方法_個人番号カード", lngBun, strValue))
                        strValue = IIf(CType(.Cells(intRowIndex, 7).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認方法_面識有り", lngBun, strValue))
                        strValue = IIf(CType(.Cells(intRowIndex, 9).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認方法_その他", lngBun, strValue))
                        strValue = .Cells(intRowIndex, 10).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "本人確認方法_その他内容", lngBun, strValue))
                    Case 4
                        strValue = IIf(CType(.Cells(intRowIndex, 3).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "持分_単有", lngBun, strValue))
                        strValue = IIf(CType(.Cells(intRowIndex, 4).Value, Boolean) = True, "1", "0")
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "持分_共有", lngBun, strValue))
                        strValue = .Cells(intRowIndex, 6).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "持分", lngBun, strValue))
                    Case 5
                        strValue = .Cells(intRowIndex, 3).Text
                        strSQL.Add(Fun_調査報告書詳細登録SQL(3, "連絡先", lngBun, strValue))
                End Select
            Next
        End With
    End Sub

    '****************************************************************************
    '   機      能：第4章 に関する登録SQL作成関数
    '   返   り   値： 
    '   引      数： strSQL ：ＳＱＬ文
    '   機能説明  ：
    '   備      考：
    '****************************************************************************
    Private Sub Sub_調査報告書登録SQL作成_4章(ByRef strSQL As List(Of String))

        Dim strValue As String = ""
        Dim lngBun As Integer = 0           'スプレッドの表分類

        With Me.spr報告書04_登記原因.Sheets(0)
            Dim lngRowCnt As Integer = 0    '行数
            '行数
            lngRowCnt = 0
            ' The count is the sheet's row count, passed as an Integer, with row number 0.
            strSQL.Add(Fun_調査報告書詳細登録SQL(4, "行数", 0, .RowCount))
            ' Sheet rows are zero-based but stored rows start at 1, so sheet row 0 is stored as
            ' row 1.
            For intRowIndex As Integer = 0 To .RowCount - 1
                '原因日
                strValue = .Cells(intRowIndex, 0).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(4, "原因日付", intRowIndex + 1, strValue))
                '原因
                strValue = .Cells(intRowIndex, 1).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(4, "原因", intRowIndex + 1, strValue))
                '判断理由
                strValue = .Cells(intRowIndex, 2).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(4, "判断理由", intRowIndex + 1, strValue))
            Next
        End With
    End Sub

    '****************************************************************************
    '   機      能：第5章 資料目録 に関する登録SQL作成関数
    '   返   り   値： 
    '   引      数： strSQL ：ＳＱＬ文
    '   機能説明  ：
    '   備      考： 資料コード
    '****************************************************************************
    Private Sub Sub_調査報告書登録SQL作成_5章(ByRef strSQL As List(Of String))

        Dim strValue As String = ""

        With Me.spr報告書05_資料.Sheets(0)
            ' Each pass reads the row above intRowIndex, so only rows 0 to RowCount-2 become
            ' materials entries, numbered from 1. The last row is left for the note written after
            ' the loop.
            For intRowIndex As Integer = 1 To .RowCount - 1
                '資料_資料名称
                strValue = .Cells(intRowIndex - 1, 1).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料等番号", intRowIndex, strValue))
                '資料_取得時効援用制度_有
                strValue = IIf(.Cells(intRowIndex - 1, 2).Value = True, "1", "0")
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料選択", intRowIndex, strValue))
                '資料_参照表
                strValue = .Cells(intRowIndex - 1, 3).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "資料等名", intRowIndex, strValue))
                '資料_備考
                strValue = .Cells(intRowIndex - 1, 4).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(5, "補足事項", intRowIndex, strValue))

            Next

            '帳票最下行の備考
            strValue = .Cells(.RowCount - 1, 1).Text
            ' Column 1 of the last sheet row is stored as 原本確認結果 with row number 0.
            strSQL.Add(Fun_調査報告書詳細登録SQL(5, "原本確認結果", 0, strValue))

        End With
    End Sub

    '****************************************************************************
    '   機      能：第6章　
    '   返   り   値： 
    '   引      数： strSQL ：ＳＱＬ文
    '   機能説明  ：
    '   備      考：
    '****************************************************************************
    Private Sub Sub_調査報告書登録SQL作成_6章(ByRef strSQL As List(Of String))

        Dim strValue As String = ""

        With Me.spr報告書06_分析.Sheets(0)
            ' Unlike 5章, every row counts here. The count is RowCount, and the loop runs from 1 to
            ' RowCount, reading row intRowIndex - 1, so sheet row 0 is stored as row 1. An empty
            ' sheet writes count 0 and no rows.
            strSQL.Add(Fun_調査報告書詳細登録SQL(6, "行数", 0, .RowCount.ToString))

            For intRowIndex As Integer = 1 To .RowCount
                strValue = .Cells(intRowIndex - 1, 1).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(6, "資料等番号", intRowIndex, strValue))
                strValue = .Cells(intRowIndex - 1, 2).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(6, "調査項目", intRowIndex, strValue))

                strValue = .Cells(intRowIndex - 1, 3).Text
                strSQL.Add(Fun_調査報告書詳細登録SQL(6, "調査結果及び報告事項", intRowIndex, strValue))
            Next

        End With
    End Sub

End Class
