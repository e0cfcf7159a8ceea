' Edits a building survey report spread over seven Spread sheets, one per report section (01 to
' 07). On load it sets up the place-name lookup window and opens its dictionary file. It then
' resets the screen and either reads the report named by G_報告書番号 or assigns a new number and
' prepares a new report, recording which case applies in P_ShinkiFlg. Any edit on the sheets sets
' P_UpdateFlg, which load clears last. Row- and item-add routines grow a sheet by copying template
' rows near its top and then renumbering, and the Fun_右クリックメニュー設定 functions each refill the one
' shared context menu cms for their section.
Option Explicit On
Imports ZendaNex
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks

Imports System.Data.SqlClient

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters: the screen is set up and cleared before an existing report is read or a new
    ''' one is prepared, so either path starts from empty sheets.
    ''' </summary>
    Private Sub frm調査報告書_建物_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ret As Integer
        Dim dicOpen As Boolean = False
        Me.Icon = mdiMain.Icon
        Try

            Cursor.Current = Cursors.WaitCursor
            Me.SuspendLayout()
            spr報告書03_登記名義人等.SuspendLayout()

            ''MinetiaOcx2の諸元定義
            MinetiaOcx21.WindowTitle = "地名の検索"
            MinetiaOcx21.WindowHeight = 320
            MinetiaOcx21.WindowWidth = 680
            MinetiaOcx21.WindowLeft = 50
            MinetiaOcx21.WindowTop = 350
            '' 辞書ファイルの指定
            dicOpen = MinetiaOcx21.OpenDataFile(My.Application.Info.DirectoryPath & "\Data\Dicfile.dat")
            ' End stops the whole application, not just this form, when the dictionary file cannot
            ' be opened.
            If dicOpen = False Then End

            '初期化
            Sub_画面初期設定()      ''画面初期設定
            Sub_調査報告書クリア()  '' 調査報告書クリア

            ' A non-empty report number means an existing report is opened; an empty one starts a
            ' new report, and the number it is given is written back to the shared G_報告書番号.
            If G_報告書番号 <> "" Then
                Sub_調査報告書読込(G_報告書番号)
                P_ShinkiFlg = False
            Else
                '新規登録
                G_報告書番号 = Fun_報告書番号採番()
                txt報告書番号.Text = G_報告書番号

                Sub_調査報告書新規設定()   ''新規モードの場合、初期設定
                P_ShinkiFlg = True
            End If
            ' The deletion list and the update flag are reset only after loading or new setup has
            ' finished, so the form starts out counted as unchanged whatever those steps did.
            ReDim P_07削除(0)
            P_UpdateFlg = False

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            spr報告書03_登記名義人等.ResumeLayout(True)
            Me.ResumeLayout(True)
            MsgBox("frm調査報告書_建物_Load" & vbCrLf & Err.Number & ":" & Err.Description, vbExclamation)
        Finally
            ' Finally runs on success and on failure, so the wait cursor and suspended layouts
            ' never outlive the load.
            Cursor.Current = Cursors.Default
            spr報告書03_登記名義人等.ResumeLayout(True)
            Me.ResumeLayout(True)
        End Try
    End Sub
    Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call Sub_ErrMsg("cmd閉じる_Click", Err)
        End Try

    End Sub


    Private Sub cmd出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd出力.Click
        Try
            ' The two flags select the output kind: (True, False) is used for PDF, (False, True)
            ' for printing, and (False, False) for plain output.
            Sub_調査報告書出力(False, False)
        Catch ex As Exception
            Call Sub_ErrMsg("cmd出力_Click", Err)
        End Try
    End Sub

    Private Sub cmdPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDF.Click
        Try
            Sub_調査報告書出力(True, False)
        Catch ex As Exception
            Call Sub_ErrMsg("cmd出力_Click", Err)
        End Try
    End Sub
    Private Sub cmd印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd印刷.Click
        Try
            Sub_調査報告書出力(False, True)
        Catch ex As Exception
            Call Sub_ErrMsg("cmd出力_Click", Err)
        Finally
            ' Runs with the form's own caption even when printing fails.
            Call fncWinFront(Me.Text)
        End Try
    End Sub

    Private Sub cmd登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登録.Click
        Dim ret As Boolean
        Try
            ' A False result ends the click without the success message; only exceptions are
            ' reported here.
            If Fun_調査報告書登録() = False Then
                Exit Sub
            End If
            MsgBox("登録しました", vbInformation)
        Catch ex As Exception
            MsgBox("cmd登録_Click" & vbCrLf & Err.Number & ":" & Err.Description, vbExclamation)
        End Try

    End Sub

    Private Sub cmd行追加01_登記の目的_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加01_登記の目的.Click
        Try
            Call sub_項目挿入01_登記の目的行追加()
        Catch ex As Exception
            Call Sub_ErrMsg("cmd行追加01_登記の目的_Click", Err)
        End Try
    End Sub
    ''' <summary>
    ''' In section 01 each entry takes two rows. The routine appends two rows and copies rows 0 to
    ''' 1, the first entry, into them. CopyRange is called with dataOnly False, so cell settings are
    ''' copied along with values. The new rows are then passed to Sub_SprRowClear. Finally the row
    ''' header is merged over the pair and labelled with the entry number. Example: 4 rows become 6,
    ''' rows 0 to 1 are copied to 4 to 5, the header at row 4 spans 2 rows, and its label is 6 / 2 =
    ''' 3.
    ''' </summary>
    Private Sub sub_項目挿入01_登記の目的行追加()
        Dim rowCnt As Integer
        Dim sht As FarPoint.Win.Spread.SheetView = spr報告書01_登記の目的.Sheets(0)
        rowCnt = 2
        With sht
            .RowCount = .RowCount + rowCnt
            .CopyRange(0, 0, .RowCount - rowCnt, 0, rowCnt, .ColumnCount, False)
            Call Sub_SprRowClear(sht, .RowCount - rowCnt, .RowCount - 1, 0)

            .RowHeader.Cells(.RowCount - rowCnt, 0).RowSpan = rowCnt
            ''行見出し
            .Rows(.RowCount - rowCnt).Label = (.RowCount / rowCnt).ToString ''行見出し
        End With

    End Sub
    ''' <summary>
    ''' Section 02 holds one building per row: row 0 is copied onto a new last row, which is passed
    ''' to Sub_SprRowClear and set to height 42.
    ''' </summary>
    Private Sub cmd行追加02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加02_調査した建物.Click
        Try
            With spr報告書02_調査した建物.Sheets(0)
                .RowCount = .RowCount + 1
                .CopyRange(0, 0, .RowCount - 1, 0, 1, .ColumnCount, False)
                Call Sub_SprRowClear(spr報告書02_調査した建物.Sheets(0), .RowCount - 1, .RowCount - 1, 0)
                .Rows(.RowCount - 1).Height = 42
            End With
        Catch ex As Exception
            Call Sub_ErrMsg("cmd行追加02_Click", Err)
        End Try
    End Sub

    Private Sub cmd行追加03_所有権登記名義人等_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加03_所有権登記名義人等.Click
        Dim ret As Boolean
        Try

            ' Layout is suspended so the six-row insert repaints once; both Catch and Finally
            ' resume it.
            spr報告書03_登記名義人等.SuspendLayout()
            Me.SuspendLayout()
            Me.BringToFront()

            Call Sub_項目挿入03()

        Catch ex As Exception
            Me.BringToFront()
            spr報告書03_登記名義人等.ResumeLayout(True)
            Me.ResumeLayout(True)
            Call Sub_ErrMsg("cmd行追加03_所有権登記名義人等_Click", Err)
        Finally
            Me.BringToFront()
            spr報告書03_登記名義人等.ResumeLayout(True)
            Me.ResumeLayout(True)
        End Try
    End Sub

    Private Sub cmd行追加04_登記原因及びその日付_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加04_登記原因及びその日付.Click

        With spr報告書04_登記原因
            Try
                .SuspendLayout()
                Me.SuspendLayout()
                Call Sub_項目挿入04()

            Catch ex As Exception
                Me.ResumeLayout(True)
                .ResumeLayout(True)
                ' sender.name is read late-bound, so the message carries whichever button raised
                ' the click.
                Call Sub_ErrMsg(sender.name & "_Click", Err)
            Finally
                Me.ResumeLayout(True)
                .ResumeLayout(True)
            End Try
        End With
    End Sub

    Private Sub cmd行追加06_資料_証言_事実等の分析_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd行追加06_資料_証言_事実等の分析.Click
        With spr報告書06_資料分析
            Try
                .SuspendLayout()
                Me.SuspendLayout()
                Call Sub_項目挿入06()
            Catch ex As Exception
                Me.ResumeLayout(True)
                .ResumeLayout(True)
                Call Sub_ErrMsg(sender.name & "_Click", Err)
            Finally
                Me.ResumeLayout(True)
                .ResumeLayout(True)
            End Try
        End With
    End Sub
    Private Sub cmd07項目挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd07申請建物の状況_項目追加.Click, cmd07申請敷地内の状況_項目追加.Click, cmd07滅失建物の特定_項目追加.Click
        Try
            Me.SuspendLayout()
            spr報告書07_現地の状況.SuspendLayout()
            ' One handler serves the three section-07 add buttons; the button itself tells
            ' Sub_項目挿入07 which block to insert.
            Dim btn As Button = CType(sender, Button)

            Call Sub_項目挿入07(btn)
        Catch ex As Exception
            Me.ResumeLayout(True)
            Call Sub_ErrMsg(sender.name & "_Click", Err)
        Finally
            spr報告書07_現地の状況.ResumeLayout(True)
            Me.ResumeLayout(True)
        End Try
    End Sub
    '' 項目追加03_所有権登記名義人等
    Private Sub Sub_項目挿入03()
        ' In section 03 each holder takes a six-row block. The routine appends six rows, copies
        ' the template block at rows 0 to 5 to the old end of the sheet, and stamps every new
        ' row's column 0 with the next sequence number.
        Dim orgCnt As Integer
        orgCnt = spr報告書03_登記名義人等.Sheets(0).RowCount

        Dim seq As Integer = 1
        Dim CopyStartRow1 As Integer   ''コピー元開始行index
        Dim insStartRow As Integer = 0 ''挿入開始行index
        Dim OpenCnt As Integer = 0     ''対象項目（名義人）数
        Dim intMaxRow As Integer '' シート最大行数
        Dim intInsertRowCnt As Integer = 0 ''シート挿入行数
        Dim intCopyRowCnt As Integer = 0 ''シートコピー行数

        intCopyRowCnt = 0
        intInsertRowCnt = 6
        CopyStartRow1 = 0 ''コピー元行開始index

        With spr報告書03_登記名義人等.Sheets(0)
            If .RowCount > 0 Then ''項目が存在する場合、
                ' The sequence number is the last row's column-0 value plus one; Val of blank text
                ' gives 0. Example: 12 rows whose last column-0 value is 2 give 3, and rows 12 to
                ' 17 all receive 3.
                seq = CInt(Val((.Cells(.RowCount - 1, 0).Text))) + 1 ''連番を求める
            End If
            insStartRow = .RowCount ''初期化済み行Indexから挿入開始
        End With
        With spr報告書03_登記名義人等.Sheets(0) '' 行挿入
            .RowCount = .RowCount + intInsertRowCnt ''行追加

            ''- 行列単位コピー    ' セルシート範囲のコピー＆ペースト
            Sub_SprRowsCopy(spr報告書03_登記名義人等, 1, 0, CopyStartRow1, intInsertRowCnt, orgCnt)

            With spr報告書03_登記名義人等.Sheets(0)
                .Cells(insStartRow, 0, .RowCount - 1, 0).Text = seq
            End With

        End With
    End Sub
    '' 項目追加04_登記原因及びその日付
    Private Sub Sub_項目挿入04(Optional ByVal int追加行開始 As Integer = -1)
        ' Adds one section-04 row at the end by copying row 0 there, then passes the new row
        ' (index orgCnt) to Sub_SprRowClear.
        Dim orgCnt As Integer
        orgCnt = spr報告書04_登記原因.Sheets(0).RowCount

        Dim CopyStartRow1 As Integer   ''コピー元開始行index
        Dim OpenCnt As Integer = 0     ''対象項目（名義人）数
        Dim intMaxRow As Integer '' シート最大行数
        Dim intInsertRowCnt As Integer = 0 ''シート挿入行数
        Dim intCopyRowCnt As Integer = 0 ''シートコピー行数
        Dim intInsertRowIdx As Integer = 0


        intInsertRowCnt = 1
        CopyStartRow1 = 0 ''コピー元行開始index

        With spr報告書04_登記原因.Sheets(0)

            If int追加行開始 < 0 Then
                int追加行開始 = CInt(.RowCount)
            End If
        End With
        With spr報告書04_登記原因.Sheets(0) '' 行挿入
            .RowCount = .RowCount + intInsertRowCnt
            ''- 行列単位コピー    ' セルシート範囲のコピー＆ペースト
            Call Sub_SprRowsCopy(spr報告書04_登記原因, 0, 0, CopyStartRow1, intInsertRowCnt, orgCnt)

            Call Sub_SprRowClear(spr報告書04_登記原因.Sheets(0), orgCnt, orgCnt + intInsertRowCnt - 1, 0)
        End With
    End Sub

    '' 項目追加06_資料分析

    Private Sub Sub_項目挿入06(Optional ByVal int追加行開始 As Integer = -1)
        ' Same pattern as section 04: one row copied from row 0 to the end, then passed to
        ' Sub_SprRowClear.
        Dim CopyStartRow As Integer   ''コピー元開始行index
        Dim orgCnt As Integer
        Dim InsertRowIdx As Integer = 0

        With spr報告書06_資料分析
            orgCnt = spr報告書06_資料分析.Sheets(0).RowCount '現在の行カウント
            CopyStartRow = 0
            InsertRowIdx = 1

            With spr報告書06_資料分析.Sheets(0)
                If int追加行開始 < 0 Then
                    int追加行開始 = CInt(.RowCount)
                End If
            End With
            With spr報告書06_資料分析.Sheets(0) '' 行挿入
                .RowCount = .RowCount + InsertRowIdx  ''行追加
                ''- 行列単位コピー    ' セルシート範囲のコピー＆ペースト
                Call Sub_SprRowsCopy(spr報告書06_資料分析, 0, 0, CopyStartRow, InsertRowIdx, orgCnt)

                Call Sub_SprRowClear(spr報告書06_資料分析.Sheets(0), orgCnt, orgCnt + InsertRowIdx - 1, 0)
            End With

        End With
    End Sub
    '' 項目追加07_現地の状況
    '' 項目追加07_申請敷地内の状況
    Private Sub Sub_項目挿入07(ByVal sender As Button, Optional ByVal intCopy先Row As Integer = -1)
        ' Inserts one block into section 07. Column 0 holds a section code (1 site, 2 demolished
        ' building, 3 applied building), and blocks are ordered by that code. The button picks the
        ' code, the template rows and the block height. A new block is placed after the last block
        ' of its section and filled from the fixed template rows. Its column-2 item number is set,
        ' and every later row's column-2 number is raised by one.
        Dim intFromSPos As Integer = 0 ''コピー元項目Index
        Dim CopyStartRow As Integer   ''コピー元開始行index
        Dim intInsertRow As Integer = 1    ''挿入行数
        Dim i As Integer

        Dim btn As Button = sender
        Dim strV As String

        Dim BLOCK_ROWCOUNT As Integer ''シートコピー行数

        strV = btn.Name
        Select Case strV
            Case cmd07申請敷地内の状況_項目追加.Name
                CopyStartRow = 0 ''コピー元行開始index（敷地番号行）
                BLOCK_ROWCOUNT = 7      ''コピー行数
                intFromSPos = 1
            Case cmd07滅失建物の特定_項目追加.Name
                CopyStartRow = 7 ''コピー元行開始index
                BLOCK_ROWCOUNT = 8 ''コピー行数
                intFromSPos = 2
            Case cmd07申請建物の状況_項目追加.Name
                CopyStartRow = 15 ''コピー元行開始index（種類・構造行）
                BLOCK_ROWCOUNT = 33 ''コピー行数
                intFromSPos = 3
            Case Else
                ' A button not listed above inserts nothing.
                Exit Sub
        End Select

        Dim openCnt As Integer = 0     ''対象項目（敷地内の状況）数
        Dim intInsRowIdx As Integer                         ''挿入「対象」行Index
        Dim orgCnt As Integer
        Dim NewNo As Integer  ''新規項目No

        ' The passed value is replaced: the destination is always worked out from the sheet.
        intCopy先Row = 0
        With spr報告書07_現地の状況.Sheets(0)
            ''コピー先開始行位置（コピー元項目の末端）
            ''- 直後項目が存在する場合、
            ''  対象行の直前にセット
            For i = 0 To .RowCount - 1
                ' Stops at the first row whose code is above the chosen one, leaving the
                ' destination just after that section's last row. Example: site rows 0 to 13 and
                ' code 2 at row 14 give destination 14.
                If CInt(Val(.GetText(i, 0))) > intFromSPos Then Exit For
                intCopy先Row = i + 1
            Next

        End With

        With spr報告書07_現地の状況.Sheets(0)
            ''- 項目No採番
            NewNo = 1
            If intCopy先Row > 0 Then
                ' The new number follows the row just above the destination. In the example above,
                ' column 2 of row 13 holds 2, so the new block is numbered 3.
                NewNo = CInt(Val((.Cells(intCopy先Row - 1, 2).Text))) + 1
            End If
        End With

        With spr報告書07_現地の状況.Sheets(0) '' 行挿入
            ' At the end of the sheet the row count is raised; elsewhere AddRows pushes the
            ' following rows down to make room.
            If intCopy先Row = spr報告書07_現地の状況.Sheets(0).RowCount Then  ''コピー先開始行位置（コピー元項目の末端）
                .RowCount = .RowCount + BLOCK_ROWCOUNT ''行追加
            Else
                ''- コピー先位置に行挿入   
                spr報告書07_現地の状況.Sheets(0).AddRows(intCopy先Row, BLOCK_ROWCOUNT)
            End If

            ''- 行列単位コピー    ' セルシート範囲のコピー＆ペースト
            Call Sub_SprRowsCopy(spr報告書07_現地の状況, 1, 0, CopyStartRow, BLOCK_ROWCOUNT, intCopy先Row)
            With spr報告書07_現地の状況.Sheets(0)
                ''- 項目No採番
                .Cells(intCopy先Row, 2, intCopy先Row + BLOCK_ROWCOUNT - 1, 2).Text = NewNo.ToString


                ' Every row below the new block has its column-2 number raised by one so the
                ' numbering that follows stays in sequence.
                For i = intCopy先Row + BLOCK_ROWCOUNT To .RowCount - 1
                    .Cells(i, 2).Text = (CInt(Val(.GetText(i, 2))) + 1).ToString ''連番を求める
                Next i
            End With

        End With
    End Sub

    ''' <summary>
    ''' Adds one row to a type/structure group in section 07. Rows are read by their old indices
    ''' after AddRows, so the destination must lie below the source. Spans in columns 5, 6 and the
    ''' button column are set to 1 before the copy so the copied row brings no merges, and then each
    ''' is widened by one to cover the new row.
    ''' </summary>
    Private Sub Sub_項目挿入07_種類_構造(ByVal intFromSRow As Integer, _
                                            ByVal intCopy先Row As Integer, _
                                             ByVal COL_Button As Integer)
        Dim BLOCK_ROWCOUNT As Integer = 1
        Dim intWork As Integer = 0
        Dim intFromSPos As Integer ''コピー元項目Index
        Dim i As Integer

        Dim lngYane As Integer = 0 ''屋根用途
        Dim lngYaneSpan As Integer = 0
        Dim lngChangeSpan As Integer = 0
        Dim cellType As FarPoint.Win.Spread.CellType.TextCellType
        Dim ws As FarPoint.Win.Spread.SheetView

        With spr報告書07_現地の状況
            ''コピーもとの値取得
            intFromSPos = CInt(Val(.Sheets(0).GetText(intFromSRow, 1)))
            ' Column-1 code 15 marks where the column-5 group is found. If the source has code 15
            ' it is the group's top row. Otherwise the loop walks up and stops on the row just
            ' below the nearest code-15 row, or on row 0 if there is none. Example: code 15 at row
            ' 20 and source row 22 give anchor row 21.
            If intFromSPos = 15 Then
                lngYane = intFromSRow
                lngYaneSpan = .Sheets(0).Cells(intFromSRow, 5).RowSpan
            Else
                For i = intFromSRow To 0 Step -1
                    If CInt(Val(.Sheets(0).GetText(i, 1))) = 15 Then Exit For
                    lngYaneSpan = .Sheets(0).Cells(i, 5).RowSpan
                    lngYane = i
                Next
            End If

            ''行挿入
            .Sheets(0).AddRows(intCopy先Row, 1)

            ''種類構造用途
            intWork = .Sheets(0).Cells(intFromSRow, 6).RowSpan
            ''コピー先の変更等保存
            lngChangeSpan = .Sheets(0).Cells(intFromSRow + 1, COL_Button).RowSpan
            ''一旦結合クリア
            .Sheets(0).Cells(intFromSRow, 5).RowSpan = 1
            .Sheets(0).Cells(intFromSRow, 6).RowSpan = 1
            .Sheets(0).Cells(intFromSRow, COL_Button).RowSpan = 1
            .Sheets(0).Cells(intFromSRow + 1, COL_Button).RowSpan = 1
            ''行コピー
            Sub_SprRowsCopy(spr報告書07_現地の状況, 0, 0, intFromSRow, BLOCK_ROWCOUNT, intCopy先Row)
            Sub_SprRowClear(spr報告書07_現地の状況.Sheets(0), intCopy先Row, intCopy先Row, 4)

            ''再結合
            .Sheets(0).Cells(intCopy先Row, 5).RowSpan = 1
            ''追加部分のボタン
            cellType = New FarPoint.Win.Spread.CellType.TextCellType

            ws = .Sheets(0)
            ' The new row's button column becomes a locked text cell shaded in the input-button
            ' colour.
            ws.Cells(intCopy先Row, COL_Button).CellType = cellType
            ws.Cells(intCopy先Row, COL_Button).Locked = True
            ws.Cells(intCopy先Row, COL_Button).BackColor = Fun_RGB(198, 215, 238)

            ' When the new row sits directly under the source, that row's button-column span is
            ' not widened.
            If (intFromSRow + 1) <> intCopy先Row Then
                ws.Cells(intFromSRow + 1, COL_Button).RowSpan = lngChangeSpan + 1
            End If
            ws.Cells(lngYane, 5).RowSpan = lngYaneSpan + 1
            ws.Cells(intFromSRow, 6).RowSpan = intWork + 1
            ' Column 4 of the new row is numbered one above the row just before it.
            ws.Cells(intCopy先Row, 4).Text = (CInt(Val(ws.GetText(intCopy先Row - 1, 4))) + 1).ToString
        End With
    End Sub
    ''' <summary>
    ''' Inserts a two-row block in section 07 by copying the two source rows to the destination.
    ''' Column 5 of the new rows becomes locked, shaded text cells.
    ''' </summary>
    Private Sub Sub_行挿入_07床面積_その他(ByVal intFromSRow As Integer, _
                                            ByVal intCopy先Row As Integer)
        Dim BLOCK_ROWCOUNT As Integer = 2
        Dim cellType As FarPoint.Win.Spread.CellType.TextCellType
        Dim i As Integer
        With spr報告書07_現地の状況
            .Sheets(0).AddRows(intCopy先Row, BLOCK_ROWCOUNT)
            Sub_SprRowsCopy(spr報告書07_現地の状況, 0, 0, intFromSRow, BLOCK_ROWCOUNT, intCopy先Row)
            Sub_SprRowClear(spr報告書07_現地の状況.Sheets(0), intCopy先Row, intCopy先Row + 1, 4)

            ''追加部分のボタン
            cellType = New FarPoint.Win.Spread.CellType.TextCellType

            With spr報告書07_現地の状況.Sheets(0)
                For i = 0 To BLOCK_ROWCOUNT - 1
                    .Cells(intCopy先Row + i, 5).CellType = cellType
                    .Cells(intCopy先Row + i, 5).Locked = True
                    .Cells(intCopy先Row + i, 5).BackColor = Fun_RGB(198, 215, 238)

                    ' Each new row's column-4 number is the number two rows above plus one.
                    ' Example: row 32 takes row 30's number plus one.
                    .Cells(intCopy先Row + i, 4).Text = (CInt(Val(.GetText(intCopy先Row + i - BLOCK_ROWCOUNT, 4))) + 1).ToString
                Next
            End With
        End With
    End Sub

    Private Sub spr報告書_Change(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) _
                                     Handles spr報告書02_調査した建物.Change, spr報告書01_登記の目的.Change, _
                                     spr報告書04_登記原因.Change, spr報告書03_登記名義人等.Change, _
                                     spr報告書05_資料.Change, spr報告書06_資料分析.Change, spr報告書07_現地の状況.Change
        ' Any edit on the seven sheets marks the report changed; load resets this flag to False.
        P_UpdateFlg = True
    End Sub
    ''右クリックメニュー
    ''共通処理(先頭項目への行挿入型)
    Private Function Fun_右クリックメニュー設定01(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim ws As FarPoint.Win.Spread.FpSpread = spr報告書02_調査した建物

        Dim i As Integer
        Dim j As Integer
        Dim tyouhyou2Row As Integer                         '直後資料位置
        Dim conms As ContextMenuStrip

        cms.Items.Clear()

        i = -1
        j = -1
        tyouhyou2Row = -1
        Dim str As String = ""

        ' 貼付項目がある場合
        cms.Items.Clear()
        ' In section 01 only column 0 gets copy and paste; every column gets row insert and
        ' delete.
        Select Case Col
            Case 0
                cms.Items.Add(mnuコピー)
                cms.Items.Add(mnu貼付け)
                cms.Items.Add(mnuStrip2)
            Case Else

        End Select
        mnu行挿入.Text = "行挿入"
        cms.Items.Add(mnu行挿入)
        mnu行削除.Text = "行削除"
        cms.Items.Add(mnu行削除)

        Fun_右クリックメニュー設定01 = cms
    End Function

    Private Function Fun_右クリックメニュー設定02(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim ws As FarPoint.Win.Spread.FpSpread = spr報告書02_調査した建物

        Dim i As Integer
        Dim intRowIdx As Integer
        Dim tyouhyou2Row As Integer                         '直後資料位置
        Dim conms As ContextMenuStrip

        cms.Items.Clear()

        i = -1
        intRowIdx = -1
        tyouhyou2Row = -1
        Dim str As String = ""

        cms.Items.Clear()
        mnu所在入力.Text = "所在入力"
        ' Section 02 offers an input helper that depends on the column: column 1 sentence and
        ' location, column 3 building number, column 6 structure, columns 7 and 8 floor area,
        ' column 10 sentence.
        Select Case Col
            Case 1
                cms.Items.Add(mnu文章入力)
                cms.Items.Add(mnu所在入力)
                cms.Items.Add(mnuStrip)
            Case 3
                mnu地番入力.Text = "家屋番号入力"
                cms.Items.Add(mnu地番入力)
                cms.Items.Add(mnuStrip)
            Case 6
                cms.Items.Add(mnu構造入力)
                cms.Items.Add(mnuStrip)
            Case 7, 8
                cms.Items.Add(mnu床面積入力)
                cms.Items.Add(mnuStrip)
            Case 10
                cms.Items.Add(mnu文章入力)
                cms.Items.Add(mnuStrip)
            Case Else

        End Select

        ' Column 2 gets no copy or paste; every other column does.
        Select Case Col
            Case 2
            Case Else
                cms.Items.Add(mnuコピー)
                cms.Items.Add(mnu貼付け)
                cms.Items.Add(mnuStrip2)
        End Select
        mnu行挿入.Text = "行挿入"
        cms.Items.Add(mnu行挿入)
        mnu行削除.Text = "行削除"
        cms.Items.Add(mnu行削除)

        Fun_右クリックメニュー設定02 = cms
    End Function

    ''右クリックメニュー
    ''共通処理(直前ブロックへの行挿入型)
    Private Function Fun_右クリックメニュー設定03(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim wsWrk As FarPoint.Win.Spread.FpSpread = spr報告書02_調査した建物

        Dim i As Integer
        Dim wkProc As Integer

        i = 0
        With wsWrk.Sheets(0)

            ' Row Mod 6 gives the row's place in a six-row holder block, the block size used by
            ' Sub_項目挿入03. Example: row 13 gives 1, which in column 3 offers sentence and address
            ' input.
            wkProc = Row Mod 6   ''テキストカウント

        End With

        cms.Items.Clear()


        mnu所在入力.Text = "住所入力"

        Select Case Col
            Case 3
                Select Case wkProc ''行カウント
                    Case 1
                        cms.Items.Add(mnu文章入力)
                        cms.Items.Add(mnu所在入力)
                        cms.Items.Add(mnuStrip)
                    Case 2, 5
                        cms.Items.Add(mnu文章入力)
                        cms.Items.Add(mnuStrip)
                End Select

        End Select
        ''→貼付・行挿入・行削除のメニュー項目

        cms.Items.Add(mnuコピー)
        cms.Items.Add(mnu貼付け)
        cms.Items.Add(mnuStrip2)
        ' Here insert and delete are labelled as item operations rather than row operations.
        mnu行挿入.Text = "項目挿入"

        cms.Items.Add(mnu行挿入)
        mnu行削除.Text = "項目削除"

        cms.Items.Add(mnu行削除)

        Fun_右クリックメニュー設定03 = cms
    End Function
    Private Function Fun_右クリックメニュー設定04(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        Dim ws As FarPoint.Win.Spread.FpSpread = spr報告書02_調査した建物

        Dim i As Integer
        Dim wkProc As Integer
        Dim wkNo As Integer
        Dim tyouhyou2Row As Integer                         '直後資料位置
        Dim conms As ContextMenuStrip

        cms.Items.Clear()

        i = -1
        wkProc = -1
        tyouhyou2Row = -1
        Dim str As String = ""

        ' A negative column gets only row insert and delete; column 1 adds calendar input and
        ' column 3 adds sentence input.
        If Col >= 0 Then
            Select Case Col
                Case 1
                    cms.Items.Add(mnuカレンダー入力)
                    cms.Items.Add(mnuStrip)
                Case 3
                    cms.Items.Add(mnu文章入力)
                    cms.Items.Add(mnuStrip)
                Case Else

            End Select
            cms.Items.Add(mnuコピー)
            cms.Items.Add(mnu貼付け)
            cms.Items.Add(mnuStrip2)

        End If
        mnu行挿入.Text = "行挿入"
        cms.Items.Add(mnu行挿入)
        mnu行削除.Text = "行削除"
        cms.Items.Add(mnu行削除)

        Fun_右クリックメニュー設定04 = cms
    End Function

    Private Function Fun_右クリックメニュー設定05(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        cms.Items.Clear()
        ' Row 34 takes sentences in every column, the other rows in column 4.
        If Row = ROW_05資料等_原本確認結果 Or Col = 4 Then
            cms.Items.Add(mnu文章入力)
            cms.Items.Add(mnuStrip)
        End If
        ' The section-05 menu offers no row insert or delete, and nothing follows paste.
        cms.Items.Add(mnuコピー)
        cms.Items.Add(mnu貼付け)

        Fun_右クリックメニュー設定05 = cms
    End Function

    Private Function Fun_右クリックメニュー設定06(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        cms.Items.Clear()
        ' A negative column (the row header) gets only row insert and delete.
        If Col >= 0 Then
            ' Only columns 2 and 3 take sentence input.
            If Col = 2 Or Col = 3 Then
                cms.Items.Add(mnu文章入力)
                cms.Items.Add(mnuStrip)
            End If
            cms.Items.Add(mnuコピー)
            cms.Items.Add(mnu貼付け)
            cms.Items.Add(mnuStrip2)
        End If
        mnu行挿入.Text = "行挿入"
        cms.Items.Add(mnu行挿入)
        mnu行削除.Text = "行削除"
        cms.Items.Add(mnu行削除)

        Fun_右クリックメニュー設定06 = cms
    End Function

    Private Function Fun_右クリックメニュー設定07(ByVal Row As Integer, ByVal Col As Integer) As ContextMenuStrip
        cms.Items.Clear()
        ' The result and report text columns take sentences.
        If Col = COL_07現地の状況.調査結果Text Or Col = COL_07現地の状況.報告事項Text Then
            cms.Items.Add(mnu文章入力)
            cms.Items.Add(mnuStrip)
        End If
        cms.Items.Add(mnuコピー)
        cms.Items.Add(mnu貼付け)
        cms.Items.Add(mnuStrip2)
        ' Section 07 ends with item delete and offers no row insert; blocks are added by the
        ' section buttons instead.
        cms.Items.Add(mnu項目削除)

        Fun_右クリックメニュー設定07 = cms
    End Function
End Class
