' Fills an Excel report sheet from this form. Sub_出力処理0 writes the header block: the report date,
' the report number and the selected surveyor's association, registration number, phone, name and,
' optionally, office name. Sub_出力処理1 copies the two grid controls into the application table and
' the attachment table. For each table it first counts the filled entries, then grows or shrinks
' the sheet's three-entry template, and only then writes values, so each row number matches the
' resized sheet. P_追加行数 carries the net rows added or removed, so the attachment table's rows
' shift by whatever the application table changed.
Imports GrapeCity.Win
Imports GrapeCity.Win.Editors

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Net row shift from earlier sections. It is reset to 0 at the start of Sub_出力処理1 and
    ''' accumulated through both tables; for example, 5 application entries give +2, then 1
    ''' attachment entry adds -4, leaving -2 after return.
    ''' </summary>
    Dim P_追加行数 As Integer
    ''' <summary>
    ''' When True, a table with no filled entries has its whole block of rows deleted instead of
    ''' being cut down to one blank entry. It is only read here.
    ''' </summary>
    Dim P_章省略 As Boolean

    '----------------------------------------------------------------------------------
    'EXCEL用の書出し処理（０）
    '----------------------------------------------------------------------------------
    Private Sub Sub_出力処理0(ByRef mySht As Object)

        ' Set to 1 when the 法人 setting returns "1"; only then is the office name read from the
        ' register and written at row 8, column 23.
        Dim L_同時表示 As Byte
        Dim strSQL As String
        Dim strSet As String
        Dim strRep日付 As String
        '　土地家屋調査士資格者
        Dim 出力事務所名 As String = ""
        Dim 出力所属会名 As String = ""
        Dim 出力登録番号 As String = ""
        Dim 出力電話番号 As String = ""
        Dim 出力土地家屋調査士名 As String = ""
        strSet = ""
        '確認項目（資格者の同時代表確認の有無）
        Fun_設定値取得("法人", strSet)
        '返される設定値がTrueなら資格者は同時代表が必須
        If strSet = "1" Then
            L_同時表示 = 1
        Else
            L_同時表示 = 0
        End If

        '選択中の土地家屋調査士の情報を取得
        strSQL = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = " & G_選択土地家屋調査士 & ""
        ' Only the first matching register row is used. With no row, every surveyor field stays
        ' empty, and the labels below are still written with blank values.
        Using dt As DataTable = Fun_GetTableDataMDB(strSQL)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                出力土地家屋調査士名 = dt.Rows(0)("出力資格者氏名").ToString
                出力所属会名 = dt.Rows(0)("所属会").ToString
                出力登録番号 = dt.Rows(0)("登録番号").ToString
                出力電話番号 = dt.Rows(0)("電話番号").ToString
                If L_同時表示 = 1 Then 出力事務所名 = dt.Rows(0)("事務所名").ToString
            End If
        End Using

        '日付
        If imd報告年月日.Text <> "" Then
            strRep日付 = imd報告年月日.Text.Replace("明治0", "明治　").Replace("大正0", "大正　").Replace("昭和0", "昭和　").Replace("平成0", "平成　").Replace("令和0", "令和　")
            strRep日付 = strRep日付.Replace("年0", "年　").Replace("月0", "月　")
            strRep日付 = strRep日付.Replace("平成", "平成　").Replace("年", "年　").Replace("月", "月　")
            '全角に変換
            strRep日付 = StrConv(strRep日付, VbStrConv.Wide)
            Sub_EXCELCell(mySht, 5, 3, strRep日付, 1)
        End If
        ' All header cells sit in rows 5 to 10, above row 12, the first row Sub_出力処理1 deletes or
        ' inserts, so their positions never depend on the table sizes.
        Sub_EXCELCell(mySht, 6, 26, "報告書No.　" & txt報告書番号.Text, 1)
        Sub_EXCELCell(mySht, 7, 3, 出力所属会名 & "土地家屋調査士会所属", 1)
        Sub_EXCELCell(mySht, 8, 3, "登録No.　" & 出力登録番号, 1)


        '20170411　ここから土地家屋調査士用追加変更
        Sub_EXCELCell(mySht, 10, 3, "電話番号　" & 出力電話番号, 1)

        If L_同時表示 = 1 Then
            Sub_EXCELCell(mySht, 8, 23, 出力事務所名, 1)
        End If

        Sub_EXCELCell(mySht, 9, 24, "土地家屋調査士　" & 出力土地家屋調査士名, 1)
        '20170411　ここまで

    End Sub

    '----------------------------------------------------------------------------------
    'EXCEL用の書出し処理（１）
    '----------------------------------------------------------------------------------
    Private Sub Sub_出力処理1(ByRef mySht As Object)

        Dim TmpRow As Integer
        Dim strTmp As String
        Dim row1 As Integer
        Dim row2 As Integer
        Dim L_録数D1 As Integer

        'スプレッドシートのデータ全処理
        '申請番号や申請人、代理人などの記入部分
        '-------------------------------------------------------------
        P_追加行数 = 0

        ' Each application entry spans two grid rows, so the loops step by 2 and read the second
        ' row's checkboxes at TmpRow + 1. Stopping at RowCount - 2 keeps TmpRow + 1 inside the
        ' grid.
        With spr報告書01.Sheets(0)
            L_録数D1 = 0
            ' This first pass only counts entries. An entry counts when it has an application
            ' number or any of its twelve checkboxes is ticked, the same test the writing pass
            ' repeats.
            For TmpRow = 0 To .RowCount - 2 Step 2
                Dim Ret As Boolean = False
                'EXCELシートの出力前に、記入する行の総数を得る（同じ処理２回）
                If .Cells(TmpRow, COL_01_申請番号).Text <> "" Then
                    Ret = True
                ElseIf .Cells(TmpRow, 1).Value = True Or .Cells(TmpRow, 2).Value = True Or .Cells(TmpRow, 3).Value = True _
                  Or .Cells(TmpRow, 4).Value = True Or .Cells(TmpRow, 5).Value = True Or .Cells(TmpRow, 6).Value = True _
                  Or .Cells(TmpRow, 8).Value = True Or .Cells(TmpRow + 1, 1).Value = True Or .Cells(TmpRow + 1, 3).Value = True _
                  Or .Cells(TmpRow + 1, 5).Value = True Or .Cells(TmpRow, COL_01_変更更正).Value = True Or .Cells(TmpRow + 1, COL_01_変更更正).Value = True Then
                    Ret = True
                End If
                If Ret = True Then L_録数D1 = L_録数D1 + 1
            Next TmpRow
            ' With no entries and P_章省略 set, rows 12 to 16 are deleted (the shift is still 0
            ' here), the shift becomes -5, and no values are written.
            If L_録数D1 = 0 And P_章省略 = True Then
                mySht.Range(12 + P_追加行数 & ":" & 16 + P_追加行数).Delete()
                P_追加行数 = -5
            Else
                ' The template holds three one-row entries at rows 14 to 16. Each entry beyond
                ' three copies row 15 and inserts it at row 16, so 5 entries insert twice. 0 or 1
                ' entries delete rows 15 to 16, and 2 entries delete row 15.
                If L_録数D1 > 3 Then
                    For row1 = 4 To L_録数D1
                        mySht.Range("15:15").Copy
                        mySht.Range("16:16").Insert
                    Next
                Else
                    If L_録数D1 < 2 Then
                        mySht.Range("15:16").Delete
                    Else
                        If L_録数D1 = 2 Then
                            mySht.Range("15:15").Delete
                        End If
                    End If
                End If

                L_録数D1 = 0
                ' This second pass writes entry n (from 0) to row 14 + n: the number goes in
                ' column 2, the task checkboxes as ■/□ text in column 6, and 変更/更正 in column 38.
                For TmpRow = 0 To .RowCount - 2 Step 2
                    Dim Ret As Boolean = False
                    '２行目の内容をチェックして空欄なら無視
                    If .Cells(TmpRow, COL_01_申請番号).Text <> "" Then
                        Ret = True
                    ElseIf .Cells(TmpRow, 1).Value = True Or .Cells(TmpRow, 2).Value = True Or .Cells(TmpRow, 3).Value = True _
                      Or .Cells(TmpRow, 4).Value = True Or .Cells(TmpRow, 5).Value = True Or .Cells(TmpRow, 6).Value = True _
                      Or .Cells(TmpRow, 8).Value = True Or .Cells(TmpRow + 1, 1).Value = True Or .Cells(TmpRow + 1, 3).Value = True _
                      Or .Cells(TmpRow + 1, 5).Value = True Or .Cells(TmpRow, COL_01_変更更正).Value = True Or .Cells(TmpRow + 1, COL_01_変更更正).Value = True Then
                        Ret = True
                    End If
                    If Ret = True Then
                        strTmp = .Cells(TmpRow, COL_01_申請番号).Text
                        Sub_EXCELCell(mySht, 14 + L_録数D1, 2, strTmp, 1)
                        Ret = .Cells(TmpRow, 1).Value
                        strTmp = IIf(Ret, "■", "□") & "表題　　　"
                        Ret = .Cells(TmpRow, 2).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "分筆　　　"
                        Ret = .Cells(TmpRow, 3).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "合筆　　　"
                        Ret = .Cells(TmpRow, 4).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "所在　　　"
                        Ret = .Cells(TmpRow, 5).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "地目　　　"
                        Ret = .Cells(TmpRow, 6).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "地積　　　"
                        Ret = .Cells(TmpRow, 8).Value
                        ' vbNewLine breaks the check list into two lines inside one cell,
                        ' mirroring the entry's two grid rows.
                        strTmp = strTmp & IIf(Ret, "■", "□") & "地図訂正　" & vbNewLine
                        Ret = .Cells(TmpRow + 1, 1).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "地積測量図訂正　　　"
                        Ret = .Cells(TmpRow + 1, 3).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "土地所在図訂正　　　"
                        Ret = .Cells(TmpRow + 1, 5).Value
                        ' The その他 text from column 7 of the second grid row appears only when its
                        ' box is ticked; otherwise a blank placeholder is written.
                        If Ret = True Then
                            strTmp = strTmp & "■その他（" & .Cells(TmpRow + 1, 7).Text & "）"
                        Else
                            strTmp = strTmp & "□その他（　　　　　　　　　　）"
                        End If
                        Sub_EXCELCell(mySht, 14 + L_録数D1, 6, strTmp, 1)
                        Ret = .Cells(TmpRow, COL_01_変更更正).Value
                        strTmp = IIf(Ret, "■", "□") & "変更" & vbNewLine
                        Ret = .Cells(TmpRow + 1, COL_01_変更更正).Value
                        strTmp = strTmp & IIf(Ret, "■", "□") & "更正"
                        Sub_EXCELCell(mySht, 14 + L_録数D1, 38, strTmp, 1)

                        L_録数D1 = L_録数D1 + 1
                    End If
                Next TmpRow
                ' The shift equals rows gained over the three-row template. 0 or 1 entries give -2
                ' (two rows deleted), 2 give -1, and 5 give +2.
                If L_録数D1 = 0 Then
                    P_追加行数 = -2
                Else
                    P_追加行数 = L_録数D1 - 3
                End If
            End If
        End With

        '添付書類などの記入部分
        '-------------------------------------------------------------
        With spr報告書02.Sheets(0)
            ' Each attachment entry is one grid row, and it counts when any of its eight text
            ' columns is non-empty.
            L_録数D1 = 0
            For TmpRow = 0 To .RowCount - 1
                Dim Ret As Boolean = False
                'EXCELシートの出力前に、添付書類の総数を得る
                If .Cells(TmpRow, COL_02_申請番号).Text <> "" Or .Cells(TmpRow, COL_02_所在).Text <> "" Or .Cells(TmpRow, COL_02_地番).Text <> "" _
                  Or .Cells(TmpRow, COL_02_地目).Text <> "" Or .Cells(TmpRow, COL_02_地積).Text <> "" Or .Cells(TmpRow, COL_02_第三者).Text <> "" _
                  Or .Cells(TmpRow, COL_02_利用状況).Text <> "" Or .Cells(TmpRow, COL_02_測量図).Text <> "" Then
                    Ret = True
                End If
                If Ret = True Then L_録数D1 = L_録数D1 + 1
            Next TmpRow
            ' An empty attachment table with P_章省略 set loses its nine-row block 17 to 25, moved by
            ' the application table's shift, and the shift drops by 9.
            If L_録数D1 = 0 And P_章省略 = True Then
                mySht.Range(17 + P_追加行数 & ":" & 25 + P_追加行数).Delete()
                P_追加行数 = P_追加行数 - 9
            Else
                ' The template holds three two-row entries at rows 20 to 25 plus the shift. Each
                ' extra entry copies rows 22 to 23 and inserts them at 24 to 25. One or no entries
                ' drop rows 22 to 25, and two drop rows 22 to 23.
                If L_録数D1 > 3 Then
                    For row2 = 4 To L_録数D1
                        mySht.Range(22 + P_追加行数 & ":" & 23 + P_追加行数).Copy
                        mySht.Range(24 + P_追加行数 & ":" & 25 + P_追加行数).Insert
                    Next
                Else
                    If L_録数D1 < 2 Then
                        mySht.Range(22 + P_追加行数 & ":" & 25 + P_追加行数).Delete
                    Else
                        If L_録数D1 = 2 Then
                            mySht.Range(22 + P_追加行数 & ":" & 23 + P_追加行数).Delete
                        End If
                    End If
                End If
                L_録数D1 = 0
                For TmpRow = 0 To .RowCount - 1
                    Dim Ret As Boolean = False
                    If .Cells(TmpRow, COL_02_申請番号).Text <> "" Or .Cells(TmpRow, COL_02_所在).Text <> "" Or .Cells(TmpRow, COL_02_地番).Text <> "" _
                      Or .Cells(TmpRow, COL_02_地目).Text <> "" Or .Cells(TmpRow, COL_02_地積).Text <> "" Or .Cells(TmpRow, COL_02_第三者).Text <> "" _
                      Or .Cells(TmpRow, COL_02_利用状況).Text <> "" Or .Cells(TmpRow, COL_02_測量図).Text <> "" Then
                        Ret = True
                    End If
                    If Ret = True Then
                        strTmp = .Cells(TmpRow, COL_02_申請番号).Text
                        ' Entry n lands at row 20 + 2n + shift. For example, with shift 2 the
                        ' second entry (n = 1) goes to row 24.
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 2, strTmp, 1)
                        strTmp = .Cells(TmpRow, COL_02_所在).Text
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 6, strTmp, 0)
                        strTmp = .Cells(TmpRow, COL_02_地番).Text
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 18, strTmp, 0)
                        strTmp = .Cells(TmpRow, COL_02_地目).Text
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 22, strTmp, 0)
                        strTmp = .Cells(TmpRow, COL_02_地積).Text
                        ' The area is split by Fun_整数部分 and Fun_小数部分 into column 26 and column 29.
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 26, Fun_整数部分(strTmp), 0)
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 29, Fun_小数部分(strTmp), 0)
                        strTmp = .Cells(TmpRow, COL_02_第三者).Text
                        ' Only the exact texts 有 and 無 tick a box; any other text, blank included,
                        ' leaves both boxes empty. The 測量図 column below follows the same rule.
                        If strTmp = "有" Then
                            strTmp = "■有" & vbNewLine & "□無"
                        ElseIf strTmp = "無" Then
                            strTmp = "□有" & vbNewLine & "■無"
                        Else
                            strTmp = "□有" & vbNewLine & "□無"
                        End If
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 30, strTmp, 0)
                        strTmp = .Cells(TmpRow, COL_02_利用状況).Text
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 34, strTmp, 0)
                        strTmp = .Cells(TmpRow, COL_02_測量図).Text
                        If strTmp = "有" Then
                            strTmp = "■有" & vbNewLine & "□無"
                        ElseIf strTmp = "無" Then
                            strTmp = "□有" & vbNewLine & "■無"
                        Else
                            strTmp = "□有" & vbNewLine & "□無"
                        End If
                        Sub_EXCELCell(mySht, 20 + L_録数D1 * 2 + P_追加行数, 38, strTmp, 0)

                        L_録数D1 = L_録数D1 + 1
                    End If
                Next TmpRow
                ' The shift changes by two sheet rows per entry over three. 0 or 1 entries
                ' subtract 4, matching the four deleted rows; 2 subtract 2, and 5 add 4.
                If L_録数D1 = 0 Then
                    P_追加行数 = P_追加行数 - 4
                Else
                    P_追加行数 = P_追加行数 + (L_録数D1 - 3) * 2
                End If
            End If
        End With
    End Sub

End Class
