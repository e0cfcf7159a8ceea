' Sets up, clears, and loads the building survey report form, whose chapters are shown in FarPoint
' spread grids, and builds SQL text for the report detail and image tables. Loading reads the date
' and title from 調査報告書台帳, then calls one loader per chapter in order. Each loader queries that
' chapter's 調査報告書詳細 rows and reads a stored row count kept at 行番号 0 under 項目 '行数'. It then sizes
' the sheet by copying its first entry, and fills cells by matching 行番号 and 項目. Every detail value
' is stored as text in 内容, so check flags come back through Val.
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

#Region "定数定義"

#End Region

#Region "変数定義"

#End Region

    ''' <summary>
    ''' Applies the common spread settings to each chapter grid, then attaches drop-down cells.
    ''' Several calls use a row argument of -1 while others pass a fixed row index; how those
    ''' arguments are read is set by Sub_SetSprComboBox and its variants.
    ''' </summary>
    Private Sub Sub_画面初期設定()

        'スプレッドの設定
        Call Sub_Spread設定(Me.spr報告書01_登記の目的)
        Call Sub_Spread設定(Me.spr報告書02_調査した建物)
        Call Sub_Spread設定(Me.spr報告書03_登記名義人等)
        Call Sub_Spread設定(Me.spr報告書04_登記原因)
        Call Sub_Spread設定(Me.spr報告書05_資料)
        Call Sub_Spread設定(Me.spr報告書06_資料分析)
        Call Sub_Spread設定(Me.spr報告書07_現地の状況)

        'コンボボックスの設定
        Call Sub_SetSprComboBox(Me.spr報告書01_登記の目的.Sheets(0), 1, 8, 255, True, "【建物】登記の目的")
        Call Sub_SetSprComboBox(Me.spr報告書02_調査した建物.Sheets(0), -1, 4, 255, True, "主附の別及び符号")
        Call Sub_SetSprComboBox建物種類(Me.spr報告書02_調査した建物.Sheets(0), -1, 5, 255, True)
        Call Sub_SetSprComboBox第三者の権利の有無(Me.spr報告書02_調査した建物.Sheets(0), 9, 3, True)

        ' Column 0 of the chapter 3 grid is hidden but stays in the sheet, so code can still read
        ' and write it.
        Me.spr報告書03_登記名義人等.Sheets(0).Columns(0).Visible = False

        ' Chapter 3 starts with no rows; Sub_項目挿入03 adds them later, as Sub_調査報告書新規設定 shows.
        Me.spr報告書03_登記名義人等.Sheets(0).RowCount = 0
        ' The drop-down goes on the 雛形 spread rather than on the live chapter 3 sheet, which was
        ' just emptied to zero rows.
        Call Sub_SetSprComboBox(Me.spr報告書03_登記名義人等_雛形, 3, 16, 255, True, "本人確認方法")

        Call Sub_SetSprComboBox(Me.spr報告書04_登記原因.Sheets(0), -1, 2, 255, True, "【建物】登記原因")

        ' The same roof-type drop-down goes on the chapter 7 雛形 spread here and, below, on the
        ' live spread's sheet 1, both at row 32, column 11.
        Call Sub_SetSprComboBox屋根の種類(Me.spr報告書07_現地の状況_雛形, 32, 11, 255, True)
        ' Sheet 1 of the chapter 7 spread gets drop-downs in column 11 on rows 19, 30, 31 and 32.
        With Me.spr報告書07_現地の状況
            Call Sub_SetSprComboBox(.Sheets(1), 19, 11, 255, True, "主附の別及び符号")
            Call Sub_SetSprComboBox建物種類(.Sheets(1), 30, 11, 255, True)
            Call Sub_SetSprComboBox(.Sheets(1), 31, 11, 255, True, "構成材料")
            Call Sub_SetSprComboBox屋根の種類(.Sheets(1), 32, 11, 255, True)
        End With
        ' Columns 0 to 4 of chapter 7's first sheet are hidden but remain readable by code.
        Me.spr報告書07_現地の状況.Sheets(0).Columns(0).Visible = False
        Me.spr報告書07_現地の状況.Sheets(0).Columns(1).Visible = False
        Me.spr報告書07_現地の状況.Sheets(0).Columns(2).Visible = False
        Me.spr報告書07_現地の状況.Sheets(0).Columns(3).Visible = False
        Me.spr報告書07_現地の状況.Sheets(0).Columns(4).Visible = False

        ' Picks the first image output size; an empty item list would make this assignment throw
        ' ArgumentOutOfRangeException.
        Me.cmb画像出力サイズ.SelectedIndex = 0

    End Sub

    Private Function Fun_調査報告書詳細登録SQL(ByVal int章 As Integer, ByVal str項目 As String, ByVal int行番号 As Integer, ByVal str内容 As String) As String

        Dim strSQL As New System.Text.StringBuilder

        strSQL.Length = 0
        strSQL.AppendLine("INSERT INTO 調査報告書詳細 ")
        strSQL.AppendLine("(ID, 報告書番号, 章, 項目, 行番号, 内容")
        strSQL.AppendLine(") VALUES (")
        ' G_選択土地家屋調査士 is placed without quotes, so it must hold a numeric literal.
        strSQL.AppendLine(G_選択土地家屋調査士 & ", ")               'ID
        strSQL.AppendLine("'" & Replace(G_報告書番号, "'", "''") & "', ")               '報告書番号
        strSQL.AppendLine("" & int章.ToString & ", ")               '章
        strSQL.AppendLine("'" & Replace(str項目, "'", "''") & "', ")                    '項目
        strSQL.AppendLine("" & int行番号.ToString & ", ")           '行番号
        ' str内容 must not be Nothing, because the instance Replace method is called on it.
        strSQL.AppendLine("'" & str内容.Replace("'", "''") & "')")  '内容

        Fun_調査報告書詳細登録SQL = strSQL.ToString

    End Function

    ''' <summary>
    ''' Returns DELETE text that removes every 調査報告書画像情報 row for one chapter and line of the current
    ''' report.
    ''' </summary>
    Private Function Fun_調査報告書画像情報削除SQL(ByVal int章 As Integer, ByVal int行番号 As Integer) As String
        Dim strSQL As New System.Text.StringBuilder

        strSQL.Length = 0
        strSQL.AppendLine("DELETE FROM 調査報告書画像情報 ")
        strSQL.AppendLine("WHERE  ")
        strSQL.AppendLine("     ID=" & G_選択土地家屋調査士 & " ")
        strSQL.AppendLine(" AND 報告書番号='" & Replace(G_報告書番号, "'", "''") & "' ")
        strSQL.AppendLine(" AND 章=" & int章.ToString & " ")
        strSQL.AppendLine(" AND 行番号=" & int行番号.ToString & " ")

        Return strSQL.ToString

    End Function

    ''' <summary>
    ''' 行の挿入や削除に伴って、行番号を変更する
    ''' </summary>
    Private Function Fun_調査報告書画像情報_行番号変更SQL(ByVal int章 As Integer, ByVal int行番号 As Integer, ByVal int変更前行番号 As Integer) As String
        ' Moves one line's image rows to a new line number. Because each call moves only one
        ' number, shifting several lines needs the right order. When shifting down, renumber the
        ' highest line first: move 4 to 5 before 3 to 4. Otherwise the rows moved from 3 to 4
        ' would be moved again to 5.
        Dim strSQL As New System.Text.StringBuilder

        strSQL.Length = 0
        strSQL.AppendLine("UPDATE 調査報告書画像情報 ")
        strSQL.AppendLine("SET 行番号 =" & int行番号.ToString & " ")
        strSQL.AppendLine("WHERE  ")
        strSQL.AppendLine("     ID=" & G_選択土地家屋調査士 & " ")
        strSQL.AppendLine(" AND 報告書番号='" & Replace(G_報告書番号, "'", "''") & "' ")
        strSQL.AppendLine(" AND 章=" & int章.ToString & " ")
        strSQL.AppendLine(" AND 行番号=" & int変更前行番号.ToString & " ")

        Return strSQL.ToString
    End Function

    ''' <summary>
    ''' Resets the header fields and the chapter 1, 2 and 5 grids to a blank report, with one
    ''' cleared template entry copied down.
    ''' </summary>
    Private Sub Sub_調査報告書クリア()
        Dim strWk As String = ""
        Dim i1 As Integer, i2 As Integer, i3 As Integer
        Dim objSpr1 As FarPoint.Win.Spread.SheetView
        Dim objSpr2 As FarPoint.Win.Spread.SheetView
        Dim objSpr5 As FarPoint.Win.Spread.SheetView

        '画面項目の初期化
        Me.txt報告書番号.Text = ""
        ' Sets the report date to today in Japanese era notation.
        Me.imd報告年月日.Text = VB6.Format(Today.ToString, "gggee年mm月dd日")
        Me.txtタイトル.Text = ""

        '01 登記の目的
        objSpr1 = Me.spr報告書01_登記の目的.Sheets(0)
        ' Chapter 1 uses two sheet rows per entry, so 6 rows hold 3 entries. Rows 0 and 1 are
        ' cleared first and then serve as the template.
        objSpr1.RowCount = 6
        objSpr1.Cells(0, 0).Text = ""
        objSpr1.Cells(0, 1).Value = False
        objSpr1.Cells(0, 2).Value = False
        objSpr1.Cells(0, 3).Value = False
        objSpr1.Cells(0, 9).Value = False
        objSpr1.Cells(0, 10).Value = False
        objSpr1.Cells(1, 1).Value = False
        objSpr1.Cells(1, 2).Value = False
        objSpr1.Cells(1, 4).Value = False
        objSpr1.Cells(1, 6).Value = False
        objSpr1.Cells(1, 8).Text = ""
        objSpr1.Cells(0, 12).Value = False
        objSpr1.Cells(1, 12).Value = False
        '残りの行をコピー
        For i1 = 2 To 3
            ' Copies the two template rows, across all columns, down. When i1 = 2, it copies rows
            ' 0–1 to rows 2–3 and labels row 2 as "2". When i1 = 3, it copies to rows 4–5 and
            ' labels row 4 as "3".
            objSpr1.CopyRange(0, 0, (i1 - 1) * 2, 0, 2, objSpr1.ColumnCount, False)
            objSpr1.Rows((i1 - 1) * 2).Label = i1.ToString
        Next
        objSpr1 = Nothing

        '02 調査した建物
        objSpr2 = Me.spr報告書02_調査した建物.Sheets(0)
        ' Chapter 2 uses one row per entry; row 0 is cleared and then copied to rows 1 through 4.
        objSpr2.RowCount = 5
        objSpr2.Cells(0, 0).Text = ""
        objSpr2.Cells(0, 1).Text = ""
        objSpr2.Cells(0, 3).Text = ""
        objSpr2.Cells(0, 4).Text = ""
        objSpr2.Cells(0, 5).Text = ""
        objSpr2.Cells(0, 6).Text = ""
        objSpr2.Cells(0, 7).Text = ""
        objSpr2.Cells(0, 8).Text = ""
        objSpr2.Cells(0, 9).Text = ""
        objSpr2.Cells(0, 10).Text = ""
        '残りの行をコピー
        For i2 = 2 To 5
            objSpr2.CopyRange(0, 0, i2 - 1, 0, 1, objSpr2.ColumnCount, False)
        Next
        objSpr2 = Nothing

        '05 資料等
        objSpr5 = Me.spr報告書05_資料.Sheets(0)
        ' For each chapter 5 row, clears columns 1 and 3 and unchecks column 2. It then fills
        ' column 3 from the setting keyed by the one-based row number, such as 資料等名_建物1 for row 0,
        ' but only when that setting is non-empty.
        For i3 = 1 To objSpr5.RowCount
            objSpr5.Cells(i3 - 1, 1).Text = ""
            objSpr5.Cells(i3 - 1, 2).Value = False
            objSpr5.Cells(i3 - 1, 3).Text = ""
            ' Reset before each lookup so an earlier row's value is not carried over if Fun_設定値取得
            ' leaves the argument unchanged.
            strWk = ""
            Call Fun_設定値取得("資料等名_建物" & i3.ToString, strWk)
            If strWk <> "" Then
                objSpr5.Cells(i3 - 1, 3).Text = strWk
            End If
        Next
        objSpr5.Cells(ROW_05資料等_原本確認結果, 1).Text = ""
        objSpr5 = Nothing

    End Sub

    ''' <summary>
    ''' 画像登録画面を開き、登録されている画像ファイル数を返す
    ''' </summary>
    Private Function Fun_画像登録画面起動(ByVal int章 As Integer, Optional ByVal int行番号 As Integer = 0) As Integer
        Dim bol調査報告書登録済 As Boolean
        Dim int画像ファイル数 As Integer = 0

        ' The report is saved first. If saving fails, 0 is returned without opening the dialog, so
        ' a result of 0 can mean either a failed save or no registered files.
        bol調査報告書登録済 = Fun_調査報告書登録()
        If bol調査報告書登録済 = False Then
            '調査報告書登録に失敗した場合は戻る
            Return 0
        End If

        ' The dialog is the My.Forms default instance. After Dispose, the next access creates a
        ' fresh one, so the two preset titles are not added twice across calls.
        With My.Forms.frm画像登録
            .G_種類 = "建物"
            .G_報告書番号 = G_報告書番号
            .G_章 = int章
            .G_行番号 = int行番号
            'タイトル初期値設定
            .cmbタイトル.Items.Add("全　景　写　真")
            .cmbタイトル.Items.Add("調査箇所（　　）写真")

            ' Runs modally; the file count below is taken only after the dialog closes.
            .ShowDialog()

            .Dispose()
        End With

        '登録されているファイル数を返却
        int画像ファイル数 = Fun_画像ファイル数(int章, int行番号)

        Return int画像ファイル数

    End Function

    ''' <summary>
    ''' 新規の調査報告書の行を設定
    ''' </summary>
    Private Sub Sub_調査報告書新規設定()
        ' Builds the variable-length sections of a new report. Chapter 3 is emptied and given
        ' three entries, and each of the three chapter 7 sections gets one entry through its add
        ' button, with -1 passed as the second argument.
        Dim i3 As Integer

        '03登記申請人等の行数を設定
        With Me.spr報告書03_登記名義人等.Sheets(0)
            .RowCount = 0
            For i3 = 1 To 3
                Call Sub_項目挿入03()
            Next
        End With

        '07 現地の状況
        '７－１　申請敷地内の状況
        Call Sub_項目挿入07(Me.cmd07申請敷地内の状況_項目追加, -1)
        '７－２　滅失建物の特定
        Call Sub_項目挿入07(Me.cmd07滅失建物の特定_項目追加, -1)
        '７－３　申請建物の状況
        Call Sub_項目挿入07(Me.cmd07申請建物の状況_項目追加, -1)

    End Sub

    ''' <summary>
    ''' Loads a saved report: the header from 調査報告書台帳, then chapters 1 through 9. The chapter
    ''' loaders run even when no header row is found.
    ''' </summary>
    Private Sub Sub_調査報告書読込(ByVal str報告書番号 As String)
        Dim strSQL As New System.Text.StringBuilder

        Me.txt報告書番号.Text = str報告書番号

        '調査報告書基本から情報取得
        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T1.報告年月日 ")
        strSQL.AppendLine(",T1.タイトル ")
        strSQL.AppendLine(" FROM 調査報告書台帳 AS T1 ")
        strSQL.AppendLine("WHERE T1.ID = " & G_選択土地家屋調査士 & " ")
        strSQL.AppendLine("  AND T1.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        ' Using disposes the table even if filling a control throws.
        Using dt調査報告書 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

            If dt調査報告書 IsNot Nothing AndAlso dt調査報告書.Rows.Count > 0 Then
                '■報告年月日
                Dim w_報告年月日 As String = ""
                Dim strWareki As String
                ' When the setting 報告年月日本日 is "1", today's date replaces the stored report date.
                Fun_設定値取得("報告年月日本日", w_報告年月日)
                If w_報告年月日 = "1" Then
                    w_報告年月日 = VB6.Format(Today.ToString, "gggee年mm月dd日")
                Else
                    w_報告年月日 = dt調査報告書.Rows(0).Item("報告年月日").ToString
                End If

                ' An empty date skips the update, leaving the date control as it was.
                If w_報告年月日 <> "" Then
                    strWareki = Fun_和暦日付書式作成(w_報告年月日)
                    Call Sub_GcDate日付設定処理(imd報告年月日, strWareki, w_報告年月日)
                End If

                '■タイトル
                Me.txtタイトル.Text = dt調査報告書.Rows(0).Item("タイトル").ToString

            End If

        End Using

        Sub_調査報告書読込_1章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_2章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_3章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_4章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_5章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_6章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_7章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_8章(G_選択土地家屋調査士, str報告書番号)
        Sub_調査報告書読込_9章(G_選択土地家屋調査士, str報告書番号)

    End Sub

    ''' <summary>
    ''' Loads chapter 1 into the two-rows-per-entry grid. The entry count comes from the stored '行数'
    ''' row and is raised to at least 3.
    ''' </summary>
    Private Sub Sub_調査報告書読込_1章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)
        Dim strSQL As New System.Text.StringBuilder
        Dim drs調査報告書詳細() As DataRow
        Dim i As Integer
        Dim intBaseRow As Integer
        Dim objSheet As FarPoint.Win.Spread.SheetView

        '調査報告書情報取得
        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T2.章,T2.内容,T2.行番号,T2.項目 ")
        strSQL.AppendLine(" FROM 調査報告書詳細 AS T2 ")
        strSQL.AppendLine("WHERE T2.ID = " & str選択土地家屋調査士 & " ")
        strSQL.AppendLine("  AND T2.章 = 1 ")
        strSQL.AppendLine("  AND T2.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        Using dt調査報告書 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

            '行数の取得
            intBaseRow = 0
            If dt調査報告書 IsNot Nothing AndAlso dt調査報告書.Rows.Count > 0 Then
                ' The count row is at 行番号 0, and entries are numbered from 1. Val turns "4" into
                ' 4, which gives 8 sheet rows. A missing, empty or non-numeric value gives 0,
                ' which the check below raises to 3.
                drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = 0 AND 項目 = '行数'")
                If drs調査報告書詳細.Count > 0 Then
                    intBaseRow = Val(drs調査報告書詳細(0)("内容"))
                End If
            End If
            If intBaseRow < 3 Then
                intBaseRow = 3
            End If

            '01 登記の目的
            objSheet = spr報告書01_登記の目的.Sheets(0)

            '描画範囲を広げておく
            objSheet.RowCount = intBaseRow * 2
            '行をコピーして必要な行数を用意する　項目をクエリで取得した行数分コピー
            '行をコピー
            For i = 1 To intBaseRow
                ' Copies the entry in rows 0–1 to each block, with all columns. For i = 1 the
                ' source and target are the same. Each block gets a two-row header span labelled
                ' with its entry number, so entry 3 occupies rows 4–5 under the label "3".
                objSheet.CopyRange(0, 0, (i - 1) * 2, 0, 2, objSheet.ColumnCount, False)
                objSheet.RowHeader.Cells((i - 1) * 2, 0).RowSpan = 2
                objSheet.Rows((i - 1) * 2).Label = i.ToString
            Next

            ' Only the first matching detail row for each item is used. A cell with no stored item
            ' keeps the value copied from the first entry before filling began.
            If dt調査報告書 IsNot Nothing AndAlso dt調査報告書.Rows.Count > 0 Then
                For i = 1 To intBaseRow
                    '01 登記の目的
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '申請番号'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2, 0).Text = drs調査報告書詳細(0).Item("内容").ToString
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '表題'")
                    If drs調査報告書詳細.Count > 0 Then
                        ' Flags are stored as text and converted with Val, so "1" becomes 1 and
                        ' empty text becomes 0.
                        objSheet.Cells((i - 1) * 2, 1).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '滅失'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2, 2).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '表題部'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2, 3).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '分割'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2, 9).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '合併'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2, 10).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '合体'")
                    If drs調査報告書詳細.Count > 0 Then
                        ' Second row of the block, at (i - 1) * 2 + 1: columns 1, 2, 4 and 6 hold
                        ' flags and column 8 holds free text, for entry 2 on sheet row 3.
                        objSheet.Cells((i - 1) * 2 + 1, 1).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '建物図面訂正'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2 + 1, 2).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '各階平面図訂正'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2 + 1, 4).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = 'その他'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2 + 1, 6).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = 'その他内容'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2 + 1, 8).Text = drs調査報告書詳細(0).Item("内容").ToString
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '変更'")
                    If drs調査報告書詳細.Count > 0 Then
                        ' Column 12 holds one flag in each row of the block: 変更 on the first row
                        ' and 更正 on the second.
                        objSheet.Cells((i - 1) * 2, 12).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If

                    drs調査報告書詳細 = dt調査報告書.Select("章 = 1 AND 行番号 = " & i.ToString & " AND 項目 = '更正'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells((i - 1) * 2 + 1, 12).Value = Val(drs調査報告書詳細(0).Item("内容"))
                    End If
                Next

            End If
            objSheet = Nothing

        End Using

    End Sub

    ''' <summary>
    ''' Loads chapter 2 into the one-row-per-entry grid. The entry count comes from the stored '行数'
    ''' row and is raised to at least 5.
    ''' </summary>
    Private Sub Sub_調査報告書読込_2章(ByVal str選択土地家屋調査士 As String, ByVal str報告書番号 As String)
        Dim strSQL As New System.Text.StringBuilder
        Dim drs調査報告書詳細() As DataRow
        Dim i As Integer
        Dim intBaseRow As Integer
        Dim objSheet As FarPoint.Win.Spread.SheetView

        '調査報告書情報取得
        strSQL.Length = 0
        strSQL.AppendLine("SELECT ")
        strSQL.AppendLine(" T2.章,T2.内容,T2.行番号,T2.項目 ")
        strSQL.AppendLine(" FROM 調査報告書詳細 AS T2 ")
        strSQL.AppendLine("WHERE T2.ID = " & str選択土地家屋調査士 & " ")
        strSQL.AppendLine("  AND T2.章 = 2 ")
        strSQL.AppendLine("  AND T2.報告書番号 = '" & Replace(str報告書番号, "'", "''") & "'")

        Using dt調査報告書 As DataTable = Fun_GetTableDataMDB(strSQL.ToString)

            '行数の取得
            intBaseRow = 0
            If dt調査報告書 IsNot Nothing AndAlso dt調査報告書.Rows.Count > 0 Then
                drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = 0 AND 項目 = '行数'")
                If drs調査報告書詳細.Count > 0 Then
                    ' Val converts the stored count. If the stored count is 7, the sheet gets 7
                    ' rows; if it is missing or 0, the sheet gets 5.
                    intBaseRow = Val(drs調査報告書詳細(0)("内容"))
                End If
            End If
            If intBaseRow < 5 Then
                intBaseRow = 5
            End If

            objSheet = spr報告書02_調査した建物.Sheets(0)
            objSheet.RowCount = intBaseRow
            '行をコピー
            For i = 2 To intBaseRow
                ' Copies row 0 to row i - 1, with all columns, for the second entry onward, and
                ' sets each copied row to height 42.
                objSheet.CopyRange(0, 0, i - 1, 0, 1, objSheet.ColumnCount, False)
                objSheet.Rows(i - 1).Height = 42
            Next

            If dt調査報告書 IsNot Nothing AndAlso dt調査報告書.Rows.Count > 0 Then
                ' Entry i goes to sheet row i - 1; column 2 is not read from the detail rows.
                For i = 1 To intBaseRow
                    '申請番号
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '申請番号'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 0).Text = drs調査報告書詳細(0).Item("内容").ToString
                    End If

                    '所在
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '所在'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 1).Text = drs調査報告書詳細(0).Item("内容").ToString
                    End If

                    '家屋番号
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '家屋番号'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 3).Text = drs調査報告書詳細(0).Item("内容").ToString
                    End If

                    '主附の別及び符号
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '主附の別及び符号'")
                    If drs調査報告書詳細.Count > 0 Then
                        ' From here 内容 is assigned without ToString, so implicit conversion is
                        ' used. A DBNull value would fail to convert, whereas the ToString reads
                        ' above give an empty string.
                        objSheet.Cells(i - 1, 4).Text = drs調査報告書詳細(0)("内容")
                    End If

                    '種類（建物）
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '種類'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 5).Text = drs調査報告書詳細(0)("内容")
                    End If

                    '構造（建物）
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '構造'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 6).Text = drs調査報告書詳細(0)("内容")
                    End If

                    '床面積_階
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_階'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 7).Text = drs調査報告書詳細(0)("内容")
                    End If

                    '床面積_面積
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '床面積_面積'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 8).Text = drs調査報告書詳細(0)("内容")
                    End If

                    '第三者の権利の有無
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '第三者の権利の有無'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 9).Text = drs調査報告書詳細(0)("内容")
                    End If

                    '敷地の利用権限
                    drs調査報告書詳細 = dt調査報告書.Select("章 = 2 AND 行番号 = " & i.ToString & " AND 項目 = '敷地の利用権限'")
                    If drs調査報告書詳細.Count > 0 Then
                        objSheet.Cells(i - 1, 10).Text = drs調査報告書詳細(0)("内容")
                    End If

                    ' Applies row height 42 to the filled row through the spread-level helper,
                    ' which takes the control rather than the sheet.
                    Call Sub_Spread行高さ設定_結合なし(spr報告書02_調査した建物, i - 1, 42)
                Next

            End If
            objSheet = Nothing

        End Using

    End Sub

End Class
