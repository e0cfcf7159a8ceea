' Fills the report header and the first two sections of a condominium-building survey report on a
' late-bound Excel worksheet. The values come from the selected surveyor's ledger row and from the
' form's spread sheets. Each routine writes cells through Sub_EXCELCell, then advances the shared
' wait-form progress bar and calls DoEvents so it repaints. The section routines share P_追加行数, the
' running count of report rows inserted or deleted so far. Sub_出力処理01_登記の目的 resets it to zero and
' Fun_出力処理02_一棟の建物の形態 shifts its target rows by it, so they must run in that order. When P_章省略 is
' set, a section with nothing ticked or typed has its rows removed and the offset lowered to
' match.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports GrapeCity.Win.Editors

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "定数宣言"
    ''基本行高さ
#End Region

    ''' <summary>
    ''' Writes the report date, report number and the surveyor's association, registration number,
    ''' phone, office name and name into fixed header cells. The ledger row chosen by G_選択土地家屋調査士
    ''' supplies the surveyor fields, which stay empty strings when no row is found.
    ''' </summary>
    Private Sub Sub_出力処理0(ByRef mySht As Object)

        Dim strSQL As New System.Text.StringBuilder

        '個人表示
        Dim bln資格表示 As Byte

        Dim strDate As String

        Dim strShikakuName As String = ""
        Dim strShikakuAdress_1 As String = ""
        Dim strShikakuTEL As String = ""
        Dim strShikakuKaisha As String = ""
        Dim strShikakuBangou As String = ""
        Dim strShikakuMSG_1 As String = ""

        '2016/08/20 会名を表示
        Call Fun_設定値取得("法人", strShikakuMSG_1)
        ' The office name is printed only when the 法人 setting reads exactly "1"; any other value,
        ' including an empty one, hides it.
        If (strShikakuMSG_1 = "1") Then
            bln資格表示 = 1
        Else
            bln資格表示 = 0
        End If

        strSQL.Length = 0

        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T1.出力資格者氏名 ")
        strSQL.AppendLine(",T1.所属会 ")
        strSQL.AppendLine(",T1.登録番号 ")
        strSQL.AppendLine(",T1.電話番号 ")
        strSQL.AppendLine(",T1.事務所名 ")
        strSQL.AppendLine("FROM 土地家屋調査士台帳 AS T1 ")
        ' The ID is concatenated into the SQL as a bare literal, so it must be numeric text for
        ' the query to parse.
        strSQL.AppendLine("WHERE T1.ID = " & G_選択土地家屋調査士 & "")

        Using objCmn As DataTable = Fun_GetTableDataMDB(strSQL.ToString)
            ' Only the first matching row is used; extra rows are ignored.
            If objCmn IsNot Nothing AndAlso objCmn.Rows.Count > 0 Then
                strShikakuName = objCmn.Rows(0)("出力資格者氏名").ToString
                strShikakuKaisha = objCmn.Rows(0)("所属会").ToString
                strShikakuBangou = objCmn.Rows(0)("登録番号").ToString
                strShikakuTEL = objCmn.Rows(0)("電話番号").ToString
                strShikakuAdress_1 = objCmn.Rows(0)("事務所名").ToString
            End If
        End Using

        '年月日の編集
        If Me.imd報告年月日.Text <> "" Then

            strDate = Me.imd報告年月日.Text
            ''半角空白のままだと全角に変換時、文字化けする
            strDate = strDate.Replace("明治0", "明治　").Replace("大正0", "大正　").Replace("昭和0", "昭和　").Replace("平成0", "平成　").Replace("令和0", "令和　")
            strDate = strDate.Replace("年0", "年　").Replace("月0", "月　")

            '年月日を空白区切に
            strDate = strDate.Replace("平成", "平成　").Replace("年", "年　").Replace("月", "月　")

            '半角から全角に直す
            strDate = StrConv(strDate, VbStrConv.Wide)

            '日付
            Call Sub_EXCELCell(mySht, 5, 3, strDate, 1)
        End If

        '報告書No.
        Call Sub_EXCELCell(mySht, 6, 26, "報告書No.　" & Me.txt報告書番号.Text, 1)

        '所属会
        Call Sub_EXCELCell(mySht, 7, 3, strShikakuKaisha & "土地家屋調査士会所属", 1)

        '番号
        Call Sub_EXCELCell(mySht, 8, 3, "登録No.　" & strShikakuBangou, 1)

        'TEL
        Call Sub_EXCELCell(mySht, 10, 3, "電話番号　" & strShikakuTEL, 1)

        '事務所名
        If bln資格表示 = 1 Then
            Call Sub_EXCELCell(mySht, 8, 19, strShikakuAdress_1, 1)
        End If

        '調査士の名前
        Call Sub_EXCELCell(mySht, 9, INT_基本行高さ, "土地家屋調査士　" & strShikakuName, 1)

        ' Each output step advances the wait form's bar by one, and DoEvents lets it repaint
        ' during the long Excel work.
        My.Forms.frmWait.ProgressBar1.Value += 1
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Builds the registration-purpose section as lines of ■ (ticked) and □ (unticked) boxes from
    ''' rows 1–4 of the spread, plus the 変更/更正 pair. It also records whether anything was chosen, so
    ''' the section can be dropped.
    ''' </summary>
    Private Sub Sub_出力処理01_登記の目的(ByRef mySht As Object)

        Dim sheet As SheetView
        Dim strSql As New System.Text.StringBuilder
        Dim blnHyoujitarget As Boolean = False
        Dim i As Integer
        Dim blnTemp As Boolean
        Dim strBuff As String

        ' Starts the running row offset at zero; this is the first section that can change the
        ' layout, and the later section adds its shifts to this value.
        P_追加行数 = 0

        strSql.Length = 0
        sheet = Me.spr報告書01_登記の目的.Sheets(0)


        '「一棟」作成
        i = 0

        ''行のインクリメント（「一棟」は1行目）
        i = i + 1
        ' CBool of an empty cell value (Nothing) gives False, so a blank checkbox prints □.
        blnTemp = CBool(sheet.Cells(i, 0).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "一棟　")

        blnTemp = CBool(sheet.Cells(i, 1).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "専有部分　")

        ' Column 2 is not read on rows 1–3; on row 4 it holds the free-text note.
        blnTemp = CBool(sheet.Cells(i, 3).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "表題　")

        blnTemp = CBool(sheet.Cells(i, 4).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "滅失　")

        strSql.Append(vbLf)

        '「所在」作成
        ''行のインクリメント（「所在」は2行目）
        i = i + 1
        blnTemp = CBool(sheet.Cells(i, 0).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "所在　")

        blnTemp = CBool(sheet.Cells(i, 1).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "種類　")

        blnTemp = CBool(sheet.Cells(i, 3).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "構造　")

        blnTemp = CBool(sheet.Cells(i, 4).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "床面積　")

        blnTemp = CBool(sheet.Cells(i, 5).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "附属建物　")

        blnTemp = CBool(sheet.Cells(i, 6).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "新築　")

        blnTemp = CBool(sheet.Cells(i, 7).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "取壊　")

        strSql.Append(vbLf)

        ''「区分」「分割」「合併」「合体」「図面訂正」作成（3行目）
        i = 3
        blnTemp = CBool(sheet.Cells(i, 0).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "区分　")

        blnTemp = CBool(sheet.Cells(i, 1).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "分割　")

        blnTemp = CBool(sheet.Cells(i, 3).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "合併　")

        blnTemp = CBool(sheet.Cells(i, 4).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "合体　　 ")

        blnTemp = CBool(sheet.Cells(i, 5).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "建物図面訂正　")

        blnTemp = CBool(sheet.Cells(i, 6).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "各階平面図訂正　")

        strSql.Append(vbLf)

        ' The whole buffer is searched, so a tick on any of the first three lines marks the
        ' section as shown.
        If strSql.ToString.IndexOf("■") >= 0 Then
            blnHyoujitarget = True
        End If

        ''「その他」作成(4行目)
        i = 4
        blnTemp = CBool(sheet.Cells(i, 0).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "その他　")

        If strSql.ToString.IndexOf("■") >= 0 Then
            blnHyoujitarget = True
        End If

        ''「その他（内容）」の作成
        strBuff = sheet.GetText(i, 2).TrimEnd

        ' An empty note prints a blank pair of full-width brackets as a fill-in space. Any text
        ' marks the section as shown even with no box ticked.
        If strBuff = "" Then
            strSql.Append("（　　　　　　　　　　　　　　　）")
        Else
            strSql.Append("（" & strBuff & "）")
            blnHyoujitarget = True
        End If

        Call Sub_EXCELCell(mySht, 14, 2, strSql.ToString, 0)


        ''「（変更」「更正）」の作成
        strSql.Length = 0
        ' 変更 and 更正 are read from column 11 of rows 2 and 3 and go to their own cell, joined by a
        ' line feed.
        blnTemp = CBool(sheet.Cells(2, 11).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "変更")
        strSql.Append(vbLf)

        blnTemp = CBool(sheet.Cells(3, 11).Value)
        strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "更正")

        If strSql.ToString.IndexOf("■") >= 0 Then
            blnHyoujitarget = True
        End If

        Call Sub_EXCELCell(mySht, 14, 33, strSql.ToString, 0)

        sheet = Nothing

        My.Forms.frmWait.ProgressBar1.Value += 1
        System.Windows.Forms.Application.DoEvents()

        '項目が無い場合？
        If blnHyoujitarget = False And P_章省略 = True Then

            '行削除
            mySht.Range(12 & ":" & 14).Delete()

            '追加行の計算（3行減らす）
            P_追加行数 = P_追加行数 - 3

        End If

    End Sub

    ''' <summary>
    ''' Fills the building-form section by walking the spread rows and dispatching on the type
    ''' number in column 0. Returns whether the section stays in the report, and either adds the
    ''' inserted floor rows to P_追加行数 or subtracts the removed rows.
    ''' </summary>
    Private Function Fun_出力処理02_一棟の建物の形態(ByRef mySht As Object) As Boolean

        Dim sheet As SheetView
        Dim blnHyoujitarget As Boolean = False
        Dim strBuff As String
        Dim strSql As New System.Text.StringBuilder
        Dim i As Integer
        Dim P_対象行 As Integer
        Dim blnTemp As Boolean

        Dim strTemp1 As String
        Dim lngTemp1 As Integer

        Dim lngTemp2 As Integer

        Dim row_no As Integer
        Dim int行追加数 As Integer

        strSql.Length = 0

        ''追加行のカウント
        int行追加数 = 0
        ''報告書の行位置
        P_対象行 = 22 + P_追加行数

        sheet = Me.spr報告書02_一棟の建物の形態.Sheets(0)

        For i = 0 To sheet.RowCount - 1

            ' Val turns a blank or non-numeric type cell into 0, which matches no Case, so that
            ' row is skipped.
            row_no = CInt(Val(sheet.GetText(i, 0)))

            Select Case row_no
                Case 1

                    blnTemp = False
                    blnTemp = CBool(sheet.Cells(i, 5).Value)
                    strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "マンション　")

                    blnTemp = CBool(sheet.Cells(i, 6).Value)
                    strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "縦割　")

                    blnTemp = CBool(sheet.Cells(i, 7).Value)
                    strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "横割　")

                    blnTemp = CBool(sheet.Cells(i, 8).Value)
                    strSql.Append(CStr(IIf(blnTemp, "■", "□")).ToString & "その他")

                    If strSql.ToString.IndexOf("■") >= 0 Then
                        blnHyoujitarget = True
                    End If

                    ''「その他（内容）」の作成
                    strBuff = sheet.GetText(i, 11).TrimEnd

                    If strBuff = "" Then
                        strSql.Append("（　　　　　　　　）")
                        blnHyoujitarget = False
                    Else
                        strSql.Append("（" & strBuff & "）")
                        blnHyoujitarget = True
                    End If

                    ' Spread row i maps to report row 16 + i plus the offset; for example, i = 2
                    ' with offset -3 lands on row 15.
                    Call Sub_EXCELCell(mySht, 17 + i - 1 + P_追加行数, 10, strSql.ToString, 0)

                Case 2, 3, 4, 5

                    strBuff = sheet.GetText(i, 5).TrimEnd
                    Call Sub_EXCELCell(mySht, 17 + i - 1 + P_追加行数, 10, strBuff, 0)

                    ' strSql still holds the type-1 text here, so this repeats that tick test
                    ' rather than checking the typed value.
                    If strSql.ToString.IndexOf("■") >= 0 Then
                        blnHyoujitarget = True
                    End If

                Case 7
                    ' Column 1 holds the floor line's number; line n is written to report row
                    ' P_対象行 + n - 1.
                    lngTemp1 = CInt(Val(sheet.GetText(i, 1)))

                    If lngTemp1 > 2 Then
                        ''行追加
                        mySht.Range(P_対象行 + 1 & ":" & P_対象行 + 1).Copy()
                        mySht.Range(P_対象行 + lngTemp1 - 1 & ":" & P_対象行 + lngTemp1 - 1).Insert()
                        int行追加数 = int行追加数 + 1
                    End If

                    '地上階数
                    strBuff = sheet.GetText(i, 6).Replace("階", "").TrimEnd
                    Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 3, strBuff, 1)
                    If strBuff <> "" Then
                        Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 5, "階", 1)
                    End If

                    '地下階数
                    strBuff = sheet.GetText(i, 9).Replace("階", "").TrimEnd
                    Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 7, strBuff, 1)
                    ' Without a basement, the ～ and 階 cells are written empty.
                    If strBuff = "" Then
                        Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 6, "", 1)
                        Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 9, "", 1)
                    Else
                        Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 6, "～", 1)
                        Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 9, "階", 1)
                    End If

                    '床面積
                    strBuff = sheet.GetText(i, 10).TrimEnd
                    If strBuff <> "" Then
                        strBuff = strBuff & "㎡"
                    End If
                    Call Sub_EXCELCell(mySht, P_対象行 + lngTemp1 - 1, 10, strBuff, 1)

                Case 8

                    ' Column 1 of the spread row just above gives the number of the last floor
                    ' line read before this row.
                    lngTemp2 = CInt(Val(sheet.GetText(i - 1, 1)))

                    ''記録の種類
                    strBuff = sheet.GetText(i, 6).TrimEnd

                    ''附属建物等
                    strTemp1 = sheet.GetText(i, 11).TrimEnd
                    If strTemp1 <> "" Then
                        If strBuff <> "" Then
                            strBuff = strBuff & "　" & strTemp1
                        Else
                            strBuff = strTemp1
                        End If
                    End If

                    ' A value of 1 keeps the usual row mapping; otherwise the text goes one row
                    ' higher.
                    If lngTemp2 = 1 Then
                        Call Sub_EXCELCell(mySht, 17 + i - 1 + P_追加行数, 10, strBuff, 1)
                    Else
                        Call Sub_EXCELCell(mySht, 17 + i - 2 + P_追加行数, 10, strBuff, 1)
                    End If

                    ' When floor lines were inserted, columns 1 and 2 are merged from P_対象行 down
                    ' through the added rows plus one. For example, two inserts at row 22 merge
                    ' rows 22–25.
                    If int行追加数 > 0 Then
                        mySht.Range(mySht.cells(P_対象行.ToString, 1), mySht.cells((P_対象行 + int行追加数 + 1).ToString, 1)).MergeCells = True
                        mySht.Range(mySht.cells(P_対象行.ToString, 2), mySht.cells((P_対象行 + int行追加数 + 1).ToString, 2)).MergeCells = True
                    End If

            End Select

        Next

        ' Dropping the section deletes rows 16–24 shifted by the offset, nine rows in all. For
        ' example, offset -3 deletes rows 13–21 and leaves the offset at -12.
        If blnHyoujitarget = False And P_章省略 = True Then
            ''行削除
            Dim intEndRow As Integer = 24 + P_追加行数

            Dim intStartRow As Integer = 15 + P_追加行数 + 1
            mySht.Range(intStartRow & ":" & intEndRow).Delete()

            ''追加行の計算（削除した行数分減らす）
            P_追加行数 = P_追加行数 - (intEndRow - intStartRow + 1)
        Else
            ' Otherwise the section is reported as shown and the inserted floor lines are added to
            ' the offset.
            blnHyoujitarget = True
            P_追加行数 = P_追加行数 + int行追加数
        End If

        sheet = Nothing

        My.Forms.frmWait.ProgressBar1.Value += 1
        System.Windows.Forms.Application.DoEvents()

        Return blnHyoujitarget
    End Function

End Class
