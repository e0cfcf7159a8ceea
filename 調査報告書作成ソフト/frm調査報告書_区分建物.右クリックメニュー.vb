' Context-menu handlers for the partitioned-building report form. One handler deletes the item at
' the active row of the spreadsheet returned by Fun_Spread選択, and the others open input helpers
' (floor area, address, lot area, lot number, date) that write their result into the active cell.
' The helper dialogs return text through G_貼付文字列 and report cancellation through G_FlgCancel.
' P_住所入力 records that the address helper just wrote a cell, so the next lot-area or lot-number
' entry appends to that text instead of replacing it. P_UpdateFlg marks the form as modified.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

#Region "行追加"

#Region "行追加メニュークリック時アクション"

    '行削除
    Private Sub mnu項目削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu項目削除.Click
        '*****************************************************
        ' 処理概要   : 項目削除コントロール
        ' 備考       : frm調査報告書_区分建物のメニュークリック時
        '*****************************************************
        '項目削除メニュークリック処理

        Dim sprWork As FpSpread
        ' The sheet is fetched before Try so that Finally can restore its edit mode and layout,
        ' and Finally checks it for Nothing first.
        sprWork = Fun_Spread選択()

        Try

            Dim index_row As Integer
            Dim dataNo As Integer
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' Edit mode is switched off before rows change, and Finally switches EditModePermanent
            ' back on.
            Me.SuspendLayout()
            If Not sprWork Is Nothing Then
                sprWork.EditModePermanent = False
                sprWork.EditMode = False
                sprWork.SuspendLayout()
            End If

            ' The branch is chosen by the name stored in P_処理対象SPR, while the rows are read from
            ' sprWork.
            Select Case P_処理対象SPR
                Case spr報告書02_一棟の建物の形態.Name
                    With sprWork.Sheets(0)
                        index_row = .ActiveRowIndex
                        ' This sheet keeps its data number in column 1, while the 敷地 and 専有 sheets
                        ' keep theirs in column 0. Each deletion is followed by renumbering so the
                        ' item numbers stay consecutive.
                        dataNo = Val(.GetText(index_row, 1))
                        Call Sub_項目削除_02一棟(dataNo)
                        Call Sub_項目番号再設定_02一棟()
                    End With
                Case spr報告書02_建物敷地.Name
                    With sprWork.Sheets(0)
                        index_row = .ActiveRowIndex
                        dataNo = Val(.GetText(index_row, 0))
                        Call Sub_項目削除_02敷地(dataNo)
                        Call Sub_項目番号再設定_02敷地()
                    End With
                Case spr報告書02_専有部分.Name
                    With sprWork.Sheets(0)
                        index_row = .ActiveRowIndex
                        dataNo = Val(.GetText(index_row, 0))
                        Call Sub_項目削除_02専有(dataNo)
                        Call Sub_項目番号再設定_02専有()
                    End With

                Case spr報告書03_登記名義人等.Name
                    With sprWork.Sheets(0)
                        index_row = .ActiveRowIndex
                        ' Each registered-holder entry spans six rows, so rows 0 to 5 map to entry
                        ' 1 and row 7 maps to 7 \ 6 + 1 = 2.
                        dataNo = index_row \ 6 + 1
                        Call Sub_項目削除_03登記名義人(dataNo)
                    End With
                Case spr報告書04_登記原因.Name
                    With sprWork.Sheets(0)
                        index_row = .ActiveRowIndex
                        ' Rows are shifted up by copying each row below the active one over its
                        ' predecessor, and then the last row is dropped. For example, with
                        ' RowCount 5 and active row 1, rows 2, 3 and 4 are copied to 1, 2 and 3,
                        ' and RowCount becomes 4.
                        For i As Integer = index_row To .RowCount - 2
                            Call Sub_SprRowsCopy(sprWork, 0, 0, i + 1, 1, i)
                        Next

                        ' The sheet always keeps at least one row, so a single remaining row is
                        ' cleared instead of removed.
                        If .RowCount > 1 Then
                            .RowCount = .RowCount - 1
                        Else
                            Call Sub_SprRowClear(sprWork.Sheets(0), .RowCount - 1, .RowCount - 1, 0, -1, False)
                        End If
                    End With
                Case spr報告書06_分析.Name
                    With sprWork.Sheets(0)
                        index_row = .ActiveRowIndex
                        For i As Integer = index_row To .RowCount - 2
                            Call Sub_SprRowsCopy(spr報告書06_分析, 0, 0, i + 1, 1, i)
                        Next

                        If .RowCount > 1 Then
                            .RowCount = .RowCount - 1
                        Else
                            Call Sub_SprRowClear(sprWork.Sheets(0), .RowCount - 1, .RowCount - 1, 0, -1, False)
                        End If
                    End With
                Case spr報告書07_現地の状況.Name
                    Call Sub_07項目削除(sprWork)

            End Select

        Finally
            ' Finally runs even if a deletion throws, so the cursor, edit mode and layout are
            ' restored and the form is still marked modified.
            Cursor.Current = System.Windows.Forms.Cursors.Default
            If Not sprWork Is Nothing Then
                sprWork.EditModePermanent = True
                sprWork.ResumeLayout(True)
            End If
            Me.ResumeLayout(True)

            P_UpdateFlg = True
        End Try

    End Sub

    ''' <summary>
    ''' Removes the whole contiguous block of rows that share the active row's data number in column
    ''' 2, then shifts the numbers of the following blocks down by one.
    ''' </summary>
    Private Sub Sub_07項目削除(ByVal sprWork As FpSpread)

        Dim index_row As Integer = 0
        Dim index_col As Integer = 0

        index_row = sprWork.Sheets(0).ActiveRowIndex
        index_col = sprWork.Sheets(0).ActiveColumnIndex

        With sprWork.Sheets(0)
            Dim dataNo As Integer = Val(.GetText(index_row, 2))
            Dim intStart, intEnd As Integer

            intStart = index_row
            intEnd = index_row
            'データNo同じ開始行検索
            For i As Integer = index_row To 0 Step -1
                ' The upward scan stops at the first row whose column 2 differs, and the downward
                ' scan does the same. For example, if rows 3 to 5 hold 2 and row 4 is active, the
                ' block runs from intStart 3 to intEnd 5.
                If CInt(Val(.GetText(i, 2))) = dataNo Then
                    intStart = i
                Else
                    Exit For
                End If
            Next

            'データNo同じ終了行検索
            For i As Integer = index_row To .RowCount - 1
                If CInt(Val(.GetText(i, 2))) = dataNo Then
                    intEnd = i
                Else
                    Exit For
                End If

            Next

            ' A positive column-3 value in the block's first row is appended to P_07削除, which
            ' grows by one slot. UBound requires that array to be allocated already.
            If (CInt(Val(.GetText(intStart, 3))) > 0) Then
                ReDim Preserve P_07削除(UBound(P_07削除) + 1)
                P_07削除(UBound(P_07削除)) = .GetText(intStart, 3).Trim
            End If

            '行の削除
            .Rows(intStart, intEnd).Remove()

            ' After removal, later rows move up to intStart, and each gets its number reduced by
            ' one. For example, deleting block 2 from blocks 1, 2 and 3 turns block 3's rows into
            ' 2.
            For i As Integer = intStart To .RowCount - 1
                .Cells(i, 2).Text = (CInt(Val(.GetText(i, 2))) - 1).ToString
            Next
        End With


    End Sub

#End Region

    '床面積入力
    Private Sub mnu床面積入力_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu床面積入力.Click

        Try
            Dim sprWork As FpSpread
            Dim index_row As Integer
            Dim index_col As Integer

            sprWork = Fun_Spread選択()
            ' The active cell is passed to the floor-area helper, and any exception is reported
            ' through Sub_ErrMsg instead of propagating.
            index_row = sprWork.Sheets(0).ActiveRowIndex
            index_col = sprWork.Sheets(0).ActiveColumnIndex

            Call Sub_入力補助表示_床面積_SpreadCell専有(Me, sprWork, index_row, index_col, True, 1)

        Catch ex As Exception
            Call Sub_ErrMsg("mnu床面積入力_Click", Err)
        End Try

    End Sub

    '所在入力
    Private Sub mnu所在入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu所在入力.Click
        '********************************************************
        '*    処理概要    : 入力支援（所在・地番）を開く
        '********************************************************
        Dim strAddress As String
        Dim strTmp As String

        Dim intRow As Integer
        Dim intColumn As Integer
        Dim sprWork As FpSpread

        ' strTmp starts as the prefecture from Fun_所属会都道府県. If the address control returns exactly
        ' that text, the handler exits without writing.
        strTmp = Fun_所属会都道府県()


        MinetiaOcx21.AddressStr = "" '住所初期化 
        MinetiaOcx21.ChimeiNoKen = False '地名飲み込まない

        ' AddressStr is cleared first so the control opens empty. An empty result skips every
        ' branch and leaves the cell unchanged.
        strAddress = MinetiaOcx21.InputAddress '住所入力 


        If strAddress = "" Then  '戻り値が空欄であれば何もしない
        ElseIf strTmp = strAddress Then    'テキストとstrAddress同じであれば抜ける
            Exit Sub
        Else

            ' The chosen address is converted by TyoumeMaeKanSuuzi and then widened to full-width
            ' characters before it is written.
            strTmp = strAddress

            '全角化
            strTmp = StrConv(TyoumeMaeKanSuuzi(strTmp), VbStrConv.Wide)

            sprWork = Fun_Spread選択()

            intRow = sprWork.Sheets(0).ActiveRowIndex
            intColumn = sprWork.Sheets(0).ActiveColumnIndex

            sprWork.SuspendLayout() '再描画停止

            With sprWork.Sheets(0)
                .Cells(intRow, intColumn).Text = strTmp

            End With

            ' The sheet must hold focus for the sent Right key to reach it, and that key moves the
            ' active cell one column right.
            sprWork.Focus() '右にずらす
            SendKeys.Send("{RIGHT}") '右にずらす

            sprWork.ResumeLayout(True) '再描画開始

            ' This flag makes the next lot-area or lot-number entry append to this address text.
            P_住所入力 = True
            P_UpdateFlg = True

            ' The form is brought back in front after the external address control closes.
            Call fncWinFront(Me.Text)
            Me.BringToFront() '一応前面へ持ってくる
        End If

    End Sub

    '地積入力
    Private Sub mnu地積入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu地積入力.Click
        Dim strTmp As String = "" '文字
        Dim intLeft As Integer '座標L
        Dim intTop As Integer  '座標T
        Dim intIndexColumn As Integer 'activeColumn
        Dim intIndexRow As Integer 'activeRow
        Dim sprWork As FpSpread

        sprWork = Fun_Spread選択()

        intIndexRow = sprWork.Sheets(0).ActiveRowIndex
        intIndexColumn = sprWork.Sheets(0).ActiveColumnIndex

        '現在の値を取得
        With sprWork.Sheets(0)
            strTmp = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        intLeft = System.Math.Round(Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(sprWork.Left))
        intTop = System.Math.Round(Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(sprWork.Top))

        ' In address mode the dialog starts empty, so its result can be appended. Otherwise it is
        ' seeded with the current cell value.
        Call Sub_入力支援座標設定(Int入力支援Type.数字)
        With frm入力補助数字
            If P_住所入力 = True Then
                G_貼付文字列 = "" '値を置き換えるため値クリア
            Else
                G_貼付文字列 = strTmp
            End If
            .G_小数点表示 = True
            .ShowDialog()
            .Dispose()
        End With
        ' Cancelling leaves both the cell and P_住所入力 unchanged.
        If G_FlgCancel = True Then Exit Sub


        '住所入力モードなら 値を置き換えない
        If P_住所入力 = True Then
            ' The append mode is used once and then cleared. For example, a cell holding address
            ' text A plus a dialog result of 123 gives A123, while without the flag the cell
            ' becomes just 123.
            P_住所入力 = False
            strTmp = strTmp & G_貼付文字列
        Else
            strTmp = G_貼付文字列
        End If


        'SPREAD描画停止
        sprWork.SuspendLayout()

        With sprWork.Sheets(0)
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = strTmp
        End With

        sprWork.Focus() '右にずらす
        SendKeys.Send("{RIGHT}") '右にずらす

        sprWork.ResumeLayout(True)

        P_UpdateFlg = True

    End Sub

    '地番入力
    Private Sub mnu地番入力_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu地番入力.Click
        Dim strTmp As String = "" '文字
        Dim sprWork As FpSpread
        Dim intIndexColumn As Integer 'activeColumn
        Dim intIndexRow As Integer 'activeRow

        sprWork = Fun_Spread選択()

        intIndexRow = sprWork.Sheets(0).ActiveRowIndex
        intIndexColumn = sprWork.Sheets(0).ActiveColumnIndex

        ' 現在の値を取得
        With sprWork.Sheets(0)
            strTmp = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        '位置座標設定
        G_入力支援Left = 900
        ' Fixed helper coordinates are set before the address-type positioning call.
        G_入力支援Top = 2400

        '入力支援　初期値設定
        Call Sub_入力支援座標設定(Int入力支援Type.住所)
        With frm入力補助住所

            If P_住所入力 = True Then
                G_貼付文字列 = "" '値を置き換えるため値クリア
            Else
                G_貼付文字列 = strTmp
            End If

            ' Continuous transfer is turned off and no source screen is named for this single-cell
            ' entry.
            .G_bol連続転記Flg = False
            .G_str元画面 = ""

            .ShowDialog()
            .Dispose()
        End With

        If G_FlgCancel = True Then
            Exit Sub
        End If

        ' Unlike the lot-area handler, this one marks the form modified before the cell is
        ' written.
        P_UpdateFlg = True
        '住所入力モードなら 値を置き換えない
        If P_住所入力 = True Then
            P_住所入力 = False
            strTmp = strTmp & G_貼付文字列
        Else
            strTmp = G_貼付文字列
        End If

        '全角化
        strTmp = StrConv(TyoumeMaeKanSuuzi(strTmp), VbStrConv.Wide)

        'SPREAD描画停止
        sprWork.SuspendLayout()

        With sprWork.Sheets(0)
            .Cells(intIndexRow, intIndexColumn).Text = strTmp
        End With
        ' The change handler is invoked directly so the form's change processing runs for the cell
        ' written from code.
        Call spr報告書_Change(sprWork, New ChangeEventArgs(sprWork.GetRootWorkbook(), intIndexRow, intIndexColumn))

        sprWork.Focus() '右にずらす
        SendKeys.Send("{RIGHT}") '右にずらす

        sprWork.ResumeLayout(True)

    End Sub

    '日付入力
    Private Sub mnuカレンダー入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuカレンダー入力.Click
        Dim sprWork As FpSpread
        Dim strBefore As String = ""
        Dim strAfter As String = ""

        sprWork = Nothing
        sprWork = Fun_Spread選択()

        ' Nothing happens when no sheet is selected.
        If sprWork Is Nothing Then Exit Sub

        With sprWork.Sheets(0)
            strBefore = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text
        End With

        ' An existing valid date in the cell preselects that day in the calendar.
        If IsDate(strBefore) Then frm入力補助日付.G_選択日 = strBefore

        Call Sub_入力支援座標設定(Int入力支援Type.日付)
        frm入力補助日付.Disp_Type = 5
        frm入力補助日付.ShowDialog()
        frm入力補助日付.Dispose()
        If G_FlgCancel = True Then Exit Sub
        ' If the dialog returns empty text, strAfter stays empty and the cell is cleared.
        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                strAfter = G_貼付文字列
            End If
        End If

        With sprWork.Sheets(0)
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Text = strAfter
        End With


        P_UpdateFlg = True
    End Sub

#End Region

End Class
