' Drives the report-editing window for a sectional building: loading or numbering a report, saving
' on close, output, and growing or shrinking the grid sections. Each grid section keeps an item
' number in one column, the 02 floor-area rows use column 1 and the 02 site and private-area
' blocks use column 0, and inserts and deletes keep those numbers in order. Inserted rows are
' filled by Sub_SprRowsCopy and then tidied by Sub_SprRowClear. P_UpdateFlg is cleared after Load
' and checked on closing, and P_ShinkiFlg records whether the report was read or newly numbered.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    Private WithEvents cmd04登記原因行数反映 As System.Windows.Forms.Button
    Private WithEvents txt04登記原因行数 As System.Windows.Forms.TextBox
    Private WithEvents cmd文章入力08 As System.Windows.Forms.Button

    Private WithEvents cmdPDF As System.Windows.Forms.Button
    Private WithEvents spr報告書05_資料 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書05_資料_Sheet1 As FarPoint.Win.Spread.SheetView

    Private WithEvents mnu行削除 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu構造入力 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuStrip3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu項目削除 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStrip4 As System.Windows.Forms.ToolStripSeparator

    Private WithEvents cmd印刷 As System.Windows.Forms.Button
    Friend WithEvents cmb画像出力サイズ As System.Windows.Forms.ComboBox
    Private WithEvents lbl画像出力サイズ As System.Windows.Forms.Label

    Private WithEvents mnu地積入力 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu床面積入力 As System.Windows.Forms.ToolStripMenuItem

    Private Sub frm調査報告書_区分建物_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel keeps the form open, and Yes saves and keeps the form open if saving fails. Any
        ' other answer closes the form without saving.
        If P_UpdateFlg = True Then
            Dim result As MsgBoxResult
            result = MsgBox("報告書番号" & G_報告書番号 & "は変更されています。保存しますか？", MsgBoxStyle.OkCancel Or vbAbortRetryIgnore Or MsgBoxStyle.Question)
            If result = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub
            ElseIf result = MsgBoxResult.Yes Then
                If Fun_調査報告書登録() = False Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If

        Dim frmA As Form

        ' If the search form is open, its number combo and results are refreshed so a newly saved
        ' report appears there.
        For Each frmA In My.Application.OpenForms
            If frmA.Text = frm調査報告書検索.Text Then
                frm調査報告書検索.Sub_報告書番号コンボボックス設定()
                frm調査報告書検索.cmd検索_Click(sender, e)
                Exit For
            End If
        Next frmA

    End Sub
    Private Sub frm調査報告書_区分建物_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim blnRetBool As Boolean
        blnRetBool = False

        Me.Icon = mdiMain.Icon
        Try
            Cursor.Current = Cursors.WaitCursor
            Me.SuspendLayout()

            '**地名検索の初期設定 ここから ****
            MinetiaOcx21.WindowTitle = "地名の検索"
            MinetiaOcx21.WindowHeight = 320
            MinetiaOcx21.WindowWidth = 680
            MinetiaOcx21.WindowLeft = 50
            MinetiaOcx21.WindowTop = 350

            ' If the place-name dictionary file cannot be opened, End stops the whole application,
            ' not just this form.
            blnRetBool = MinetiaOcx21.OpenDataFile(My.Application.Info.DirectoryPath & "\Data\Dicfile.dat")
            If blnRetBool = False Then
                End
            End If

            ' The screen is set up and cleared before either branch, so reading a saved report
            ' fills a known empty layout.
            Sub_画面初期設定()
            Sub_調査報告書クリア()

            If G_報告書番号 <> "" Then
                Sub_調査報告書読込(G_報告書番号)
                P_ShinkiFlg = False
            Else
                ' A new report gets its number now and starts with one item block in each of the
                ' four section-07 groups, made by the same routine the insert buttons call.
                G_報告書番号 = Fun_報告書番号採番()
                Sub_項目挿入_07(cmd07申請敷地内の状況_項目挿入)
                Sub_項目挿入_07(cmd07滅失建物の特定_項目挿入)
                Sub_項目挿入_07(cmd07一棟建物の状況_項目挿入)
                Sub_項目挿入_07(cmd07専有部分の状況_項目挿入)

                txt報告書番号.Text = G_報告書番号
                P_ShinkiFlg = True
            End If
            ' These resets come after loading so that filling the controls is not counted as an
            ' unsaved change.
            ReDim P_07削除(0)
            P_UpdateFlg = False
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Layout is resumed here and again in Finally, so it runs twice when an error occurs.
            Me.ResumeLayout(True)
            MsgBox("frm調査報告書_区分建物_Load" & vbCrLf & Err.Number & ":" & Err.Description, vbExclamation)
        Finally
            Cursor.Current = Cursors.Default
            Me.ResumeLayout(True)

        End Try


    End Sub
    Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            Sub_ErrMsg("cmd閉じる_Click", Err)
        End Try
    End Sub
    Private Sub cmd登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登録.Click
        Try

            If Fun_調査報告書登録() = False Then
                Exit Sub
            End If
            MsgBox("登録しました", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("cmd登録_Click" & vbCrLf & Err.Number & ":" & Err.Description, vbExclamation)
        End Try
    End Sub
    Private Sub cmd出力_Click(sender As System.Object, e As System.EventArgs) Handles cmd出力.Click
        Try
            ' The two flags select the output kind: the PDF button passes True first, the print
            ' button passes True second, and this button passes neither.
            Sub_調査報告書出力(False, False)
        Catch ex As Exception
            Sub_ErrMsg("cmd出力_Click", Err)
        Finally
            fncWinFront(Me.Text)
        End Try
    End Sub
    Private Sub cmdPDF_Click(sender As System.Object, e As System.EventArgs) Handles cmdPDF.Click
        Try
            Sub_調査報告書出力(True, False)
        Catch ex As Exception
            Sub_ErrMsg("cmd出力_Click", Err)
        End Try
    End Sub
    Private Sub cmd印刷_Click(sender As Object, e As System.EventArgs) Handles cmd印刷.Click
        Try
            Sub_調査報告書出力(False, True)
        Catch ex As Exception
            Sub_ErrMsg("cmd出力_Click", Err)
        Finally
            fncWinFront(Me.Text)
        End Try
    End Sub
    '項目挿入ボタン押下
    Private Sub cmd07申請敷地内の状況_項目挿入_Click(sender As System.Object, e As System.EventArgs) Handles cmd07申請敷地内の状況_項目挿入.Click _
                       , cmd07滅失建物の特定_項目挿入.Click, cmd07一棟建物の状況_項目挿入.Click, cmd07専有部分の状況_項目挿入.Click
        Try
            Me.SuspendLayout()
            spr報告書07_現地の状況.SuspendLayout()

            Dim btnSender As Windows.Forms.Button
            btnSender = DirectCast(sender, System.Windows.Forms.Button)
            Sub_項目挿入_07(btnSender)


        Catch ex As Exception
            Me.ResumeLayout(True)
            Sub_ErrMsg(sender.name & "_Click", Err)
        Finally
            spr報告書07_現地の状況.ResumeLayout(True)

            Me.ResumeLayout(True)
            fncWinFront(Me.Text)
        End Try
    End Sub
    '床面積行挿入
    Private Sub Sub_行挿入_02床面積(intFromSRow As Integer, intCopy先Row As Integer)
        Dim intCopyRowCount As Integer
        Dim intRowSapn As Integer
        Dim intColumnSapn As Integer
        intCopyRowCount = 1

        With Me.spr報告書02_一棟の建物の形態
            '前行の結合を解除
            With .Sheets(0).Cells(intFromSRow - 1, 2)
                intRowSapn = .RowSpan
                intColumnSapn = .ColumnSpan
                ' The label cell is unmerged before AddRows so the insertion does not land inside
                ' a spanned range; its span is restored, one row taller, afterwards.
                .RowSpan = 1
            End With

            .Sheets(0).AddRows(intCopy先Row, 1)
            'コピー挿入
            Sub_SprRowsCopy(spr報告書02_一棟の建物の形態, 0, 0, intFromSRow, intCopyRowCount, intCopy先Row)


            '属性クリア
            With .Sheets
                ' Only columns 6 to 10 of the new row are cleared, passing True, so the copied
                ' layout in the left columns stays.
                Sub_SprRowClear(.Item(0), intCopy先Row, intCopy先Row + intCopyRowCount - 1, 6, 10, True)
            End With


            '床面積のセルの編集

            Dim pTextCellType As New FarPoint.Win.Spread.CellType.TextCellType
            With .Sheets(0)
                .Cells(intCopy先Row, 2).Locked = True
                .Cells(intCopy先Row, 3).Locked = True
                .Cells(intCopy先Row, 5).CellType = pTextCellType
                .Cells(intCopy先Row, 5).Locked = True
                .Cells(intCopy先Row, 5).BackColor = Fun_RGB(236, 241, 249)

                ' Column 0 holds the row category code and column 1 the floor-area number. For
                ' example, if the row above is numbered 2, the new row gets 3.
                .Cells(intCopy先Row, 0).Text = ROW_02一棟の建物の形態.床面積.GetHashCode.ToString
                .Cells(intCopy先Row, 1).Text = CStr(CInt(Val(.GetText(intCopy先Row - 1, 1))) + 1)
            End With


            'セルの結合の再設定
            With spr報告書02_一棟の建物の形態.Sheets(0).Cells(intFromSRow - 1, 2)
                .ColumnSpan = intColumnSapn
                ' Growing the row span by one makes the merged label cover the new row as well.
                .RowSpan = intRowSapn + 1
            End With

            '床面積拡張外周の罫線
            '上線の設定
            With .Sheets(0).Cells(intCopy先Row - 1, 4, intCopy先Row - 1, 4)
                .Border = Fun_SprComplexBorder(Fun_RGB(198, 215, 238), Fun_RGB(198, 215, 238), Color.Empty, Fun_RGB(198, 215, 238))
            End With
            '下線の設定
            With .Sheets(0).Cells(intCopy先Row, 4, intCopy先Row, 4)
                .Border = Fun_SprComplexBorder(Fun_RGB(198, 215, 238), Fun_RGB(198, 215, 238), Color.Empty, Color.Empty)
            End With
        End With

    End Sub
    '項目挿入
    Private Sub Sub_項目挿入_02敷地(intCopy先Row As Integer)

        Dim i As Integer
        Dim intCopyRowCount As Integer
        Dim intFromSNo As Integer
        intFromSNo = 1

        intCopyRowCount = 1
        Dim numberRows As Integer
        numberRows = 12
        '項目No取得
        With spr報告書02_建物敷地.Sheets(0)
            ' The new item takes the number of the block at the insertion row. At the end it is one
            ' more than the number in the last row. For example, if the last block is 3, the new
            ' block is 4.
            If intCopy先Row < .RowCount Then
                intFromSNo = CInt(Val(.Cells(intCopy先Row, 0).Text))
            Else
                intFromSNo = CInt(Val(.Cells(.RowCount - 1, 0).Text)) + 1
            End If
            .AddRows(intCopy先Row, numberRows)
            Sub_SprRowsCopy(spr報告書02_建物敷地, 1, 0, intCopyRowCount, numberRows, intCopy先Row)

            .Cells(intCopy先Row, 0, intCopy先Row + numberRows - 1, 0).Text = CStr(intFromSNo)
            ' Every block below the new one is shifted up by one. For example, inserting at block
            ' 2 of 3 makes the new block 2, and the old blocks 2 and 3 become 3 and 4.
            For i = intCopy先Row + numberRows To .RowCount - 1
                .Cells(i, 0).Text = (Val(.GetText(i, 0)) + 1).ToString
            Next i
        End With

    End Sub
    '項目挿入
    Private Sub Sub_項目挿入_02専有(intCopy先Row As Integer)

        Dim i As Integer
        Dim intCopyRowCount As Integer
        Dim intFromSNo As Integer
        intFromSNo = 1

        intCopyRowCount = 1
        Dim numberRows As Integer
        numberRows = 13
        '項目No取得
        With spr報告書02_専有部分.Sheets(0)
            If intCopy先Row < .RowCount Then
                intFromSNo = CInt(Val(.Cells(intCopy先Row, 0).Text))
            Else
                intFromSNo = CInt(Val(.Cells(.RowCount - 1, 0).Text)) + 1
            End If
            .AddRows(intCopy先Row, numberRows)
            Sub_SprRowsCopy(spr報告書02_専有部分, 1, 0, intCopyRowCount, numberRows, intCopy先Row)

            .Cells(intCopy先Row, 0, intCopy先Row + numberRows - 1, 0).Text = CStr(intFromSNo)
            For i = intCopy先Row + numberRows To .RowCount - 1
                .Cells(i, 0).Text = (Val(.GetText(i, 0)) + 1).ToString
            Next i
        End With

    End Sub
    '項目挿入
    Private Sub Sub_項目挿入_03名義人(intCopy先Row As Integer)

        Dim intCopyRowCount As Integer
        Dim intFromSNo As Integer
        intFromSNo = 1
        intCopyRowCount = 0
        Dim numberRows As Integer
        numberRows = 6

        With spr報告書03_登記名義人等.Sheets(0)

            .AddRows(intCopy先Row, numberRows)
            Sub_SprRowsCopy(spr報告書03_登記名義人等, 1, 0, intCopyRowCount, numberRows, intCopy先Row)
        End With

    End Sub
    '項目挿入
    Private Sub Sub_項目挿入_04登記原因(intCopy先Row As Integer)

        Dim i As Integer
        Dim intCopyRowCount As Integer
        Dim intFromSNo As Integer
        intFromSNo = 1

        intCopyRowCount = 1
        Dim numberRows As Integer
        numberRows = 1

        With spr報告書04_登記原因.Sheets(0)
            .AddRows(intCopy先Row, numberRows)
            Sub_SprRowsCopy(spr報告書04_登記原因, 0, 0, intCopyRowCount, numberRows, intCopy先Row)

            Sub_SprRowClear(spr報告書04_登記原因.Sheets.Item(0), intCopy先Row, intCopy先Row + numberRows - 1, 0, -1, False)

            For i = intCopy先Row To intCopy先Row + numberRows - 1
                .Rows(i).Height = 20
            Next i
        End With

    End Sub

    '項目挿入
    Private Sub Sub_項目挿入_06分析(intCopy先Row As Integer)

        Dim i As Integer
        Dim intCopyRowCount As Integer
        Dim intFromSNo As Integer
        intFromSNo = 1

        intCopyRowCount = 1
        Dim numberRows As Integer
        numberRows = 1

        With spr報告書06_分析.Sheets(0)
            .AddRows(intCopy先Row, numberRows)
            Sub_SprRowsCopy(spr報告書06_分析, 0, 0, intCopyRowCount, numberRows, intCopy先Row)

            Sub_SprRowClear(spr報告書06_分析.Sheets.Item(0), intCopy先Row, intCopy先Row + numberRows - 1, 0, -1, False)
            For i = intCopy先Row To intCopy先Row + numberRows - 1
                .Rows(i).Height = 20
            Next i
        End With

    End Sub

    ''' <summary>
    ''' Deletes every row whose column-1 number equals int削除番号. It scans from the bottom so removals
    ''' do not shift rows still to be visited, and stops at the first row numbered lower, because
    ''' numbers increase down the sheet.
    ''' </summary>
    Private Sub Sub_項目削除_02一棟(int削除番号 As Integer)
        Dim i As Integer
        Dim nowNo As Integer
        With spr報告書02_一棟の建物の形態.Sheets(0)
            For i = .RowCount - 1 To 0 Step -1
                nowNo = CInt(Val(.GetText(i, 1)))
                If nowNo = int削除番号 Then
                    .RemoveRows(i, 1)
                ElseIf nowNo < int削除番号 Then
                    Exit For
                End If
            Next i

        End With
    End Sub
    ''' <summary>
    ''' Renumbers only the floor-area rows from 1 in sheet order and leaves other rows alone. For
    ''' example, after deleting 2 from 1, 2, 3, the remaining rows become 1 and 2.
    ''' </summary>
    Private Sub Sub_項目番号再設定_02一棟()
        Dim i As Integer
        Dim int分類 As Integer
        Dim int項目 As Integer
        Dim no As Boolean
        no = False
        int項目 = 0
        With spr報告書02_一棟の建物の形態.Sheets(0)
            For i = 0 To .RowCount - 1
                int分類 = CInt(Val(.GetText(i, 0)))
                If int分類 = ROW_02一棟の建物の形態.床面積.GetHashCode Then
                    int項目 = int項目 + 1
                    .Cells(i, 1).Text = int項目.ToString
                End If
            Next i
        End With

    End Sub
    ''' <summary>
    ''' Removes a whole site block by its column-0 number, using the same bottom-up scan and early
    ''' stop as the floor-area delete. The blocks below it keep their old numbers here.
    ''' </summary>
    Private Sub Sub_項目削除_02敷地(int削除番号 As Integer)
        Dim i As Integer
        Dim nowNo As Integer
        With spr報告書02_建物敷地.Sheets(0)
            For i = .RowCount - 1 To 0 Step -1
                nowNo = CInt(Val(.GetText(i, 0)))
                If nowNo = int削除番号 Then
                    .RemoveRows(i, 1)
                ElseIf nowNo < int削除番号 Then
                    Exit For
                End If
            Next i

        End With
    End Sub

End Class
