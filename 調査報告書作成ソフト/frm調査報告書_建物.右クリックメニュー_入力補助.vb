' Handles the right-click input-assist menu items of the building survey report form. Each handler
' picks the target grid or text box by comparing the shared control name P_処理対象SPR with each
' control's Name, and reads the active cell's text. It then hands that text to a modal helper form
' through globals such as G_貼付文字列 and the helper's own fields. After the dialog closes it reads
' the result back from G_貼付文字列 unless G_FlgCancel is set, writes it into the target and sets
' P_UpdateFlg. P_住所入力 switches the address and area handlers from replacing the cell to appending
' to it. Row deletion for the on-site grid and two helpers that split a decimal string complete
' the set.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the address helper for the active cell of whichever of six report grids P_処理対象SPR
    ''' names, then writes the result back in full-width form. When P_住所入力 is set, the helper starts
    ''' blank and its output is appended to the existing cell text. Otherwise the helper starts with
    ''' the cell text and its output replaces it.
    ''' </summary>
    Private Sub mnu地番入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu地番入力.Click
        Dim P_Spr As FarPoint.Win.Spread.FpSpread
        Dim wk_str As String = ""
        Dim wk_row As Integer
        Dim wk_col As Integer

        ' Any name other than these six, such as the supplementary text box, ends the handler
        ' before a dialog is shown.
        Select Case P_処理対象SPR
            Case spr報告書02_調査した建物.Name
                P_Spr = spr報告書02_調査した建物
            Case spr報告書03_登記名義人等.Name
                P_Spr = spr報告書03_登記名義人等
            Case spr報告書04_登記原因.Name
                P_Spr = spr報告書04_登記原因
            Case spr報告書05_資料.Name
                P_Spr = spr報告書05_資料
            Case spr報告書06_資料分析.Name
                P_Spr = spr報告書06_資料分析
            Case spr報告書07_現地の状況.Name
                P_Spr = spr報告書07_現地の状況
            Case Else
                Exit Sub
        End Select

        With P_Spr.Sheets(0)
            wk_str = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        'frm入力補助ー＞frm入力補助住所-VB.NET-10.0頃
        G_入力支援Left = 900 '画面位置(左)座標
        ' Fixed coordinates for the helper are stored in shared globals before Sub_入力支援座標設定 is
        ' called with the address type.
        G_入力支援Top = 2400  '画面位置(上)座標
        Sub_入力支援座標設定(Int入力支援Type.住所)
        With 調査報告書作成ソフト.frm入力補助住所
            ' The helper takes its starting text from G_貼付文字列, so that global must be set before
            ' ShowDialog; the same global carries the result back afterwards.
            If P_住所入力 = True Then
                G_貼付文字列 = ""
            Else
                G_貼付文字列 = wk_str
            End If

            ' Both helper fields are reset on every call, so nothing set by an earlier caller
            ' carries into this dialog.
            .G_bol連続転記Flg = False
            .G_str元画面 = ""
            .ShowDialog()
            .Dispose()
        End With
        'frm入力補助ー＞frm入力補助住所-VB.NET-10.0頃
        If G_FlgCancel = True Then Exit Sub
        P_UpdateFlg = True

        ' Append mode lasts for one use only, because the flag is cleared here. Example: a cell
        ' holding "東町" and a helper result of "1丁目" give "東町1丁目" in append mode, and just "1丁目"
        ' otherwise.
        If P_住所入力 = True Then
            P_住所入力 = False
            wk_str = wk_str & G_貼付文字列
        Else
            wk_str = G_貼付文字列
        End If

        ' TyoumeMaeKanSuuzi runs first, then StrConv with Wide turns half-width characters, digits
        ' included, into full-width ones, so the cell always receives full-width text.
        wk_str = StrConv(TyoumeMaeKanSuuzi(wk_str), VbStrConv.Wide)

        With P_Spr
            .SuspendLayout()
            With .Sheets(0)
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = wk_str
                ' Setting Text from code is followed by a direct call to spr報告書_Change with a
                ' ChangeEventArgs for the active cell, so whatever that handler does with an
                ' edited cell is also applied to this value.
                spr報告書_Change(P_Spr, New FarPoint.Win.Spread.ChangeEventArgs(P_Spr.GetRootWorkbook, .ActiveRowIndex, .ActiveColumnIndex))
            End With
            P_Spr.Focus()
            ' SendKeys goes to the focused control, so Focus must come first; the simulated Right
            ' key then moves the active cell one column on.
            SendKeys.Send("{RIGHT}")
            .ResumeLayout(True)
        End With
    End Sub
    ''' <summary>
    ''' Area entry follows the same flow as address entry, with three differences: the grid comes
    ''' from Fun_Spread選択, and the numeric helper opens with G_小数点表示 set True. The result is also
    ''' written exactly as returned, with no width conversion and no call to the change handler.
    ''' </summary>
    Private Sub mnu地積入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu地積入力.Click
        Dim wk_str As String = ""
        Dim wk_row As Integer, wk_col As Integer
        Dim wk_left As Integer, wk_top As Integer
        Dim P_Spr As FarPoint.Win.Spread.FpSpread

        P_Spr = Fun_Spread選択()
        ' Fun_Spread選択 returning Nothing means no grid is targeted, and the handler ends before
        ' any dialog.
        If P_Spr Is Nothing Then Exit Sub

        With P_Spr.Sheets(0)
            wk_str = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        wk_left = PixelsToTwipsX(P_Spr.Left)
        wk_top = PixelsToTwipsY(P_Spr.Top)

        Sub_入力支援座標設定(Int入力支援Type.数字)
        With 調査報告書作成ソフト.frm入力補助数字
            If P_住所入力 = True Then
                G_貼付文字列 = ""
            Else
                G_貼付文字列 = wk_str
            End If
            .G_小数点表示 = True
            .ShowDialog()
            .Dispose()
        End With
        If G_FlgCancel = True Then Exit Sub

        ' Same single-use append rule as the address entry, with the flag cleared once it has been
        ' used.
        If P_住所入力 = True Then
            P_住所入力 = False
            wk_str = wk_str & G_貼付文字列
        Else
            wk_str = G_貼付文字列
        End If

        With P_Spr
            .SuspendLayout()
            With .Sheets(0)
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = wk_str
            End With
            P_Spr.Focus()
            SendKeys.Send("{RIGHT}")
            .ResumeLayout(True)
        End With
        P_UpdateFlg = True
    End Sub
    ''' <summary>
    ''' Date entry is limited to the registration-cause grid and the on-site grid; any other target
    ''' leaves P_Spr as Nothing and the handler ends.
    ''' </summary>
    Private Sub mnuカレンダー入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuカレンダー入力.Click
        Dim wk_str As String = ""
        Dim wk_date As String = ""
        Dim P_Spr As FarPoint.Win.Spread.FpSpread = Nothing


        Select Case P_処理対象SPR
            Case spr報告書04_登記原因.Name
                P_Spr = spr報告書04_登記原因
            Case spr報告書07_現地の状況.Name
                P_Spr = spr報告書07_現地の状況
        End Select
        If P_Spr Is Nothing Then Exit Sub

        With P_Spr.Sheets(0)
            wk_str = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        ' The calendar gets a starting date only when the cell already holds text that IsDate
        ' accepts; otherwise G_選択日 is left untouched.
        If IsDate(wk_str) Then
            frm入力補助日付.G_選択日 = wk_str
        End If

        Sub_入力支援座標設定(Int入力支援Type.日付)
        frm入力補助日付.Disp_Type = 5
        frm入力補助日付.ShowDialog()
        frm入力補助日付.Dispose()

        If G_FlgCancel = True Then Exit Sub

        ' A dialog that was not cancelled but returned an empty G_貼付文字列 leaves wk_date empty, so
        ' the cell is cleared rather than kept.
        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                wk_date = G_貼付文字列
            End If
        End If

        ' Unlike the other handlers, the date is written without moving focus or the active cell.
        With P_Spr.Sheets(0)
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = wk_date
        End With

        P_UpdateFlg = True
    End Sub
    ''' <summary>
    ''' Sentence entry works out a chapter number and an item name for the target, passes them with
    ''' the current text to the report-sentence helper, and writes the helper's text back. Targets
    ''' for which no item name is found never open the helper.
    ''' </summary>
    Private Sub mnu文章入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu文章入力.Click
        Dim wk_col_num As Integer, wk_row_num As Integer
        Dim P_Spr As FarPoint.Win.Spread.FpSpread
        Dim wk_koumoku_name As String
        Dim wk_naiyou_data As String
        Dim wk_naiyou_old As String = ""
        Dim wk_sho_num As Byte

        Dim wk_row As Integer, wk_col As Integer

        wk_koumoku_name = ""
        wk_naiyou_data = ""
        wk_naiyou_old = ""
        wk_sho_num = 0
        P_Spr = Nothing
        wk_col = 0
        wk_row = 0

        '   章をセットする（Type番号）
        If P_処理対象SPR = txt08補足_特記事項.Name Then
            wk_koumoku_name = "特記事項"
            wk_sho_num = 8
        Else

            P_Spr = Fun_Spread選択()

            wk_row = P_Spr.Sheets(0).ActiveRowIndex
            wk_col = P_Spr.Sheets(0).ActiveColumnIndex

            Select Case P_処理対象SPR
                Case spr報告書02_調査した建物.Name
                    ' Every cell of this grid gets at least the general name; columns 1 and 10 get
                    ' more specific names.
                    wk_koumoku_name = "調査した建物"

                    Select Case wk_col
                        Case 1
                            wk_koumoku_name = "調査した建物 所在地番"
                        Case 10
                            wk_koumoku_name = "調査した建物 敷地の利用権限"
                    End Select

                    wk_sho_num = 2

                Case spr報告書03_登記名義人等.Name
                    ' Owner entries repeat in blocks of six rows, so the row's position inside its
                    ' block picks the item. For example, row 8 gives 8 Mod 6 = 2, the owner-name
                    ' item, while row 9 gives 3 and keeps the general name.
                    wk_row = wk_row Mod 6
                    wk_koumoku_name = "登記名義人等"
                    Select Case wk_row
                        Case 1
                            wk_koumoku_name = "名義人住所"
                        Case 2
                            wk_koumoku_name = "名義人氏名"
                        Case 5
                            wk_koumoku_name = "名義人連絡先"
                    End Select
                    wk_sho_num = 3

                Case spr報告書04_登記原因.Name
                    wk_koumoku_name = "登記原因"
                    Select Case wk_col
                        Case 0
                            wk_koumoku_name = "登記原因_申請番号"
                        Case 1
                            wk_koumoku_name = "登記原因_原因日付"
                        Case 2
                            wk_koumoku_name = "登記原因_原因"
                        Case 3
                            wk_koumoku_name = "登記原因_判断理由"
                    End Select
                    wk_sho_num = 4

                ' The original-check row is matched by its row constant first, whatever the
                ' column. Other rows get a name only in columns 3 and 4, so any other cell leaves
                ' the name empty and no helper opens.
                Case spr報告書05_資料.Name
                    If wk_row = ROW_05資料等_原本確認結果 Then
                        wk_koumoku_name = "調査資料_証言_事実等　原本確認結果"
                    Else
                        Select Case wk_col
                            Case 3
                                wk_koumoku_name = "調査資料_証言_事実等　資料等名"
                            Case 4
                                wk_koumoku_name = "調査資料_証言_事実等　補足事項"
                        End Select
                    End If
                    wk_sho_num = 5
                Case spr報告書06_資料分析.Name
                    ' There is no general name here, so only columns 2 and 3 open the helper.
                    Select Case wk_col
                        Case 2
                            wk_koumoku_name = "資料分析_調査項目"
                        Case 3
                            wk_koumoku_name = "資料分析_調査結果及び報告事項"
                    End Select
                    wk_sho_num = 6

                Case spr報告書07_現地の状況.Name
                    Dim str_項目名_部 As String
                    Dim str_項目名_中 As String

                    ' The on-site grid is keyed by numeric codes in columns 0 and 1 of the active
                    ' row. With Option Strict Off the integers are stored as strings, and Select
                    ' Case compares them as numbers again. Example: codes 3 and 18 give the
                    ' storey-count report item in column 13 and the survey-result item in column
                    ' 11; any other column gets no name.
                    str_項目名_部 = CInt(Val(P_Spr.Sheets(0).GetText(wk_row, 0)))
                    str_項目名_中 = CInt(Val(P_Spr.Sheets(0).GetText(wk_row, 1)))

                    Select Case str_項目名_部
                        Case 1
                            Select Case str_項目名_中
                                Case 3
                                    '申請敷地内の状況  未登記建物
                                    wk_koumoku_name = "現地の状況　申請敷地内の状況　未登記建物"
                                Case 4
                                    '   申請敷地内の状況  既登記建物
                                    wk_koumoku_name = "現地の状況　申請敷地内の状況　既登記建物"
                                Case 5

                                    ' For this and several later sub-items the column also decides
                                    ' the item: column 11 and column 13 get different names, and
                                    ' other columns get none.
                                    Select Case wk_col
                                        Case 11
                                            '申請敷地内の状況  種類・構造・所有者等  調査結果
                                            wk_koumoku_name = "現地の状況　申請敷地内の状況　種類・構造・所有者等　調査結果"
                                        Case 13
                                            '申請敷地内の状況  種類・構造・所有者等  報告事項
                                            wk_koumoku_name = "現地の状況　申請敷地内の状況　種類・構造・所有者等　報告事項"
                                    End Select
                                Case 6
                                    '   申請敷地内の状況  注意点・問題点等
                                    wk_koumoku_name = "現地の状況　申請敷地内の状況　注意点・問題点等"

                            End Select
                        Case 2
                            Select Case str_項目名_中
                                Case 3
                                    '   滅失建物の特定  所在地番変更
                                    wk_koumoku_name = "現地の状況　滅失建物の特定　所在地番変更"
                                Case 4
                                    '   滅失建物の特定  増築・一部取壊
                                    wk_koumoku_name = "現地の状況　滅失建物の特定　増築・一部取壊"
                                Case 5
                                    '   滅失建物の特定  曳行移転
                                    wk_koumoku_name = "現地の状況　滅失建物の特定　曳行移転"
                                Case 6
                                    '   滅失建物の特定  種類・構造変更
                                    wk_koumoku_name = "現地の状況　滅失建物の特定　種類・構造変更"
                                Case 7
                                    '   滅失建物の特定  注意点・問題点等
                                    wk_koumoku_name = "現地の状況　滅失建物の特定　注意点・問題点等"

                            End Select
                        Case 3
                            Select Case str_項目名_中
                                Case 4
                                    '   申請建物の状況　主附の別及び符号
                                    wk_koumoku_name = "現地の状況　申請建物の状況　主附の別及び符号"
                                Case 5
                                    Select Case wk_col
                                        Case 11
                                            '   附属建物　利用状況　調査結果
                                            wk_koumoku_name = "現地の状況　申請建物の状況　附属建物　利用状況　調査結果"
                                        Case 13
                                            '   附属建物　利用状況　報告事項
                                            wk_koumoku_name = "現地の状況　申請建物の状況　附属建物　利用状況　報告事項"
                                    End Select
                                Case 6
                                    Select Case wk_col
                                        Case 11
                                            '   附属建物　位置　調査結果
                                            wk_koumoku_name = "現地の状況　申請建物の状況　附属建物　位置　調査結果"
                                        Case 13
                                            '   附属建物　位置　報告事項
                                            wk_koumoku_name = "現地の状況　申請建物の状況　附属建物　位置　報告事項"
                                    End Select
                                Case 7
                                    Select Case wk_col
                                        Case 11
                                            '   附属建物　意志確認　調査結果
                                            wk_koumoku_name = "現地の状況　申請建物の状況　附属建物　意志確認　調査結果"
                                        Case 13
                                            '   附属建物　意志確認　報告事項
                                            wk_koumoku_name = "現地の状況　申請建物の状況　附属建物　意志確認　報告事項"
                                    End Select
                                Case 8
                                    '   建物の認定　定着性
                                    wk_koumoku_name = "現地の状況　申請建物の状況　建物の認定　定着性"
                                Case 9
                                    '   建物の認定　外気分断性
                                    wk_koumoku_name = "現地の状況　申請建物の状況　建物の認定　外気分断性"
                                Case 10
                                    '   建物の認定　用途性・人貨滞留性
                                    wk_koumoku_name = "現地の状況　申請建物の状況　建物の認定　用途性・人貨滞留性"
                                Case 11
                                    '   建物の認定　取引性
                                    wk_koumoku_name = "現地の状況　申請建物の状況　建物の認定　取引性"
                                Case 12
                                    '   建物の認定　建物の完成度
                                    wk_koumoku_name = "現地の状況　申請建物の状況　建物の認定　建物の完成度"
                                Case 13
                                    '   建物の認定　注意点・問題点等
                                    wk_koumoku_name = "現地の状況　申請建物の状況　建物の認定　注意点・問題点等"
                                Case 15
                                    '   種類
                                    wk_koumoku_name = "現地の状況　申請建物の状況　種類"
                                Case 16
                                    '   構造　構成材料
                                    wk_koumoku_name = "現地の状況　申請建物の状況　構造　構成材料"
                                Case 17
                                    '   構造　屋根の種類
                                    wk_koumoku_name = "現地の状況　申請建物の状況　構造　屋根の種類"
                                Case 18
                                    Select Case wk_col
                                        Case 11
                                            '   構造　階数　調査結果
                                            wk_koumoku_name = "現地の状況　申請建物の状況　構造　階数　調査結果"
                                        Case 13
                                            '   構造　階数　報告事項
                                            wk_koumoku_name = "現地の状況　申請建物の状況　構造　階数　報告事項"
                                    End Select
                                Case 22
                                    '   床面積　出窓
                                    wk_koumoku_name = "現地の状況　申請建物の状況　床面積　出窓"
                                Case 29
                                    '   床面積　特殊階　その他
                                    wk_koumoku_name = "現地の状況　申請建物の状況　床面積　特殊階　その他"
                                Case 30
                                    '   床面積　その他
                                    wk_koumoku_name = "現地の状況　申請建物の状況　床面積　その他"
                                Case 31
                                    '   床面積　その他　報告事項
                                    wk_koumoku_name = "現地の状況　申請建物の状況　床面積　その他　報告事項"

                            End Select
                    End Select
                    ' Chapter 7 is set for every on-site cell, but code combinations not listed
                    ' above leave the name empty, so the check below ends the handler.
                    wk_sho_num = 7
            End Select
        End If

        ' An empty item name means no item is defined for the cell, and nothing is shown or
        ' written.
        If wk_koumoku_name = "" Then
            Exit Sub
        End If

        ' The current text is read so the helper can start from it instead of from an empty box.
        If P_処理対象SPR = txt08補足_特記事項.Name Then
            wk_naiyou_old = txt08補足_特記事項.Text
        Else
            With P_Spr.Sheets(0)
                wk_naiyou_old = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
            End With
        End If


        ' The helper receives the type "建物", the chapter and the item name through its fields, and
        ' its content text box is filled before the dialog is shown.
        With 調査報告書作成ソフト.frm入力補助報告書文章
            .G_種類 = "建物"
            .G_章 = wk_sho_num
            .G_項目 = wk_koumoku_name
            frm入力補助報告書文章.txt内容.Text = wk_naiyou_old
        End With

        'frm入力補助ー＞frm入力補助報告書文章-VB.NET-10.0頃

        Sub_入力支援座標設定(Int入力支援Type.文章)

        ' The helper's position is restored before ShowDialog and saved afterwards under this menu
        ' item's name. The save must run before Dispose, while the form still exists.
        Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, mnu文章入力.Name)
        frm入力補助報告書文章.ShowDialog()
        Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, mnu文章入力.Name)

        frm入力補助報告書文章.Dispose()
        'frm入力補助ー＞frm入力補助報告書文章-VB.NET-10.0頃

        If G_FlgCancel Then Exit Sub

        ' An empty result from a dialog that was not cancelled clears the target, as in date
        ' entry.
        If G_貼付文字列 <> "" Then
            If Not G_FlgCancel Then
                wk_naiyou_data = G_貼付文字列
            End If
        End If

        ' The text box takes the text directly, while a grid cell also gets focus and a Right-key
        ' move to the next column.
        Select Case P_処理対象SPR
            Case txt08補足_特記事項.Name
                txt08補足_特記事項.Text = wk_naiyou_data
            Case Else
                With P_Spr
                    .SuspendLayout()
                    With .Sheets(0)
                        .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = wk_naiyou_data
                    End With
                    P_Spr.Focus()
                    SendKeys.Send("{RIGHT}")
                    .ResumeLayout(True)
                End With

        End Select
        P_UpdateFlg = True
    End Sub
    ''' <summary>
    ''' Row deletion only works on the on-site grid: the other listed targets either exit at once or
    ''' leave P_Spr as Nothing. The code in column 1 of the active row decides which row is removed.
    ''' </summary>
    Private Sub mnu追加行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu行削除07.Click
        Dim wk_str As String = ""

        Dim wk_row As Integer, wk_col As Integer
        Dim wk_row_num As Integer
        Dim i As Integer, j As Integer
        Dim P_Spr As FarPoint.Win.Spread.FpSpread = Nothing
        Dim wk_button As FarPoint.Win.Spread.CellType.ButtonCellType

        Select Case P_処理対象SPR
            Case spr報告書04_登記原因.Name
                Exit Sub
            Case spr報告書05_資料.Name
            Case spr報告書06_資料分析.Name
            Case spr報告書07_現地の状況.Name
                P_Spr = spr報告書07_現地の状況
            Case txt08補足_特記事項.Name
                Exit Sub
        End Select

        If P_Spr Is Nothing Then Exit Sub

        With P_Spr.Sheets(0)
            wk_row = .ActiveRowIndex
            wk_col = .ActiveColumnIndex
            wk_row_num = CInt(Val(.GetText(wk_row, 1)))
            Select Case wk_row_num
                Case 30
                    .Rows(wk_row).Remove()
                Case 31
                    wk_row = wk_row - 1
                    .Rows(wk_row).Remove()
                ' For codes 15, 16 and 17, the scan walks down from the active row while column 1
                ' keeps the same code. This leaves wk_row on the last row of that run, so the
                ' group's last row is removed, not the active one. Example: rows 20 to 22 hold
                ' code 16 and row 20 is active; wk_row ends at 22, and row 22 is removed.
                Case 15, 16, 17
                    For i = .ActiveRowIndex To .RowCount - 1
                        If CInt(Val(.GetText(i, 1))) <> wk_row_num Then
                            Exit For
                        End If
                        wk_row = i
                    Next
            End Select

            ' For codes not listed above, this removes the active row itself.
            .Rows(wk_row).Remove()

            ' Following rows that carry code 30 have the running number in column 4 lowered by
            ' one. The loop stops at the first row with another code.
            For j = wk_row To .RowCount - 1
                wk_row_num = CInt(Val(.GetText(j, 1)))
                If wk_row_num = 30 Then
                    .Cells(j, 4).Text = CInt(Val(.GetText(j, 4))) - 1
                Else
                    Exit For
                End If
            Next

            ' wk_row_num is still 30 here only if the renumbering loop ran to the sheet's end
            ' without meeting another code, or did not run at all. In that case, when the row now
            ' at wk_row is numbered 1, column 5 of that row gets a new unlocked button cell
            ' captioned "＋".
            If wk_row_num = 30 Then     '種類典型の時に追加行残し　行削除不可
                If CInt(Val(.GetText(wk_row, 4))) = 1 Then
                    wk_button = New FarPoint.Win.Spread.CellType.ButtonCellType
                    wk_button.Text = "＋"
                    .Cells(wk_row, 5).CellType = wk_button
                    .Cells(wk_row, 5).Locked = False
                End If
            End If

        End With

        ' The flag is raised whenever the on-site grid reached this point, whatever case was
        ' taken.
        P_UpdateFlg = True
    End Sub
    '   数値から整数部分を求める
    Private Function Fun_整数部分(ByVal str数値 As String) As String
        ' Returns the text before the first period, or the whole string when there is no period:
        ' "123.45" gives "123", ".5" gives "" and "7" gives "7". The empty-string assignment is
        ' replaced by either Return.
        Fun_整数部分 = ""

        If InStr(str数値, ".") > 0 Then
            Return str数値.Substring(0, str数値.IndexOf("."))
        Else
            Return str数値
        End If

    End Function
    '   数値から小数部分を求める
    Private Function Fun_小数部分(ByVal str数値 As String) As String
        ' Returns the text after the first period, or an empty string when there is no period:
        ' "123.45" gives "45", "7." gives "" and "7" gives "".
        Fun_小数部分 = ""

        If InStr(str数値, ".") > 0 Then
            Return str数値.Substring(str数値.IndexOf(".") + 1)
        Else
            Return ""
        End If

    End Function
End Class
