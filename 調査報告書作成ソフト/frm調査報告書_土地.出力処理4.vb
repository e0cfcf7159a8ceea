' Fills chapter 7 of the land report sheet, covering boundary points and their photos, from the
' spr報告書07 grid and the 調査報告書画像情報 table. Sub_出力処理4 first trims the template's photo rows to the
' chosen image size. It then sizes the point blocks to the number of filled grid rows, and finally
' writes each point and inserts its photos, growing the sheet as the photos need more rows. Every
' row number is offset by the shared P_追加行数. The method leaves that offset changed by the net rows
' it added or removed, so output written after it lands on the right rows.
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    'フォーム専用変数

    'フォーム専用関数

    Private Sub Sub_出力処理4(ByRef mySht As Object)

        Dim myRs As DataTable
        Dim r As Integer
        Dim c As Integer
        Dim i As Integer
        Dim myMax As Integer
        Dim strSQL As String
        Dim str As String
        Dim str_1 As String
        Dim k As Integer

        '利害関係人並びに土地の表示に関する事項から事項までの枠調整
        If Me.chk別紙のとおり07.Checked = True Then
            Call Sub_EXCELCell(mySht, 124 + P_追加行数, 17, "■別紙のとおり", 1)
        End If

        '画像出力サイズに合わせて行を調整する
        c = Me.cmb画像出力サイズ07.SelectedIndex()
        ' Each of the three template point blocks carries two alternative 3-row photo layouts:
        ' 127-129/130-132, 135-137/138-140 and 143-145/146-148. Standard and medium keep the first
        ' of each pair, while small and large keep the second. Medium and large also set the kept
        ' photo row to 300 points tall. Deletions run from the bottom block upward, so the row
        ' numbers of the blocks above are still valid when those blocks are reached.
        Select Case c
            Case 0 '標準サイズ
                mySht.Range((146 + P_追加行数).ToString + ":" + (148 + P_追加行数).ToString).Delete()
                mySht.Range((138 + P_追加行数).ToString + ":" + (140 + P_追加行数).ToString).Delete()
                mySht.Range((130 + P_追加行数).ToString + ":" + (132 + P_追加行数).ToString).Delete()
            Case 1 '小
                mySht.Range((143 + P_追加行数).ToString + ":" + (145 + P_追加行数).ToString).Delete()
                mySht.Range((135 + P_追加行数).ToString + ":" + (137 + P_追加行数).ToString).Delete()
                mySht.Range((127 + P_追加行数).ToString + ":" + (129 + P_追加行数).ToString).Delete()
            Case 2 '中
                mySht.Range((143 + P_追加行数).ToString + ":" + (143 + P_追加行数).ToString).RowHeight = 300.0
                mySht.Range((135 + P_追加行数).ToString + ":" + (135 + P_追加行数).ToString).RowHeight = 300.0
                mySht.Range((127 + P_追加行数).ToString + ":" + (127 + P_追加行数).ToString).RowHeight = 300.0
                mySht.Range((146 + P_追加行数).ToString + ":" + (148 + P_追加行数).ToString).Delete()
                mySht.Range((138 + P_追加行数).ToString + ":" + (140 + P_追加行数).ToString).Delete()
                mySht.Range((130 + P_追加行数).ToString + ":" + (132 + P_追加行数).ToString).Delete()
            Case 3 '大
                mySht.Range((146 + P_追加行数).ToString + ":" + (146 + P_追加行数).ToString).RowHeight = 300.0
                mySht.Range((138 + P_追加行数).ToString + ":" + (138 + P_追加行数).ToString).RowHeight = 300.0
                mySht.Range((130 + P_追加行数).ToString + ":" + (130 + P_追加行数).ToString).RowHeight = 300.0
                mySht.Range((143 + P_追加行数).ToString + ":" + (145 + P_追加行数).ToString).Delete()
                mySht.Range((135 + P_追加行数).ToString + ":" + (137 + P_追加行数).ToString).Delete()
                mySht.Range((127 + P_追加行数).ToString + ":" + (129 + P_追加行数).ToString).Delete()
        End Select

        ' Nine rows leave the sheet above without P_追加行数 changing, so the row numbers from here on
        ' are positions in the shortened layout.
        With Me.spr報告書07.Sheets(0)
            '地目以降の画像が1つもない場合_境界標が1つもない場合
            myMax = 0
            ' A grid row counts as a boundary point when any of its four columns holds text; blank
            ' rows in between are skipped rather than ending the count.
            For i = 0 To .RowCount - 1
                If .Cells(i, COL_07_点名).Text <> "" Or .Cells(i, COL_07_境界標).Text <> "" _
                    Or .Cells(i, COL_07_境界標区分).Text <> "" Or .Cells(i, COL_07_確認状況).Text <> "" Then
                    myMax += 1
                End If
            Next
            ' With no points, no other-matters text and chapter omission allowed, the whole 17-row
            ' chapter (rows 124 to 140) is removed, and the offset shrinks by the same 17.
            If myMax = 0 And Me.txtその他事項.Text = "" And P_章省略 = True Then
                '章の項目（境界標の枠も）を消す
                mySht.Range((124 + P_追加行数).ToString + ":" + (140 + P_追加行数).ToString).Delete()
                '消える行数を調整
                P_追加行数 -= 17
            Else
                'この時点でデータがない時は元データの件数を残した行分消して、最下行に繋げて消す
                '※[消された行] は挿入、コピー、貼付にかかるため消しておくほうが桁ずれ等を防げるため
                If myMax > 3 Then
                    ' The template holds three 5-row point blocks, the second starting at row 130.
                    ' Each point beyond three copies that block and inserts the copy at row 135,
                    ' so five points run this twice. One point or none removes blocks two and
                    ' three, two points remove block two, and three points keep the template as
                    ' is.
                    For i = 4 To myMax
                        mySht.Range((130 + P_追加行数).ToString + ":" + (134 + P_追加行数).ToString).Copy()
                        mySht.Range((135 + P_追加行数).ToString + ":" + (139 + P_追加行数).ToString).Insert()
                    Next
                ElseIf myMax < 2 Then
                    mySht.Range((130 + P_追加行数).ToString + ":" + (139 + P_追加行数).ToString).Delete()
                ElseIf myMax = 2 Then
                    mySht.Range((130 + P_追加行数).ToString + ":" + (134 + P_追加行数).ToString).Delete()
                End If

                ' myMax is reused as the zero-based index of the point being written. k counts the
                ' extra 3-row photo groups inserted so far across all points and is never reset
                ' per point, so each point's data row is 126 + 5*myMax + 3*k. For example, the
                ' third point after two extra groups starts at 126 + 10 + 6 = row 142, plus the
                ' offset.
                myMax = 0
                k = 0
                For i = 0 To .RowCount - 1
                    If .Cells(i, COL_07_点名).Text <> "" Or .Cells(i, COL_07_境界標).Text <> "" _
                        Or .Cells(i, COL_07_境界標区分).Text <> "" Or .Cells(i, COL_07_確認状況).Text <> "" Then
                        'シートにデータをセットする
                        '点名
                        str = .Cells(i, COL_07_点名).Text
                        Call Sub_EXCELCell(mySht, 126 + (myMax * 5) + (k * 3) + P_追加行数, 2, str, 1)
                        '境界標
                        str = .Cells(i, COL_07_境界標).Text
                        Call Sub_EXCELCell(mySht, 126 + (myMax * 5) + (k * 3) + P_追加行数, 6, str, 1)
                        '新設されたものか？等の分別
                        Select Case .Cells(i, COL_07_境界標区分).Text
                            ' The category is shown as a four-line checklist with the matching
                            ' entry filled; any other value, including empty, leaves all four
                            ' boxes open.
                            Case "新設" : str = "■新設" & vbCrLf & "□既存" & vbCrLf & "□復元" & vbCrLf & "□入替え"
                            Case "既存" : str = "□新設" & vbCrLf & "■既存" & vbCrLf & "□復元" & vbCrLf & "□入替え"
                            Case "復元" : str = "□新設" & vbCrLf & "□既存" & vbCrLf & "■復元" & vbCrLf & "□入替え"
                            Case "入替え" : str = "□新設" & vbCrLf & "□既存" & vbCrLf & "□復元" & vbCrLf & "■入替え"
                            Case Else : str = "□新設" & vbCrLf & "□既存" & vbCrLf & "□復元" & vbCrLf & "□入替え"
                        End Select
                        Call Sub_EXCELCell(mySht, 126 + (myMax * 5) + (k * 3) + P_追加行数, 10, str, 1)
                        'この項目のみPDFテキストボックスで内容を持っていっていないため
                        str = .Cells(i, COL_07_確認状況).Text
                        Call Sub_EXCELCell(mySht, 126 + (myMax * 5) + (k * 3) + P_追加行数, 13, str, 0)

                        'テーブルから画像情報を取得する
                        strSQL = "SELECT * FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 _
                               & " AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") _
                               & "' AND 章 = 7 AND 行番号 = " & (i + 1).ToString & " ORDER BY 表示順"

                        ' Photos are looked up by the selected surveyor ID, the report number,
                        ' chapter 7 and the 1-based grid row, in display order. Replace doubles
                        ' single quotes so the report number stays inside its SQL string literal.
                        myRs = Fun_GetTableDataMDB(strSQL)
                        Try
                            If myRs IsNot Nothing AndAlso myRs.Rows.Count > 0 Then
                                ' Standard and medium sizes place two photos side by side in each
                                ' 3-row group; small and large place one per group.
                                If c = 0 Or c = 2 Then
                                    'コピー
                                    'データ件数が3以上の時に行番号と一致しているデータは先頭行を除いて次の行へ複写する
                                    If myRs.Rows.Count > 2 Then
                                        ' The extra groups needed number ceil(count/2) - 1: three
                                        ' or four photos insert one group (r = 3), and five insert
                                        ' two (r = 3, 5). Each copy of the current group is
                                        ' inserted directly beneath it.
                                        For r = 3 To myRs.Rows.Count Step 2
                                            mySht.Range((127 + (myMax * 5) + (k * 3) + P_追加行数).ToString + ":" + (129 + (myMax * 5) + (k * 3) + P_追加行数).ToString).Copy()
                                            mySht.Range((130 + (myMax * 5) + (k * 3) + P_追加行数).ToString + ":" + (132 + (myMax * 5) + (k * 3) + P_追加行数).ToString).Insert()
                                        Next
                                    End If
                                    ' Even-indexed photos start a group on the left (text columns
                                    ' 2 and 10, image at column 5), and odd-indexed ones fill the
                                    ' right half (columns 21 and 30, image at column 25). Every
                                    ' even index after the first advances k, so five photos raise
                                    ' k by two, matching the two inserted groups.
                                    For r = 0 To myRs.Rows.Count - 1
                                        If r Mod 2 = 0 Then
                                            If r > 0 Then
                                                k += 1
                                            End If
                                            'タイトル
                                            str = myRs.Rows(r).Item("タイトル").ToString()
                                            Call Sub_EXCELCell(mySht, 127 + (myMax * 5) + (k * 3) + P_追加行数, 2, str, 1)
                                            '撮影年月日
                                            str = myRs.Rows(r).Item("撮影年月日").ToString()
                                            Call Sub_EXCELCell(mySht, 128 + (myMax * 5) + (k * 3) + P_追加行数, 10, str, 1)
                                            '備考
                                            str = myRs.Rows(r).Item("備考").ToString()
                                            Call Sub_EXCELCell(mySht, 129 + (myMax * 5) + (k * 3) + P_追加行数, 10, str, 1)
                                            'ファイル名
                                            str = myRs.Rows(r).Item("ファイル名").ToString()
                                            str_1 = P_画像保存先パス & "\7\" & str
                                            Call Sub_Excel画像挿入2(mySht, 127 + (myMax * 5) + (k * 3) + P_追加行数, 5, 1, 15, str_1, 0)
                                        Else
                                            'タイトル
                                            str = myRs.Rows(r).Item("タイトル").ToString()
                                            Call Sub_EXCELCell(mySht, 127 + (myMax * 5) + (k * 3) + P_追加行数, 21, str, 1)
                                            '撮影年月日
                                            str = myRs.Rows(r).Item("撮影年月日").ToString()
                                            Call Sub_EXCELCell(mySht, 128 + (myMax * 5) + (k * 3) + P_追加行数, 30, str, 1)
                                            '備考
                                            str = myRs.Rows(r).Item("備考").ToString()
                                            Call Sub_EXCELCell(mySht, 129 + (myMax * 5) + (k * 3) + P_追加行数, 30, str, 1)
                                            'ファイル名
                                            str = myRs.Rows(r).Item("ファイル名").ToString()
                                            str_1 = P_画像保存先パス & "\7\" & str
                                            Call Sub_Excel画像挿入2(mySht, 127 + (myMax * 5) + (k * 3) + P_追加行数, 25, 1, 16, str_1, 0)
                                        End If
                                    Next
                                Else
                                    'コピー
                                    'データ件数が2以上の時に先頭データを除いて次の行へ複写する
                                    If myRs.Rows.Count > 1 Then
                                        ' With one photo per group, count - 1 groups are inserted;
                                        ' three photos insert two groups and advance k twice in
                                        ' the loop below.
                                        For r = 2 To myRs.Rows.Count
                                            mySht.Range((127 + (myMax * 5) + (k * 3) + P_追加行数).ToString + ":" + (129 + (myMax * 5) + (k * 3) + P_追加行数).ToString).Copy()
                                            mySht.Range((130 + (myMax * 5) + (k * 3) + P_追加行数).ToString + ":" + (132 + (myMax * 5) + (k * 3) + P_追加行数).ToString).Insert()
                                        Next
                                    End If
                                    For r = 0 To myRs.Rows.Count - 1
                                        If r > 0 Then
                                            k += 1
                                        End If
                                        'タイトル
                                        str = myRs.Rows(r).Item("タイトル").ToString()
                                        Call Sub_EXCELCell(mySht, 127 + (myMax * 5) + (k * 3) + P_追加行数, 2, str, 1)
                                        '撮影年月日
                                        str = myRs.Rows(r).Item("撮影年月日").ToString()
                                        Call Sub_EXCELCell(mySht, 128 + (myMax * 5) + (k * 3) + P_追加行数, 10, str, 1)
                                        '備考
                                        str = myRs.Rows(r).Item("備考").ToString()
                                        Call Sub_EXCELCell(mySht, 129 + (myMax * 5) + (k * 3) + P_追加行数, 10, str, 1)
                                        'ファイル名
                                        str = myRs.Rows(r).Item("ファイル名").ToString()
                                        str_1 = P_画像保存先パス & "\7\" & str
                                        Call Sub_Excel画像挿入2(mySht, 127 + (myMax * 5) + (k * 3) + P_追加行数, 5, 1, 36, str_1, 0)
                                    Next
                                End If
                            End If
                        Finally
                            ' Finally disposes the table even when a cell or image write throws.
                            If myRs IsNot Nothing Then
                                myRs.Dispose()
                            End If
                        End Try
                        ' myMax advances only for written points, so blank grid rows leave no gap
                        ' in the sheet.
                        myMax += 1
                    End If
                Next

                ' myMax is zero here only when the chapter was kept for other-matters text or
                ' because omission is off; the 10 rows deleted above are then taken off the
                ' offset. Otherwise the offset grows by 5 per point beyond three plus 3 per extra
                ' photo group. Five points with two extra groups add 10 + 6 = 16, and one point
                ' with one photo gives (1 - 3) * 5 = -10, matching the two deleted blocks.
                If myMax = 0 Then
                    '調整行数分を引く
                    P_追加行数 -= 10
                Else
                    '調整行数分を足す
                    P_追加行数 += (myMax - 3) * 5 + (k * 3)
                End If

            End If
        End With

        ' The other-matters text is placed at row 140 after this chapter's offset changes, so it
        ' lands below however many point and photo rows were added or removed.
        str = Me.txtその他事項.Text
        Call Sub_EXCELCell(mySht, 140 + P_追加行数, 8, str, 0)
    End Sub

End Class
