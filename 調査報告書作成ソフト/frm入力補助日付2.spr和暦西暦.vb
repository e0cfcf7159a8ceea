' Responds to a click on the era/Western format grid by highlighting the clicked cell and showing
' either the Japanese-era inputs (row 0) or the Western-year inputs (any other row). Unless
' P_処理フラグ is set, it then converts P_処理日 to the chosen format and refreshes the date through
' Sub_日付設定.
Imports VB = Microsoft.VisualBasic

Partial Friend Class frm入力補助日付2
    Inherits System.Windows.Forms.Form

    Private Sub spr和暦西暦_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr和暦西暦.CellClick
        'アクティブ行、列、セルの色を設定
        With spr和暦西暦.Sheets(0)
            ' Every cell is reset to white first, so only the clicked cell keeps the highlight.
            .Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = Color.White
            .Cells(e.Row, e.Column).BackColor = ColorTranslator.FromOle(RGB(255, 166, 166))
        End With
        If e.Row = 0 Then
            spr和暦.Visible = True
            spr西暦.Visible = False
            lbl元号.Visible = True
            txt和暦年.Visible = True
            txt西暦年.Visible = False
        Else
            spr和暦.Visible = False
            spr西暦.Visible = True
            lbl元号.Visible = False
            txt和暦年.Visible = False
            txt西暦年.Visible = True
        End If

        ' The controls are still switched when the flag is set; only the conversion and refresh
        ' are skipped.
        If P_処理フラグ = True Then Exit Sub
        '選択されたフォーマットに応じて、「$」の値を和暦，西暦に変換する
        If e.Row = 0 Then
            ' Two leading numeric characters are taken to mean a Western date, so only those are
            ' converted.
            If IsNumeric(VB.Left(P_処理日, 2)) = True Then P_処理日 = Fun_和暦変換(P_処理日)
        Else
            If IsNumeric(VB.Left(P_処理日, 2)) = False Then P_処理日 = Fun_西暦変換(P_処理日)
        End If
        'データの設定
        Call Sub_日付設定()
    End Sub

End Class
