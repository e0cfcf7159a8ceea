' Right-click menu and button handlers for the land survey report form. Some handlers edit grids
' directly: the tolerance row of grid 09_6 with the precision checkboxes of grid 08, and the
' repeating owner and witness blocks of grid 03. Others open a modal input helper for the grid
' chosen by Fun_処理対象Spread and write the result into its active cell through Sub_入力補助結果設定. Dialogs
' exchange data through their G_ properties and the shared globals G_貼付文字列 and G_FlgCancel, which
' the caller reads only after ShowDialog returns. Each default dialog instance is disposed after
' use, so the next call builds a fresh form.
Imports GrapeCity.Win.Editors
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the active row of grid 09_6 (columns 0 to 4 into G_地番, G_登記地積, G_実測面積, G_較差 and G_公差)
    ''' and the precision class taken from grid 08 into the tolerance dialog. On OK it writes them
    ''' back and rebuilds the checkboxes; column 5 changes only when the dialog returns 要 or 否.
    ''' </summary>
    Private Sub mnu公差入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu公差入力.Click
        Dim X As Integer
        Dim Y As Integer
        Dim W_Cell As String
        Dim STR_文字列1 As String
        Dim STR_文字列2 As String
        Dim STR_文字列3 As String = ""
        Dim STR_文字列4 As String
        Dim STR_文字列5 As String
        Dim STR_文字列6 As String
        Dim Str_精度区分 As String = ""

        '選択されたセルの位置をセット
        With spr報告書09_6.Sheets(0)
            W_Cell = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
            X = PixelsToTwipsX(spr報告書09_6.Left)
            Y = PixelsToTwipsY(spr報告書09_6.Top)

            '入力補助公差フォーム起動準備
            STR_文字列1 = .Cells(.ActiveRowIndex, 0).Text
            STR_文字列5 = .Cells(.ActiveRowIndex, 1).Text
            STR_文字列4 = .Cells(.ActiveRowIndex, 2).Text
            STR_文字列6 = .Cells(.ActiveRowIndex, 3).Text
            STR_文字列2 = .Cells(.ActiveRowIndex, 4).Text
        End With

        '精度区分判定
        With spr報告書08.Sheets(0)
            ' Columns are tested from 5 down to 0, so the rightmost checked box wins: with columns
            ' 2 and 4 both checked the class is 乙２. With none checked the dialog gets an empty
            ' class.
            If .Cells(1, 5).Value = True Then
                Str_精度区分 = "乙３"
            ElseIf .Cells(1, 4).Value = True Then
                Str_精度区分 = "乙２"
            ElseIf .Cells(1, 3).Value = True Then
                Str_精度区分 = "乙１"
            ElseIf .Cells(1, 2).Value = True Then
                Str_精度区分 = "甲３"
            ElseIf .Cells(1, 1).Value = True Then
                Str_精度区分 = "甲２"
            ElseIf .Cells(1, 0).Value = True Then
                Str_精度区分 = "甲１"
            End If

        End With

        '入力補助（公差）フォーム起動
        With frm入力補助公差
            .G_地番 = STR_文字列1
            .G_登記地積 = STR_文字列5
            .G_実測面積 = STR_文字列4
            .G_較差 = STR_文字列6
            .G_公差 = STR_文字列2
            .G_精度区分 = Str_精度区分
        End With
        ' The menu item's name is passed to both position calls, pairing the stored dialog
        ' position with this menu.
        Call Sub_入力支援座標設定(Int入力支援Type.数字)
        Call Sub_入力補助画面座標設定(Me, frm入力補助公差, Me.mnu公差入力.Name)
        frm入力補助公差.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助公差, Me.mnu公差入力.Name)

        'キャンセルではない場合の処理
        If G_FlgCancel = False Then
            With frm入力補助公差
                STR_文字列1 = .G_地番
                STR_文字列5 = .G_登記地積
                STR_文字列4 = .G_実測面積
                STR_文字列6 = .G_較差
                STR_文字列2 = .G_公差
                Str_精度区分 = .G_精度区分
                STR_文字列3 = .G_地積更正要否
            End With
        End If

        Call frm入力補助公差.Dispose()

        'キャンセルの場合の処理
        If G_FlgCancel = True Then
            Exit Sub
        End If

        With spr報告書09_6.Sheets(0)
            .Cells(.ActiveRowIndex, 0).Text = STR_文字列1
            .Cells(.ActiveRowIndex, 1).Text = STR_文字列5
            .Cells(.ActiveRowIndex, 2).Text = STR_文字列4
            .Cells(.ActiveRowIndex, 3).Text = STR_文字列6
            .Cells(.ActiveRowIndex, 4).Text = STR_文字列2
            If STR_文字列3 = "要" Then
                .Cells(.ActiveRowIndex, 5).Text = "要"
            ElseIf STR_文字列3 = "否" Then
                .Cells(.ActiveRowIndex, 5).Text = "否"
            End If
        End With

        '精度区分のチェック設定
        With spr報告書08.Sheets(0)
            '精度区分に応じてチェックを有効
            .Cells(0, 0).Value = False
            .Cells(0, 2).Value = False
            .Cells(0, 4).Value = False
            .Cells(1, 0).Value = False
            .Cells(1, 1).Value = False
            .Cells(1, 2).Value = False
            .Cells(1, 3).Value = False
            .Cells(1, 4).Value = False
            .Cells(1, 5).Value = False
            Select Case Str_精度区分
                Case "甲１"
                    .Cells(1, 0).Value = True
                    .Cells(0, 0).Value = True
                Case "甲２"
                    .Cells(1, 1).Value = True
                    .Cells(0, 0).Value = True
                Case "甲３"
                    .Cells(1, 2).Value = True
                    .Cells(0, 2).Value = True
                Case "乙１"
                    .Cells(1, 3).Value = True
                    .Cells(0, 2).Value = True
                Case "乙２"
                    .Cells(1, 4).Value = True
                    .Cells(0, 4).Value = True
                Case "乙３"
                    .Cells(1, 5).Value = True
                    .Cells(0, 4).Value = True
            End Select
        End With

        ' Marks the report as changed.
        P_UpdateFlg = True

    End Sub

    ''' <summary>
    ''' Inserts a 5-row owner block just above the first 立会人 row at or below the active row, fills
    ''' it from the block above, then blanks its entries.
    ''' </summary>
    Private Sub mnu名義人追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu名義人追加.Click
        Dim i As Integer
        Dim FalseRow As Integer
        spr報告書03.EditMode = False

        With spr報告書03.Sheets(0)
            For i = .ActiveRowIndex To .RowCount - 1
                If .Cells(i, 1).Text = "立会人" Then
                    FalseRow = i
                    Exit For
                End If
            Next

            ' Example: with 立会人 at row 30, rows 30 to 34 are new, the block at 25 to 29 is copied
            ' into them, and 立会人 moves to row 35.
            .Rows.Add(FalseRow, 5)

            ' From column 1 to the last column, with dataOnly False, so labels and cell types come
            ' along; the lines below then clear only the entered values.
            .CopyRange(FalseRow - 5, 1, FalseRow, 1, 5, .ColumnCount - 1, False)

            .Cells(FalseRow, 2).Text = ""
            .Cells(FalseRow + 1, 2).Text = ""
            .Cells(FalseRow + 2, 2).Value = False
            .Cells(FalseRow + 2, 4).Value = False
            .Cells(FalseRow + 2, 7).Value = False
            .Cells(FalseRow + 2, 10).Value = False
            .Cells(FalseRow + 2, 12).Text = ""
            .Cells(FalseRow + 3, 2).Value = False
            .Cells(FalseRow + 3, 3).Value = False
            .Cells(FalseRow + 3, 5).Value = ""
            .Cells(FalseRow + 4, 2).Text = ""
        End With

    End Sub

    ''' <summary>
    ''' Adds a blank 7-row witness block after the last one above the next 所有権登記名義人 heading, or
    ''' above the sheet's end when no heading follows.
    ''' </summary>
    Private Sub mnu立会人追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu立会人追加.Click
        Dim i As Integer
        Dim FalseRow As Integer = -1
        spr報告書03.EditMode = False

        With spr報告書03.Sheets(0)
            For i = .ActiveRowIndex To .RowCount - 1
                If .Cells(i, 1).Text = "所有権登記名義人" Then
                    FalseRow = i
                    Exit For
                End If
            Next

            If FalseRow = -1 Then
                FalseRow = .RowCount
            End If

            ' Example: heading at row 50. Seven rows go in at 43, pushing the old block to 50 to
            ' 56. It is copied back into 43 to 49 and the lower copy is blanked, so the heading
            ' ends at 57.
            .Rows.Add(FalseRow - 7, 7)

            .CopyRange(FalseRow, 1, FalseRow - 7, 1, 7, .ColumnCount - 1, False)

            '行の高さをコピー
            For i = FalseRow To FalseRow + 6
                ' CopyRange works on cells, so the new rows' heights are copied separately.
                .Rows(i - 7).Height = .Rows(i).Height
            Next i

            .Cells(FalseRow, 2).Text = ""
            .Cells(FalseRow + 1, 2).Text = ""
            .Cells(FalseRow + 2, 2).Value = False
            .Cells(FalseRow + 2, 4).Value = False
            .Cells(FalseRow + 2, 7).Value = False
            .Cells(FalseRow + 2, 10).Value = False
            .Cells(FalseRow + 2, 12).Text = ""
            .Cells(FalseRow + 3, 2).Value = False
            .Cells(FalseRow + 3, 3).Text = ""
            .Cells(FalseRow + 3, 5).Value = False
            .Cells(FalseRow + 3, 6).Text = ""
            .Cells(FalseRow + 3, 9).Value = False
            .Cells(FalseRow + 3, 10).Value = False
            .Cells(FalseRow + 3, 12).Text = ""
            .Cells(FalseRow + 4, 2).Text = ""
            .Cells(FalseRow + 5, 3).Text = ""
            .Cells(FalseRow + 5, 7).Text = ""
            .Cells(FalseRow + 5, 11).Value = False
            .Cells(FalseRow + 6, 2).Text = ""
        End With

    End Sub

    ''' <summary>
    ''' Deletes the owner block holding the active row. Each later block is shifted up five rows
    ''' over it, then the last block's rows are removed.
    ''' </summary>
    Private Sub mnu名義人削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu名義人削除.Click
        Dim i As Integer
        Dim FalseRow1, FalseRow2 As Integer
        spr報告書03.EditMode = False

        With spr報告書03.Sheets(0)

            For i = .ActiveRowIndex To 0 Step -1
                ' The row labelled 住所(登記記録と異なる) marks the block start; stepping in fives from it
                ' lands on each following block or on 立会人.
                If .Cells(i, 1).Text = "住所(登記記録と異なる)" Then
                    FalseRow1 = i
                    Exit For
                End If
            Next

            For i = FalseRow1 + 5 To .RowCount - 1 Step 5
                If .Cells(i, 1).Text = "立会人" Then
                    FalseRow2 = i - 5
                    Exit For
                ElseIf .Cells(i, 1).Text = "住所(登記記録と異なる)" Then
                    .CopyRange(i, 1, i - 5, 1, 5, .ColumnCount - 1, False)
                End If
            Next

            ' When the deleted block was the last one, its rows are removed only if the row above
            ' is not the 所有権登記名義人 heading. This keeps a sole remaining block, which simply stays
            ' filled.
            If FalseRow2 > FalseRow1 Then
                .Rows.Remove(FalseRow2, 5)
            ElseIf .Cells(FalseRow1 - 1, 1).Text <> "所有権登記名義人" Then
                .Rows.Remove(FalseRow2, 5)
            End If

        End With


    End Sub

    ''' <summary>
    ''' Witness counterpart of the owner delete: 7-row blocks anchored at a 住所 row. They are shifted
    ''' up until the 所有権登記名義人 heading, then the last block is removed.
    ''' </summary>
    Private Sub mnu立会人削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu立会人削除.Click
        Dim i As Integer
        Dim FalseRow1 As Integer = -1
        Dim FalseRow2 As Integer = -1
        spr報告書03.EditMode = False

        With spr報告書03.Sheets(0)

            For i = .ActiveRowIndex To 0 Step -1
                If .Cells(i, 1).Text = "住所" Then
                    FalseRow1 = i
                    Exit For
                End If
            Next

            For i = FalseRow1 + 7 To .RowCount - 1 Step 7
                If .Cells(i, 1).Text = "所有権登記名義人" Then
                    FalseRow2 = i - 7
                    Exit For
                ElseIf .Cells(i, 1).Text = "住所" Then
                    .CopyRange(i, 1, i - 7, 1, 7, .ColumnCount - 1, False)
                End If
            Next

            ' With no owner heading below, the witness area runs to the sheet's end, so the last
            ' block is the final 7 rows.
            If FalseRow2 = -1 Then
                FalseRow2 = .RowCount - 7
            End If

            If FalseRow2 > FalseRow1 Then
                .Rows.Remove(FalseRow2, 7)
            ' A sole witness block, directly under the 立会人 heading, is kept.
            ElseIf .Cells(FalseRow1 - 1, 1).Text <> "立会人" Then
                .Rows.Remove(FalseRow2, 7)
            End If

        End With


    End Sub

    ''' <summary>
    ''' The PDF and print buttons share Sub_調査報告書出力 and differ only in which of its two flags is
    ''' True.
    ''' </summary>
    Private Sub cmdPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDF.Click

        Sub_調査報告書出力(True, False)

    End Sub

    Private Sub cmd印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd印刷.Click

        Sub_調査報告書出力(False, True)

    End Sub

    Private Sub txt報告書番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt報告書番号.KeyPress

        ' Characters are compared by code, so full-width digits such as ０ fall outside "0" to "9"
        ' and are rejected too.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then

            '押されたキーが 0～9 でなく、かつBackSpaceキーでもない場合は、
            'イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The image buttons of chapters 9, 11 and 12 (the chapter is the end of the button's name).
    ''' </summary>
    Private Sub cmd画像登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd画像登録09.Click, cmd画像登録11.Click, cmd画像登録12.Click
        Dim cmd As Button = DirectCast(sender, Button)
        Try
            ' The chapter is parsed from the last two characters of the name: cmd画像登録09 gives 9.
            ' These buttons always use row 0.
            Dim img枚数 As Integer = Fun_画像登録画面起動(CInt(Strings.Right(cmd.Name, 2)), 0)
            If img枚数 = 0 Then
                cmd.Text = "画像登録（ファイルなし）"
            Else
                cmd.Text = "画像登録（" & img枚数.ToString & "ファイル）"
            End If
        Catch ex As Exception
            ' Failures from saving, the dialog or the count query are reported here, and the
            ' button text stays as it was.
            Call Sub_ErrMsg("cmd画像登録_Click", Err)
        End Try
    End Sub

    ''' <summary>
    ''' 画像登録画面を開き、登録されている画像ファイル数を返す. The report is saved first; if that fails, 0
    ''' is returned without opening the dialog.
    ''' </summary>
    Private Function Fun_画像登録画面起動(ByVal int章 As Integer, Optional ByVal int行番号 As Integer = 0) As Integer
        If Fun_調査報告書登録() = False Then
            Return 0
        End If

        With My.Forms.frm画像登録
            .G_種類 = "土地"
            .G_報告書番号 = G_報告書番号
            .G_章 = int章
            .G_行番号 = int行番号
            .ShowDialog()
            ' Disposing the default instance means the next call gets a new form.
            .Dispose()
        End With

        ' Recounted after the dialog closes, so the label reflects images added or removed there.
        Return Fun_画像ファイル数(int章, int行番号)
    End Function

    Private Function Fun_画像ファイル数(ByVal int章 As Integer, Optional ByVal int行番号 As Integer = 0) As Integer
        Dim intファイル数 As Integer = 0
        ' Counts the non-null 表示順 values for the selected surveyor, the report, the chapter and
        ' the row. COUNT returns one row even with no match, giving 0.
        Dim sql As String = "SELECT COUNT(表示順) AS ファイル数 FROM 調査報告書画像情報 WHERE ID = ? AND 報告書番号 = ? AND 章 = ? AND 行番号 = ?"
        ' The parameters come from the provider's factory, bound in the order of the ? marks.
        Dim factory As System.Data.Common.DbProviderFactory = System.Data.Common.DbProviderFactories.GetFactory("System.Data.OleDb")
        Dim params As New List(Of IDataParameter)
        For Each value As Object In New Object() {G_選択土地家屋調査士, G_報告書番号, int章, int行番号}
            Dim param As IDataParameter = factory.CreateParameter()
            param.Value = value
            params.Add(param)
        Next

        ' A new connection to the database at G_DBPath is opened for each count and closed by
        ' Using.
        Using dac As New ZendaNex.DA11_MdbAccess("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & G_DBPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
            Using dt As DataTable = dac.GetData(sql, params)
                If (dt IsNot Nothing) AndAlso (dt.Rows.Count > 0) Then
                    ' Val parses the count text; its Double result is narrowed to Integer on
                    ' assignment.
                    intファイル数 = Val(dt.Rows(0).Item("ファイル数").ToString)
                End If
            End Using
        End Using

        Return intファイル数
    End Function

    ''' <summary>
    ''' The grid the right-click menu was built for (P_処理対象SPR, numbered as in mnuコピー_Click).
    ''' </summary>
    Private Function Fun_処理対象Spread() As FarPoint.Win.Spread.FpSpread
        ' There is no case 8, so 8 and any unlisted number return Nothing, and every handler below
        ' then exits without doing anything.
        Select Case P_処理対象SPR
            Case 1 : Return spr報告書01
            Case 2 : Return spr報告書02
            Case 3 : Return spr報告書03
            Case 4 : Return spr報告書04
            Case 5 : Return spr報告書05
            Case 6 : Return spr報告書06
            Case 7 : Return spr報告書07
            Case 9 : Return spr報告書09_1
            Case 10 : Return spr報告書09_2
            Case 11 : Return spr報告書09_3
            Case 12 : Return spr報告書09_4
            Case 13 : Return spr報告書09_5
            Case 14 : Return spr報告書09_6
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes an input helper's result into the active cell of the menu's grid and moves on.
    ''' </summary>
    Private Sub Sub_入力補助結果設定(ByVal P_Spr As FarPoint.Win.Spread.FpSpread, ByVal wk_str As String)
        With P_Spr.Sheets(0)
            ' Focus goes back to the grid once the dialog has closed.
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = wk_str
        End With
        P_Spr.Focus()
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' 所在 and 住所 take a place name from the Minetia dictionary; the next lot number input
    ''' (mnu地番入力) is then appended to it.
    ''' </summary>
    Private Sub mnu所在入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu所在入力.Click, mnu住所入力.Click
        Dim P_Spr As FarPoint.Win.Spread.FpSpread = Fun_処理対象Spread()
        If P_Spr Is Nothing Then Exit Sub

        ' Clearing AddressStr starts the lookup empty; an empty result means nothing was chosen,
        ' and the cell is left alone.
        MinetiaOcx21.AddressStr = ""
        MinetiaOcx21.ChimeiNoKen = False
        Dim address As String = MinetiaOcx21.InputAddress
        If address = "" Then Exit Sub

        ' 丁目前の漢数字を数字に
        Call Sub_入力補助結果設定(P_Spr, StrConv(TyoumeMaeKanSuuzi(address), VbStrConv.Wide))
        ' Only the next 地番 input reads this flag and clears it.
        P_住所入力 = True
    End Sub

    Private Sub mnu地番入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu地番入力.Click
        Dim P_Spr As FarPoint.Win.Spread.FpSpread = Fun_処理対象Spread()
        If P_Spr Is Nothing Then Exit Sub
        Dim wk_str As String
        With P_Spr.Sheets(0)
            wk_str = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        Sub_入力支援座標設定(Int入力支援Type.住所)
        With frm入力補助住所
            ' When appending to a place name, the dialog starts empty.
            G_貼付文字列 = IIf(P_住所入力, "", wk_str)
            .G_bol連続転記Flg = False
            .G_str元画面 = ""
            .ShowDialog()
            .Dispose()
        End With
        ' A cancel exits before the flag is reset, so the next 地番 input still appends.
        If G_FlgCancel = True Then Exit Sub

        ' Example: cell "○○町１丁目" plus the dialog's "12番3" gives "○○町１丁目１２番３".
        If P_住所入力 = True Then
            P_住所入力 = False
            wk_str = wk_str & G_貼付文字列
        Else
            wk_str = G_貼付文字列
        End If
        Call Sub_入力補助結果設定(P_Spr, StrConv(TyoumeMaeKanSuuzi(wk_str), VbStrConv.Wide))
    End Sub

    Private Sub mnu地積入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu地積入力.Click
        Dim P_Spr As FarPoint.Win.Spread.FpSpread = Fun_処理対象Spread()
        If P_Spr Is Nothing Then Exit Sub
        With P_Spr.Sheets(0)
            ' The numeric dialog is seeded and answers through the same global. Unlike the address
            ' inputs, its result is written without width conversion.
            G_貼付文字列 = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        Sub_入力支援座標設定(Int入力支援Type.数字)
        With frm入力補助数字
            .G_小数点表示 = True
            .ShowDialog()
            .Dispose()
        End With
        If G_FlgCancel = True Then Exit Sub

        Call Sub_入力補助結果設定(P_Spr, G_貼付文字列)
    End Sub

    Private Sub mnuカレンダー入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuカレンダー入力.Click
        Dim P_Spr As FarPoint.Win.Spread.FpSpread = Fun_処理対象Spread()
        If P_Spr Is Nothing Then Exit Sub
        Dim wk_str As String
        With P_Spr.Sheets(0)
            wk_str = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        ' The dialog is seeded only when the cell already holds a date.
        If IsDate(wk_str) Then frm入力補助日付.G_選択日 = wk_str
        Sub_入力支援座標設定(Int入力支援Type.日付)
        frm入力補助日付.Disp_Type = 5
        frm入力補助日付.ShowDialog()
        frm入力補助日付.Dispose()
        ' The chosen date comes back in G_貼付文字列.
        If G_FlgCancel = True Then Exit Sub

        Call Sub_入力補助結果設定(P_Spr, G_貼付文字列)
    End Sub

    ''' <summary>
    ''' The sentence library for the active cell of grids 2 to 7 (the cells whose menu offers it).
    ''' </summary>
    Private Sub mnu文章入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu文章入力.Click
        Dim P_Spr As FarPoint.Win.Spread.FpSpread = Fun_処理対象Spread()
        If P_Spr Is Nothing Then Exit Sub
        Dim wk_koumoku_name As String

        With P_Spr.Sheets(0)
            ' The items are named as the report saves them; in grid 3 by the row's heading.
            Select Case P_処理対象SPR
                Case 2 : wk_koumoku_name = "利用状況"
                ' For grid 3, a row with an empty heading falls back to 立会確認方法.
                Case 3 : wk_koumoku_name = IIf(.Cells(.ActiveRowIndex, 1).Text = "", "立会確認方法", .Cells(.ActiveRowIndex, 1).Text)
                Case 4 : wk_koumoku_name = "登記原因"
                ' In grid 5, row 38 is always 原本確認結果; on other rows the column picks the item.
                Case 5 : wk_koumoku_name = IIf(.ActiveRowIndex = 38, "原本確認結果", IIf(.ActiveColumnIndex = COL_05_資料等名, "資料等名", "補足事項"))
                Case 6 : wk_koumoku_name = IIf(.ActiveColumnIndex = COL_06_分析手法, "分析手法", "補足")
                ' Grid 1, grid 7 and grids 9 to 14 all share 確認状況.
                Case Else : wk_koumoku_name = "確認状況"
            End Select
            With frm入力補助報告書文章
                .G_種類 = "土地"
                ' The chapter sent is the grid number itself.
                .G_章 = P_処理対象SPR
                .G_項目 = wk_koumoku_name
                ' The dialog opens with the cell's current text, so it can be edited rather than
                ' retyped.
                .txt内容.Text = P_Spr.Sheets(0).Cells(P_Spr.Sheets(0).ActiveRowIndex, P_Spr.Sheets(0).ActiveColumnIndex).Text
            End With
        End With

        Call Sub_入力支援座標設定(Int入力支援Type.文章)
        Call Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標設定
        frm入力補助報告書文章.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)   '画面座標保持
        frm入力補助報告書文章.Dispose()
        If G_FlgCancel = True Then Exit Sub

        Call Sub_入力補助結果設定(P_Spr, G_貼付文字列)
    End Sub

End Class
