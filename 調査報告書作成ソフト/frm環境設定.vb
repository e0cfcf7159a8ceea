' Settings form, shown as an MDI child of the main window, that loads a set of option values and
' three label lists into its controls and writes them back on registration. Load reads each option
' through Fun_設定値取得 and the label lists from the 設定 table, whose keys are a prefix plus a row
' number. cmd登録 saves everything in the same key scheme, so load and save must keep the same
' prefixes and numbering. The two folder buttons only change label text. Nothing is persisted
' until registration runs. The three option buttons choose which of the three spreads is visible.
Imports System.IO
Imports FarPoint.Win.Spread

Public Class frm環境設定

    Public Sub New()
        InitializeComponent()
        ' The form attaches itself to the main MDI window and makes sure that window is shown, so
        ' callers only need to create and show this form.
        Me.MdiParent = My.Forms.mdiMain
        My.Forms.mdiMain.Show()
    End Sub

    Private Sub frm環境設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = mdiMain.Icon

        Cursor.Current = Cursors.WaitCursor

        ' strValue is reused for every setting, so it is reset before each read. The value it
        ' holds before each call acts as the fallback if the call leaves it unchanged.
        Dim strValue As String = ""
        Dim strSQL As String = ""
        Dim i, j, RC As Integer
        Dim objDR As DataTable

        '--- 環境設定ファイルから各項目を取得
        Fun_設定値取得("検索一覧初期表示", strValue)
        ' An empty value means no saved setting, so the combo falls back to the "検索しない" choice.
        If strValue = "" Then
            cmb検索一覧初期表示.Text = "検索しない"
        Else
            cmb検索一覧初期表示.Text = strValue
        End If

        strValue = ""
        Fun_設定値取得("起動時最大化", strValue)
        If strValue = "1" Then
            chk最大化.Checked = True
        Else
            chk最大化.Checked = False
        End If

        strValue = ""
        Fun_設定値取得("終了時最適化", strValue)
        If strValue = "1" Then
            chk最適化.Checked = True
        Else
            chk最適化.Checked = False
        End If

        ' This one is preset to "1" rather than "", so backup on exit shows as checked when no
        ' value comes back.
        strValue = "1"
        Fun_設定値取得("終了時バックアップ", strValue)
        If strValue = "1" Then
            chkバックアップ.Checked = True
        Else
            chkバックアップ.Checked = False
        End If

        strValue = ""
        Fun_設定値取得("章省略", strValue)
        If strValue = "1" Then
            chk章省略.Checked = True
        Else
            chk章省略.Checked = False
        End If

        strValue = ""
        Fun_設定値取得("報告年月日本日", strValue)
        If strValue = "1" Then
            chk報告年月日本日.Checked = True
        Else
            chk報告年月日本日.Checked = False
        End If

        ' The two path labels show the current globals. They are copied back to the globals only
        ' on registration.
        lblバックアップパス.Text = G_DBバックアップパス
        lbl画像選択パス.Text = G_画像選択パス

        '資料等名・土地
        strSQL = "SELECT 項目, 内容 FROM 設定 WHERE 項目 LIKE '資料等名_土地%'"
        objDR = Fun_GetTableDataMDB(strSQL)
        Try
            If Not objDR Is Nothing Then
                If objDR.Rows.Count > 0 Then
                    For i = 0 To objDR.Rows.Count - 1
                        strValue = objDR.Rows(i).Item("項目").ToString
                        ' Key suffix to row number: "資料等名_土地3" leaves "3", so RC = 3 and the text
                        ' goes to row index 2, column 1. A non-numeric suffix gives Val 0, and a
                        ' number beyond RowCount fails the range check, so such rows are ignored.
                        RC = Val(strValue.Substring(("資料等名_土地").Length))
                        strValue = objDR.Rows(i).Item("内容").ToString
                        With Me.spr資料等名_土地.Sheets(0)
                            If RC > 0 And RC <= .RowCount Then
                                .Cells(RC - 1, 1).Text = strValue
                            End If
                        End With
                    Next
                End If
            End If
        Finally
            If Not objDR Is Nothing Then
                objDR.Dispose()
            End If
        End Try

        '資料等名・建物
        strSQL = "SELECT 項目, 内容 FROM 設定 WHERE 項目 LIKE '資料等名_建物%'"
        ' The building and sectional-building lists repeat the land logic with their own key
        ' prefix and spread.
        objDR = Fun_GetTableDataMDB(strSQL)
        Try
            If Not objDR Is Nothing Then
                If objDR.Rows.Count > 0 Then
                    For j = 0 To objDR.Rows.Count - 1
                        strValue = objDR.Rows(j).Item("項目").ToString
                        RC = Val(strValue.Substring(("資料等名_建物").Length))
                        strValue = objDR.Rows(j).Item("内容").ToString
                        With Me.spr資料等名_建物.Sheets(0)
                            If RC > 0 And RC <= .RowCount Then
                                .Cells(RC - 1, 1).Text = strValue
                            End If
                        End With
                    Next
                End If
            End If
        Finally
            If Not objDR Is Nothing Then
                objDR.Dispose()
            End If
        End Try

        '資料等名・区分建物
        strSQL = "SELECT 項目, 内容 FROM 設定 WHERE 項目 LIKE '資料等名_区分建物%'"
        objDR = Fun_GetTableDataMDB(strSQL)
        Try
            If Not objDR Is Nothing Then
                If objDR.Rows.Count > 0 Then
                    For j = 0 To objDR.Rows.Count - 1
                        strValue = objDR.Rows(j).Item("項目").ToString
                        ' The prefix length is taken from the literal itself, so a prefix changed
                        ' here must also change in the query and in cmd登録_Click.
                        RC = Val(strValue.Substring(("資料等名_区分建物").Length))
                        strValue = objDR.Rows(j).Item("内容").ToString
                        With Me.spr資料等名_区分建物.Sheets(0)
                            If RC > 0 And RC <= .RowCount Then
                                .Cells(RC - 1, 1).Text = strValue
                            End If
                        End With
                    Next
                End If
            End If
        Finally
            If Not objDR Is Nothing Then
                objDR.Dispose()
            End If
        End Try

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub cmd登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登録.Click
        Dim strValue As String
        Dim i As Integer
        Dim sv As SheetView
        Dim sv_建物 As SheetView
        Dim sv_区分建物 As SheetView


        ' The backup folder is created up front. If that fails, the user may abort before any
        ' setting is written.
        Try
            If Not Directory.Exists(Me.lblバックアップパス.Text) Then
                Directory.CreateDirectory(Me.lblバックアップパス.Text)
            End If
        Catch ex As Exception

            If MsgBox("データベースのバックアップ先のフォルダを作成できません。このまま登録しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
        End Try

        Try
            Cursor.Current = Cursors.WaitCursor

            ' The globals are assigned before Sub_設定ファイル書込 is called, so that call runs with the
            ' label values rather than the old ones.
            G_DBバックアップパス = Me.lblバックアップパス.Text
            G_画像選択パス = Me.lbl画像選択パス.Text
            Sub_設定ファイル書込()

            strValue = Me.cmb検索一覧初期表示.Text
            Fun_設定値保存("検索一覧初期表示", strValue)

            ' Check boxes are stored as "1" or "0", matching the "1" test used when the form
            ' loads.
            If Me.chk最大化.Checked = True Then
                strValue = "1"
            Else
                strValue = "0"
            End If
            Fun_設定値保存("起動時最大化", strValue)

            If Me.chk最適化.Checked = True Then
                strValue = "1"
            Else
                strValue = "0"
            End If

            Fun_設定値保存("終了時最適化", strValue)
            If Me.chkバックアップ.Checked = True Then
                strValue = "1"
            Else
                strValue = "0"
            End If
            Fun_設定値保存("終了時バックアップ", strValue)

            If Me.chk章省略.Checked = True Then
                strValue = "1"
            Else
                strValue = "0"
            End If
            Fun_設定値保存("章省略", strValue)

            If Me.chk報告年月日本日.Checked = True Then
                strValue = "1"
            Else
                strValue = "0"
            End If
            Fun_設定値保存("報告年月日本日", strValue)

            '■■■ ★資料等名・土地 ★■■■
            sv = Me.spr資料等名_土地.Sheets(0)
            With sv
                ' Row numbers start at 1 to match the key suffix parsed at load time. Every row is
                ' written, including empty cells, so a cleared cell overwrites its earlier value
                ' with an empty string.
                For i = 1 To sv.RowCount
                    strValue = .Cells(i - 1, 1).Text
                    Fun_設定値保存("資料等名_土地" & i.ToString, strValue)
                Next i
            End With

            '■■■ ★資料等名・建物 ★■■■
            sv_建物 = Me.spr資料等名_建物.Sheets(0)
            With sv_建物
                For i = 1 To sv_建物.RowCount
                    strValue = .Cells(i - 1, 1).Text
                    Fun_設定値保存("資料等名_建物" & i.ToString, strValue)
                Next i
            End With

            '■■■ ★資料等名・区分建物 ★■■■
            sv_区分建物 = Me.spr資料等名_区分建物.Sheets(0)
            With sv_区分建物
                For i = 1 To sv_区分建物.RowCount
                    strValue = .Cells(i - 1, 1).Text
                    Fun_設定値保存("資料等名_区分建物" & i.ToString, strValue)
                Next i
            End With

            Cursor.Current = Cursors.Default

            MsgBox("登録しました", MsgBoxStyle.Information)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Dim strProcName As String = "cmd登録_Click"
            Call Sub_ErrMsg(strProcName, Err)

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick the backup folder. The dialog opens on the current label path.
    ''' </summary>
    Private Sub cmdバックアップパス_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdバックアップパス.Click
        Dim strSelectFolder As String = ""
        Dim strMsg As String
        Dim objFso

        On Error GoTo cmdButtonClick_Error

        strMsg = "バックアップ保存先フォルダを指定してください"
        strSelectFolder = lblバックアップパス.Text

        With New FolderBrowserDialog
            .Description = strMsg
            .RootFolder = Environment.SpecialFolder.Desktop
            .SelectedPath = strSelectFolder
            ' On cancel, strSelectFolder keeps the label's previous text. That text then goes
            ' through the same existence check below.
            If .ShowDialog() = DialogResult.OK Then
                strSelectFolder = .SelectedPath
            End If
            .Dispose()
        End With

        If strSelectFolder <> "" Then
            objFso = CreateObject("Scripting.FileSystemObject")

            ' The folder is checked through a late-bound FileSystemObject. A path that does not
            ' exist becomes "", which leaves the label unchanged.
            If objFso.FolderExists(strSelectFolder) = True Then
            Else
                strSelectFolder = ""
            End If

        Else
        End If

        If strSelectFolder <> "" Then
            lblバックアップパス.Text = strSelectFolder
        End If

        objFso = Nothing

        Exit Sub

cmdButtonClick_Error:

        objFso = Nothing

        ' Error 32755 is treated as a cancellation and ends the handler silently. Any other error
        ' is shown with its number and description.
        Select Case Err.Number
            Case 32755      'キャンセルされた
                Exit Sub
            Case Else
                MsgBox(Err.Number & ":" & Err.Description, vbOKOnly + vbExclamation)
        End Select


        Exit Sub


    End Sub

    ''' <summary>
    ''' Same flow as the backup folder button, but it sets the initial folder for image selection.
    ''' </summary>
    Private Sub cmd画像選択パス_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd画像選択パス.Click
        Dim strSelectFolder As String = ""
        Dim strMsg As String
        Dim objFso

        On Error GoTo cmdButtonClick_Error

        strMsg = "画像選択時の初期表示フォルダを指定してください"
        strSelectFolder = lbl画像選択パス.Text

        With New FolderBrowserDialog
            .Description = strMsg
            .RootFolder = Environment.SpecialFolder.Desktop
            .SelectedPath = strSelectFolder
            If .ShowDialog() = DialogResult.OK Then
                strSelectFolder = .SelectedPath
            End If
            .Dispose()
        End With

        If strSelectFolder <> "" Then
            objFso = CreateObject("Scripting.FileSystemObject")

            If objFso.FolderExists(strSelectFolder) = True Then
            Else
                strSelectFolder = ""
            End If

        Else
        End If

        If strSelectFolder <> "" Then
            lbl画像選択パス.Text = strSelectFolder
        End If

        objFso = Nothing

        Exit Sub

cmdButtonClick_Error:

        objFso = Nothing

        Select Case Err.Number
            Case 32755      'キャンセルされた
                Exit Sub
            Case Else
                MsgBox(Err.Number & ":" & Err.Description, vbOKOnly + vbExclamation)
        End Select


        Exit Sub

    End Sub

    ''' <summary>
    ''' All three handlers share one body: hide every spread, then show the one whose option is
    ''' checked. Whichever button raises the event, the visible sheet ends up matching the checked
    ''' option. A switch raises events on both buttons, but both give the same result.
    ''' </summary>
    Private Sub opt土地_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt土地.CheckedChanged
        Me.spr資料等名_土地.Visible = False
        Me.spr資料等名_建物.Visible = False
        Me.spr資料等名_区分建物.Visible = False

        If opt土地.Checked = True Then
            Me.spr資料等名_土地.Visible = True

        End If
        If opt建物.Checked = True Then
            Me.spr資料等名_建物.Visible = True

        End If
        If opt区分建物.Checked = True Then
            Me.spr資料等名_区分建物.Visible = True
        End If

    End Sub

    Private Sub opt建物_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt建物.CheckedChanged
        Me.spr資料等名_土地.Visible = False
        Me.spr資料等名_建物.Visible = False
        Me.spr資料等名_区分建物.Visible = False
        If opt土地.Checked = True Then
            Me.spr資料等名_土地.Visible = True

        End If
        If opt建物.Checked = True Then
            Me.spr資料等名_建物.Visible = True

        End If
        If opt区分建物.Checked = True Then
            Me.spr資料等名_区分建物.Visible = True
        End If
    End Sub

    Private Sub opt区分建物_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt区分建物.CheckedChanged
        Me.spr資料等名_土地.Visible = False
        Me.spr資料等名_建物.Visible = False
        Me.spr資料等名_区分建物.Visible = False
        If opt土地.Checked = True Then
            Me.spr資料等名_土地.Visible = True

        End If
        If opt建物.Checked = True Then
            Me.spr資料等名_建物.Visible = True

        End If
        If opt区分建物.Checked = True Then
            Me.spr資料等名_区分建物.Visible = True
        End If
    End Sub
End Class
