' Lets the user search the report ledger (調査報告書台帳) for the currently selected surveyor, shows the
' matches in a spread grid and opens the matching report form. The filter controls are turned into
' one SQL string. The rows that come back are written into six grid columns, and the first row is
' highlighted by calling the LeaveCell handler directly. Header clicks sort the grid through
' CellClick, which uses one direction flag per column. The search resets those flags and int検索フラグ.
' Load prepares the grid and combo boxes, may run a search depending on a stored setting, and then
' restores the window size that FormClosed saved.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm調査報告書検索
    Inherits System.Windows.Forms.Form
	'-----------------------------------------------------------------------------
	'   スプレッドシート定数定義
	'-----------------------------------------------------------------------------
    Private bo報告書番号 As Boolean
    ''' <summary>
    ''' Each bo flag is passed as the ascending argument of SortRows for its column. True means the
    ''' next header click sorts that column ascending.
    ''' </summary>
    Private bo種類 As Boolean
    Private bo作成年月日 As Boolean
    Private boタイトル As Boolean
    Private bo所在 As Boolean
    Private bo地番家屋番号 As Boolean
    Private flgLoad As Boolean = False

    ''' <summary>
    ''' Holds the column index of the last header click and is set to -1 after each search. Nothing
    ''' else in this file reads it.
    ''' </summary>
    Private int検索フラグ As Integer

	''' <summary>
	''' These indices match the order in which cmd検索 writes the cells (number, type, date, title,
	''' location, lot/house number); cmd選択 and CellDoubleClick read columns 0 and 1 by literal
	''' index.
	''' </summary>
	Private Const COL_報告書番号 As Integer = 0 '報告書番号
	Private Const COL_種類 As Integer = 1 '種類
	Private Const COL_作成年月日 As Integer = 2 '作成年月日
	Private Const COL_タイトル As Integer = 3 'タイトル
    Private Const COL_所在 As Integer = 4 '所在
    Private Const COL_地番家屋番号 As Integer = 5 '地番家屋番号

    '-----------------------------------------------------------------------------
    '   画面クリア
    '-----------------------------------------------------------------------------
    Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click
        Try
            ' Index 0 is the blank item that Sub_土地家屋調査士コンボボックス設定 always adds first.
            Me.cmb土地家屋調査士.SelectedIndex = 0
            ' The mask placeholder is not a valid date, so IsDate fails in cmd検索 and no date bound
            ' is added.
            Me.imd報告年月日1.Text = "＿＿__年__月__日"
            Me.imd報告年月日2.Text = "＿＿__年__月__日"
            Me.cmb報告書番号1.Text = ""
            Me.cmb報告書番号2.Text = ""
            Me.txtタイトル.Text = ""
            Me.txt所在.Text = ""
            Me.txt地番家屋番号.Text = ""
            ' With all three boxes checked, flg is 7 and the search adds no 種類 condition.
            Me.chk土地.Checked = True
            Me.chk建物.Checked = True
            Me.chk区分建物.Checked = True
        Catch ex As Exception
            MsgBox("cmdクリア_Click" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        Finally
        End Try

    End Sub

    '-----------------------------------------------------------------------------
    '   検索
    '-----------------------------------------------------------------------------
    Public Sub cmd検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd検索.Click
        Try
            ' The wait cursor is put back in Finally, so it is restored even when the query
            ' throws.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            'スプレッドクリア
            Me.spr一覧.Sheets(0).RowCount = 0
            Dim strSQL As String
            ' Every search is limited to G_選択土地家屋調査士. Each condition below ends with a space so
            ' the next "AND" or the ORDER BY joins cleanly.
            strSQL = "SELECT * FROM 調査報告書台帳 WHERE ID = " & G_選択土地家屋調査士.ToString & " "
            '報告年月日
            If IsDate(Me.imd報告年月日1.Text) = True Then strSQL = strSQL & "AND 報告年月日 >= '" & Me.imd報告年月日1.Text & "' "
            ' Each date bound is added only when its text parses as a date, so the range can be
            ' open at either end or at both.
            If IsDate(Me.imd報告年月日2.Text) = True Then strSQL = strSQL & "AND 報告年月日 <= '" & Me.imd報告年月日2.Text & "' "
            '報告書番号
            If Me.cmb報告書番号1.Text <> "" Then strSQL = strSQL & "AND 報告書番号 >= '" & Me.cmb報告書番号1.Text.Replace("'", "''") & "' "
            ' Both number bounds are quoted, so the database compares them as text values.
            ' Embedded single quotes are doubled.
            If Me.cmb報告書番号2.Text <> "" Then strSQL = strSQL & "AND 報告書番号 <= '" & Me.cmb報告書番号2.Text.Replace("'", "''") & "' "
            'タイトル
            If Me.txtタイトル.Text <> "" Then strSQL = strSQL & "AND タイトル LIKE '%" & Me.txtタイトル.Text.Replace("'", "''") & "%' "
            '所在
            If Me.txt所在.Text <> "" Then strSQL = strSQL & "AND 所在 LIKE '%" & Me.txt所在.Text.Replace("'", "''") & "%' "
            '地番家屋番号
            If Me.txt地番家屋番号.Text <> "" Then strSQL = strSQL & "AND 地番家屋番号 LIKE '%" & Me.txt地番家屋番号.Text.Replace("'", "''") & "%' "

            ' Builds a bitmask: 土地=1, 建物=2, 区分建物=4. For example, checking 土地 and 区分建物 gives 1+4=5,
            ' which selects the OR condition for those two types.
            Dim flg As Byte
            flg = 0
            If Me.chk土地.Checked = True Then flg = flg + 1
            If Me.chk建物.Checked = True Then flg = flg + 2
            If Me.chk区分建物.Checked = True Then flg = flg + 4

            Select Case flg
                ' When no box is checked (0), no type filter is added, the same as when all are
                ' checked (7), so every type is returned.
                Case 0, 7
                Case 1
                    strSQL = strSQL & "AND 種類 = '土地' "
                Case 2
                    strSQL = strSQL & "AND 種類 = '建物' "
                Case 4
                    strSQL = strSQL & "AND 種類 = '区分建物' "
                Case 3
                    strSQL = strSQL & "AND (種類 = '土地' or 種類 = '建物') "
                Case 5
                    strSQL = strSQL & "AND (種類 = '土地' or 種類 = '区分建物') "
                Case 6
                    strSQL = strSQL & "AND (種類 = '建物' or 種類 = '区分建物') "
            End Select

            strSQL = strSQL & "ORDER BY 報告書番号 DESC"
            ' Using disposes the table. A Nothing result or zero rows leaves the grid at the
            ' RowCount of 0 that was set above.
            Using objData As DataTable = Fun_GetTableDataMDB(strSQL)
                If Not objData Is Nothing AndAlso objData.Rows.Count > 0 Then
                    '-----------------------------------------------------------------------------
                    '   データを読み込む
                    '-----------------------------------------------------------------------------
                    Me.spr一覧.Sheets(0).RowCount = objData.Rows.Count
                    Dim intLoop As Integer
                    Dim objSheets As FarPoint.Win.Spread.SheetView
                    ' Fills the rows in the query's descending report-number order. The 報告年月日
                    ' field goes into the column indexed by COL_作成年月日.
                    For intLoop = 0 To objData.Rows.Count - 1
                        objSheets = Me.spr一覧.Sheets(0)
                        objSheets.Cells(intLoop, 0).Text = objData.Rows(intLoop)![報告書番号].ToString
                        objSheets.Cells(intLoop, 1).Text = objData.Rows(intLoop)![種類].ToString
                        objSheets.Cells(intLoop, 2).Text = objData.Rows(intLoop)![報告年月日].ToString
                        objSheets.Cells(intLoop, 3).Text = objData.Rows(intLoop)![タイトル].ToString
                        objSheets.Cells(intLoop, 4).Text = objData.Rows(intLoop)![所在].ToString
                        objSheets.Cells(intLoop, 5).Text = objData.Rows(intLoop)![地番家屋番号].ToString
                        objSheets = Nothing
                    Next intLoop
                End If
            End Using

            '１レコードの時はそのレコードを表示するため下記を実行、それ以外は表示されていない
            If Me.spr一覧.Sheets(0).RowCount >= 1 Then
                ' Makes row 0 active while keeping the current column. The handler is then called
                ' directly with NewRow 0, so the first row gets the highlight colour without any
                ' user action.
                Me.spr一覧.Sheets(0).SetActiveCell(0, Me.spr一覧.Sheets(0).ActiveColumnIndex)
                Dim events As New FarPoint.Win.Spread.LeaveCellEventArgs(Me.spr一覧.GetRootWorkbook, 0, 0, 0, 0)
                Call Me.spr事件_LeaveCell1(spr一覧, events)
            End If

            '検索順序
            Me.int検索フラグ = -1
            '各列の昇順/降順
            Me.bo報告書番号 = True
            ' All directions return to True, so the first header click on any column after a new
            ' search sorts ascending.
            Me.bo種類 = True
            Me.bo作成年月日 = True
            Me.boタイトル = True
            Me.bo所在 = True
            Me.bo地番家屋番号 = True

        Catch ex As Exception
            ' The error is only shown to the user. The grid keeps whatever rows were written
            ' before the failure.
            MsgBox("cmd検索_Click" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    '-----------------------------------------------------------------------------
    '   選択
    '-----------------------------------------------------------------------------
    Private Sub cmd選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd選択.Click
        ' Takes the report number (column 0) and type (column 1) from the active row. It then
        ' opens the form for that type after handing it the number. A type that is not one of the
        ' three opens nothing.
        Dim shtDetail As FarPoint.Win.Spread.SheetView
        shtDetail = Me.spr一覧.Sheets(0)
        ' ActiveRowIndex is -1 when the sheet has no active row, for example after a search that
        ' found nothing.
        If shtDetail.ActiveRowIndex = -1 Then Exit Sub
        Dim strKey As String
        Dim strSyubetu As String
        strKey = shtDetail.Cells(shtDetail.ActiveRowIndex, 0).Text
        strSyubetu = shtDetail.Cells(shtDetail.ActiveRowIndex, 1).Text
        shtDetail = Nothing
        Select Case strSyubetu
            Case "土地"
                frm調査報告書_土地.G_報告書番号 = strKey
                frm調査報告書_土地.Show()
            Case "建物"
                frm調査報告書_建物.G_報告書番号 = strKey
                frm調査報告書_建物.Show()
            Case "区分建物"
                frm調査報告書_区分建物.G_報告書番号 = strKey
                frm調査報告書_区分建物.Show()
        End Select
    End Sub


    '-----------------------------------------------------------------------------
    '   終了
    '-----------------------------------------------------------------------------
    Private Sub frm受託事件一覧_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '画面情報の保持
        Dim H As Integer = Me.Height
        ' Saved as "WindowState,Height,Width", for example "Normal,675,990", under a key that ends
        ' with the form Name. Load splits the value on commas to restore it.
        Dim S As String = Me.WindowState.ToString
        Dim W As Integer = Me.Width
        Call Fun_設定値保存("画面終了時の画面表示状態_" & Me.Name, S & "," & H & "," & W)
    End Sub

    Private Sub frm調査報告書検索_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Enter and Ctrl+Enter are left alone. Plain Enter moves focus forward and Shift+Enter
        ' moves it backward, because ProcessTabKey receives Not e.Shift.
        If e.KeyCode = Keys.Enter AndAlso e.Alt = False AndAlso e.Control = False Then
            '[TAB]キー押下と同じタイミングで処理するために、Enter(SHIFTキーが押下されていればShift+Enter)を
            'TAB(SHIFT有り)をエミュレーションさせる
            Me.ProcessTabKey(Not e.Shift)
            ' Setting SuppressKeyPress stops the Enter key from also reaching the focused control
            ' as a key press.
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    '-----------------------------------------------------------------------------
    '   初期化処理
    '-----------------------------------------------------------------------------
    Private Sub frm受託事件一覧_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon
        flgLoad = False
        Try
            Me.Top = 0
            Me.Left = 0
            ' Default size converted from twips. The saved window state read at the end of Load
            ' can override it.
            Me.Height = VB6.TwipsToPixelsY(10125)
            Me.Width = VB6.TwipsToPixelsX(14860)
            Me.bo報告書番号 = True
            Me.bo種類 = True
            Me.bo作成年月日 = True
            Me.boタイトル = True
            Me.bo所在 = True
            Me.bo地番家屋番号 = True
            With Me.spr一覧.Sheets(0)
                'スプレッドシート整形
                'キーをロック
                .Columns(COL_報告書番号).Locked = True
                ' All six columns are locked, so the grid is read-only and is used only to display
                ' rows and pick one.
                .Columns(COL_種類).Locked = True
                .Columns(COL_作成年月日).Locked = True
                .Columns(COL_タイトル).Locked = True
                .Columns(COL_所在).Locked = True
                .Columns(COL_地番家屋番号).Locked = True
            End With

            Me.lbl選択土地家屋調査士.Text = "選択土地家屋調査士：" & G_選択土地家屋調査士名

            ' A Number of 0 empties both date editors, so no date bound applies until the user
            ' enters one.
            Me.imd報告年月日1.Number = 0
            Me.imd報告年月日2.Number = 0

            'コンボボックスの設定
            Call Sub_報告書番号コンボボックス設定()
            ' Both combo boxes are filled before any automatic search runs.
            Call Sub_土地家屋調査士コンボボックス設定()

            Me.spr一覧.Sheets(0).RowCount = 0

            flgLoad = False

            '一括FLG
            Dim strIkkatuFLG As String = ""
            '検索一覧初期表示(設定項目がない場合""が返る)、選択内容
            Call Fun_設定値取得("検索一覧初期表示", strIkkatuFLG)
            ' An empty or unknown setting value matches no case, so no search runs and the grid
            ' stays empty.
            Select Case strIkkatuFLG
                Case "検索しない"
                    '何もしない
                Case "すべて表示"
                    '検索実行
                    cmd検索_Click(Me.cmd検索, New System.EventArgs())
                Case "本年度のデータのみ表示"
                    '本年度の検索条件を設定して検索実行
                    'ja-JPのカレンダーをJapaneseCalendarに変更する
                    Dim dtfi As System.Globalization.DateTimeFormatInfo = _
                        New System.Globalization.CultureInfo("ja-JP").DateTimeFormat
                    ' With JapaneseCalendar in place, "gg" in the format gives the era name and
                    ' "yy" the year within the era. The start date therefore becomes January 1 of
                    ' the current year, written in era form.
                    dtfi.Calendar = New System.Globalization.JapaneseCalendar
                    'コントロールを使って、表示形式を指定して表示する
                    'まず最初の年月日の報告年月日を本年度に指定
                    Me.imd報告年月日1.Text = Today.ToString("ggyy年", dtfi) & "01月01日"
                    '検索実行
                    cmd検索_Click(Me.cmd検索, New System.EventArgs())
            End Select

            '１レコードの時はそのレコードを表示するため下記を実行、それ以外は表示されていない
            If Me.spr一覧.Sheets(0).RowCount > 0 Then
                ' Highlights row 0 again whenever a search filled the grid during Load.
                Dim events As New FarPoint.Win.Spread.LeaveCellEventArgs(Me.spr一覧.GetRootWorkbook, 0, 0, 0, 0)
                Call Me.spr事件_LeaveCell1(spr一覧, events)
            End If

            '実行後、Flgセット（表示時の各イベント実行を抑止）
            'スプレッド設定後にFlgをONにするとLEAVE_CELLが動かないため
            flgLoad = True

            ' This inner Try catches and ignores any parse error in the saved value, so a
            ' malformed entry leaves the default size in place.
            Try
                '画面情報の保持
                strIkkatuFLG = ""
                Call Fun_設定値取得("画面終了時の画面表示状態_" & Me.Name, strIkkatuFLG)
                If strIkkatuFLG <> "" Then
                    ' For "Normal,675,990", s(1) is the height (675) and s(2) is the width (990).
                    ' A state other than Maximized or Normal is ignored.
                    Dim s() As String = strIkkatuFLG.Split(",")
                    If s(0) = "Maximized" Then
                        Me.WindowState = FormWindowState.Maximized
                    ElseIf s(0) = "Normal" Then
                        Me.Height = Integer.Parse(s(1))
                        Me.Width = Integer.Parse(s(2))
                    End If
                End If

            Catch ex As Exception
            End Try

        Catch ex As Exception
            MsgBox("Form_Load" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        Finally
            flgLoad = False
        End Try
    End Sub

    Private Sub Sub_土地家屋調査士コンボボックス設定()
        Try
            ' The list is rebuilt from scratch each time. The leading blank item keeps index 0 as
            ' "no selection".
            Call Me.cmb土地家屋調査士.Items.Clear()
            Call Me.cmb土地家屋調査士.Items.Add("")
            Dim strSQL As String = "SELECT * FROM 土地家屋調査士台帳"
            Using objData As DataTable = mod共通関数.Fun_GetTableDataMDB(strSQL)
                If Not objData Is Nothing AndAlso objData.Rows.Count > 0 Then
                    Dim strItem As String
                    For intLoop As Integer = 0 To objData.Rows.Count - 1
                        strItem = objData.Rows(intLoop)![資格者氏名].ToString
                        Call Me.cmb土地家屋調査士.Items.Add(strItem)
                    Next intLoop
                End If
            End Using
        Catch ex As Exception
            MsgBox("Sub_土地家屋調査士コンボボックス設定" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Fills both number-range combo boxes with the same list of the selected surveyor's report
    ''' numbers. This lets the user pick a lower and an upper bound from existing numbers.
    ''' </summary>
    Public Sub Sub_報告書番号コンボボックス設定()
        Try
            Call Me.cmb報告書番号1.Items.Clear()
            Call Me.cmb報告書番号2.Items.Clear()
            Call Me.cmb報告書番号1.Items.Add("")
            Call Me.cmb報告書番号2.items.Add("")
            Dim strItem As String
            ' Any stored value other than "0", including an empty one, gives descending order. "1"
            ' is the default if the setting leaves the value unchanged.
            Dim strOrder As String = "1"
            Call Fun_設定値取得("報告書番号表示順", strOrder)
            Dim strSQL As String = "SELECT 報告書番号 FROM 調査報告書台帳 WHERE ID = " & G_選択土地家屋調査士.ToString & " "
            If strOrder = "0" Then
                strSQL = strSQL & "ORDER BY 報告書番号 ASC"
            Else
                strSQL = strSQL & "ORDER BY 報告書番号 DESC"
            End If
            Using objData As DataTable = mod共通関数.Fun_GetTableDataMDB(strSQL)
                If Not objData Is Nothing AndAlso objData.Rows.Count > 0 Then
                    For intLoop As Integer = 0 To objData.Rows.Count - 1
                        strItem = objData.Rows(intLoop)![報告書番号].ToString
                        Call Me.cmb報告書番号1.Items.Add(strItem)
                        Call Me.cmb報告書番号2.Items.Add(strItem)
                    Next intLoop
                End If
            End Using
        Catch ex As Exception
            MsgBox("Sub_報告書番号コンボボックス設定" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        Finally
        End Try
    End Sub

    '------------------------------------------------------------------------------------
    '   スプレッドシートイベント
    '------------------------------------------------------------------------------------
    Private Sub spr事件_AutoSortingColumn(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AutoSortingColumnEventArgs) _
    Handles spr一覧.AutoSortingColumn
        ' Replaces the grid's built-in sort. The default is cancelled and the same column is
        ' passed to CellClick as a header click, so the direction comes from the bo flags.
        Try
            Dim shtDetail As FarPoint.Win.Spread.SheetView = spr一覧.Sheets(0)
            ' The previously sorted column is captured before anything changes. It is -1 when no
            ' column is sorted, and in that case no other indicator is cleared.
            Dim intColumn As Integer = shtDetail.ColumnAutoSorted '現在のソート状態
            e.Cancel = True
            Call Me.spr事件_CellClick(spr一覧, New FarPoint.Win.Spread.CellClickEventArgs(Me.spr一覧.GetRootWorkbook, 0, e.Column, 0, 0, Windows.Forms.MouseButtons.Left, True, False))
            'ソートカラーを表示
            If e.Ascending = True Then
                ' A requested ascending sort shows the Descending arrow, and a requested
                ' descending sort shows the Ascending arrow.
                shtDetail.Columns(e.Column).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
            Else
                shtDetail.Columns(e.Column).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
            End If
            'タブでのカラーを初期化
            If intColumn <> -1 AndAlso intColumn <> e.Column Then shtDetail.Columns(intColumn).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
            shtDetail = Nothing
        Catch ex As Exception
            MsgBox("調査報告書検索 " & "AutoSortingColumnエラー " & Err.Description & "(" & Err.Number & ") ", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Only column-header clicks do anything here. Clicks on ordinary cells fall through with no
    ''' effect.
    ''' </summary>
    Private Sub spr事件_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr一覧.CellClick
        Dim shtDetail As FarPoint.Win.Spread.SheetView
        Dim ColKey(4) As FarPoint.Win.Spread.SortInfo

        If e.ColumnHeader Then
            ColKey(0) = New FarPoint.Win.Spread.SortInfo(0, True, System.Collections.Comparer.Default)
            ColKey(1) = New FarPoint.Win.Spread.SortInfo(0, True, System.Collections.Comparer.Default)
            ' Records the clicked column before sorting, so int検索フラグ holds the last sorted column.
            int検索フラグ = e.Column
            shtDetail = Me.spr一覧.Sheets(0)
            Select Case e.Column
                Case COL_報告書番号
                    ' Sorts every row on the clicked column, flips that column's flag and resets
                    ' the others to True. For example, two clicks on 種類 sort it ascending and then
                    ' descending, and a click on タイトル in between would restart 種類 at ascending.
                    shtDetail.SortRows(0, bo報告書番号, False)
                    bo報告書番号 = Not bo報告書番号
                    bo種類 = True
                    bo作成年月日 = True
                    boタイトル = True
                    bo所在 = True
                    bo地番家屋番号 = True
                Case COL_種類
                    shtDetail.SortRows(1, bo種類, False)
                    bo種類 = Not bo種類
                    bo報告書番号 = True
                    bo作成年月日 = True
                    boタイトル = True
                    bo所在 = True
                    bo地番家屋番号 = True
                Case COL_作成年月日
                    shtDetail.SortRows(2, bo作成年月日, False)
                    bo作成年月日 = Not bo作成年月日
                    bo報告書番号 = True
                    bo種類 = True
                    boタイトル = True
                    bo所在 = True
                    bo地番家屋番号 = True
                Case COL_タイトル
                    shtDetail.SortRows(3, boタイトル, False)
                    boタイトル = Not boタイトル
                    bo報告書番号 = True
                    bo種類 = True
                    bo作成年月日 = True
                    bo所在 = True
                    bo地番家屋番号 = True
                Case COL_所在
                    shtDetail.SortRows(4, bo所在, False)
                    bo所在 = Not bo所在
                    bo報告書番号 = True
                    bo種類 = True
                    bo作成年月日 = True
                    boタイトル = True
                    bo地番家屋番号 = True
                Case COL_地番家屋番号
                    shtDetail.SortRows(5, bo地番家屋番号, False)
                    bo地番家屋番号 = Not bo地番家屋番号
                    bo報告書番号 = True
                    bo種類 = True
                    bo作成年月日 = True
                    boタイトル = True
                    bo所在 = True
            End Select
            shtDetail = Nothing
            ColKey(3) = Nothing
            ColKey(2) = Nothing
            ColKey(1) = Nothing
            ColKey(0) = Nothing
        End If
    End Sub

    Private Sub spr事件_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr一覧.CellDoubleClick
        Try
            'ヘッダー以外
            If e.ColumnHeader = True Or e.RowHeader = True Then Exit Sub
            Dim shtDetail As FarPoint.Win.Spread.SheetView
            shtDetail = Me.spr一覧.Sheets(0)
            If shtDetail.ActiveRowIndex = -1 Then Exit Sub
            Dim strKey As String
            Dim strSyubetu As String
            strKey = shtDetail.Cells(shtDetail.ActiveRowIndex, 0).Text
            strSyubetu = shtDetail.Cells(shtDetail.ActiveRowIndex, 1).Text
            shtDetail = Nothing
            Select Case strSyubetu

                Case "土地"
                    frm調査報告書_土地.G_報告書番号 = strKey
                    frm調査報告書_土地.Show()
                Case "建物"
                    frm調査報告書_建物.G_報告書番号 = strKey
                    frm調査報告書_建物.Show()
                Case "区分建物"
                    frm調査報告書_区分建物.G_報告書番号 = strKey
                    frm調査報告書_区分建物.Show()
            End Select

        Catch ex As Exception
            MsgBox("spr事件_CellDoubleClick" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Called by the grid when the active cell moves, and also called directly after a search. The
    ''' row in e.NewRow receives the highlight.
    ''' </summary>
    Private Sub spr事件_LeaveCell1(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr一覧.LeaveCell
        '抽出された行がない場合、処理行がマイナスの場合は、すべて処理を抜ける
        If e.NewRow < 0 Then Exit Sub

        Dim I As Integer
        With Me.spr一覧.Sheets(0)
            ' Every row is painted white first, so only one row keeps the highlight colour.
            For I = 0 To .RowCount - 1
                .Rows(I).BackColor = Color.White
            Next
            If .RowCount > 0 Then .Rows(e.NewRow).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(210, 210, 255))
        End With
    End Sub

    '年月日
    Private Sub imd報告年月日1_DropDownOpening(ByVal sender As Object, ByVal e As GrapeCity.Win.Editors.DropDownOpeningEventArgs) Handles imd報告年月日1.DropDownOpening
        ' Cancelling stops the editor's own drop-down, and the modal date helper opens instead,
        ' starting from the current text.
        e.Cancel = True

        frm入力補助日付.G_選択日 = Me.imd報告年月日1.Text
        frm入力補助日付.Disp_Type = 1

        ' The helper is positioned next to this control before it is shown. Its final position is
        ' stored under the control Name after it closes.
        Call 調査報告書作成ソフト.Sub_入力補助画面座標設定(Me, frm入力補助日付, Me.imd報告年月日1.Name)

        Call frm入力補助日付.ShowDialog()

        Call 調査報告書作成ソフト.Sub_入力補助画面座標保持(Me, frm入力補助日付, Me.imd報告年月日1.Name)

        Call frm入力補助日付.Dispose()
        ' The result comes back through G_貼付文字列 and G_FlgCancel. The field changes only when a
        ' non-empty string came back and the helper was not cancelled.
        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                Me.imd報告年月日1.Text = G_貼付文字列
            End If
        End If

    End Sub

    '年月日
    Private Sub imd報告年月日2_DropDownOpening(ByVal sender As Object, ByVal e As GrapeCity.Win.Editors.DropDownOpeningEventArgs) Handles imd報告年月日2.DropDownOpening

        ' Works like the handler for imd報告年月日1, but first sets G_入力支援Top and G_入力支援Left in twips
        ' from the form and control positions plus fixed offsets.
        e.Cancel = True

        frm入力補助日付.G_選択日 = Me.imd報告年月日2.Text
        G_入力支援Top = VB6.PixelsToTwipsY(Me.Top) + VB6.PixelsToTwipsY((Me.imd報告年月日2.Top)) + VB6.PixelsToTwipsY((Me.imd報告年月日2.Height)) + 3000
        G_入力支援Left = VB6.PixelsToTwipsX(Me.Left) + VB6.PixelsToTwipsX(Me.imd報告年月日2.Left) + 2000
        frm入力補助日付.Disp_Type = 1
        Call 調査報告書作成ソフト.Sub_入力補助画面座標設定(Me, frm入力補助日付, Me.imd報告年月日2.Name)
        Call frm入力補助日付.ShowDialog()
        Call 調査報告書作成ソフト.Sub_入力補助画面座標保持(Me, frm入力補助日付, Me.imd報告年月日2.Name)
        Call frm入力補助日付.Dispose()
        If G_貼付文字列 <> "" Then
            If G_FlgCancel = False Then
                Me.imd報告年月日2.Text = G_貼付文字列
            End If
        End If
    End Sub



    '-----------------------------------------------------------------------------
    '   新規作成処理
    '-----------------------------------------------------------------------------
    Friend Sub cmd新規_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The type dialog is shown modally. G_選択種類 is cleared first, so a value left from an
        ' earlier choice is not reused.
        Dim result As Integer
        G_選択種類 = ""
        result = frm種類選択.ShowDialog()

        ' The chosen type is read from G_選択種類, not from the dialog's return value; closing the
        ' dialog without a choice leaves it empty and opens nothing.
        Select Case G_選択種類
            Case "土地"
                ' Only the 土地 branch clears G_報告書番号 before showing its form. The other two forms
                ' are shown as they are.
                frm調査報告書_土地.G_報告書番号 = ""
                frm調査報告書_土地.Show()
            Case "建物"
                frm調査報告書_建物.Show()
            Case "区分建物"
                frm調査報告書_区分建物.Show()
        End Select
    End Sub

    Private Sub cmd削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd削除.Click
        Dim result As Integer
        Dim lstExeCmd As New List(Of String)

        With Me.spr一覧.Sheets(0)
            '行が選択されていない場合は終了
            If .ActiveRowIndex = -1 Then Exit Sub

            ' The report number in column 0 of the active row is the key for all three deletes.
            Dim strHoukokusoNo As String = .Cells(.ActiveRowIndex, 0).Text

            ' The user must press OK; pressing Cancel leaves every table untouched.
            If MsgBox("報告書番号:" & strHoukokusoNo & " の調査報告書を削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub


            'メイン情報
            lstExeCmd.Clear()
            ' The same ID and report-number condition is applied to the ledger, detail and image
            ' tables. All three statements are passed together in one list to Fun_ExcuteNonQuery.
            lstExeCmd.Add("DELETE FROM 調査報告書台帳 WHERE ID = " & G_選択土地家屋調査士.ToString & " AND 報告書番号 = '" & strHoukokusoNo.Replace("'", "''") & "'")
            lstExeCmd.Add("DELETE FROM 調査報告書詳細 WHERE ID = " & G_選択土地家屋調査士.ToString & " AND 報告書番号 = '" & strHoukokusoNo.Replace("'", "''") & "'")
            lstExeCmd.Add("DELETE * FROM 調査報告書画像情報 WHERE ID = " & G_選択土地家屋調査士.ToString & " AND 報告書番号 = '" & strHoukokusoNo.Replace("'", "''") & "'")
            ' After the deletes, the search is run again to reload the grid and reset the sort
            ' flags.
            result = mod共通関数.Fun_ExcuteNonQuery(lstExeCmd)

            '一覧画面再表示
            Call cmd検索_Click(sender, e)

        End With
    End Sub

    Private Sub cmd土地_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd土地.Click
        ' Opens the land form without setting G_報告書番号, unlike the select and double-click paths.
        frm調査報告書_土地.Show()
    End Sub

    Private Sub cmd建物_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd建物.Click
        frm調査報告書_建物.Show()
    End Sub

    Private Sub cmd区分建物_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd区分建物.Click
        frm調査報告書_区分建物.Show()
    End Sub

    Private Sub cmb報告書番号1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb報告書番号1.KeyPress
        ' Typed characters other than the digits 0–9 and Backspace are consumed by setting
        ' Handled, so they never reach the combo text.
        If Not ((e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmb報告書番号2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb報告書番号2.KeyPress
        ' Applies the same digit-only rule to the upper bound of the report-number range.
        If Not ((e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back) Then
            e.Handled = True
        End If
    End Sub

End Class
