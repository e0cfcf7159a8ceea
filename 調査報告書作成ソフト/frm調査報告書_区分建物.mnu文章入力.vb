' Handles the sentence-input menu of the sectional-building report form. It works out which report
' item the caret is on, opens the sentence-input helper dialog for that item, and writes the
' chosen text back. The target comes from P_処理対象SPR. For the special-notes textbox the item is
' fixed; otherwise Fun_Spread選択 supplies the grid, and the active cell's row markers or column
' decide the item label and chapter. The label, chapter and current text reach frm入力補助報告書文章
' through its G_ fields, and the dialog reports back through the shared G_FlgCancel and G_貼付文字列.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    '選択スプレッド取得用変数
    '20100216


#Region "文章入力（mnu文章入力）"

    ''' <summary>
    ''' Besides the current text and the building kind, the label and chapter chosen below are the
    ''' only context the dialog receives, and only a non-empty label leads to the dialog and a
    ''' write-back.
    ''' </summary>
    Private Sub mnu文章入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu文章入力.Click
        Dim 項目 As String = ""
        Dim 貼付前テキスト As String = ""
        Dim 貼付前テキスト入力画面 As String = ""
        Dim 章 As Byte = 0
        Dim 貼付後テキスト As String = ""
        Dim SPR As FarPoint.Win.Spread.FpSpread = Nothing

        ' The special-notes textbox has a single item, so it skips grid selection. SPR stays
        ' Nothing on this path, which is why later steps test P_処理対象SPR again before touching SPR.
        If P_処理対象SPR = txt08補足_特記事項.Name Then
            '特記事項の場合
            項目 = "特記事項"
            章 = 8
            GoTo 設定
        End If

        ' For every other target the grid comes from Fun_Spread選択. Only sheet 0 is used, and its
        ' active cell drives both the label choice and the write-back.
        SPR = Fun_Spread選択()
        Dim xac_row As Integer = SPR.Sheets(0).ActiveRowIndex
        Dim acx_col As Integer = SPR.Sheets(0).ActiveColumnIndex
        Dim 種別 As String = SPR.Name

        ' Grids are matched by control name. Some sections key on a row marker held in column 0 or
        ' 1 of the active row, others on the active column; any unmatched row or column leaves 項目
        ' empty.
        Select Case 種別
            Case spr報告書02_一棟の建物の形態.Name
                ' Val reads the leading number of the marker text, so "2" gives the location label
                ' and "8" the cause label; other rows give no label.
                Select Case Val(SPR.Sheets(0).GetText(xac_row, 0))
                    Case 2
                        項目 = "一棟の建物の形態　所在"
                    Case 8
                        項目 = "一棟の建物の形態　原因"
                End Select
                章 = 2

            Case spr報告書02_建物敷地.Name
                ' Val of a blank marker is 0, so a row whose column 1 is empty falls into Case 0
                ' and gets the site-code label. A marker of "6", for example, gives the
                ' registration-cause label.
                Select Case Val(SPR.Sheets(0).GetText(xac_row, 1))
                    Case 0
                        項目 = "区分建物　敷地符号"
                    Case 1
                        項目 = "建物敷地　所在地番"
                    Case 6
                        項目 = "建物敷地　登記原因"
                    Case 7
                        項目 = "敷地所有者　住所"
                    Case 8
                        項目 = "敷地所有者　氏名"
                    Case 10
                        項目 = "敷地権なしの場合の敷地の利用権原"
                End Select
                章 = 2

            Case spr報告書02_専有部分.Name
                ' The site-code label used by the building-site grid is reached here through
                ' marker 7 instead of 0.
                Select Case Val(SPR.Sheets(0).GetText(xac_row, 1))
                    Case 7
                        項目 = "区分建物　敷地符号"
                    Case 4
                        項目 = "専有部分　構造"
                    Case 6
                        項目 = "専有部分　登記原因"
                    Case 10
                        項目 = "専有部分　敷地権の目的たる土地　原因"
                End Select
                章 = 2

            Case spr報告書03_登記名義人等.Name
                Select Case Val(SPR.Sheets(0).GetText(xac_row, 0))
                    Case 1
                        項目 = "登記名義人等　住所"
                    Case 2
                        項目 = "登記名義人等　氏名"
                    Case 5
                        項目 = "登記名義人等　連絡先"
                End Select
                章 = 3

            Case spr報告書04_登記原因.Name
                ' Columns 0 and 1 are matched but set no label, so the dialog never opens there;
                ' only column 2 does.
                Select Case acx_col
                    Case 0, 1
                    Case 2
                        項目 = "登記原因及びその日付の具体的判断理由"
                End Select
                章 = 4

            Case spr報告書05_資料.Name
                ' The original-check row is fixed by ROW_05資料等_原本確認結果 and accepts any column; on
                ' other rows only column 4 gives a label.
                If xac_row = ROW_05資料等_原本確認結果 Then
                    項目 = "調査資料・証言・事実等　原本確認結果"
                Else
                    Select Case acx_col
                        Case 4
                            項目 = "調査資料・証言・事実等　補足事項"
                    End Select
                End If

                章 = 5

            Case spr報告書06_分析.Name
                ' The label is chosen by column alone, so every row of the analysis grid maps
                ' columns 1 to 3 to the same three labels.
                Select Case acx_col
                    Case 1
                        項目 = "資料等番号"
                    Case 2
                        項目 = "調査項目"
                    Case 3
                        項目 = "調査結果及び報告事項"
                End Select
                章 = 6

            Case spr報告書07_現地の状況.Name
                ' Rows here carry a major marker in column 0 and a minor marker in column 1. Both
                ' are read as whole numbers, and the label is looked up by the pair, sometimes
                ' narrowed by the active column.
                Dim 大項目 As String = ""
                Dim 中項目 As String = ""

                大項目 = CInt(Val(SPR.Sheets(0).GetText(xac_row, 0)))
                中項目 = CInt(Val(SPR.Sheets(0).GetText(xac_row, 1)))

                Select Case 大項目
                    Case 1
                        Select Case 中項目
                            Case 2
                                項目 = "現地の状況　申請敷地内の状況　未登記建物"
                            Case 3
                                項目 = "現地の状況　申請敷地内の状況　既登記建物"
                            Case 4
                                ' For example, major 1 with minor 4 and the caret in column 11
                                ' gives the survey-result label, while column 13 gives the report
                                ' label; other columns give none.
                                Select Case acx_col
                                    Case 11
                                        項目 = "現地の状況　申請敷地内の状況　種類・構造・所有者等　調査結果"
                                    Case 13
                                        項目 = "現地の状況　申請敷地内の状況　種類・構造・所有者等　報告事項"
                                End Select
                            Case 5
                                項目 = "現地の状況　申請敷地内の状況　注意点・問題点等"
                        End Select
                    Case 2
                        Select Case 中項目
                            Case 2
                                項目 = "現地の状況　滅失建物の特定　所在地番変更"
                            Case 3
                                項目 = "現地の状況　滅失建物の特定　増築・一部取壊"
                            Case 4
                                項目 = "現地の状況　滅失建物の特定　曳行移転"
                            Case 5
                                項目 = "現地の状況　滅失建物の特定　種類・構造変更"
                            Case 6
                                項目 = "現地の状況　滅失建物の特定　注意点・問題点等"
                        End Select
                    Case 3
                        Select Case 中項目
                            ' Minors 22 and 23 give a label only in the single column tested.
                            ' Under major 4, minors 25 and 26 map to the same two labels, and
                            ' major 3 minor 11 matches major 4 minor 14.
                            Case 22
                                If acx_col = 9 Then
                                    項目 = "現地の状況　申請建物の状況　床面積　特殊階　その他"
                                End If
                            Case 23
                                If acx_col = 8 Then
                                    項目 = "現地の状況　申請建物の状況　床面積　その他"
                                End If
                            Case 3
                                項目 = "現地の状況　申請建物の状況　建物の認定　定着性"
                            Case 4
                                項目 = "現地の状況　申請建物の状況　建物の認定　外気分断性"
                            Case 5
                                項目 = "現地の状況　申請建物の状況　建物の認定　用途性・人貨滞留性"
                            Case 6
                                項目 = "現地の状況　申請建物の状況　建物の認定　取引性"
                            Case 7
                                項目 = "現地の状況　申請建物の状況　建物の認定　建物の完成度"
                            Case 8
                                項目 = "現地の状況　申請建物の状況　建物の認定　注意点・問題点等"
                            Case 9
                                項目 = "現地の状況　申請建物の状況　構造　構成材料"
                            Case 10
                                項目 = "現地の状況　申請建物の状況　構造　屋根の種類"
                            Case 11
                                If acx_col = 11 Then
                                    項目 = "現地の状況　申請建物の状況　構造　階数　調査結果"
                                ElseIf acx_col = 13 Then
                                    項目 = "現地の状況　申請建物の状況　構造　階数　報告事項"
                                End If
                            Case 15
                                項目 = "現地の状況　申請建物の状況　床面積　出窓"
                            Case 24
                                項目 = "現地の状況　申請建物の状況　床面積　その他　報告事項"
                        End Select
                    Case 4
                        Select Case 中項目
                            Case 3
                                項目 = "現地の状況　申請建物の状況　家屋番号"
                            Case 25
                                If acx_col = 9 Then
                                    項目 = "現地の状況　申請建物の状況　床面積　特殊階　その他"
                                End If
                            Case 26
                                If acx_col = 8 Then
                                    項目 = "現地の状況　申請建物の状況　床面積　その他"
                                End If
                            Case 5
                                項目 = "現地の状況　申請建物の状況　附属建物　利用状況"
                            Case 6
                                項目 = "現地の状況　申請建物の状況　附属建物　位置"
                            Case 7
                                項目 = "現地の状況　申請建物の状況　附属建物　意志確認"
                            Case 9
                                項目 = "現地の状況　申請建物の状況　注意点・問題点等"
                            Case 11
                                項目 = "現地の状況　申請建物の状況　種類"
                            Case 12
                                項目 = "現地の状況　申請建物の状況　構造　構成材料"
                            Case 13
                                項目 = "現地の状況　申請建物の状況　構造　屋根の種類"
                            Case 14
                                Select Case acx_col
                                    Case 11
                                        項目 = "現地の状況　申請建物の状況　構造　階数　調査結果"
                                    Case 13
                                        項目 = "現地の状況　申請建物の状況　構造　階数　報告事項"
                                End Select
                            Case 18
                                項目 = "現地の状況　申請建物の状況　床面積　出窓"
                            Case 27
                                項目 = "現地の状況　申請建物の状況　床面積　その他　報告事項"
                        End Select
                End Select
                章 = 7

            Case txt08補足_特記事項.Name

        End Select

設定:
        ' An empty label means the active cell is not a sentence field, so nothing is shown or
        ' changed.
        If 項目 = "" Then
            Exit Sub
        End If

        ' The dialog starts from the text already in the target, so the user edits it rather than
        ' retyping it.
        If P_処理対象SPR = txt08補足_特記事項.Name Then
            貼付前テキスト入力画面 = txt08補足_特記事項.Text
        Else
            With SPR.Sheets(0)
                貼付前テキスト入力画面 = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
            End With
        End If

        '文章入力小画面
        With frm入力補助報告書文章
            ' The building kind depends on the target. The field-condition grid is sent as 建物;
            ' every other target, the special notes included, is sent as 区分建物.
            If P_処理対象SPR = spr報告書07_現地の状況.Name Then
                .G_種類 = "建物"
            Else
                .G_種類 = "区分建物"
            End If
            .G_章 = 章
            .G_項目 = 項目
            frm入力補助報告書文章.txt内容.Text = 貼付前テキスト入力画面
        End With

        Call Sub_入力支援座標設定(Int入力支援Type.文章)
        Call Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)
        ' ShowDialog blocks until the dialog closes, and its result comes back through G_FlgCancel
        ' and G_貼付文字列 rather than a return value.
        frm入力補助報告書文章.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)
        ' The dialog is disposed only after Sub_入力補助画面座標保持, which still receives the dialog as an
        ' argument.
        frm入力補助報告書文章.Dispose()
        ' A cancelled dialog leaves the target text and P_UpdateFlg untouched.
        If G_FlgCancel Then Exit Sub

        ' When G_貼付文字列 is empty, 貼付後テキスト stays "", so a dialog that closes without cancelling and
        ' with no text clears the target.
        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                貼付後テキスト = G_貼付文字列
            End If
        End If
        ' The text is written back to the same target that supplied the starting text.
        If P_処理対象SPR = txt08補足_特記事項.Name Then
            txt08補足_特記事項.Text = 貼付後テキスト
        Else
            ' Layout is suspended while the cell is written and resumed with an immediate layout
            ' afterward.
            SPR.SuspendLayout()
            With SPR.Sheets(0)
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = 貼付後テキスト
            End With
            ' Focus returns to the grid before SendKeys, so the queued Right key moves its active
            ' cell one column on, past the field just filled.
            SPR.Focus()
            SendKeys.Send("{RIGHT}")
            SPR.ResumeLayout(True)
        End If

        '変更履歴
        P_UpdateFlg = True

    End Sub

#End Region

End Class
