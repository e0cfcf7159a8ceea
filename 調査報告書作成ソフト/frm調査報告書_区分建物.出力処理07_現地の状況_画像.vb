' Writes the on-site survey photos for chapter 7 into an Excel report sheet, pulling their details
' from the database in two passes. The first pass takes the master-page records (title, date,
' remarks, file) and the second pass takes the other records (title, file). For each photo the
' routine copies template rows, inserts them at the running insertion point and fills text and
' picture. The combo box's output size decides two photos per block or one, and the picture row
' height. The ByRef counters carry the insertion offset back to the caller, so later output lands
' below these blocks.
Imports GrapeCity.Win.Editors
Imports FarPoint.Win
Imports System.Drawing

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "定数の宣言"

    '追加
#End Region


#Region "報告書作成"
#Region "現況"
    ''' <summary>
    ''' Row is the row on the chapter 7 spread whose column 2 holds the index used to look up the
    ''' photos. i追加行数 is added to on every insertion and is shared by both passes. INT_開始 ends as
    ''' the first row of the last block written. bln一棟 picks which template rows are copied.
    ''' </summary>
    Private Sub Sub_出力処理07_現地の状況_画像(ByRef mySht As Object, ByVal XROW_入力開始 As Integer, ByRef Row As Integer, ByRef i追加行数 As Integer, ByRef INT_開始 As Integer, ByVal bln一棟 As Boolean)

        Dim int行数合計 As Integer = 0
        Dim str画像ファイル As String
        Dim str画像タイトル As String

        ' Template positions in the sheet. The first-pass template starts at int画像開始行 +
        ' intBufferRow and the second at int画像貼付行 + intBufferRow, both shifted by P_追加行数. For
        ' bln一棟 = True and P_追加行数 = 0, these are rows 159 and 163.
        Dim int画像開始行 As Integer = 147
        Dim int画像貼付行 As Integer = 151
        Dim intBufferRow As Integer = 12

        If bln一棟 = False Then
            int画像開始行 = 184
            int画像貼付行 = 188
            intBufferRow = 6
        End If

        ' Row offsets inside a 4-row first-pass block. Offset 0 holds the title, 1 the picture, 2
        ' the date and 3 the remarks.
        Dim int写真タイトル行 As Integer = 1 '会議資料の時は?
        Dim int写真整理番号行 As Integer = 2
        Dim int画像行開始 As Integer = 3
        Dim int文字列行 As Integer = 4

        '画像列開始
        Dim int文字開始列 As Integer = 2
        ' In the second pass, int備考開始列 is used as the picture-row offset, and int文字開始列 (2) as the
        ' number of template rows copied. Both act as row counts, not columns.
        Dim int備考開始列 As Integer = 1
        Dim int整理番号 As Integer = 2
        ' In the two-per-block layout, this value is passed as the column for the right-hand
        ' title.
        Dim int追加開始行 As Integer = INT_基本行高さ

        ' Column positions for the left half (7 for text, 3 for the picture) and the right half
        ' (25 for text, 21 for the picture).
        Dim int写真貼付枚数 As Integer = 7
        Dim int写真整理Row As Integer = 25
        Dim int写真貼付枚数3 As Integer = 7
        Dim int写真整理Row3 As Integer = 25
        Dim int画像開始列2 As Integer = 3
        Dim int文字開始列2 As Integer = 21

        Dim blnマスターページ As Boolean = True
        Dim IsDB設定 As Boolean = False

        Dim intRowIndex As Integer = 0
        Dim sht As FarPoint.Win.Spread.SheetView = spr報告書07_現地の状況.Sheets(0)
        ' Val yields 0 when the cell text is not numeric, so a blank cell queries index 0.
        intRowIndex = Val(sht.GetText(Row, 2))
        sht = Nothing

        Dim int出力サイズ As Integer = cmb画像出力サイズ.SelectedIndex
        Dim int画像高さ設定 As Integer = 182

        ' Sizes 2 and 3 use taller picture rows, 300 in place of 182.
        Select Case int出力サイズ
            Case 2, 3
                int画像高さ設定 = 300
        End Select

        Dim intFota As Integer = 0

        Dim tb As DataTable
        ' GetHashCode on an Integer returns the value itself, so the row index is passed as its
        ' plain number. The last argument True selects the master-page records.
        tb = Fun_GetTableDataMDB(Fun_画像情報取得SQL(G_報告書番号, enm章.章7.GetHashCode.ToString, intRowIndex.GetHashCode.ToString, blnマスターページ))
        Using tb
            ' With no records, the jump leaves the Using block, which still disposes tb, and goes
            ' straight to the second pass.
            If tb Is Nothing OrElse tb.Rows.Count <= 0 Then
                GoTo Exitss
            End If
            If tb.Rows.Count > 0 Then
                '1行おきに記載がある場合の処理
                If int出力サイズ = 0 Or int出力サイズ = 2 Then  '1行おきに記載がある場合の処理
                    For i As Integer = 0 To tb.Rows.Count - 1

                        ' Even-indexed photos open a new block and fill its left half. The next,
                        ' odd-indexed photo fills the right half of that same block. With an odd
                        ' count, the last block keeps an empty right half.
                        If i Mod 2 = 0 Then


                            ' Insertion point example: XROW_入力開始 = 50, P_追加行数 = 0, i追加行数 = 0 gives
                            ' row 50. The new block takes rows 50–53, and i追加行数 becomes 4, so the
                            ' next block starts at 54.
                            Dim k2 As Integer = int画像開始行 + P_追加行数 + intBufferRow
                            Dim XROW_入力開始2 As Integer = XROW_入力開始 + P_追加行数 + i追加行数
                            ' Copying the template rows and then inserting at a single row places
                            ' a full copy of the template there, pushing existing rows down.
                            mySht.Range(k2.ToString & ":" & (k2 + int文字列行 - 1).ToString).Copy()
                            mySht.Range(XROW_入力開始2.ToString & ":" & XROW_入力開始2.ToString).Insert(Shift:=-4121) 'xlDown
                            i追加行数 += int文字列行
                            int行数合計 += int文字列行
                            INT_開始 = XROW_入力開始2

                            str画像タイトル = tb.Rows(i)("タイトル").ToString

                            Call Sub_EXCELCell(mySht, INT_開始, int整理番号, str画像タイトル, 1)
                            mySht.Rows(INT_開始).RowHeight = 24

                            str画像タイトル = tb.Rows(i)("撮影年月日").ToString
                            Call Sub_EXCELCell(mySht, INT_開始 + int写真整理番号行, int写真貼付枚数3, str画像タイトル, 1)
                            mySht.Rows(INT_開始 + int写真整理番号行).RowHeight = 24

                            str画像タイトル = tb.Rows(i)("備考").ToString
                            Call Sub_EXCELCell(mySht, INT_開始 + int画像行開始, int写真貼付枚数3, str画像タイトル, 1)
                            mySht.Rows(INT_開始 + int画像行開始).RowHeight = 24

                            str画像タイトル = tb.Rows(i)("ファイル名").ToString
                            ' Pictures are read from a subfolder named by the chapter number under
                            ' P_画像保存先パス.
                            str画像ファイル = P_画像保存先パス & "\" & enm章.章7.GetHashCode.ToString & "\" & str画像タイトル

                            ' The picture row is sized before insertion so the inserted picture
                            ' fits the new height.
                            mySht.Rows(INT_開始 + int写真タイトル行).RowHeight = int画像高さ設定
                            Call Sub_Excel画像挿入2(mySht, INT_開始 + int写真タイトル行, int画像開始列2, 1, 16, str画像ファイル, 0)

                        Else
                            ' No rows are inserted for the odd item. It relies on INT_開始 left by
                            ' the previous even item and writes into the same rows, in the
                            ' right-hand columns.
                            str画像タイトル = tb.Rows(i)("タイトル").ToString
                            mySht.Rows(INT_開始).RowHeight = 24
                            Call Sub_EXCELCell(mySht, INT_開始, int追加開始行, str画像タイトル, 1)
                            str画像タイトル = tb.Rows(i)("撮影年月日").ToString
                            mySht.Rows(INT_開始 + int写真整理番号行).RowHeight = 24
                            Call Sub_EXCELCell(mySht, INT_開始 + int写真整理番号行, int写真整理Row3, str画像タイトル, 1)

                            '備考
                            str画像タイトル = tb.Rows(i)("備考").ToString
                            mySht.Rows(INT_開始 + int画像行開始).RowHeight = 24
                            Call Sub_EXCELCell(mySht, INT_開始 + int画像行開始, int写真整理Row3, str画像タイトル, 1)

                            str画像タイトル = tb.Rows(i)("ファイル名").ToString
                            str画像ファイル = P_画像保存先パス & "\" & enm章.章7.GetHashCode.ToString & "\" & str画像タイトル

                            mySht.Rows(INT_開始 + int写真タイトル行).RowHeight = int画像高さ設定
                            Call Sub_Excel画像挿入2(mySht, INT_開始 + int写真タイトル行, int文字開始列2, 1, 16, str画像ファイル, 0)

                        End If
                    Next
                Else
                    ' One photo per block, so every record inserts its own 4-row block. Text goes
                    ' to the left columns with a last argument of 0 instead of 1.
                    For i As Integer = 0 To tb.Rows.Count - 1
                        Dim k2 As Integer = int画像開始行 + P_追加行数 + intBufferRow
                        Dim XROW_入力開始2 As Integer = XROW_入力開始 + P_追加行数 + i追加行数
                        mySht.Range(k2.ToString & ":" & (k2 + int文字列行 - 1).ToString).Copy()
                        mySht.Range(XROW_入力開始2.ToString & ":" & XROW_入力開始2.ToString).Insert(Shift:=-4121) 'xlDown
                        i追加行数 += int文字列行
                        int行数合計 += int文字列行
                        INT_開始 = XROW_入力開始2
                        str画像タイトル = tb.Rows(i)("タイトル").ToString
                        mySht.Rows(INT_開始).RowHeight = 24
                        Call Sub_EXCELCell(mySht, INT_開始, int整理番号, str画像タイトル, 0)

                        str画像タイトル = tb.Rows(i)("撮影年月日").ToString
                        mySht.Rows(INT_開始 + int写真整理番号行).RowHeight = 24
                        Call Sub_EXCELCell(mySht, INT_開始 + int写真整理番号行, int写真貼付枚数3, str画像タイトル, 0)

                        '備考
                        str画像タイトル = tb.Rows(i)("備考").ToString
                        mySht.Rows(INT_開始 + int画像行開始).RowHeight = 24
                        Call Sub_EXCELCell(mySht, INT_開始 + int画像行開始, int写真貼付枚数3, str画像タイトル, 0)

                        str画像タイトル = tb.Rows(i)("ファイル名").ToString
                        str画像ファイル = P_画像保存先パス & "\" & enm章.章7.GetHashCode.ToString & "\" & str画像タイトル


                        mySht.Rows(INT_開始 + int写真タイトル行).RowHeight = int画像高さ設定
                        Call Sub_Excel画像挿入2(mySht, INT_開始 + int写真タイトル行, int画像開始列2, 1, ROW_05資料等_原本確認結果, str画像ファイル, 0)

                    Next
                End If
            End If
        End Using

' Second pass with the master-page flag False. It uses the shorter 2-row template: title row, then
' picture row.
Exitss:
        Dim tb2 As DataTable
        tb2 = Fun_GetTableDataMDB(Fun_画像情報取得SQL(G_報告書番号, enm章.章7.GetHashCode.ToString, intRowIndex.GetHashCode.ToString, IsDB設定))
        Using tb2
            ' Exitss2 sits inside the Using block, so tb2 is still disposed on this early exit.
            If tb2 Is Nothing OrElse tb2.Rows.Count <= 0 Then
                GoTo Exitss2
            End If

            If tb2.Rows.Count > 0 Then
                If int出力サイズ = 0 Or int出力サイズ = 2 Then  '1行おきに記載がある場合の処理
                    For i As Integer = 0 To tb2.Rows.Count - 1
                        If i Mod 2 = 0 Then

                            ' Worked example: bln一棟 = True, P_追加行数 = 0 copies rows 163:164. Each
                            ' insertion adds 2 to i追加行数.
                            Dim k As Integer = int画像貼付行 + P_追加行数 + intBufferRow
                            Dim XROW_入力開始2 As Integer = XROW_入力開始 + P_追加行数 + i追加行数
                            mySht.Range(k.ToString & ":" & (k + int文字開始列 - 1).ToString).Copy()

                            mySht.Range(XROW_入力開始2.ToString & ":" & XROW_入力開始2.ToString).Insert(Shift:=-4121) 'xlDown
                            i追加行数 += int文字開始列
                            int行数合計 += int文字開始列

                            INT_開始 = XROW_入力開始2
                            ' Stored titles may carry the 調査箇所（…）写真 wrapper. The side-by-side
                            ' layout strips it, leaving just the location text.
                            str画像タイトル = tb2.Rows(i)("タイトル").ToString.Replace("調査箇所（", "").Replace("）写真", "").Trim
                            mySht.Rows(INT_開始).RowHeight = 24
                            Call Sub_EXCELCell(mySht, INT_開始, int写真貼付枚数, str画像タイトル, 1)

                            str画像タイトル = tb2.Rows(i)("ファイル名").ToString
                            str画像ファイル = P_画像保存先パス & "\" & enm章.章7.GetHashCode.ToString & "\" & str画像タイトル
                            mySht.Rows(INT_開始 + int備考開始列).RowHeight = int画像高さ設定
                            Call Sub_Excel画像挿入2(mySht, INT_開始 + int備考開始列, int画像開始列2, 1, 16, str画像ファイル, 0)

                        Else


                            '8行でループさせば出来そうだったけど・・・面倒くさい

                            str画像タイトル = tb2.Rows(i)("タイトル").ToString.Replace("調査箇所（", "").Replace("）写真", "").Trim
                            mySht.Rows(INT_開始).RowHeight = 24
                            ' Right half of the block opened by the previous even record: the
                            ' title goes in column 25 and the picture in column 21.
                            Call Sub_EXCELCell(mySht, INT_開始, int写真整理Row, str画像タイトル, 1)

                            str画像タイトル = tb2.Rows(i)("ファイル名").ToString
                            str画像ファイル = P_画像保存先パス & "\" & enm章.章7.GetHashCode.ToString & "\" & str画像タイトル
                            mySht.Rows(INT_開始 + int備考開始列).RowHeight = int画像高さ設定
                            Call Sub_Excel画像挿入2(mySht, INT_開始 + int備考開始列, int文字開始列2, 1, 17, str画像ファイル, 0)

                        End If

                    Next
                Else
                    For i As Integer = 0 To tb2.Rows.Count - 1

                        Dim k As Integer = int画像貼付行 + P_追加行数 + intBufferRow
                        Dim XROW_入力開始2 As Integer = XROW_入力開始 + P_追加行数 + i追加行数
                        mySht.Range(k.ToString & ":" & (k + int文字開始列 - 1).ToString).Copy()

                        mySht.Range(XROW_入力開始2.ToString & ":" & XROW_入力開始2.ToString).Insert(Shift:=-4121) 'xlDown
                        i追加行数 += int文字開始列
                        int行数合計 += int文字開始列

                        INT_開始 = XROW_入力開始2
                        ' The single-column layout does the reverse, wrapping the trimmed title in
                        ' 調査箇所（…）写真 and writing it to column 2.
                        str画像タイトル = "調査箇所（" & tb2.Rows(i)("タイトル").ToString.Trim & "）写真"
                        mySht.Rows(INT_開始).RowHeight = 24
                        Call Sub_EXCELCell(mySht, INT_開始, 2, str画像タイトル, 0)

                        str画像タイトル = tb2.Rows(i)("ファイル名").ToString
                        str画像ファイル = P_画像保存先パス & "\" & enm章.章7.GetHashCode.ToString & "\" & str画像タイトル
                        mySht.Rows(INT_開始 + int備考開始列).RowHeight = int画像高さ設定

                        Call Sub_Excel画像挿入2(mySht, INT_開始 + int備考開始列, int画像開始列2, 1, ROW_05資料等_原本確認結果, str画像ファイル, 0)
                    Next
                End If
            End If
' Both the no-record jump and the normal end of the second pass arrive here.
Exitss2:
        End Using
    End Sub

#End Region
#End Region

End Class
