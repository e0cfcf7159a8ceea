' Handles clicks on the on-site condition grid of report page 07, working on its first sheet,
' where column 0 holds a category, column 1 a row number and column 2 a sub-number. Checking a
' checkbox clears its partner column so that pairs 11/12, 15/16 and 19/20 act as either-or choices
' for listed rows. A button click either finds the end of the clicked row's group and hands the
' insert position to Sub_行挿入_07種類_構造 or Sub_行挿入_07床面積_その他, or opens the image registration screen
' and writes the returned file count onto the column-11 button. A right-click builds a context
' menu from Fun_右クリックメニュー設定07 and shows it at the cursor, and both handlers store the grid's name
' in P_処理対象SPR first.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Editors
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model


Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "現地の状況"
    ''' <summary>
    ''' Branches on the clicked cell's type: checkbox cells run the exclusion rules, and button
    ''' cells run insertion or image registration.
    ''' </summary>
    Private Sub spr報告書07_現地の状況_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr報告書07_現地の状況.ButtonClicked

        Dim spr As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)
        With spr.Sheets(0)
            Dim 行挿入_行種類_大項目 As Integer
            Dim 行挿入_行種類_項目 As Integer
            Dim 行挿入_行番号 As Integer
            Dim 行挿入_行枝番 As Integer
            Dim 行挿入_行枝番_次行NEW As Integer
            Dim 次行チェック As Integer
            Dim 削除行番号 As Integer

            Try
                ' Layout stays suspended while several cells may change, and the Finally block
                ' resumes it whether or not an error occurs.
                spr.SuspendLayout()
                Me.SuspendLayout()

                ' The form-level field P_処理対象SPR is set to this grid's name before any other work.
                P_処理対象SPR = spr.Name

                If TypeOf (.Cells(e.Row, e.Column).CellType) Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then

                    ' Only a checkbox that has just become checked clears its partner, so
                    ' unchecking leaves both boxes off rather than forcing one on.
                    If .Cells(e.Row, e.Column).Value = True Then  'チェックがTrueの時だけ処理する
                        ' Category 1 converts the row number with Val and CInt, while the later
                        ' categories compare the column-1 text directly against numbers, which
                        ' Option Strict Off permits. For example, text "2" in category 2 matches
                        ' Case 2.
                        Select Case CInt(Val(.Cells(e.Row, 0).Text))
                            Case 1
                                Select Case CInt(Val(.Cells(e.Row, 1).Text))
                                    Case 2, 3
                                        ' Columns 11 and 12 are a pair: checking 11 unchecks 12,
                                        ' and checking 12 unchecks 11.
                                        If e.Column = 11 Then
                                            .Cells(e.Row, 12).Value = False
                                        ElseIf e.Column = 12 Then
                                            .Cells(e.Row, 11).Value = False
                                        End If
                                End Select
                            Case 2
                                '鉄骨造
                                Select Case .Cells(e.Row, 1).Text
                                    Case 2, 3, 4, 5
                                        If e.Column = 11 Then
                                            .Cells(e.Row, 12).Value = False
                                        ElseIf e.Column = 12 Then
                                            .Cells(e.Row, 11).Value = False
                                        End If
                                End Select
                            Case 3
                                '　　そ の 他

                                Select Case .Cells(e.Row, 1).Text
                                    ' Both this case and the next apply the same 11/12 exclusion.
                                    ' A row can match several of the Select blocks that follow, so
                                    ' one row may carry more than one pair.
                                    Case 7, 12, 13, 16, 19, 20, 21, 22, 23         'あり
                                        If e.Column = 11 Then
                                            .Cells(e.Row, 12).Value = False
                                        ElseIf e.Column = 12 Then
                                            .Cells(e.Row, 11).Value = False
                                        End If
                                    Case 17, 18
                                        If e.Column = 11 Then
                                            .Cells(e.Row, 12).Value = False
                                        ElseIf e.Column = 12 Then
                                            .Cells(e.Row, 11).Value = False
                                        End If
                                End Select

                                ' Here the pair is columns 15 and 16, for a different set of row
                                ' numbers.
                                Select Case .Cells(e.Row, 1).Text
                                    Case 13, 14, 16, 17, 18, 23
                                        If e.Column = 16 Then
                                            .Cells(e.Row, 15).Value = False
                                        ElseIf e.Column = 15 Then
                                            .Cells(e.Row, 16).Value = False
                                        End If
                                End Select

                                ' Row 13 also excludes columns 19 and 20, on top of any 11/12 and
                                ' 15/16 rules that matched above.
                                Select Case .Cells(e.Row, 1).Text
                                    Case 13
                                        If e.Column = 19 Then
                                            .Cells(e.Row, 20).Value = False
                                        ElseIf e.Column = 20 Then
                                            .Cells(e.Row, 19).Value = False
                                        End If
                                End Select

                                Select Case .Cells(e.Row, 1).Text
                                    Case 17, 18         '良 好
                                        If e.Column = 19 Then
                                            .Cells(e.Row, 20).Value = False
                                        ElseIf e.Column = 20 Then
                                            .Cells(e.Row, 19).Value = False
                                        End If

                                End Select
                            ' Category 4 repeats the pattern with its own row numbers for the
                            ' 11/12, 15/16 and 19/20 pairs.
                            Case 4                      '塀
                                Select Case .Cells(e.Row, 1).Text
                                    Case 15, 16, 19, 20, 21, 22, 23, 24, 25, 26, 8
                                        If e.Column = 11 Then
                                            .Cells(e.Row, 12).Value = False
                                        ElseIf e.Column = 12 Then
                                            .Cells(e.Row, 11).Value = False
                                        End If
                                End Select

                                Select Case .Cells(e.Row, 1).Text
                                    Case 16, 17, 19, 20, 21, 26
                                        If e.Column = 16 Then
                                            .Cells(e.Row, 15).Value = False
                                        ElseIf e.Column = 15 Then
                                            .Cells(e.Row, 16).Value = False
                                        End If
                                End Select

                                Select Case .Cells(e.Row, 1).Text
                                    Case 16
                                        If e.Column = 19 Then
                                            .Cells(e.Row, 20).Value = False
                                        ElseIf e.Column = 20 Then
                                            .Cells(e.Row, 19).Value = False
                                        End If
                                End Select

                                Select Case .Cells(e.Row, 1).Text
                                    Case 20, 21
                                        If e.Column = 19 Then
                                            .Cells(e.Row, 20).Value = False
                                        ElseIf e.Column = 20 Then
                                            .Cells(e.Row, 19).Value = False
                                        End If
                                End Select
                        End Select
                    End If

                Else
                    ' For button cells, the category, row number and sub-number are read from
                    ' columns 0 to 2 of the clicked row.
                    If TypeOf (.Cells(e.Row, e.Column).CellType) Is FarPoint.Win.Spread.CellType.ButtonCellType Then
                        行挿入_行種類_大項目 = Val(.Cells(e.Row, 0).Text)
                        行挿入_行番号 = Val(.Cells(e.Row, 1).Text)
                        行挿入_行枝番 = Val(.Cells(e.Row, 2).Text)

                        ' These row groups grow by inserting rows of the same row number after the
                        ' clicked one.
                        If (行挿入_行種類_大項目 = 3 And 行挿入_行番号 = 9) Or
                            (行挿入_行種類_大項目 = 3 And 行挿入_行番号 = 10) Or
                            (行挿入_行種類_大項目 = 4 And 行挿入_行番号 = 11) Or
                            (行挿入_行種類_大項目 = 4 And 行挿入_行番号 = 12) Or
                            (行挿入_行種類_大項目 = 4 And 行挿入_行番号 = 13) Then

                            ' 挿入
                            行挿入_行枝番_次行NEW = e.Row + 1

                            ' Scans down to the first row whose row number differs, and that index
                            ' becomes the insert position. Example: a click on row 10, where rows
                            ' 11 and 12 also carry 9 and row 13 carries 10, gives 13. If the group
                            ' runs to the end of the sheet, the value ends at RowCount-1. If the
                            ' clicked row is the last row, the loop does not run and the value
                            ' stays at RowCount.
                            For 次行チェック = e.Row + 1 To .RowCount - 1
                                行挿入_行枝番_次行NEW = 次行チェック

                                If CInt(Val(.Cells(次行チェック, 1).Text)) <> 行挿入_行番号 Then

                                    Exit For
                                End If

                            Next 次行チェック

                            ' Passes the clicked row, the computed insert position and the clicked
                            ' column.
                            Sub_行挿入_07種類_構造(e.Row, 行挿入_行枝番_次行NEW, e.Column)

                        ElseIf (行挿入_行種類_大項目 = 3 And 行挿入_行番号 = 23) Or
                                (行挿入_行種類_大項目 = 4 And 行挿入_行番号 = 26) Then
                            'その他　給排気設備消火設備
                            If e.Column = 5 Then

                                ' 挿入
                                行挿入_行枝番_次行NEW = e.Row + 2


                                ' The group spans two row numbers (23 and 24, or 26 and 27), so
                                ' the scan starts two rows down and stops at the first row
                                ' numbered above 行番号+1. Example: a click on row 40 for row 23,
                                ' with row 45 numbered 25, gives 45.
                                For 次行チェック = e.Row + 2 To .RowCount - 1
                                    行挿入_行枝番_次行NEW = 次行チェック

                                    If CInt(Val(.Cells(次行チェック, 1).Text)) > 行挿入_行番号 + 1 Then
                                        Exit For
                                    End If

                                Next 次行チェック

                                Sub_行挿入_07床面積_その他(e.Row, 行挿入_行枝番_次行NEW)

                            End If

                        ElseIf (行挿入_行種類_大項目 = 3 And 行挿入_行番号 = 25) Or
                                (行挿入_行種類_大項目 = 4 And 行挿入_行番号 = 28) Then

                            ' 画像ファイル登録
                            Dim 画像フラグ As Boolean = False

                            ' The outer condition already fixes the category and row pair, so in
                            ' practice the flag depends only on whether column 11 was clicked.
                            Dim 画像登録ファイル数 As Integer

                            If e.Column = 11 Then
                                If 行挿入_行種類_大項目 = 3 Then
                                    If 行挿入_行番号 = 25 Then
                                        画像フラグ = True
                                    End If
                                ElseIf 行挿入_行種類_大項目 = 4 Then
                                    If 行挿入_行番号 = 28 Then
                                        画像フラグ = True
                                    End If
                                End If
                            End If

                            画像登録ファイル数 = 0
                            If 画像フラグ = True Then
                                '画像
                                画像登録ファイル数 = Fun_画像登録画面起動(7, 行挿入_行枝番)

                            End If

                            Dim BUTTON文字 As String = ""
                            ' A count of 3 gives "3ファイル", and zero gives "登録なし". A click on any
                            ' other button column in these rows also rewrites column 11 to "登録なし",
                            ' because the count stays 0.
                            If 画像登録ファイル数 > 0 Then
                                BUTTON文字 = 画像登録ファイル数.ToString & "ファイル"
                            Else
                                BUTTON文字 = "登録なし"
                            End If

                            Call Sub_SprButtonText(spr.Sheets(0), e.Row, 11, BUTTON文字)

                        End If
                    End If
                End If

            Catch ex As Exception
                Me.BringToFront()
                spr.ResumeLayout(True)
                Me.ResumeLayout(True)
                Sub_ErrMsg("spr報告書07_現地の状況_ButtonClicked", Err)
            Finally
                ' The form is brought to the front again, likely because the image screen can
                ' leave focus elsewhere, and layout is resumed on every path.
                Me.BringToFront()
                spr.ResumeLayout(True)
                Me.ResumeLayout(True)

            End Try
        End With
    End Sub
    ''' <summary>
    ''' Only right-clicks on data cells reach the menu code; header clicks, other mouse buttons and
    ''' negative indexes return early.
    ''' </summary>
    Private Sub spr報告書07_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr報告書07_現地の状況.CellClick

        Dim spr As FpSpread = CType(sender, FpSpread)

        Try
            'ヘッダーの場合
            If e.ColumnHeader = True Then Exit Sub

            '右クリックイベント以外は以降の処理を行わない
            If e.Button <> MouseButtons.Right Then Exit Sub

            '行列番号がアクティブでなければErr
            If e.Column < 0 Or e.Row < 0 Then Exit Sub

            ' Records the grid name and activates the clicked cell before the menu is built, so
            ' the menu is created for that row and column.
            P_処理対象SPR = spr.Name
            With spr.Sheets(0)
                'セルをアクティブに
                .SetActiveCell(e.Row, e.Column)
                '右クリックメニューを作成
                cms = Fun_右クリックメニュー設定07(e.Row, e.Column)
            End With

            'メニュー表示
            Dim noPos As Point = Cursor.Position
            ' Cursor.Position is in screen coordinates, and Show with Me as owner expects
            ' coordinates relative to the form, hence the conversion.
            noPos = Me.PointToClient(noPos)
            cms.Show(Me, noPos.X, noPos.Y)

        Catch ex As Exception
            ' sender.name is resolved late-bound under Option Strict Off, and the error report is
            ' labelled with the grid's name.
            Dim pc As String = sender.name & "_CellClick"
            Call Sub_ErrMsg(pc, Err)
        End Try
    End Sub

#End Region

End Class
