' Fills the chapter 11 and 12 photo sections of the report worksheet from 調査報告書画像情報, writing
' captions into cells and placing images from P_画像保存先パス plus a chapter subfolder. Each section is
' built from template bands of rows: bands are copied and inserted when there are more images than
' the template holds, and deleted when there are fewer. Rows are addressed as template numbers
' plus P_追加行数, and each routine shifts P_追加行数 by the net rows it adds or removes, so later
' sections of the sheet still line up.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The chapter 11 template holds two alternative layouts of three 3-row bands, at rows 179-187
    ''' and 188-196.
    ''' </summary>
    Private Sub Sub_出力処理6(ByRef mySht As Object)

        Dim rno As Integer

        If chk別紙のとおり11.Checked = True Then
            Call Sub_EXCELCell(mySht, 178 + P_追加行数, 17, "■別紙のとおり", 1)
        End If
        ' Indexes 0 and 2 keep the first layout, and 1 and 3 keep the second. Deleting 179-187
        ' moves the second layout up into 179-187, so everything below works only on those rows.
        ' Cases 2 and 3 enlarge each band's image row to 328.5 points first.
        Select Case cmb画像出力サイズ11.SelectedIndex
            Case 0
                mySht.Range(CStr(188 + P_追加行数) & ":" & CStr(196 + P_追加行数)).Delete()
            Case 1
                mySht.Range(CStr(179 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Delete()
            Case 2
                mySht.Range(CStr(179 + P_追加行数) & ":" & CStr(179 + P_追加行数)).RowHeight = 328.5
                mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(182 + P_追加行数)).RowHeight = 328.5
                mySht.Range(CStr(185 + P_追加行数) & ":" & CStr(185 + P_追加行数)).RowHeight = 328.5
                mySht.Range(CStr(188 + P_追加行数) & ":" & CStr(196 + P_追加行数)).Delete()
            Case 3
                mySht.Range(CStr(188 + P_追加行数) & ":" & CStr(188 + P_追加行数)).RowHeight = 328.5
                mySht.Range(CStr(191 + P_追加行数) & ":" & CStr(191 + P_追加行数)).RowHeight = 328.5
                mySht.Range(CStr(194 + P_追加行数) & ":" & CStr(194 + P_追加行数)).RowHeight = 328.5
                mySht.Range(CStr(179 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Delete()
        End Select

        Dim myRec As DataTable

        Dim i As Integer
        Dim IMSIZE As String

        Dim mySQL As String
        ' The report number has its quotes doubled. 表示順 fixes the band and side each image lands
        ' in.
        mySQL = "SELECT * FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' AND 章 = 11 AND 行番号 = 0 ORDER BY 表示順"
        Dim FILEPATH As String

        rno = 0
        myRec = Fun_GetTableDataMDB(mySQL)

        Try

            If myRec IsNot Nothing AndAlso myRec.Rows.Count > 0 Then


                ' Indexes 0 and 2 put two photos per band, on the left and the right. Indexes 1
                ' and 3 put one photo per band.
                If cmb画像出力サイズ11.SelectedIndex = 0 Or cmb画像出力サイズ11.SelectedIndex = 2 Then


                    ' Three bands hold six photos. Each pass adds one band per extra pair, e.g. 7
                    ' images give one pass and 9 give two (i = 7, 9). With 1-2 images two bands
                    ' go, and with 3-4 one band goes.
                    If myRec.Rows.Count > 6 Then
                        For i = 7 To myRec.Rows.Count Step 2
                            mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(184 + P_追加行数)).Copy()
                            mySht.Range(CStr(185 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Insert()
                        Next
                    ElseIf myRec.Rows.Count < 3 Then
                        mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Delete()
                    ElseIf myRec.Rows.Count < 5 Then
                        mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(184 + P_追加行数)).Delete()
                    End If

                    For i = 0 To myRec.Rows.Count - 1

                        ' Even indexes open a new band on the left, and the next odd index shares
                        ' it on the right. In each band the image sits on the first row, the date
                        ' on the second and the remark on the third.
                        If i Mod 2 = 0 Then

                            If i > 0 Then
                                rno = rno + 1
                            End If

                            IMSIZE = myRec.Rows(i).Item("撮影年月日").ToString
                            Call Sub_EXCELCell(mySht, 180 + (rno * 3) + P_追加行数, 8, IMSIZE, 1)
                            IMSIZE = myRec.Rows(i).Item("備考").ToString
                            Call Sub_EXCELCell(mySht, 181 + (rno * 3) + P_追加行数, 8, IMSIZE, 1)

                            IMSIZE = myRec.Rows(i).Item("ファイル名").ToString
                            FILEPATH = P_画像保存先パス & "\11\" & IMSIZE
                            Call Sub_Excel画像挿入2(mySht, 179 + (rno * 3) + P_追加行数, 3, 1, 17, FILEPATH, 0)

                        Else

                            IMSIZE = myRec.Rows(i).Item("撮影年月日").ToString
                            Call Sub_EXCELCell(mySht, 180 + (rno * 3) + P_追加行数, 27, IMSIZE, 1)
                            IMSIZE = myRec.Rows(i).Item("備考").ToString
                            Call Sub_EXCELCell(mySht, 181 + (rno * 3) + P_追加行数, 27, IMSIZE, 1)

                            IMSIZE = myRec.Rows(i).Item("ファイル名").ToString
                            FILEPATH = P_画像保存先パス & "\11\" & IMSIZE
                            Call Sub_Excel画像挿入2(mySht, 179 + (rno * 3) + P_追加行数, 22, 1, 19, FILEPATH, 0)

                        End If

                    Next
                    ' Turns the last band index into a band count, e.g. 5 images leave rno 2,
                    ' which becomes 3.
                    rno = rno + 1
                Else

                    ' Each image beyond three adds a band, e.g. 5 images run i = 4 and 5. One
                    ' image removes two bands and two images remove one.
                    If myRec.Rows.Count > 3 Then
                        For i = 4 To myRec.Rows.Count

                            mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(184 + P_追加行数)).Copy()
                            mySht.Range(CStr(185 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Insert()
                        Next
                    ElseIf myRec.Rows.Count < 2 Then
                        mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Delete()
                    ElseIf myRec.Rows.Count < 3 Then
                        mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(184 + P_追加行数)).Delete()
                    End If

                    For i = 0 To myRec.Rows.Count - 1

                        If i > 0 Then
                            rno = rno + 1
                        End If

                        IMSIZE = myRec.Rows(i).Item("撮影年月日").ToString
                        Call Sub_EXCELCell(mySht, 180 + (rno * 3) + P_追加行数, 8, IMSIZE, 1)
                        IMSIZE = myRec.Rows(i).Item("備考").ToString
                        Call Sub_EXCELCell(mySht, 181 + (rno * 3) + P_追加行数, 8, IMSIZE, 1)

                        IMSIZE = myRec.Rows(i).Item("ファイル名").ToString
                        FILEPATH = P_画像保存先パス & "\11\" & IMSIZE
                        Call Sub_Excel画像挿入2(mySht, 179 + (rno * 3) + P_追加行数, 3, 1, 38, FILEPATH, 0)

                    Next
                    rno = rno + 1
                End If

                ' The offset tracks the change from the template's three bands, e.g. 9 images at
                ' two per band give rno 5 and +6 rows, while 2 images give rno 1 and -6.
                P_追加行数 = P_追加行数 + ((rno - 3) * 3)

            Else
                ' With no images, the whole 10-row section including the marker row goes only when
                ' the marker is unchecked and P_章省略 is set. Otherwise just two empty bands are
                ' removed.
                If chk別紙のとおり11.Checked = False And P_章省略 = True Then
                    mySht.Range(CStr(178 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Delete()
                    P_追加行数 = P_追加行数 - 10
                Else
                    mySht.Range(CStr(182 + P_追加行数) & ":" & CStr(187 + P_追加行数)).Delete()
                    P_追加行数 = P_追加行数 - 6
                End If

            End If
        Finally
            ' Releases the table even if a sheet call throws.
            If myRec IsNot Nothing Then myRec.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Chapter 12 uses the same pattern with 7-row bands. The template has two bands (188-194 and
    ''' 195-201), each holding two drawings stacked vertically.
    ''' </summary>
    Private Sub Sub_出力処理7(ByRef mySht As Object)

        Dim rno As Integer

        If chk別紙のとおり12.Checked = True Then
            Call Sub_EXCELCell(mySht, 188 + P_追加行数, 17, "■別紙のとおり", 1)
        End If

        Dim myRec As DataTable

        Dim i As Integer
        Dim IMSIZE As String

        Dim mySQL As String
        mySQL = "SELECT * FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士 & " AND 報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' AND 章 = 12 AND 行番号 = 0 ORDER BY 表示順"

        Dim FILEPATH As String

        rno = 0
        myRec = Fun_GetTableDataMDB(mySQL)
        Try
            If myRec IsNot Nothing AndAlso myRec.Rows.Count > 0 Then

                ' Each pass adds one band per extra pair, e.g. 5 drawings give one pass and 7 give
                ' two. One or two drawings delete the second band.
                If myRec.Rows.Count > 4 Then
                    For i = 5 To myRec.Rows.Count Step 2
                        mySht.Range(CStr(195 + P_追加行数) & ":" & CStr(201 + P_追加行数)).Copy()
                        mySht.Range(CStr(202 + P_追加行数) & ":" & CStr(208 + P_追加行数)).Insert()
                    Next
                ElseIf myRec.Rows.Count < 3 Then
                    mySht.Range(CStr(195 + P_追加行数) & ":" & CStr(201 + P_追加行数)).Delete()
                End If

                For i = 0 To myRec.Rows.Count - 1

                    ' Even indexes use the band's upper caption and image rows, 190 and 191, and
                    ' odd indexes use the lower ones, 192 and 193.
                    If i Mod 2 = 0 Then
                        If i > 0 Then
                            rno = rno + 1
                        End If

                        IMSIZE = "調査図番号（　" & myRec.Rows(i).Item("調査図番号").ToString & "　）"
                        Call Sub_EXCELCell(mySht, 190 + (rno * 7) + P_追加行数, 3, IMSIZE, 1)
                        IMSIZE = myRec.Rows(i).Item("タイトル").ToString
                        Call Sub_EXCELCell(mySht, 190 + (rno * 7) + P_追加行数, 22, IMSIZE, 1)

                        IMSIZE = myRec.Rows(i).Item("ファイル名").ToString
                        FILEPATH = P_画像保存先パス & "\12\" & IMSIZE
                        Call Sub_Excel画像挿入2(mySht, 191 + (rno * 7) + P_追加行数, 3, 1, 37, FILEPATH, 0)
                    Else
                        IMSIZE = "調査図番号（　" & myRec.Rows(i).Item("調査図番号").ToString & "　）"
                        Call Sub_EXCELCell(mySht, 192 + (rno * 7) + P_追加行数, 3, IMSIZE, 1)
                        IMSIZE = myRec.Rows(i).Item("タイトル").ToString
                        Call Sub_EXCELCell(mySht, 192 + (rno * 7) + P_追加行数, 22, IMSIZE, 1)

                        IMSIZE = myRec.Rows(i).Item("ファイル名").ToString
                        FILEPATH = P_画像保存先パス & "\12\" & IMSIZE
                        Call Sub_Excel画像挿入2(mySht, 193 + (rno * 7) + P_追加行数, 3, 2, 37, FILEPATH, 0)
                    End If

                Next
                rno = rno + 1
                ' The offset compares the band count with the template's two bands, e.g. 5
                ' drawings give 3 bands and +7 rows, and 1 drawing gives -7.
                P_追加行数 = P_追加行数 + ((rno - 2) * 7)

            Else
                ' With no drawings, all 14 rows including the marker row go when the marker is
                ' unchecked and P_章省略 is set. Otherwise only the second band goes.
                If chk別紙のとおり12.Checked = False And P_章省略 = True Then
                    mySht.Range(CStr(188 + P_追加行数) & ":" & CStr(201 + P_追加行数)).Delete()
                    P_追加行数 = P_追加行数 - 14
                Else
                    mySht.Range(CStr(195 + P_追加行数) & ":" & CStr(201 + P_追加行数)).Delete()
                    P_追加行数 = P_追加行数 - 7
                End If

            End If
        Finally
            If myRec IsNot Nothing Then myRec.Dispose()
        End Try


    End Sub


End Class
