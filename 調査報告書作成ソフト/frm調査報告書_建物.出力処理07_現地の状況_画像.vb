' Writes the chapter 7 site-condition photos for one spread row into an Excel report sheet. The
' sub reads the row's data number from the spread and fetches image rows twice, first with True
' and then with False as the last query argument. For each image it copies a template block of
' rows, inserts it at the current output position and fills in the title, the text fields and the
' picture. The combo-box index sets both the picture row height and whether images go two per
' block or one per block. The ByRef counters i追加行数 and INT_開始 hand the running insert offset and
' the last block's top row back to the caller, so blocks from later output stack below these.
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

#Region "エクセル設定"


    ''' <summary>
    ''' Row selects the spread row to export. XROW_入力開始 plus P_追加行数 plus the running i追加行数 gives the
    ''' sheet row where the next block is inserted, so i追加行数 must arrive holding the rows already
    ''' added by earlier output.
    ''' </summary>
    Private Sub Sub_出力処理07_現地の状況_画像(ByRef mySht As Object _
            , ByVal XROW_入力開始 As Integer _
            , ByRef Row As Integer _
            , ByRef i追加行数 As Integer _
            , ByRef INT_開始 As Integer _
            , ByVal int床面積行数 As Integer)

        Dim strSQL As New System.Text.StringBuilder
        Dim i追加行 As Integer = 0
        Dim Type追加セル As Boolean = True
        Dim TypeView As Boolean
        TypeView = False
        Dim i As Integer = 0
        Dim Field_Name As String
        '-----------------------------------------
        With spr報告書07_現地の状況.Sheets(0)
            ' Val turns a blank or non-numeric cell into 0, so such a row queries images with row
            ' number 0.
            i = Val(.GetText(Row, COL_07現地の状況.データ番号))
        End With

        Dim intCmb画像出力サイズ As Integer
        intCmb画像出力サイズ = cmb画像出力サイズ.SelectedIndex
        Dim intサイズ As Integer = 182

        ' Index 2 or 3 raises picture rows from 182 to 300 points, and indexes 0 and 1 keep 182.
        ' Separately, indexes 0 and 2 choose the two-per-block layout below, and every other index
        ' chooses the full-width layout.
        Select Case intCmb画像出力サイズ
            Case 2 To 3
                intサイズ = 300
        End Select
        Dim 行 As Integer = 0
        '画像１設定


        Using dtb画像情報 As DataTable = Fun_GetTableDataMDB(Fun_画像情報取得SQL( _
                        G_報告書番号, _
                        CType(enm章.章7, Integer).ToString, _
                        i.ToString, _
                        Type追加セル))

            ' Nothing is written when the query yields no table or no rows, and the ByRef counters
            ' then come back unchanged.
            If Not dtb画像情報 Is Nothing AndAlso _
                        dtb画像情報.Rows.Count > 0 Then


                If dtb画像情報.Rows.Count > 0 Then
                    If intCmb画像出力サイズ = 0 Or intCmb画像出力サイズ = 2 Then
                        Dim int行数_添付書類 As Integer
                        For int行数_添付書類 = 0 To dtb画像情報.Rows.Count - 1
                            ' In the two-per-block layout only even-indexed images insert a new
                            ' block. An odd-indexed image reuses INT_開始 from the previous pass and
                            ' fills the right half. Example: three images add two blocks (8 rows);
                            ' image 1 sits beside image 0, and image 2 sits alone on the left of
                            ' the second block.
                            If int行数_添付書類 Mod 2 = 0 Then
                                Dim int行位置_添付書類 As Integer
                                Dim CopyRow As Integer

                                ' Four template rows, starting at 148 shifted by P_追加行数, are
                                ' copied for each block: title, picture, shooting date and notes.
                                int行位置_添付書類 = 148 + P_追加行数
                                ' i追加行数 grows by 4 after each insert, so each new block lands
                                ' directly below the previous one. Example: XROW_入力開始 = 50, P_追加行数
                                ' = 0 and i追加行数 = 0 give row 50, and the next block goes to 54.
                                CopyRow = XROW_入力開始 + P_追加行数 + i追加行数
                                mySht.Range(int行位置_添付書類 & ":" & int行位置_添付書類 + 4 - 1).Copy()
                                ' Shift -4121 is Excel's shift-down value, so the copied rows are
                                ' inserted above CopyRow and existing content moves down instead
                                ' of being overwritten.
                                mySht.Range(CopyRow & ":" & CopyRow).Insert(Shift:=-4121)

                                '改行追加
                                i追加行数 = i追加行数 + 4
                                i追加行 = i追加行 + 4
                                INT_開始 = CopyRow
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("タイトル").ToString
                                ' Within a block, row +0 holds the title, +1 the picture, +2 the
                                ' shooting date and +3 the notes. Text rows are fixed at 24
                                ' points.
                                mySht.Rows(INT_開始).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始, EnuSprCol.B_2_, Field_Name, EnuEXCEL設定.LEFT)
                                '撮影日時
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("撮影年月日").ToString
                                mySht.Rows(INT_開始 + 2).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始 + 2, EnuSprCol.G_7_, Field_Name, EnuEXCEL設定.LEFT)

                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("備考").ToString
                                mySht.Rows(INT_開始 + 3).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始 + 3, EnuSprCol.G_7_, Field_Name, EnuEXCEL設定.LEFT)
                                '画像（５）
                                Dim 画像パス As String
                                ' Pictures are read from a subfolder of P_画像保存先パス named after the
                                ' integer value of enm章.章7, joined with the stored file name.
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("ファイル名").ToString
                                画像パス = P_画像保存先パス & "\" & CType(enm章.章7, Integer).ToString & "\" & Field_Name
                                mySht.Rows(INT_開始 + 1).RowHeight = intサイズ
                                ' The left-half picture starts at column C. The right-half call
                                ' differs only in starting at column W. The full-width branch
                                ' passes AL_38 in place of Q_17.
                                Sub_Excel画像挿入2(mySht, INT_開始 + 1, EnuSprCol.C_3_, 1, EnuSprCol.Q_17, 画像パス, EnuEXCEL設定.CENTER)
                            Else
                                ' No insert happens here, because INT_開始 still points at the block
                                ' created for the previous even image. The title, date and notes
                                ' go into columns V and AA of those same rows.
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("タイトル").ToString
                                mySht.Rows(INT_開始).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始, EnuSprCol.V_22, Field_Name, EnuEXCEL設定.LEFT)

                                '撮影日時
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("撮影年月日").ToString
                                mySht.Rows(INT_開始 + 2).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始 + 2, EnuSprCol.AA_27, Field_Name, EnuEXCEL設定.LEFT)

                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("備考").ToString
                                mySht.Rows(INT_開始 + 3).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始 + 3, EnuSprCol.AA_27, Field_Name, EnuEXCEL設定.LEFT)

                                '画像（５）
                                Dim 画像パス As String
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("ファイル名").ToString
                                画像パス = P_画像保存先パス & "\" & CType(enm章.章7, Integer).ToString & "\" & Field_Name
                                mySht.Rows(INT_開始 + 1).RowHeight = intサイズ
                                Sub_Excel画像挿入2(mySht, INT_開始 + 1, EnuSprCol.W_23, 1, EnuSprCol.Q_17, 画像パス, EnuEXCEL設定.CENTER)

                            End If
                        Next
                    Else
                        ' In the full-width layout every image gets its own four-row block, so
                        ' i追加行数 grows by 4 per image.
                        Dim int行数_添付書類 As Integer
                        For int行数_添付書類 = 0 To dtb画像情報.Rows.Count - 1
                            Dim int行位置_添付書類 As Integer
                            Dim CopyRow As Integer

                            int行位置_添付書類 = 148 + P_追加行数
                            CopyRow = XROW_入力開始 + P_追加行数 + i追加行数

                            mySht.Range(int行位置_添付書類 & ":" & int行位置_添付書類 + 4 - 1).Copy()
                            mySht.Range(CopyRow & ":" & CopyRow).Insert(Shift:=-4121)

                            '改行追加
                            i追加行数 = i追加行数 + 4
                            i追加行 = i追加行 + 4
                            INT_開始 = CopyRow
                            Field_Name = dtb画像情報.Rows(int行数_添付書類)("タイトル").ToString
                            mySht.Rows(INT_開始).RowHeight = 24
                            Sub_EXCELCell(mySht, INT_開始, EnuSprCol.B_2_, Field_Name, EnuEXCEL設定.LEFT)
                            '撮影日時
                            Field_Name = dtb画像情報.Rows(int行数_添付書類)("撮影年月日").ToString
                            mySht.Rows(INT_開始 + 2).RowHeight = 24
                            Sub_EXCELCell(mySht, INT_開始 + 2, EnuSprCol.G_7_, Field_Name, EnuEXCEL設定.LEFT)

                            Field_Name = dtb画像情報.Rows(int行数_添付書類)("備考").ToString
                            mySht.Rows(INT_開始 + 3).RowHeight = 24
                            Sub_EXCELCell(mySht, INT_開始 + 3, EnuSprCol.G_7_, Field_Name, EnuEXCEL設定.LEFT)
                            '画像（５）
                            Dim 画像パス As String
                            Field_Name = dtb画像情報.Rows(int行数_添付書類)("ファイル名").ToString
                            画像パス = P_画像保存先パス & "\" & CType(enm章.章7, Integer).ToString & "\" & Field_Name
                            mySht.Rows(INT_開始 + 1).RowHeight = intサイズ
                            ' The only difference from the paired left-half call is AL_38 in place
                            ' of Q_17 as the fourth column argument.
                            Sub_Excel画像挿入2(mySht, INT_開始 + 1, EnuSprCol.C_3_, 1, EnuSprCol.AL_38, 画像パス, EnuEXCEL設定.CENTER)

                        Next

                    End If


                End If
            End If


        End Using


        '画像２設定
        Using dtb画像情報 As DataTable = Fun_GetTableDataMDB(Fun_画像情報取得SQL( _
                        G_報告書番号, _
                        CType(enm章.章7, Integer).ToString, _
                        i.ToString, _
                        TypeView))

            ' The second pass uses the same data number with False as the last query argument. It
            ' writes two-row blocks, a title row and a picture row, with no date or notes.
            If Not dtb画像情報 Is Nothing AndAlso _
                        dtb画像情報.Rows.Count > 0 Then


                If dtb画像情報.Rows.Count > 0 Then
                    If intCmb画像出力サイズ = 0 Or intCmb画像出力サイズ = 2 Then
                        Dim int行数_添付書類 As Integer
                        For int行数_添付書類 = 0 To dtb画像情報.Rows.Count - 1
                            If int行数_添付書類 Mod 2 = 0 Then
                                Dim int行位置_添付書類 As Integer
                                Dim CopyRow As Integer

                                ' These blocks copy two template rows starting at 152 shifted by
                                ' P_追加行数, so i追加行数 advances by 2 per insert here.
                                int行位置_添付書類 = 152 + P_追加行数
                                CopyRow = XROW_入力開始 + P_追加行数 + i追加行数
                                mySht.Range(int行位置_添付書類 & ":" & int行位置_添付書類 + 2 - 1).Copy()
                                mySht.Range(CopyRow & ":" & CopyRow).Insert(Shift:=-4121)

                                '改行追加
                                i追加行数 = i追加行数 + 2
                                i追加行 = i追加行 + 2
                                INT_開始 = CopyRow
                                ' In the paired layout the title is shortened by stripping the
                                ' "調査箇所（" prefix, the "）写真" suffix and any surrounding spaces. For
                                ' example, "調査箇所（北側）写真" becomes "北側".
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("タイトル").ToString _
                                            .Replace("調査箇所（", String.Empty) _
                                            .Replace("）写真", String.Empty) _
                                            .Trim()
                                mySht.Rows(INT_開始).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始, EnuSprCol.F_6_, Field_Name, EnuEXCEL設定.LEFT)

                                Dim 画像パス As String
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("ファイル名").ToString
                                画像パス = P_画像保存先パス & "\" & CType(enm章.章7, Integer).ToString & "\" & Field_Name
                                mySht.Rows(INT_開始 + 1).RowHeight = intサイズ
                                Sub_Excel画像挿入2(mySht, INT_開始 + 1, EnuSprCol.C_3_, 1, EnuSprCol.R_18, 画像パス, EnuEXCEL設定.CENTER)
                            Else
                                ' This is the right-half title for the odd image of a pair,
                                ' written into the block inserted for the previous even image and
                                ' anchored at column Z.
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("タイトル").ToString _
                                            .Replace("調査箇所（", String.Empty) _
                                            .Replace("）写真", String.Empty) _
                                            .Trim()
                                mySht.Rows(INT_開始).RowHeight = 24
                                Sub_EXCELCell(mySht, INT_開始, EnuSprCol.Z_26, Field_Name, EnuEXCEL設定.LEFT)


                                Dim 画像パス As String
                                Field_Name = dtb画像情報.Rows(int行数_添付書類)("ファイル名").ToString
                                画像パス = P_画像保存先パス & "\" & CType(enm章.章7, Integer).ToString & "\" & Field_Name
                                mySht.Rows(INT_開始 + 1).RowHeight = intサイズ
                                Sub_Excel画像挿入2(mySht, INT_開始 + 1, EnuSprCol.W_23, 1, EnuSprCol.R_18, 画像パス, EnuEXCEL設定.CENTER)

                            End If

                        Next
                    Else

                        Dim int行数_添付書類 As Integer
                        For int行数_添付書類 = 0 To dtb画像情報.Rows.Count - 1
                            Dim int行位置_添付書類 As Integer
                            Dim CopyRow As Integer


                            int行位置_添付書類 = 152 + P_追加行数
                            CopyRow = XROW_入力開始 + P_追加行数 + i追加行数

                            mySht.Range(int行位置_添付書類 & ":" & int行位置_添付書類 + 2 - 1).Copy()
                            mySht.Range(CopyRow & ":" & CopyRow).Insert(Shift:=-4121)

                            '改行追加
                            i追加行数 = i追加行数 + 2
                            i追加行 = i追加行 + 2
                            INT_開始 = CopyRow
                            ' The full-width layout does the reverse of the paired branch: it
                            ' wraps the trimmed title, so "北側" is written as "調査箇所（北側）写真". A title
                            ' that already carries the wrapper would show it twice.
                            Field_Name = "調査箇所（" _
                                       & dtb画像情報.Rows(int行数_添付書類)("タイトル").ToString _
                                            .Trim() & "）写真"
                            mySht.Rows(INT_開始).RowHeight = 24
                            Sub_EXCELCell(mySht, INT_開始, EnuSprCol.B_2_, Field_Name, EnuEXCEL設定.LEFT)

                            Dim 画像パス As String
                            Field_Name = dtb画像情報.Rows(int行数_添付書類)("ファイル名").ToString
                            画像パス = P_画像保存先パス & "\" & CType(enm章.章7, Integer).ToString & "\" & Field_Name
                            mySht.Rows(INT_開始 + 1).RowHeight = intサイズ
                            Sub_Excel画像挿入2(mySht, INT_開始 + 1, EnuSprCol.C_3_, 1, EnuSprCol.AL_38, 画像パス, EnuEXCEL設定.CENTER)

                        Next

                    End If


                End If
            End If


        End Using


    End Sub

    ''' <summary>
    ''' 出力用画像情報取得
    ''' </summary>
    Private Function Fun_画像情報取得SQL( _
                    ByVal str報告書番号 As String, _
                    ByVal 章 As String, _
                    ByVal 行番号 As String) As String

        ' Only the query text is built and returned here; the caller runs it.
        Dim strSQL As New System.Text.StringBuilder

        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" A.タイトル ")
        strSQL.AppendLine(",A.撮影年月日 ")
        strSQL.AppendLine(",A.備考 ")
        strSQL.AppendLine(",A.ファイル名 ")
        strSQL.AppendLine("FROM 調査報告書画像情報 AS A ")
        ' G_選択土地家屋調査士, 章 and 行番号 are spliced in unquoted, so they must hold numeric text. Only the
        ' report number is quoted, and any single quotes inside it are doubled.
        strSQL.AppendLine("WHERE A.ID = " & G_選択土地家屋調査士 & " ")
        strSQL.AppendLine(" AND A.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "' ")
        strSQL.AppendLine(" AND A.章 = " & 章 & " ")
        strSQL.AppendLine(" AND A.行番号 = " & 行番号 & " ")
        ' Sorting by 表示順 fixes which images pair up in the two-per-block layout: positions 0 and 1
        ' share the first block, and 2 and 3 share the next.
        strSQL.AppendLine("ORDER BY A.表示順")

        Return strSQL.ToString

    End Function

#End Region

End Class
