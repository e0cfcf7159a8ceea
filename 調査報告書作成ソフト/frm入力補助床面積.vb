''' <summary>
''' Lets the user enter floor labels and floor areas for a property in a two-column spread grid and
''' returns them to the caller. On load it parses G_貼付文字列, or builds default rows from G_str構造, and
''' picks the ground and basement floor counts in the combos. Changing a combo or the 階 / 階部分 radios
''' rewrites the floor labels through Sub_階設定. The bo処理中 flag is raised around programmatic control
''' changes so those handlers skip that rewrite. 決定 checks the rows, writes the joined result and
''' total to G_貼付文字列, writes the structure text to G_貼付文字列2, and clears G_FlgCancel, which the
''' caller reads to tell 決定 from a plain close.
''' </summary>
Friend Class frm入力補助床面積

    ''' <summary>
    ''' Property kind the caller sets in G_str物件種類; only 区分建物 changes how labels are parsed and
    ''' built (the "部分" suffix and the floor-mode radios).
    ''' </summary>
    Friend Enum G_enm不動産区分
        土地 = 0
        建物 = 1
        区分建物 = 2
    End Enum

    ''' <summary>
    ''' Column indexes in the grid: column 0 holds the floor label, column 1 the floor area.
    ''' </summary>
    Private Const COL_階数 As Integer = 0
    Private Const COL_床面積 As Integer = 1

    ''' <summary>
    ''' Separates a floor label from its area inside one entry of the result string built in
    ''' btn決定_Click.
    ''' </summary>
    Friend str区切り As String = vbTab                              '区切り文字（タブ）
    ''' <summary>
    ''' Separates one floor entry from the next, both when G_貼付文字列 is split on load and when it is
    ''' joined on 決定.
    ''' </summary>
    Friend str階区切り As String = "　"                              '区切り文字（全角スペース）
    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load and Sub_床面積表示 branch on it.
    ''' </summary>
    Friend G_str物件種類 As G_enm不動産区分                             '不動産区分保持
    ''' <summary>
    ''' Set by the caller; when True, double-clicking an area cell opens the numeric input helper.
    ''' </summary>
    Friend G_bln自動入力補助 As Boolean = False                     'フィールドクリックで自動で画面表示
    Friend G_str構造 As String                                      '構造保持
    ''' <summary>
    ''' True while the code changes combos or radios itself, so their change handlers return before
    ''' calling Sub_階設定.
    ''' </summary>
    Private bo処理中 As Boolean                                     'コンボ処理中
    ''' <summary>
    ''' Checked together with G_bln自動入力補助 in sub床面積自動入力補助; either flag being True enables the
    ''' double-click helper.
    ''' </summary>
    Private bln自動入力補助 As Boolean                                'フィールドクリックで自動で画面表示
    ''' <summary>
    ''' Set to 1 in Load only for a unit building with 専有部分; it enables the per-row "部分" mode in
    ''' Sub_階設定 and the radio handling in Sub_床面積表示.
    ''' </summary>
    Private mint階設定フラグ As Integer                             '0：区分建物以外、1：区分建物
    ''' <summary>
    ''' Set by the caller; for a unit building it decides whether the 階 / 階部分 radios are shown.
    ''' </summary>
    Friend G_bln専有部分 As Boolean                                 '専有部分フラグ

    ''' <summary>
    ''' Load re-raises any exception to the code that shows the form instead of reporting it here.
    ''' </summary>
    Private Sub frm床面積_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strMsgTitle As String = ""                          'メッセージタイトル

        Try
            Me.Icon = mdiMain.Icon
            Call Sub_SetEnterSendTabKey(Me)
            Call Sub_SprMapEventDisable(spr床面積)
            ' The right-click menu takes these items over; on Mono an item still held by the drop-down
            ' that AddRange filled is not drawn there.
            mnu床面積.DropDownItems.Clear()

            '物件種類により操作制限
            mint階設定フラグ = 0
            ' Only a unit building with 専有部分 shows both radios, starting in 部分 mode. A unit
            ' building without it hides them with 階 checked, and any other kind hides both.
            Select Case G_str物件種類
                Case G_enm不動産区分.区分建物
                    If G_bln専有部分 = True Then
                        mint階設定フラグ = 1
                        rad階.Visible = True
                        rad階部分.Visible = True
                        rad階部分.Checked = True
                    Else
                        rad階.Visible = False
                        rad階.Checked = True
                        rad階部分.Visible = False
                    End If
                Case Else
                    rad階.Visible = False
                    rad階部分.Visible = False
            End Select

            '地上地下コンボ
            Call Sub_コンボ地上階数設定(cmb地上)               '地上階数（０～６０）
            ' The combos must be filled before Sub_床面積表示, which selects items in them by floor
            ' count.
            Call Sub_コンボ地下階数設定(cmb地下)               '地下階数（０～５）

            ' Sub_床面積表示 sets the row count to exactly the rows it fills, so the blank rows for new
            ' input are added only after it returns.
            Call Sub_床面積表示()

            With spr床面積.Sheets(0)
                .RowCount = .RowCount + 20
                ' Starts input on the area cell of the first row.
                .SetActiveCell(0, 1)
            End With

            ' Any close other than 決定 leaves G_FlgCancel True, which tells the caller the input
            ' was cancelled.
            G_FlgCancel = True

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub btn閉じる_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btn閉じる.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every row up to the last non-empty one, then builds the results. Each row becomes
    ''' label, tab, area formatted as 0.00; rows are joined with a full-width space; a vertical tab
    ''' and the area total follow.
    ''' </summary>
    Private Sub btn決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btn決定.Click
        Dim sglTotal As Double                  '床面積合計
        Dim strMsgTitle As String               'メッセージタイトル
        Dim strBuff As String = ""
        Dim str階 As String
        Dim str床面積 As String
        Dim i As Integer

        Try
            With spr床面積.Sheets(0)
                ' First pass only checks; the first bad row shows a message and returns, leaving
                ' the results and G_FlgCancel unchanged.
                For i = 0 To .NonEmptyRowCount - 1
                    ' VB's And binds tighter than Or, so this is true when exactly one of the two
                    ' cells in the row is filled.
                    If .Cells(i, COL_階数).Text <> "" And .Cells(i, COL_床面積).Text = "" Or .Cells(i, COL_階数).Text = "" And .Cells(i, COL_床面積).Text <> "" Then
                        MsgBox("階、床面積は対で入力してください。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' A row with both cells blank is rejected only when a later row is filled,
                    ' because the loop stops at NonEmptyRowCount.
                    If .Cells(i, COL_階数).Text = "" And .Cells(i, COL_床面積).Text = "" Then
                        MsgBox("空白行があります。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' IsNumeric lets the area accept any number the platform can parse, before it
                    ' is reformatted to two decimals below.
                    If Not IsNumeric(.Cells(i, COL_床面積).Text) Then
                        MsgBox("床面積は数字で入力してください。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Next
            End With


            With spr床面積.Sheets(0)

                For i = 0 To .NonEmptyRowCount - 1
                    str階 = .Cells(i, COL_階数).Text
                    str床面積 = .Cells(i, COL_床面積).Text

                    If strBuff = "" Then
                        ' Removing full-width spaces and tabs from the formatted area keeps it
                        ' from adding an extra split point when the string is parsed again.
                        strBuff = str階 & str区切り & Microsoft.VisualBasic.Compatibility.VB6.Format(str床面積, "0.00").Replace(str階区切り, "").Replace(str区切り, "")
                    Else
                        strBuff = strBuff & str階区切り & str階 & str区切り & Microsoft.VisualBasic.Compatibility.VB6.Format(str床面積, "0.00").Replace(str階区切り, "").Replace(str区切り, "")
                    End If

                    'Postgres対応
                    sglTotal = sglTotal + Val(Microsoft.VisualBasic.Compatibility.VB6.Format(str床面積, "0.00").Replace(str階区切り, "").Replace(str区切り, ""))

                Next
                ' The caller receives the joined rows and the area total in one string, split by a
                ' vertical tab.
                G_貼付文字列 = strBuff & vbVerticalTab & sglTotal.ToString


                '物件種類毎に構造平家建補正
                If cmb地下.Text <> "" Then
                    ' The structure text is built from the combo texts: for example basement "2階"
                    ' and ground "3階" give "地下2階付3階建", ground only gives "3階建", and both blank
                    ' give "".
                    If cmb地上.Text <> "" Then
                        G_貼付文字列2 = "地下" & cmb地下.Text & "付" & cmb地上.Text & "建"
                    Else
                        G_貼付文字列2 = "地下" & cmb地下.Text & "建"
                    End If
                Else
                    If cmb地上.Text <> "" Then
                        G_貼付文字列2 = cmb地上.Text & "建"
                    Else
                        G_貼付文字列2 = ""
                    End If
                End If

            End With

            ' Converting to full-width first lets half-width and full-width digits both match, so
            ' a one-floor building is written as 平家建.
            If StrConv(G_貼付文字列2, VbStrConv.Wide) = "１階建" OrElse StrConv(G_貼付文字列2, VbStrConv.Wide) = "１階部分" Then
                G_貼付文字列2 = "平家建"
            End If

            ' Clearing the cancel flag tells the caller that G_貼付文字列 and G_貼付文字列2 hold new
            ' results.
            G_FlgCancel = False
            Me.Close()

        Catch ex As Exception
            strMsgTitle = "決定処理エラー"
            Call Sub_ErrMsg(strMsgTitle, Err)
        End Try
    End Sub

    ''' <summary>
    ''' Mode -1 tells Sub_階設定 that the basement combo changed.
    ''' </summary>
    Private Sub cmb地下_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb地下.SelectedIndexChanged
        Try
            If bo処理中 = True Then Exit Sub
            Call Sub_階設定(-1)

        Catch ex As Exception
            Call Sub_ErrMsg("cmb地下 SelectedIndexChanged処理エラー", Err)
        End Try
    End Sub

    Private Sub cmb地上_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb地上.SelectedIndexChanged
        Try
            If bo処理中 = True Then Exit Sub
            ' Mode 1 tells Sub_階設定 that the ground combo changed.
            Call Sub_階設定(1)

        Catch ex As Exception
            Call Sub_ErrMsg("cmb地上 SelectedIndexChanged処理エラー", Err)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the newly checked and the unchecked radio, so only the checked
    ''' one calls Sub_階設定. In 部分 mode with the flag at 1, mode 0 leaves the grid unchanged.
    ''' </summary>
    Private Sub rad階_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rad階.CheckedChanged
        Try
            If bo処理中 = True Then Exit Sub
            If eventSender.Checked Then
                Call Sub_階設定()
            End If

        Catch ex As Exception
            Call Sub_ErrMsg("rad階 CheckedChanged処理エラー", Err)
        End Try
    End Sub

    Private Sub rad階部分_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rad階部分.CheckedChanged
        Try
            If bo処理中 = True Then Exit Sub
            If eventSender.Checked Then
                Call Sub_階設定()
            End If

        Catch ex As Exception
            Call Sub_ErrMsg("rad階部分 CheckedChanged処理エラー", Err)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the selection by hand: a column-header click does nothing, a row-header click selects
    ''' both cells of that row, and any other click selects one cell. A right click then opens the
    ''' custom menu.
    ''' </summary>
    Private Sub spr床面積_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr床面積.CellClick
        Dim ContextMenuS As New ContextMenuStrip
        Try
            If e.ColumnHeader Then
                Exit Sub
            ElseIf e.RowHeader Then
                spr床面積.Sheets(0).SetActiveCell(e.Row, 0)
                spr床面積.Sheets(0).AddSelection(e.Row, 0, 1, 2)
            Else
                spr床面積.Sheets(0).SetActiveCell(e.Row, e.Column)
                spr床面積.Sheets(0).AddSelection(e.Row, e.Column, 1, 1)
            End If

            If e.Button = MouseButtons.Right Then
                With spr床面積.Sheets(0)
                    .SetActiveCell(e.Row, e.Column)
                    Call Sub_Spread右クリック()
                End With
            End If
        Catch ex As Exception
            Call Sub_ErrMsg("spr床面積 CellClickエラー", Err)
        Finally
            ContextMenuS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds and shows the grid's right-click menu at the mouse position; it is called from a
    ''' cell click and from the editing control's MouseDown.
    ''' </summary>
    Private Sub Sub_Spread右クリック()
        Dim Appositionct As Point
        ' Static keeps one menu instance across calls; its items are cleared and re-added each
        ' time so their order and visibility match the current column.
        Static ContextMenuS As New ContextMenuStrip

        With spr床面積.Sheets(0)
            .AddSelection(.ActiveRowIndex, .ActiveColumnIndex, 1, 1)     '選択範囲を保持

            ContextMenuS.Items.Clear()
            ContextMenuS.Items.Add(mnu数字入力)
            ContextMenuS.Items.Add(mnu一括入力)
            ContextMenuS.Items.Add(mnuLine0)
            ContextMenuS.Items.Add(mnuコピー)
            ContextMenuS.Items.Add(mnu貼付け)
            ContextMenuS.Items.Add(mnuクリア)
            ContextMenuS.Items.Add(mnuLine1)
            ContextMenuS.Items.Add(mnu最終行追加)

            '列毎にメニュー設定
            Select Case .ActiveColumnIndex
                ' Numeric input is offered only for the area column; its separator is hidden along
                ' with it so no stray line is left.
                Case COL_階数
                    mnu数字入力.Visible = False
                    mnuLine0.Visible = False
                Case COL_床面積
                    mnu数字入力.Visible = True
                    mnuLine0.Visible = True
            End Select
            ' Cursor.Position is in screen coordinates, so it is converted to form client
            ' coordinates because Show is called relative to the form.
            Appositionct = System.Windows.Forms.Cursor.Position         'マウスの座標を保持
            Appositionct = Me.PointToClient(Appositionct)
            ContextMenuS.Show(Me, Appositionct.X, Appositionct.Y)
        End With
    End Sub

    ''' <summary>
    ''' Only a left double-click opens the numeric helper, and only when one of the auto-input flags
    ''' is set; any error here is dropped.
    ''' </summary>
    Private Sub spr床面積_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr床面積.CellDoubleClick
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                Call sub床面積自動入力補助(e.Column)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the handlers added in EditModeOn so they do not pile up on the editing control
    ''' across edits, and turns the IME off again.
    ''' </summary>
    Private Sub spr床面積_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr床面積.EditModeOff
        RemoveHandler spr床面積.EditingControl.PreviewKeyDown, AddressOf spr床面積_PreviewKeyDown
        RemoveHandler spr床面積.EditingControl.MouseDown, AddressOf spr床面積_MouseDown
        ChangeIMEMode(spr床面積.Handle, 0)
    End Sub

    ''' <summary>
    ''' The handlers are attached to the editing control, because key and mouse events go to it
    ''' while a cell is being edited.
    ''' </summary>
    Private Sub spr床面積_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spr床面積.EditModeOn
        AddHandler spr床面積.EditingControl.PreviewKeyDown, AddressOf spr床面積_PreviewKeyDown
        ' An empty context menu replaces the editor's own, so a right click during editing shows
        ' this form's menu through spr床面積_MouseDown.
        spr床面積.EditingControl.ContextMenuStrip = New ContextMenuStrip
        AddHandler spr床面積.EditingControl.MouseDown, AddressOf spr床面積_MouseDown
        If spr床面積.Sheets(0).ActiveRowIndex < 0 Then
            Exit Sub
        End If
        ' IME is turned on for the floor column, which takes Japanese labels such as 階, and off
        ' for the numeric area column.
        If spr床面積.Sheets(0).ActiveColumnIndex = COL_階数 Then
            ChangeIMEMode(spr床面積.Handle, 1)               're-on
        ElseIf spr床面積.Sheets(0).ActiveColumnIndex = COL_床面積 Then
            ChangeIMEMode(spr床面積.Handle, 0)               're-off
        End If
    End Sub

    Private Sub spr床面積_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Sub_Spread右クリック()
        End If
    End Sub

    ''' <summary>
    ''' Wired both to the grid and, during editing, to the editing control, so Enter moves to the
    ''' next cell like Tab in either state.
    ''' </summary>
    Private Sub spr床面積_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spr床面積.PreviewKeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Adds 10 blank rows at the bottom, for input beyond the 20 spare rows added on load.
    ''' </summary>
    Private Sub mnu最終行追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu最終行追加.Click
        Try
            spr床面積.Sheets(0).RowCount = spr床面積.Sheets(0).RowCount + 10

        Catch ex As Exception
            Call Sub_ErrMsg("最終行追加処理エラー", Err)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the grid's first selected range.
    ''' </summary>
    Friend Sub mnuクリア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuクリア.Click
        Try
            Call Sub_mnuクリア(spr床面積, 0)

        Catch ex As Exception
            Call Sub_ErrMsg("クリア処理エラー", Err)
        End Try
    End Sub

    Friend Sub mnuコピー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuコピー.Click
        Try
            spr床面積.Sheets(0).ClipboardCopy()

        Catch ex As Exception
            Call Sub_ErrMsg("コピー処理エラー", Err)
        End Try
    End Sub

    Friend Sub mnu貼付け_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu貼付け.Click
        Try
            ' Pastes values only, so clipboard formatting does not change the grid's cells.
            spr床面積.Sheets(0).ClipboardPaste(FarPoint.Win.Spread.ClipboardPasteOptions.Values)

        Catch ex As Exception
            Call Sub_ErrMsg("貼付け処理エラー", Err)
        End Try
    End Sub

    Friend Sub mnu数字入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu数字入力.Click
        Dim bln As Boolean      'G_FlgCancel一時保存

        Try
            With Me
                'モード変数(G_FlgCancel)を退避
                bln = G_FlgCancel
                ' The numeric dialog sets G_FlgCancel for its own result; the saved value is
                ' restored afterwards so this form's own cancel state for its caller is not lost.
                Call .Sub_入力補助表示_数字_SpreadCell(Me, spr床面積, spr床面積.Sheets(0).ActiveRowIndex, COL_床面積, True, False)
                G_FlgCancel = bln
            End With

        Catch ex As Exception
            Call Sub_ErrMsg("入力補助(数字)処理エラー", Err)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 処理概要: 選択中の以下全行に現在文字列を一括入力
    '-------------------------------------------------------------------------------
    Private Sub mnu一括入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu一括入力.Click

        Dim str As String
        Dim str一括入力 As String
        Dim int現在行 As Integer
        Dim intMaxRowIndex As Integer
        Dim i As Integer

        ' Worked example: with the active row at index 1 and NonEmptyRowCount 4, rows 2 and 3 get
        ' the active row's area. Nothing is written when the active row is the last filled row,
        ' when at most one row is filled, or when the active area cell is empty.
        With spr床面積.Sheets(0)
            str = .Cells(.ActiveRowIndex, COL_床面積).Text

            If str.Length > 0 Then
                If .NonEmptyRowCount > 1 Then
                    int現在行 = .ActiveRowIndex + 1
                    intMaxRowIndex = .NonEmptyRowCount - 1
                    If intMaxRowIndex >= int現在行 Then
                        str一括入力 = ""
                        For i = int現在行 To intMaxRowIndex
                            If int現在行 = i Then
                                str一括入力 = str
                            Else
                                str一括入力 = str一括入力 & vbCrLf & str
                            End If
                        Next
                        ' SetClip takes line-separated text, so one call fills the rows from the
                        ' one below the active row down to the last filled row.
                        .SetClip(int現在行, COL_床面積, intMaxRowIndex - int現在行 + 1, 1, str一括入力)
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the grid from G_貼付文字列 and sets the floor combos and radios. When that string is empty
    ''' it builds default floor rows from G_str構造 instead. flgFirst stays True only when no row was
    ''' parsed, and blnBuiti records whether "部分" labels were found.
    ''' </summary>
    Private Sub Sub_床面積表示()
        'G_貼付文字列:全Text
        'G_貼付文字列2:構造（地上・地下階数）

        Dim i As Integer                'ループカウンタ
        Dim j As Integer                'ループカウンタ
        Dim CntRow As Integer

        Dim strRet As String = ""                   '結果文字列
        Dim strRet2 As String = ""                   '結果文字列2
        Dim str1ST As String = ""                  '結果文字列(階部分)
        Dim str2ND As String = ""                  '結果文字列(床面積)
        Dim lng階全角数 As Integer              '全角文字数
        Dim flgFirst As Boolean                 '初回
        Dim blnBuiti As Boolean                 '全部分設定フラグ True:全部分
        Dim lng地上 As Integer                  '地上
        Dim lng地下 As Integer                  '地下
        Dim lngStr As String                    'G_貼付文字列2 地下・地上階数確認用 取得文字列

        Try
            'SpreadセルにG_貼付文字列を表示
            spr床面積.Sheets(0).RowCount = 0

            '初期化
            CntRow = 0
            ' flgFirst stays True only when no row is parsed, which makes the default rows at the
            ' end run.
            flgFirst = True
            blnBuiti = False
            lng地上 = 0
            lng地下 = 0

            '階部分セット
            strRet = G_貼付文字列
            ' An empty input sets blnBuiti, so a unit building with 専有部分 starts in 部分 mode unless
            ' the structure is 平家建.
            If strRet = "" Then     '値が無いなら前回までと返還方法が違うため
                blnBuiti = True
            End If
            ' Each entry before a full-width space is one row; the loop takes entries off the
            ' front until no separator remains, and the remainder is handled after the loop.
            lng階全角数 = InStr(strRet, "　")
            Do While lng階全角数 > 0
                spr床面積.Sheets(0).RowCount = spr床面積.Sheets(0).RowCount + 1     'データ行数確定済のため、逐一設定
                strRet2 = Microsoft.VisualBasic.Left(strRet, lng階全角数 - 1)

                '物件種類毎に処理
                Select Case G_str物件種類
                    Case G_enm不動産区分.区分建物
                        ' For a unit building a label ending in 部分 is taken first: InStr points at
                        ' 部, so Left(i + 1) keeps "…部分" and the area starts at i + 2. For example
                        ' "1階部分30.00" gives "1階部分" and "30.00".
                        i = InStr(strRet2, "部分")
                        If i > 0 Then       '部分の場合
                            str1ST = Microsoft.VisualBasic.Left(strRet2, i + 1)
                            str2ND = Mid(strRet2, i + 2)
                            blnBuiti = True
                        Else
                            ' Otherwise the label runs through the first 階 and the rest is the
                            ' area, for example "地下1階12.50" gives "地下1階" and "12.50".
                            i = InStr(strRet2, "階")
                            str1ST = Microsoft.VisualBasic.Left(strRet2, i)
                            str2ND = Mid(strRet2, i + 1)
                        End If
                    Case Else
                        i = InStr(strRet2, "階")
                        str1ST = Microsoft.VisualBasic.Left(strRet2, i)
                        str2ND = Mid(strRet2, i + 1)
                End Select

                With spr床面積.Sheets(0)
                    ' Labels are stored in half-width form.
                    .Cells(CntRow, COL_階数).Text = StrConv(str1ST, VbStrConv.Narrow)
                    .Cells(CntRow, COL_床面積).Text = str2ND
                End With

                'Postgres対応
                If InStr(str1ST, "下") <> 0 Then            '地下計算
                    lng地下 = lng地下 + 1
                Else
                    lng地上 = lng地上 + 1                   '地上計算
                End If

                ' Each row whose label contains 下 counts as a basement floor and any other as a
                ' ground floor; these counts later select the combo items.
                strRet = Mid(strRet, lng階全角数 + 1)
                lng階全角数 = InStr(strRet, "　")
                CntRow = CntRow + 1

                flgFirst = False
            Loop

            ' A non-empty remainder is the last entry, which has no trailing separator.
            If strRet <> "" Then
                spr床面積.Sheets(0).RowCount = spr床面積.Sheets(0).RowCount + 1     'データ行数確定済のため、逐一設定
                strRet2 = strRet

                '物件種類毎に処理
                Select Case G_str物件種類
                    Case G_enm不動産区分.区分建物
                        i = InStr(strRet2, "部分")
                        If i > 0 Then       '部分の場合
                            str1ST = Microsoft.VisualBasic.Left(strRet2, i + 1)
                            str2ND = Mid(strRet2, i + 2)
                            blnBuiti = True
                        Else
                            i = InStr(strRet2, "階")
                            str1ST = Microsoft.VisualBasic.Left(strRet2, i)
                            str2ND = Mid(strRet2, i + 1)
                        End If
                    Case Else
                        i = InStr(strRet2, "階")
                        str1ST = Microsoft.VisualBasic.Left(strRet2, i)
                        str2ND = Mid(strRet2, i + 1)
                End Select

                'Postgres対応
                If InStr(str1ST, "下") <> 0 Then            '地下計算
                    lng地下 = lng地下 + 1
                Else
                    lng地上 = lng地上 + 1
                End If

                With spr床面積.Sheets(0)
                    .Cells(CntRow, COL_階数).Text = StrConv(str1ST, VbStrConv.Narrow)
                    .Cells(CntRow, COL_床面積).Text = str2ND
                End With

                flgFirst = False
            Else
                ' When no entry is left over, the floor counts come from the structure text
                ' instead: for example "地下1階付3階建" gives basement 1 and ground 3, and 平家 is read as
                ' 1.
                lngStr = G_貼付文字列2

                '文字列から地上地下階数を検索
                If InStr(lngStr, "階付") > 0 Then
                    '地下
                    lng地下 = CLng(Val(Microsoft.VisualBasic.Left(lngStr, InStr(lngStr, "階付")).Replace("地下", "").Replace("階", "")))
                    '地上
                    lng地上 = CLng(Val(Mid(lngStr, InStr(lngStr, "階付") + 2).Replace("平家", "1").Replace("建", "").Replace("階", "")))
                Else
                    ' Without 階付 only the ground count is read, so any basement count from the
                    ' loop stays.
                    If lngStr Is Nothing OrElse lngStr.TrimEnd() = "" Then
                        lng地上 = 0
                    Else
                        '地上
                        lng地上 = CLng(Val(lngStr.Replace("平家", "1").Replace("建", "").Replace("階", "")))
                    End If
                End If
            End If

            '# 04/12/21 個別要望 区分建物：１Ｆを選択して終了後、再度開いた時に１Ｆが選択されていない
            '　　　　　　　　　　　　　 対応方法 区分建物の場合は「新設されたものに関する事項」を使わないため、
            '　　　　　　　　　　　　　　常に「既存建物の表示内容」のフラグが立っている状態とする。
            If mint階設定フラグ = 1 And blnBuiti And G_str構造 <> "平家建" Then
                '区分建物
                bo処理中 = True
                ' A unit building with 専有部分 whose rows carry 部分 checks the 部分 radio under the
                ' guard and returns, so the combos and default rows below are left as they are.
                rad階部分.Checked = True
                bo処理中 = False
                Exit Sub
            ElseIf mint階設定フラグ = 1 Then
                '区分建物
                If blnBuiti = False Then
                    ' With no 部分 rows, 階 mode is checked under the guard so no label rewrite is
                    ' triggered.
                    bo処理中 = True
                    rad階.Checked = True
                    bo処理中 = False
                End If
            End If

            ' Combo item n stands for n floors, so the count is used directly as SelectedIndex;
            ' counts outside 1–60 above ground or 1–5 below leave the combo alone.
            If lng地上 > 0 Then
                bo処理中 = True
                If lng地上 > 0 And lng地上 <= 60 Then
                    cmb地上.SelectedIndex = lng地上
                End If
                bo処理中 = False
            End If

            If lng地下 > 0 Then
                bo処理中 = True
                If lng地下 > 0 And lng地下 <= 5 Then
                    cmb地下.SelectedIndex = lng地下
                End If
                bo処理中 = False
            End If

            ' A one-storey unit building always uses plain 階 labels.
            If G_str構造 = "平家建" And G_str物件種類 = G_enm不動産区分.区分建物 Then
                blnBuiti = False
            End If

            ' These radio changes are not guarded, so if a check state changes its handler runs
            ' Sub_階設定, which in 階 mode rewrites the labels from the combos.
            If blnBuiti Then
                rad階部分.Checked = True
            Else
                rad階.Checked = True
            End If

            ' Runs only when G_貼付文字列 gave no rows; default labels are then built from the
            ' structure text, and nothing is built when that text is empty.
            If flgFirst Then
                If G_str構造 <> "" Then
                    '平家構造の素土地
                    With spr床面積.Sheets(0)
                        If G_str構造 = "平家建" Then
                            ' A one-storey building gets a single row, and selecting combo item 1
                            ' is not guarded, so its handler also runs.
                            .RowCount = 1
                            If G_str物件種類 = G_enm不動産区分.区分建物 Then
                                .Cells(0, COL_階数).Text = "1階部分"
                            Else
                                .Cells(0, COL_階数).Text = "1階"
                            End If
                            cmb地上.SelectedIndex = 1
                        Else
                            '物件種類毎に処理
                            If G_str物件種類 = G_enm不動産区分.区分建物 Then
                                blnBuiti = True
                            Else
                                blnBuiti = False
                            End If

                            ' Unit buildings get "部分" labels by default; any other kind gets plain
                            ' 階 labels.
                            Call Sub_地上地下階数取得(G_str構造, lng地上, lng地下)
                            j = 1

                            '地上
                            If lng地上 > 0 Then
                                ' RowCount is set to j on each step, so the grid ends up with
                                ' exactly the default rows. For "地下1階付3階建" rows 0–2 become 1階, 2階,
                                ' 3階 and j ends at 4.
                                For j = 1 To lng地上
                                    .RowCount = j
                                    If blnBuiti Then
                                        .Cells(j - 1, COL_階数).Text = StrConv(j, VbStrConv.Narrow) & "階部分"
                                    Else
                                        .Cells(j - 1, COL_階数).Text = StrConv(j, VbStrConv.Narrow) & "階"
                                    End If

                                Next
                                bo処理中 = True
                                If lng地上 > 0 And lng地上 <= 60 Then
                                    cmb地上.SelectedIndex = lng地上
                                End If
                                bo処理中 = False
                            End If
                            '地下
                            If lng地下 > 0 Then
                                Dim Cnt As Integer = 1
                                ' Basement rows continue after the ground rows; j is 1 when there
                                ' are no ground floors. In the example above row 3 becomes 地下1階.
                                For i = j To j + lng地下 - 1
                                    .RowCount = i
                                    If blnBuiti Then
                                        .Cells(i - 1, COL_階数).Text = "地下" & StrConv(Cnt, VbStrConv.Narrow) & "階部分"
                                    Else
                                        .Cells(i - 1, COL_階数).Text = "地下" & StrConv(Cnt, VbStrConv.Narrow) & "階"
                                    End If
                                    Cnt = Cnt + 1
                                Next
                                bo処理中 = True
                                If lng地下 > 0 And lng地下 <= 5 Then
                                    cmb地下.SelectedIndex = lng地下
                                End If
                                bo処理中 = False
                            End If
                        End If
                    End With
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '階数取得処理
    Private Sub Sub_地上地下階数取得(ByVal str階数 As String, ByRef lng地上 As Integer, ByRef lng地下 As Integer)
        ' Reads the ground and basement counts out of a structure text. With 付, the part before it
        ' holds the basement number between 下 and 階, and the part after it holds the ground number
        ' before 階. Without 付, a 下 means basement only. An output whose part is not found keeps
        ' the caller's value.
        Dim intKara階 As Integer    '付・階の位置
        Dim intKara下 As Integer    '下の位置
        Dim intKara地 As Integer    '階の位置
        Dim str地上 As String       '地上文字列
        Dim str地下 As String       '地下文字列

        Try

            'str階数から地上地下階数に変換動作
            intKara階 = InStr(str階数, "付")
            If intKara階 > 0 Then                           '地上、地下ある場合

                '地下
                str地下 = Microsoft.VisualBasic.Left(str階数, intKara階 - 1)             '地下部分文字列
                intKara下 = InStr(str地下, "下")
                intKara地 = InStr(str地下, "階")

                If intKara下 > 0 And intKara地 > 0 Then
                    If intKara地 > intKara下 Then
                        ' The digits are converted to half-width before Val, because Val reads
                        ' only half-width digits.
                        str地下 = Mid(str地下, intKara下 + 1, intKara地 - intKara下 - 1)
                        lng地下 = Val(StrConv(str地下, VbStrConv.Narrow))    '全角→半角
                    End If
                End If
                '地上
                str地上 = Mid(str階数, intKara階 + 1)
                intKara地 = InStr(str地上, "階")
                If intKara地 > 0 Then
                    str地上 = Mid(str地上, 1, intKara地 - 1)
                    lng地上 = Val(StrConv(str地上, VbStrConv.Narrow))    '全角→半角
                End If
            Else
                intKara階 = InStr(str階数, "階")
                If intKara階 > 0 Then
                    '地下
                    intKara下 = InStr(str階数, "下")
                    If intKara下 > 0 Then
                        ' Val reads only the leading digits, so a trailing 階 in the cut text is
                        ' ignored.
                        str地下 = Mid(str階数, intKara下 + 1, intKara階 - intKara下 + 1)
                        lng地下 = Val(StrConv(str地下, VbStrConv.Narrow))    '全角→半角
                    Else
                        '地上
                        str地上 = Mid(str階数, 1, intKara階 - 1)
                        ' Example: "３階建" gives "３", so the ground count is 3.
                        lng地上 = Val(StrConv(str地上, VbStrConv.Narrow))    '全角→半角
                    End If
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub sub床面積自動入力補助(ByVal intCol As Integer)
        Try
            ' Opens the numeric helper only for the area column and only when either auto-input
            ' flag is set.
            If bln自動入力補助 = False And G_bln自動入力補助 = False Then Exit Sub

            If intCol = 1 Then
                mnu数字入力_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites floor labels from the combos. In 部分 mode with the flag at 1, only the active row's
    ''' label is replaced, from whichever combo changed. In any other case every label is cleared
    ''' and rebuilt: ground floors from row 0, then basement floors.
    ''' </summary>
    Private Sub Sub_階設定(Optional ByVal intMode As Integer = 0)
        Dim i As Integer        '結果表示処理用
        Dim k As Integer        '地下階処理用
        Dim intStart地下 As Integer
        Dim intStart地上 As Integer

        Dim blnBui As Boolean           '部分選択されているか？ True:部分選択

        Try
            ' In 部分 mode any other intMode leaves the grid as it is.
            blnBui = False
            ' rad階部分 is shown only for unit buildings with 専有部分. While it is hidden, blnBui stays
            ' False and the full rebuild below always runs.
            If rad階部分.Visible Then
                If rad階部分.Checked Then
                    blnBui = True
                End If
            End If

            With spr床面積.Sheets(0)
                If mint階設定フラグ = 1 And blnBui = True Then
                    '------------------------------------------------------
                    'マウスをホイールしてコンボが変更された場合
                    '------------------------------------------------------
                    If intMode = -1 Then
                        ' The combo text is used as the label, for example "地下" & "2階" & "部分".
                        If cmb地下.Text <> "" Then
                            .Cells(.ActiveRowIndex, COL_階数).Text = "地下" & cmb地下.Text & "部分"
                        End If
                    ElseIf intMode = 1 Then
                        If cmb地上.Text <> "" Then
                            .Cells(.ActiveRowIndex, COL_階数).Text = cmb地上.Text & "部分"
                        End If
                    End If

                Else

                    '階表示初期化
                    For i = 0 To .RowCount - 1
                        ' Only the label column is cleared; the areas stay in their rows.
                        .Cells(i, COL_階数).Text = ""
                    Next

                    ' If the ground combo is empty, i stays 1 and basement rows start at row 0.
                    i = 1
                    '地上階データの表示
                    If cmb地上.Text <> "" Then
                        ' SelectedIndex is the floor count and item i is the label for floor i.
                        ' Example: ground 3 and basement 2 fill rows 0–2 with items 1–3, then rows
                        ' 3–4 with "地下" plus basement items 1–2.
                        intStart地上 = cmb地上.SelectedIndex
                        For i = 1 To intStart地上
                            ' Rows are added only when needed; the grid is never shrunk here.
                            If .RowCount < i Then
                                .RowCount = i
                            End If
                            If blnBui = False Then
                                .Cells(i - 1, COL_階数).Text = Microsoft.VisualBasic.Compatibility.VB6.GetItemString(cmb地上, i)
                            Else
                                .Cells(i - 1, COL_階数).Text = Microsoft.VisualBasic.Compatibility.VB6.GetItemString(cmb地上, i) & "部分"
                            End If
                        Next
                    End If

                    '地下階データの表示
                    If cmb地下.Text <> "" Then
                        ' i carries on from the ground loop, which leaves it at the ground count
                        ' plus one.
                        intStart地下 = cmb地下.SelectedIndex
                        k = 1
                        For k = 1 To intStart地下
                            If .RowCount < i Then
                                .RowCount = i
                            End If
                            If blnBui = False Then
                                .Cells(i - 1, COL_階数).Text = "地下" & Microsoft.VisualBasic.Compatibility.VB6.GetItemString(cmb地下, k)
                            Else
                                .Cells(i - 1, COL_階数).Text = "地下" & Microsoft.VisualBasic.Compatibility.VB6.GetItemString(cmb地下, k) & "部分"
                            End If
                            i = i + 1
                        Next
                    End If
                End If
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Blanks each cell of the sheet's first selection. With no selection it does nothing, and
    ''' later selected ranges are not touched.
    ''' </summary>
    Friend Sub Sub_mnuクリア(ByVal sprName As FarPoint.Win.Spread.FpSpread, Optional ByVal TargetSheetNo As Integer = 0)
        '使い方: Call Sub_mnuクリア(spr1, 0)

        Dim i As Integer                                '処理用
        Dim j As Integer                                '処理用
        Dim sprCellRange As FarPoint.Win.Spread.Model.CellRange 'クリアセル範囲

        Try
            With sprName.Sheets(TargetSheetNo)
                sprCellRange = .GetSelection(0)           'クリアセル範囲取得
                ' With no selection there is nothing to clear.
                If sprCellRange Is Nothing Then
                    Exit Sub
                End If
                ' Rows and columns are walked from the range's top-left cell over its row and
                ' column counts.
                For j = sprCellRange.Row To sprCellRange.Row + sprCellRange.RowCount - 1
                    For i = sprCellRange.Column To sprCellRange.Column + sprCellRange.ColumnCount - 1
                        .SetText(j, i, "")
                    Next
                Next
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub


    '-----------------------------------------------------------
    '　処理概要：入力補助(数字)メニュー時のspreadデータ部設定処理
    '　引数　　：sprname     入力対象Spreadオブジェクト
    '　　　　　：intRow      入力対象行番号
    '　　　　　：intCol      入力対象列番号
    '　　　　　：bln小数点表示   TRUE:小数点,　FALSE:整数
    '　　　　　：blnハイフン表示 TRUE:ハイフン表示
    '　　　　　：dec最大値   最大値
    '　　　　　：dec最小値   最小値
    '　戻り値　：
    '-----------------------------------------------------------
    Friend Sub Sub_入力補助表示_数字_SpreadCell(ByVal frmCall As Form, ByRef sprName As FarPoint.Win.Spread.FpSpread, ByVal intRow As Integer, ByVal intCol As Integer, Optional ByVal bln小数点表示 As Boolean = False, Optional ByVal blnハイフン表示 As Boolean = False, Optional ByVal dec最大値 As Decimal = Decimal.MaxValue, Optional ByVal dec最小値 As Decimal = Decimal.MinValue)
        ' Opens the numeric input dialog for one cell and writes the result back unless it was
        ' cancelled. The cell type decides whether the dialog opens. Without the hyphen option
        ' only combo and number cells go on, and with it only text cells. Any other type returns
        ' without a dialog.
        Dim decMax As Decimal = Decimal.MaxValue        '最大値
        Dim decMin As Decimal = Decimal.MinValue        '最小値
        Dim intMaxLength As Integer = Integer.MaxValue  '最大文字数
        Dim aryStr() As String
        Dim i As Integer

        Try

            With sprName.ActiveSheet
                'スプレッドのセルタイプに応じて数字入力に渡す数字の最大・最小値を設定
                If blnハイフン表示 = False Then
                    'スプレッドのセルタイプに応じて処理
                    If TypeOf .GetCellType(intRow, intCol) Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                        'コンボボックス
                        With CType(.GetCellType(intRow, intCol), FarPoint.Win.Spread.CellType.ComboBoxCellType)
                            ' For a combo cell the range starts inverted so the first numeric item
                            ' sets both limits; blank items are skipped, and an item that is not a
                            ' number throws into the Catch.
                            aryStr = .Items
                            decMax = Int32.MinValue
                            decMin = Int32.MaxValue
                            For i = 0 To UBound(aryStr)
                                If aryStr(i) Is Nothing OrElse aryStr(i) = "" Then
                                Else
                                    If CType(aryStr(i), Integer) < decMin Then decMin = CType(aryStr(i), Integer)
                                    If CType(aryStr(i), Integer) > decMax Then decMax = CType(aryStr(i), Integer)
                                End If
                            Next
                        End With
                    ElseIf TypeOf .GetCellType(intRow, intCol) Is FarPoint.Win.Spread.CellType.NumberCellType Then
                        'スプレッドのセルタイプが数字型の場合
                        With CType(.GetCellType(intRow, intCol), FarPoint.Win.Spread.CellType.NumberCellType)
                            ' A number cell uses its own limits unless the caller passed different
                            ' ones.
                            If dec最大値 = Decimal.MaxValue Then
                                decMax = .MaximumValue
                            Else
                                decMax = dec最大値
                            End If
                            If dec最小値 = Decimal.MinValue Then
                                decMin = .MinimumValue
                            Else
                                decMin = dec最小値
                            End If
                        End With
                    Else
                        'コンボ・数字型以外
                        Exit Sub
                    End If
                ElseIf TypeOf .GetCellType(intRow, intCol) Is FarPoint.Win.Spread.CellType.TextCellType Then
                    'スプレッドのセルタイプが文字（テキスト）型の場合
                    With CType(.GetCellType(intRow, intCol), FarPoint.Win.Spread.CellType.TextCellType)
                        ' A text cell only gives its maximum length.
                        intMaxLength = .MaxLength
                    End With
                Else
                    'テキスト型以外
                    Exit Sub
                End If

                'spreadデータをクリップボードに入れて入力補助(数字)画面に渡す
                If .Cells(intRow, intCol).Text <> "" Then
                    ' The cell text reaches the dialog through G_貼付文字列, which the dialog also uses
                    ' to return the edited value.
                    G_貼付文字列 = .Cells(intRow, intCol).Text
                Else
                    G_貼付文字列 = ""
                End If

                frm入力補助数字.G_小数点表示 = bln小数点表示
                frm入力補助数字.G_ハイフン表示 = blnハイフン表示
                ' The dialog's position is set before it is shown and saved after it closes, keyed
                ' by the grid's name.
                Call Sub_入力補助画面座標設定(Me, frm入力補助数字, spr床面積.Name)
                frm入力補助数字.ShowDialog()
                Call Sub_入力補助画面座標保持(Me, frm入力補助数字, spr床面積.Name)
                frm入力補助数字.Dispose()

                ' The cell is written only when the dialog left G_FlgCancel False; an empty result
                ' clears the cell.
                If G_FlgCancel = False Then
                    If G_貼付文字列 = "" Then
                        .SetText(intRow, intCol, Nothing)
                    Else
                        .SetText(intRow, intCol, G_貼付文字列)
                    End If
                End If

                ' The shared string is emptied so the value from this cell does not stay behind in
                ' G_貼付文字列.
                G_貼付文字列 = ""
            End With

        Catch ex As Exception
            ' The dialog is disposed on failure as well before the error is passed on.
            frm入力補助数字.Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no bo処理中 check; checking calls Sub_階設定 with mode 1, and unchecking calls it
    ''' with mode 0.
    ''' </summary>
    Private Sub chk階部分_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk階部分.CheckedChanged
        Try
            If chk階部分.Checked = True Then
                Call Sub_階設定(1)
            Else
                Call Sub_階設定()
            End If
        Catch ex As Exception
            Call Sub_ErrMsg("chk階部分_CheckedChanged", Err)
        End Try
    End Sub
End Class
