' Handles row deletion, a structure-entry helper, splitting numeric strings, initial spread setup
' and SQL text builders for the condominium-unit report form. Row deletion reads hidden code
' columns on Sheets(0) to find the last row of the block holding the active cell, then removes
' that block from the bottom up. The structure helper splits the active cell's text at a roof or
' structure keyword and hands both halves to a modal dialog through shared globals, then writes
' the result back to the same cell. Setup prepares every spread, its combo boxes, hidden columns
' and header row before the count-reflection routines run. The SQL builders embed the selected ID
' and report number globals and double single quotes in text values.
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Text
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    ' 機能      : 選択中のスプレッドの行を削除
    ' 返り値    : なし
    '-------------------------------------------------------------------------------
    Private Sub mnu行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu行削除.Click

        ' Starts as Nothing so Finally can tell whether a spread was obtained before it restores
        ' edit mode and layout.
        Dim spr As FarPoint.Win.Spread.FpSpread = Nothing
        Dim int現在行 As Integer
        Dim int現在列 As Integer
        Dim str対象SPR名 As String

        Try

            ' When no spread is selected nothing is removed, but Finally still runs and sets the
            ' update flag.
            spr = Fun_Spread選択()
            If spr Is Nothing Then Exit Sub

            ' Layout is suspended and editing ended so rows are removed with no cell editor open;
            ' Finally turns EditModePermanent back on and resumes layout.
            spr.SuspendLayout()                     '再描画を停止する
            spr.EditModePermanent = False
            spr.EditMode = False

            With spr.Sheets(0)
                int現在行 = .ActiveRowIndex
                int現在列 = .ActiveColumnIndex
                str対象SPR名 = spr.Name

                ' Each spread groups its rows differently, so each branch first moves int現在行 to
                ' the last row of the group that starts at the active row.
                If str対象SPR名 = spr報告書02_一棟の建物の形態.Name Then
                    ' Column 0 holds a number shared by the rows of one entry; e.g. active row 4
                    ' with rows 4 and 5 holding 7 and row 6 holding 8, the scan stops at row 6,
                    ' int現在行 becomes 5 and only row 5 is removed.
                    Dim iRowno As Integer = CInt(Val(.GetText(int現在行, 0)))
                    Dim iRow As Integer
                    ' The scan only moves downward, so rows above the active row with the same
                    ' number are never counted.
                    For iRow = .ActiveRowIndex To .RowCount - 1
                        If CInt(Val(.GetText(iRow, 0))) <> iRowno Then
                            Exit For
                        End If
                        int現在行 = iRow
                    Next
                    .Rows(int現在行).Remove()
                    ' After the removal int現在行 points at the row that followed; if it holds 7 in
                    ' column 0 and 1 in column 1, column 4 of that row becomes an unlocked "＋"
                    ' button.
                    If CInt(Val(.GetText(int現在行, 0))) = 7 Then
                        If CInt(Val(.GetText(int現在行, 1))) = 1 Then
                            Dim btnCellType As New FarPoint.Win.Spread.CellType.ButtonCellType '用途
                            btnCellType.Text = "＋"
                            .Cells(int現在行, 4).CellType = btnCellType
                            .Cells(int現在行, 4).Locked = False
                        End If
                    End If

                ElseIf str対象SPR名 = spr報告書02_建物敷地.Name Then
                    Dim iGroup As Integer = CInt(Val(.GetText(int現在行, 1)))
                    Dim iRow As Integer
                    ' Column 1 holds an item code and a site entry spans rows coded 7, 8 and 9;
                    ' e.g. active row 10 coded 7, rows 11 and 12 coded 8 and 9, row 13 coded 3:
                    ' int現在行 ends at 12 and rows 12, 11 and 10 are removed.
                    For iRow = .ActiveRowIndex To .RowCount - 1
                        Select Case Val(.GetText(iRow, 1))
                            Case 7, 8, 9 '同一なのでなにもしない
                            Case Else
                                Exit For
                        End Select
                        int現在行 = iRow
                    Next
                    ' Removing the bottom row first keeps the lower indices pointing at the same
                    ' rows; the three removals assume the block ends exactly at int現在行.
                    .Rows(int現在行).Remove()
                    .Rows(int現在行 - 1).Remove()
                    .Rows(int現在行 - 2).Remove()

                ElseIf str対象SPR名 = spr報告書02_専有部分.Name Then
                    Dim iGroup As Integer = CInt(Val(.GetText(int現在行, 1)))
                    Dim iRow As Integer
                    ' Same scan for an exclusive-part entry, whose rows carry codes 7 through 12;
                    ' six rows, int現在行 down to int現在行 - 5, are then removed.
                    For iRow = .ActiveRowIndex To .RowCount - 1
                        Select Case Val(.GetText(iRow, 1))
                            Case 7, 8, 9, 10, 11, 12 '同一なのでなにもしない
                            Case Else
                                Exit For
                        End Select
                        int現在行 = iRow
                    Next
                    .Rows(int現在行).Remove()
                    .Rows(int現在行 - 1).Remove()
                    .Rows(int現在行 - 2).Remove()
                    .Rows(int現在行 - 3).Remove()
                    .Rows(int現在行 - 4).Remove()
                    .Rows(int現在行 - 5).Remove()

                    ' After the removal, row int現在行 - 6 is the last row before the deleted block;
                    ' e.g. a block on rows 15 to 20 leaves row 14, which gets this border across
                    ' every column, WindowFrame being the fourth colour passed to
                    ' Fun_SprComplexBorder.
                    Dim R1 As Cell = spr.Sheets(0).Cells(int現在行 - 6, 0, int現在行 - 6, .ColumnCount - 1)
                    R1.Border = Fun_SprComplexBorder(Color.Empty, _
                                                        Color.Empty, _
                                                        Color.Empty, _
                                                        SystemColors.WindowFrame)
                    R1 = Nothing

                    ' With the same example this is row 9, and only its column 3 receives the
                    ' border.
                    Dim R2 As Cell = spr.Sheets(0).Cells(int現在行 - 11, 3, int現在行 - 11, 3)
                    R2.Border = Fun_SprComplexBorder(Color.Empty, _
                                                        Color.Empty, _
                                                        Color.Empty, _
                                                        SystemColors.WindowFrame)
                    R2 = Nothing

                ElseIf str対象SPR名 = spr報告書07_現地の状況.Name Then
                    Dim i調査種別 As Integer = CInt(Val(.GetText(int現在行, 1)))
                    Dim i行目 As Integer = CInt(Val(.GetText(int現在行, 0)))
                    Dim iRowCnt As Integer
                    Dim iGroup As Integer

                    Select Case i行目
                        Case 3
                            Select Case i調査種別
                                ' Types 9 and 10 each form their own run; the scan stops at the
                                ' first row of a different type and only the last row of the run
                                ' is removed.
                                Case 9, 10
                                    For iRowCnt = .ActiveRowIndex To .RowCount - 1
                                        If CInt(Val(.GetText(iRowCnt, 1))) <> i調査種別 Then
                                            Exit For
                                        End If
                                        int現在行 = iRowCnt
                                    Next
                                    .Rows(int現在行).Remove()
                                ' Types 23 and 24 count as one run; e.g. rows 30 (23), 31 (24) and
                                ' 32 (5) give int現在行 = 31, and rows 31 then 30 are removed.
                                Case 23, 24
                                    For iRowCnt = .ActiveRowIndex To .RowCount - 1
                                        Select Case CInt(Val(.GetText(iRowCnt, 1)))
                                            Case 23, 24
                                                int現在行 = iRowCnt
                                            Case Else
                                                Exit For
                                        End Select
                                    Next
                                    .Rows(int現在行).Remove()
                                    .Rows(int現在行 - 1).Remove()
                            End Select
                        Case 4
                            Select Case i調査種別
                                Case 11, 12, 13
                                    For iRowCnt = .ActiveRowIndex To .RowCount - 1
                                        If CInt(Val(.GetText(iRowCnt, 1))) <> i調査種別 Then
                                            Exit For
                                        End If
                                        int現在行 = iRowCnt
                                    Next
                                    .Rows(int現在行).Remove()
                                ' Types 26 and 27 count as one run whose last two rows are
                                ' removed, bottom first.
                                Case 26, 27
                                    For iRowCnt = .ActiveRowIndex To .RowCount - 1
                                        Select Case CInt(Val(.GetText(iRowCnt, 1)))
                                            Case 26, 27
                                                int現在行 = iRowCnt
                                            Case Else
                                                Exit For
                                        End Select
                                    Next
                                    .Rows(int現在行).Remove()
                                    .Rows(int現在行 - 1).Remove()
                            End Select
                    End Select
                End If
            End With
            Exit Sub
        Catch ex As Exception
            ' Errors are shown through Sub_ErrMsg with the P_処理対象SPR prefix and the handler name
            ' and are not rethrown.
            Call Sub_ErrMsg(P_処理対象SPR & " mnu行削除_Click", Err)  'エラー時
            Exit Sub
        Finally
            If spr IsNot Nothing Then
                spr.EditModePermanent = True         '編集モードに設定する
                spr.ResumeLayout()                     '再描画を再開する
            End If

            ' Being in Finally, the form is marked as changed even when no spread was selected or
            ' an error occurred.
            P_UpdateFlg = True
        End Try
    End Sub


    '-------------------------------------------------------------------------------
    ' 機能      : 構造の入力支援画面を表示し、選択セルに反映
    ' 返り値    : なし
    '-------------------------------------------------------------------------------
    Private Sub mnu構造入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu構造入力.Click

        Dim spr As FarPoint.Win.Spread.FpSpread
        Dim str貼付文字列 As String = ""
        Dim intLeft As Integer
        Dim intTop As Integer


        Try

            spr = Fun_Spread選択()
            If spr Is Nothing Then Exit Sub                                       '処理ブレイク

            With spr.Sheets(0)
                ' The active cell's text is the starting value that gets split here and later
                ' overwritten.
                str貼付文字列 = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
            End With

            intLeft = PixelsToTwipsX(spr.Left)                          '呼出し元のLeft位置

            intTop = PixelsToTwipsY(spr.Top)                            '呼出し元のTop位置

            Sub_入力支援座標設定(Int入力支援Type.数字)

            Dim ov入力支援 As frm構造 = My.Forms.frm構造
            Dim str前段 As String = "" '屋根葺き以前
            Dim str後段 As String = "" '屋根葺き以降
            ' The split uses the first keyword found, in the order 葺, ぶき, 屋根, 造り, 造, and the front
            ' part keeps the keyword; e.g. "木造かわらぶき2階建" finds ぶき at 6, so the front is Mid(1, 7) =
            ' "木造かわらぶき" and the back is "2階建".
            If InStr(str貼付文字列, "葺") > 0 Then
                str前段 = (Mid(str貼付文字列, 1, InStr(str貼付文字列, "葺"))).Trim
                str後段 = (Mid(str貼付文字列, InStr(str貼付文字列, "葺") + 1)).Trim
            ElseIf InStr(str貼付文字列, "ぶき") > 0 Then
                str前段 = (Mid(str貼付文字列, 1, InStr(str貼付文字列, "ぶき") + 1)).Trim
                str後段 = (Mid(str貼付文字列, InStr(str貼付文字列, "ぶき") + 2)).Trim
            ElseIf InStr(str貼付文字列, "屋根") > 0 Then
                str前段 = (Mid(str貼付文字列, 1, InStr(str貼付文字列, "屋根") + 1)).Trim
                str後段 = (Mid(str貼付文字列, InStr(str貼付文字列, "屋根") + 2)).Trim
            ElseIf InStr(str貼付文字列, "造り") > 0 Then
                str前段 = (Mid(str貼付文字列, 1, InStr(str貼付文字列, "造り") + 1)).Trim
                str後段 = (Mid(str貼付文字列, InStr(str貼付文字列, "造り") + 2)).Trim
            ElseIf InStr(str貼付文字列, "造") > 0 Then
                str前段 = (Mid(str貼付文字列, 1, InStr(str貼付文字列, "造"))).Trim
                str後段 = (Mid(str貼付文字列, InStr(str貼付文字列, "造") + 1)).Trim
            Else
                ' With no keyword the whole text goes to the back part and the front is empty.
                str前段 = ""
                str後段 = str貼付文字列
            End If

            ' The halves are left in shared globals before the dialog opens, and the same globals
            ' are read back once it closes.
            G_貼付文字列 = str前段 '屋根葺き以前
            G_貼付文字列2 = str後段 '屋根葺き以降


            ov入力支援.G_bo屋根付き = True


            ov入力支援.ShowDialog()

            ' The default instance from My.Forms is disposed after the modal dialog, so the next
            ' access to My.Forms.frm構造 creates a fresh form.
            ov入力支援.Dispose()
            ov入力支援 = Nothing

            ' When P_住所入力 is set it is cleared here and G_貼付文字列 is appended to the original cell
            ' text; otherwise the cell becomes G_貼付文字列 followed by G_貼付文字列2.
            If P_住所入力 Then
                P_住所入力 = False
                str貼付文字列 = str貼付文字列 + G_貼付文字列
            Else
                str貼付文字列 = G_貼付文字列
                str貼付文字列 = str貼付文字列 + G_貼付文字列2

            End If


            With spr.Sheets(0)
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = str貼付文字列
            End With


            Exit Sub
        Catch ex As Exception
            Call Sub_ErrMsg(P_処理対象SPR & " mnu構造入力_Click", Err)  'エラー時
            Exit Sub
        Finally
            ' Clearing the globals in Finally keeps text from this call out of the next helper
            ' call, even after an error.
            G_貼付文字列 = ""
            G_貼付文字列2 = ""
            P_UpdateFlg = True
        End Try

    End Sub


    '-------------------------------------------------------------------------------
    ' 機能      : 数値文字列の整数部分を取得
    ' 返り値    : 整数部分
    '-------------------------------------------------------------------------------
    Private Function Fun_整数部分(ByVal str数値 As String) As String
        ' Returns the text before the first "."; e.g. "12.50" gives "12", ".5" gives "" and "12"
        ' comes back unchanged.
        If InStr(str数値, ".") > 0 Then
            Fun_整数部分 = str数値.Substring(0, str数値.IndexOf("."))
        Else
            Fun_整数部分 = str数値
        End If
    End Function
    '-------------------------------------------------------------------------------
    ' 機能      : 数値文字列の小数部分を取得
    ' 返り値    : 小数部分
    '-------------------------------------------------------------------------------
    Private Function Fun_小数部分(ByVal str数値 As String) As String
        ' Returns the text after the first "."; e.g. "12.50" gives "50", and text with no "."
        ' gives "".
        If InStr(str数値, ".") > 0 Then
            Fun_小数部分 = str数値.Substring(str数値.IndexOf(".") + 1)
        Else
            Fun_小数部分 = ""
        End If
    End Function

    '-------------------------------------------------------------------------------
    ' 機能      : 画面初期設定
    ' 返り値    : なし
    '-------------------------------------------------------------------------------
    Private Sub Sub_画面初期設定()

        ' Sub_SetEnterSendTabKey is applied to the whole form before any spread is configured.
        Call Sub_SetEnterSendTabKey(Me)

        ' Every report spread gets the common setup first, so the combo boxes and column settings
        ' below are applied on top of it.
        Call Sub_Spread設定(Me.spr報告書01_登記の目的)
        Call Sub_Spread設定(Me.spr報告書02_一棟の建物の形態)
        Call Sub_Spread設定(Me.spr報告書02_建物敷地)
        Call Sub_Spread設定(Me.spr報告書02_専有部分)
        Call Sub_Spread設定(Me.spr報告書03_登記名義人等)
        Call Sub_Spread設定(Me.spr報告書04_登記原因)
        Call Sub_Spread設定(Me.spr報告書05_資料)
        Call Sub_Spread設定(Me.spr報告書06_分析)
        Call Sub_Spread設定(Me.spr報告書07_現地の状況)

        Call Sub_SetSprComboBox(Me.spr報告書01_登記の目的.Sheets(0), 4, 2, 255, True, "【区分】登記の目的") '登記の目的

        ' Columns 0 and 1 are hidden but still hold the numbers the row-deletion handler reads.
        With Me.spr報告書02_一棟の建物の形態.Sheets(0)
            .Columns(0).Visible = False
            .Columns(1).Visible = False
        End With

        Call Sub_SetSprComboBox(Me.spr報告書02_一棟の建物の形態.Sheets(0), 1, 11, 255, True, "【区分】区分形態")  '区分形態
        Call Sub_SetSprComboBox屋根の種類(Me.spr報告書02_一棟の建物の形態.Sheets(0), 5, 5, 255, True)          '屋根の種類
        Call Sub_SetSprComboBox(Me.spr報告書02_一棟の建物の形態.Sheets(0), 4, 5, 255, True, "構成材料")         '構成材料
        Call Sub_SetSprComboBox(Me.spr報告書02_一棟の建物の形態.Sheets(0), 8, 11, 255, True, "【区分】登記原因")  '登記原因

        ' Combo boxes for the site and exclusive-part spreads are set on Sheets(1), while rows are
        ' edited and deleted on Sheets(0).
        Call Sub_SetSprComboBox(Me.spr報告書02_建物敷地.Sheets(1), 3, 7, 255, True, "【土地】地目")    'スプレッドに登録（土地・地目）
        Call Sub_SetSprComboBox(Me.spr報告書02_建物敷地.Sheets(1), 7, 14, 255, True, "【区分】登記原因") '登記原因  

        ' Sheets(0) is emptied, given one frozen header row and filled by Sub_SprRowsCopy; hidden
        ' columns 0 to 2 include column 1, whose codes drive row deletion.
        With Me.spr報告書02_建物敷地.Sheets(0)
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .RowCount = 0                           '初期行削除
            .RowCount = 1                           'ヘッダー用の行を設定
            .FrozenRowCount = 1
            Call Sub_SprRowsCopy(Me.spr報告書02_建物敷地, 1, 0, 0, 1, 0)           '初期行設定(1行目にヘッダーまでコピーし、ヘッダー自体削除）
            Me.txt02敷地数.Text = ROW_02建物敷地.地積.GetHashCode.ToString
        End With

        Call Sub_SetSprComboBox(Me.spr報告書02_専有部分.Sheets(1), 2, 5, 255, True, "主附の別及び符号") '主附の別及び符号
        Call Sub_SetSprComboBox建物種類(Me.spr報告書02_専有部分.Sheets(1), 4, 5, 255, True)        '建物種類　 'スプレッドに登録

        Call Sub_SetSprComboBox建物種類(Me.spr報告書02_専有部分.Sheets(1), 4, 5, 255, True)          '建物種類　区分建物も同様
        Call Sub_SetSprComboBox(Me.spr報告書02_専有部分.Sheets(1), 12, 5, 255, True, "【区分】申請人符号") 
        Me.spr報告書02_専有部分.Sheets(1).Cells(12, 5).HorizontalAlignment = CellHorizontalAlignment.Left

        Call Sub_SetSprComboBox(Me.spr報告書02_専有部分.Sheets(1), 7, 14, 255, True, "【区分】登記原因") '登記原因  
        Call Sub_SetSprComboBox(Me.spr報告書02_専有部分.Sheets(1), 11, 14, 255, True, "【区分】登記原因") '登記原因  

        ' Same preparation as the site spread, with its own combo boxes set on Sheets(1) above.
        With Me.spr報告書02_専有部分.Sheets(0)
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .RowCount = 0                           '初期行削除
            .RowCount = 1                           'ヘッダー用の行を設定
            .FrozenRowCount = 1
            Call Sub_SprRowsCopy(Me.spr報告書02_専有部分, 1, 0, 0, 1, 0)           '初期行設定(1行目にヘッダーまでコピーし、ヘッダー自体削除）
            Me.txt02敷地数.Text = ROW_02専有部分.種類.GetHashCode.ToString
        End With

        ' The holder spread starts with no rows; its combo boxes are set on the separate _雛形
        ' spread instead.
        With Me.spr報告書03_登記名義人等.Sheets(0)         'Sheets(0)
            .Columns(0).Visible = False
            .RowCount = 0
        End With

        Call Sub_SetSprComboBox(Me.spr報告書03_登記名義人等_雛形, 3, 10, 255, True, "本人確認方法") '本人確認方法
        Call Sub_SetSprComboBox(Me.spr報告書03_登記名義人等_雛形, 1, 1, 255, True, "【区分】申請人符号")          '申請人符号
        Me.spr報告書03_登記名義人等_雛形.Cells(1, 1).HorizontalAlignment = CellHorizontalAlignment.Center

        Call Sub_SetSprComboBox(Me.spr報告書04_登記原因.Sheets(0), -1, 1, 255, True, "【区分】登記原因") '登記原因

        ' Sheets(1) of this spread gets combo boxes in column 11 at rows 22, 23, 43, 50, 51 and
        ' 52, all centred except row 43.
        With Me.spr報告書07_現地の状況
            Call Sub_SetSprComboBox(.Sheets(1), 22, 11, 255, True, "構成材料")               '構成材料
            .Sheets(1).Cells(22, 11).HorizontalAlignment = CellHorizontalAlignment.Center

            Call Sub_SetSprComboBox屋根の種類(.Sheets(1), 23, 11, 255, True)         '屋根の種類
            .Sheets(1).Cells(23, 11).HorizontalAlignment = CellHorizontalAlignment.Center

            Call Sub_SetSprComboBox(.Sheets(1), 43, 11, 255, True, "主附の別及び符号") '主附の別及び符号

            Call Sub_SetSprComboBox建物種類(.Sheets(1), 50, 11, 255, True)         '建物種類　
            .Sheets(1).Cells(50, 11).HorizontalAlignment = CellHorizontalAlignment.Center

            Call Sub_SetSprComboBox(.Sheets(1), 51, 11, 255, True, "構成材料")               '構成材料
            .Sheets(1).Cells(51, 11).HorizontalAlignment = CellHorizontalAlignment.Center

            Call Sub_SetSprComboBox屋根の種類(.Sheets(1), 52, 11, 255, True)         '屋根の種類
            .Sheets(1).Cells(52, 11).HorizontalAlignment = CellHorizontalAlignment.Center

        End With

        ' Sheets(0) starts empty with columns 0 to 4 hidden; row deletion reads the line number in
        ' column 0 and the survey type in column 1.
        With Me.spr報告書07_現地の状況.Sheets(0)
            .RowCount = 0
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
        End With

        ' These run last, after every spread has been prepared.
        Call Sub_敷地数反映02()        '２（２）敷地権の目的たる土地
        Call Sub_専有部分数反映02()    '２（４）専有部分の建物の表示
        Call Sub_名義人数反映03()      '調査報告書出力時追加　３　登記記録に関する事項２，３のコンボに値を入れる 2015/04/27

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : SQL作成（調査報告書詳細に登録）
    ' 備考      : 2015/04/22
    '-------------------------------------------------------------------------------
    Private Function Fun_調査報告書詳細登録SQL(ByVal int章 As Integer, ByVal str項目 As String, _
                                      ByVal int行番号 As Integer, ByVal str内容 As String) As String

        Dim strSQL As New StringBuilder

        strSQL.Length = 0

        ' Builds one INSERT for a single row of 調査報告書詳細, keyed by ID, report number, chapter, item
        ' and line number.
        strSQL.AppendLine("INSERT INTO 調査報告書詳細 ")
        strSQL.AppendLine("(ID, 報告書番号, 章, 項目, 行番号, 内容")
        strSQL.AppendLine(") VALUES (")

        ' The ID global goes in unquoted as a number, while text values are wrapped in single
        ' quotes with embedded quotes doubled, e.g. a'b becomes 'a''b'.
        strSQL.AppendLine(G_選択土地家屋調査士 & ", ")
        strSQL.AppendLine("'" & G_報告書番号.Replace("'", "''") & "', ")
        ' Chapter and line number go in as bare integers from ToString.
        strSQL.AppendLine("" & int章.ToString & ", ")
        strSQL.AppendLine("'" & str項目.Replace("'", "''") & "', ")
        strSQL.AppendLine("" & int行番号.ToString & ", ")
        strSQL.AppendLine("'" & str内容.Replace("'", "''") & "')")

        Fun_調査報告書詳細登録SQL = strSQL.ToString


    End Function

    '-------------------------------------------------------------------------------
    ' 機能      : SQL作成（調査報告書画像情報　削除）
    ' 備考      : 2015/04/22
    '-------------------------------------------------------------------------------
    Private Function Fun_調査報告書画像情報削除SQL(ByVal int章 As Integer, _
                                                      ByVal int行番号 As Integer) As String

        Dim strSQL As New StringBuilder

        strSQL.Length = 0

        ' Deletes every image row matching the ID, report number, chapter and line number; no
        ' other column narrows the match.
        strSQL.AppendLine("DELETE FROM 調査報告書画像情報 ")
        strSQL.AppendLine("WHERE  ")

        strSQL.AppendLine("     ID=" & G_選択土地家屋調査士 & " ")
        strSQL.AppendLine(" AND 報告書番号='" & G_報告書番号.Replace("'", "''") & "' ")
        strSQL.AppendLine(" AND 章=" & int章.ToString & " ")
        strSQL.AppendLine(" AND 行番号=" & int行番号.ToString & " ")

        Fun_調査報告書画像情報削除SQL = strSQL.ToString

    End Function

    '-------------------------------------------------------------------------------
    ' 機能      : SQL作成（調査報告書 行番号のみ変更（その他は変更なし）
    ' 備考      : 2015/04/27
    '-------------------------------------------------------------------------------
    Private Function Fun_調査報告書画像情報_行番号変更SQL(ByVal int章 As Integer, _
                                                ByVal int行番号 As Integer, _
                                                ByVal int変更前行番号 As Integer) As String
        Dim strSQL As New StringBuilder

        strSQL.Length = 0

        strSQL.AppendLine("UPDATE 調査報告書画像情報 ")
        strSQL.AppendLine("SET 行番号 =" & int行番号.ToString & " ")
        strSQL.AppendLine("WHERE  ")
        strSQL.AppendLine("     ID=" & G_選択土地家屋調査士 & " ")
        strSQL.AppendLine(" AND 報告書番号='" & G_報告書番号.Replace("'", "''") & "' ")
        strSQL.AppendLine(" AND 章=" & int章.ToString & " ")
        strSQL.AppendLine(" AND 行番号=" & int変更前行番号.ToString & " ")

        Fun_調査報告書画像情報_行番号変更SQL = strSQL.ToString

    End Function

End Class
