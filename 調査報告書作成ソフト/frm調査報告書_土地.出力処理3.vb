' Copies two spreadsheet grids from the form into an Excel report sheet and grows or shrinks the
' sheet's template rows to fit. The first grid fills fixed rows from row 76, and its last grid row
' goes to row 114 on its own. The second grid is walked twice. The first pass inserts copies of
' template row blocks for each non-empty row, and the second pass fills those rows. Every row
' deletion or insertion changes the shared offset P_追加行数, which places all later output, so later
' sections depend on it being updated here.
Option Strict Off
Option Explicit On

Partial Public Class frm調査報告書_土地
	Inherits System.Windows.Forms.Form
#Region "出力用のコード"

    'COL_<資料一覧表No>_<項目名称>

	Private Sub Sub_出力処理3(ByRef mySht As Object)
        ' myCols is used as a running row offset into the sheet, not as a column count.
        Dim myLastRow As Integer
        Dim myValue As Boolean
        Dim myForm As FarPoint.Win.Spread.SheetView
        Dim myRow As Integer, myCols As Integer
        Dim mySyubetu As String
        Dim blnFLG As Boolean

        '＜資料一覧表＞ 　※Rangeが0行から始まることに注意！
        myForm = spr報告書05.Sheets(0)

        ' The last grid row is left out of this loop because it holds the Ministry of Justice
        ' entry, which is written separately to row 114.
        myLastRow = myForm.RowCount - 2
        myCols = 0
        blnFLG = False
        For myRow = 0 To myLastRow
            '資料等番号
            mySyubetu = myForm.Cells(myRow, COL_05_資料等番号).Text
            ' blnFLG records whether any row has real content, meaning a number, a checked box or
            ' a supplement; the name alone does not count.
            If mySyubetu <> CStr("") Then
                blnFLG = True
            End If
            Call Sub_EXCELCell(mySht, 76 + myCols + P_追加行数, 6, mySyubetu, 1)
            '作成
            myValue = CBool(myForm.Cells(myRow, COL_05_資料等選択).Value)
            If myValue = True Then
                blnFLG = True
            End If
            Call Sub_EXCELCell(mySht, 76 + myCols + P_追加行数, 11, IIf(myValue, "■", "□"), 1)
            '資料名称
            mySyubetu = myForm.Cells(myRow, COL_05_資料等名).Text
            ' A supplement is appended in full-width parentheses, so a name A with supplement B
            ' becomes "A（B）".
            If myForm.Cells(myRow, COL_05_補足事項).Text <> CStr("") Then
                blnFLG = True
                mySyubetu = mySyubetu & "（" & myForm.Cells(myRow, COL_05_補足事項).Text & "）"
            End If
            Call Sub_EXCELCell(mySht, 76 + myCols + P_追加行数, 12, mySyubetu, 1)
            myCols = myCols + 1
        Next
        ''法務省の調査のところ
        mySyubetu = myForm.Cells(myForm.RowCount - 1, COL_05_資料等番号).Text
        Call Sub_EXCELCell(mySht, 114 + P_追加行数, 6, mySyubetu, 0)
        '法務省の調査非表示処理　追加資料が何もなければ章省略処理
        If blnFLG = False And myForm.Cells(myForm.RowCount - 1, COL_05_資料等番号).Text = CStr("") And P_章省略 = True Then
            ' Deletes rows 74 through 114, which is 41 rows, so the offset is reduced by exactly
            ' 41.
            mySht.Range((74 + P_追加行数).ToString & ":" & (114 + P_追加行数).ToString).Delete()
            P_追加行数 = P_追加行数 - 41
        End If

        myForm = Nothing

        '＜取得資料一覧表＞
        myForm = spr報告書06.Sheets(0)
        myCols = 0
        ' Each block is inserted at row 124 and pushes earlier inserts down, so walking the grid
        ' backwards leaves the blocks in grid order.
        For myRow = myForm.RowCount - 1 To 0 Step -1
            blnFLG = False
            If myForm.Cells(myRow, COL_06_資料等番号).Text <> CStr("") _
                Or myForm.Cells(myRow, COL_06_地番).Text <> CStr("") _
                Or myForm.Cells(myRow, COL_06_分析手法).Text <> CStr("") _
                Or myForm.Cells(myRow, COL_06_作成年月日).Text <> CStr("") _
                Or myForm.Cells(myRow, COL_06_求積方法).Text <> CStr("") _
                Or myForm.Cells(myRow, COL_06_証言者).Text <> CStr("") _
                Or myForm.Cells(myRow, COL_06_補足).Text <> CStr("") Then
                blnFLG = True

                '作成日　求積法
                If myForm.Cells(myRow, COL_06_作成年月日).Text <> CStr("") _
                    Or myForm.Cells(myRow, COL_06_求積方法).Text <> CStr("") Then
                    ' A row with a date or a measuring method takes the 4-row template at 118–121.
                    mySht.Range((118 + P_追加行数).ToString & ":" & (121 + P_追加行数).ToString).Copy()
                    mySht.Range((124 + P_追加行数).ToString & ":" & (127 + P_追加行数).ToString).Insert()
                ElseIf myForm.Cells(myRow, COL_06_証言者).Text <> CStr("") Then
                    ' A row with only a witness takes the 2-row template at 122–123.
                    mySht.Range((122 + P_追加行数).ToString & ":" & (123 + P_追加行数).ToString).Copy()
                    mySht.Range((124 + P_追加行数).ToString & ":" & (125 + P_追加行数).ToString).Insert()
                Else
                    ' Any other non-empty row takes the 1-row template at 117.
                    mySht.Range((117 + P_追加行数).ToString & ":" & (117 + P_追加行数).ToString).Copy()
                    mySht.Range((124 + P_追加行数).ToString & ":" & (124 + P_追加行数).ToString).Insert()
                End If
            End If
            If blnFLG = True Then
                myCols = myCols + 1
            End If
        Next

        ' If no row has content and chapter omission is on, rows 115–123 (the 9-row section
        ' heading and templates) are removed.
        If myCols = 0 And P_章省略 = True Then
            mySht.Range((115 + P_追加行数).ToString & ":" & (123 + P_追加行数).ToString).Delete()
            P_追加行数 = P_追加行数 - 9
        Else
            ' Removing the 7 template rows 117–123 moves the inserted blocks up so they start at
            ' row 117.
            mySht.Range((117 + P_追加行数).ToString & ":" & (123 + P_追加行数).ToString).Delete()
            myCols = 0
            ' This pass uses the same emptiness test as the insert pass, so each row lands on the
            ' block inserted for it.
            For myRow = 0 To myForm.RowCount - 1
                blnFLG = False
                If myForm.Cells(myRow, COL_06_資料等番号).Text <> CStr("") _
                    Or myForm.Cells(myRow, COL_06_地番).Text <> CStr("") _
                    Or myForm.Cells(myRow, COL_06_分析手法).Text <> CStr("") _
                    Or myForm.Cells(myRow, COL_06_作成年月日).Text <> CStr("") _
                    Or myForm.Cells(myRow, COL_06_求積方法).Text <> CStr("") _
                    Or myForm.Cells(myRow, COL_06_証言者).Text <> CStr("") _
                    Or myForm.Cells(myRow, COL_06_補足).Text <> CStr("") Then
                    blnFLG = True
                End If
                If blnFLG = True Then
                    '資料等番号
                    mySyubetu = myForm.Cells(myRow, COL_06_資料等番号).Text
                    Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数, 2, mySyubetu, 0)
                    '地番
                    mySyubetu = myForm.Cells(myRow, COL_06_地番).Text
                    Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数, 6, mySyubetu, 0)

                    '作成日　求積法
                    If myForm.Cells(myRow, COL_06_作成年月日).Text <> CStr("") _
                        Or myForm.Cells(myRow, COL_06_求積方法).Text <> CStr("") Then
                        '作成年月日
                        mySyubetu = myForm.Cells(myRow, COL_06_作成年月日).Text
                        Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数, 15, mySyubetu, 1)
                        '求積方法
                        mySyubetu = myForm.Cells(myRow, COL_06_求積方法).Text
                        ' The stored method becomes a checkbox line with ■ on the chosen option;
                        ' for example "三斜法" marks the second box. Any unrecognised value leaves
                        ' every box empty.
                        If mySyubetu = "座標法" Then
                            mySyubetu = "　■座標法　　□三斜法　　□その他（　　　　　　　　　　）"
                        ElseIf mySyubetu = "三斜法" Then
                            mySyubetu = "　□座標法　　■三斜法　　□その他（　　　　　　　　　　）"
                        ElseIf mySyubetu = "その他" Then
                            mySyubetu = "　□座標法　　□三斜法　　■その他"
                            ' For "その他", the supplement fills the parentheses; otherwise blank
                            ' parentheses are kept.
                            If myForm.Cells(myRow, COL_06_補足).Text <> CStr("") Then
                                mySyubetu = mySyubetu & "（" & myForm.Cells(myRow, COL_06_補足).Text & "）"
                            Else
                                mySyubetu = mySyubetu & "（　　　　　　　　　　）"
                            End If
                        Else
                            mySyubetu = "　□座標法　　□三斜法　　□その他（　　　　　　　　　　）"
                        End If
                        Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数 + 1, 15, mySyubetu, 1)
                        '分析手法
                        mySyubetu = myForm.Cells(myRow, COL_06_分析手法).Text
                        Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数 + 2, 11, mySyubetu, 0)
                        ' The step of 4 matches the 4-row block inserted for this case.
                        myCols = myCols + 4
                    ElseIf myForm.Cells(myRow, COL_06_証言者).Text <> CStr("") Then
                        '証言者
                        mySyubetu = myForm.Cells(myRow, COL_06_証言者).Text
                        If myForm.Cells(myRow, COL_06_補足).Text <> CStr("") Then
                            mySyubetu = mySyubetu & "（" & myForm.Cells(myRow, COL_06_補足).Text & "）"
                        End If
                        Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数, 15, mySyubetu, 1)
                        '分析手法
                        mySyubetu = myForm.Cells(myRow, COL_06_分析手法).Text
                        Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数 + 1, 11, mySyubetu, 0)
                        ' The step of 2 matches the witness block.
                        myCols = myCols + 2
                    Else
                        '分析手法
                        mySyubetu = myForm.Cells(myRow, COL_06_分析手法).Text
                        Call Sub_EXCELCell(mySht, 117 + myCols + P_追加行数, 11, mySyubetu, 0)
                        myCols = myCols + 1
                    End If
                End If
            Next

            ' The net row change equals the inserted rows minus the 7 deleted template rows. For
            ' example, one 4-row entry plus one 1-row entry gives myCols = 5, so the offset
            ' changes by 5 − 7 = −2.
            P_追加行数 = P_追加行数 + myCols - 7
        End If

        myForm = Nothing
    End Sub
#End Region

End Class
