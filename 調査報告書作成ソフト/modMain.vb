' Starts the application. Main runs Sub_Init, which blocks a second instance, shows the splash
' form and loads investigator.ini into the shared G_ globals. It then checks that the database at
' G_DBPath has the expected tables and prompts for another file when it does not. If 土地家屋調査士台帳 has
' no rows, the registration form is shown before login, and mdiMain runs only once G_選択土地家屋調査士 is
' nonzero. The ini file holds header-line/value-line pairs that Sub_設定ファイル書込 writes in the layout
' Sub_設定ファイル読込 parses.
Imports System.IO

Module modMain

#Region "共通処理"

    '============================================================
    '   処理名  ：Main
    '   機能    ：起動（初期設定、データベース確認、資格者の初回登録、ログイン、メイン画面）
    '============================================================
    <STAThread()> Public Sub Main()

        System.Windows.Forms.Application.EnableVisualStyles()
        Call Sub_Init()

        ' Passing True skips the "change location?" confirmation and goes straight to the file
        ' dialog.
        If Not Fun_不動産MDBチェック(G_DBPath) Then Call Sub_データベース指定(True)

        If Not Fun_資格者存在判定(G_DBPath) Then
            frmユーザー情報登録.ShowDialog()
            frmユーザー情報登録.Dispose()
        End If

        frmログイン.ShowDialog()
        frmログイン.Dispose()
        ' If G_選択土地家屋調査士 is still 0 after the login form closes, End terminates the process before
        ' mdiMain is run.
        If G_選択土地家屋調査士 = 0 Then End

        System.Windows.Forms.Application.Run(mdiMain)

    End Sub

    '============================================================
    '   処理名  ：Sub_Init
    '   機能    ：アプリケーション初期設定
    '   戻り値  ：なし
    '   備考    ：フォームを表示していない状態推奨
    '============================================================
    Public Sub Sub_Init()

        '2007/09/14 多重起動チェックを追加
        If System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then
            ' The count includes this process, so more than one entry means another process with
            ' the same name is running; End then quits.
            MsgBox("調査報告書作成ソフトは既に起動されています" & _
            ControlChars.CrLf & "（ソフトを起動していないにも関わらずこのメッセージが表示される場合は、マシンを再起動してください）")
            End
        End If

        ' OpenMode.Output recreates StartLog.txt empty on every start, and the handle stays open
        ' until the end of Sub_Init.
        int起動時ログFno = FreeFile()
        FileOpen(int起動時ログFno, My.Application.Info.DirectoryPath & "\StartLog.txt", OpenMode.Output)

        '2015/06/03  { スプラッシュフォームが表示された事を確認するまでSleep }
        'Show
        frmSplash.Show()
        System.Windows.Forms.Application.DoEvents()
        Dim intSwkSec As Short
        ' Busy-waits about two seconds so the splash form can paint. With a start second of 10,
        ' the loop ends when the clock reaches 12. At a minute wrap the difference jumps: start 59
        ' and now 0 gives 59 > 1, so it ends after one second.
        intSwkSec = CShort(DateAndTime.Second(TimeOfDay))
        Do Until intSwkSec - DateAndTime.Second(TimeOfDay) < -1 Or intSwkSec - DateAndTime.Second(TimeOfDay) > 1
        Loop
        '2015/06/03  }

        G_CltSv = 0

        '2011/02/16  { レジストリから設定ファイルに変更 }
        Call Sub_設定ファイル読込()

        ' Defaults are applied after the settings file is read, so they fill in only paths it left
        ' empty.
        If G_DBバックアップパス = "" Then
            G_DBバックアップパス = My.Application.Info.DirectoryPath & "\Data"
        End If

        If G_画像選択パス = "" Then
            G_画像選択パス = Environ("USERPROFILE") & "\Pictures"
        End If

        ' G_SVPath is set to the program folder on every start; the settings file never supplies
        ' it.
        G_SVPath = My.Application.Info.DirectoryPath

        frmSplash.Close()


        '2014/04/20  処理．ログファイル存在するなら削除
        Dim strLogFile As String
        strLogFile = My.Application.Info.DirectoryPath & "\search.log"         '2005/10/05
        If FsoFileExists(strLogFile) = True Then
            FsoDeleteFile(strLogFile)
        End If
        FileClose(int起動時ログFno)

    End Sub


    ''' <summary>
    ''' strPath is cleared before the dialog opens, so it stays empty on cancel and callers test for
    ''' an empty string.
    ''' </summary>
    Private Sub Sub_ファイル指定(ByRef strPath As String, ByVal strDlgTitle As String, ByVal strFilter As String, ByVal strFileName As String)

        Dim dlgOpen As New OpenFileDialog
        With dlgOpen
            .ShowReadOnly = False
            .Filter = strFilter
            .Title = strDlgTitle
            .FileName = strFileName
            .InitialDirectory = My.Application.Info.DirectoryPath & "\Data"
            strPath = ""
            If .ShowDialog() = DialogResult.OK Then strPath = .FileName
        End With

    End Sub


    Private Sub Sub_設定ファイル読込()

        On Error GoTo ErrorExit
        Dim intFno As Short
        Dim strIniPath As String = My.Application.Info.DirectoryPath & "\investigator.ini"

        ' Without a settings file, only G_DBPath gets a default here; other globals keep their
        ' values, and Sub_Init then fills the two folder paths if they are empty.
        If Dir(strIniPath, FileAttribute.Normal) = "" Then
            G_DBPath = My.Application.Info.DirectoryPath & "\Data\Report.mdb"
            Exit Sub
        End If

        intFno = CShort(FreeFile())
        FileOpen(intFno, strIniPath, OpenMode.Input)
        Dim strLine As String
        Do While Not EOF(intFno)
            strLine = LineInput(intFno)
            ' Only these headers are read. The [事件管理台帳H] and [事件管理台帳W] pairs that Sub_設定ファイル書込
            ' writes are read here as well.
            Select Case strLine
                ' Each header must match the whole line exactly, and its value is the following
                ' line. A header on the last line yields an empty value, and an empty value keeps
                ' the global's current setting.
                Case "[DBPATH]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_DBPath = strLine
                    End If
                Case "[BKPATH]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_DBバックアップパス = strLine
                    End If
                Case "[画像選択パス]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_画像選択パス = strLine
                    End If
                Case "[メインH]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        ' Val reads only the leading number, so "12000px" gives 12000 and text
                        ' without leading digits gives 0.
                        G_メインH = CInt(Val(strLine))
                    End If
                    ' The floor applies even when the value line was empty, so a stored 9000 or a
                    ' blank both become 11200. The other size entries have their own floors, and
                    ' the 事件管理台帳 pair has none.
                    If G_メインH < 11200 Then
                        G_メインH = 11200
                    End If
                Case "[メインW]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_メインW = CInt(Val(strLine))
                    End If
                    If G_メインW < 15045 Then
                        G_メインW = 15045
                    End If
                Case "[受託事件一覧H]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_受託事件一覧H = CInt(Val(strLine))
                    End If
                    If G_受託事件一覧H < 10695 Then
                        G_受託事件一覧H = 10695
                    End If
                Case "[受託事件一覧W]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_受託事件一覧W = CInt(Val(strLine))
                    End If
                    If G_受託事件一覧W < 14850 Then
                        G_受託事件一覧W = 14850
                    End If
                Case "[事件管理台帳H]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_事件管理台帳H = CInt(Val(strLine))
                    End If
                Case "[事件管理台帳W]"
                    If Not EOF(intFno) Then
                        strLine = LineInput(intFno)
                    Else
                        strLine = ""
                    End If
                    If strLine <> "" Then
                        G_事件管理台帳W = CInt(Val(strLine))
                    End If
            End Select
        Loop
        FileClose(intFno)
        Exit Sub

ErrorExit:
        ' Error 53 falls back silently to the default database path. Other errors show their
        ' number and close the file if a handle was allocated, since FreeFile never returns 0.
        If Err.Number = 53 Then
            G_DBPath = My.Application.Info.DirectoryPath & "\Data\Report.mdb"
            Exit Sub
        End If
        MsgBox("エラー発生" & vbCr & "エラー番号：" & Str(Err.Number))
        If intFno <> 0 Then FileClose(intFno)

    End Sub


    Public Sub Sub_設定ファイル書込()

        Dim intFno As Short
        Dim strIniPath As String = My.Application.Info.DirectoryPath & "\investigator.ini"
        intFno = CShort(FreeFile())
        ' FileOpen sits outside the Try, so an open failure propagates to the caller;
        ' Fun_データベースバックアップ catches it through its On Error handler and returns False.
        FileOpen(intFno, strIniPath, OpenMode.Output)

        Try
            ' The reader matches headers one by one, so the order of these pairs does not matter
            ' to it.
            PrintLine(intFno, "[DBPATH]")
            PrintLine(intFno, G_DBPath)
            ' Empty paths are not written, so on the next start they read as empty and Sub_Init
            ' restores its defaults.
            If G_DBバックアップパス <> "" Then
                PrintLine(intFno, "[BKPATH]")
                PrintLine(intFno, G_DBバックアップパス)
            End If
            If G_画像選択パス <> "" Then
                PrintLine(intFno, "[画像選択パス]")
                PrintLine(intFno, G_画像選択パス)
            End If
            PrintLine(intFno, "[メインH]")
            PrintLine(intFno, G_メインH)
            PrintLine(intFno, "[メインW]")
            PrintLine(intFno, G_メインW)
            PrintLine(intFno, "[受託事件一覧H]")
            PrintLine(intFno, G_受託事件一覧H)
            PrintLine(intFno, "[受託事件一覧W]")
            PrintLine(intFno, G_受託事件一覧W)
            PrintLine(intFno, "[事件管理台帳H]")
            PrintLine(intFno, G_事件管理台帳H)
            PrintLine(intFno, "[事件管理台帳W]")
            PrintLine(intFno, G_事件管理台帳W)
            FileClose(intFno)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' True only when 土地家屋調査士台帳 has at least one row. Any failure to open or read the database gives
    ''' False.
    ''' </summary>
    Private Function Fun_資格者存在判定(ByVal strDBPath As String) As Boolean

        Dim dbData As DAO.Database = Nothing
        Dim blnExists As Boolean = False

        Try
            ' The database is opened shared and writable with the same connect string that
            ' Fun_不動産MDBチェック uses.
            dbData = DAODBEngine_definst.Workspaces(0).OpenDatabase(strDBPath, False, False, "; pwd=DB_PASSWORD")
            Dim rsData As DAO.Recordset = dbData.OpenRecordset("土地家屋調査士台帳")
            If Not rsData.EOF Then blnExists = True
            rsData.Close()
            dbData.Close()
        Catch ex As Exception
            If dbData IsNot Nothing Then dbData.Close()
        End Try

        Return blnExists

    End Function


    Public Function Fun_フォルダ指定(ByVal str名称 As String) As String

        ' Returns the chosen folder, or an empty string when the dialog is cancelled or raises an
        ' error.
        Dim strPath As String = ""

        Try
            Dim dlgFolder As New FolderBrowserDialog
            dlgFolder.Description = str名称 & "を指定してください。"
            dlgFolder.RootFolder = Environment.SpecialFolder.Desktop
            dlgFolder.SelectedPath = "C:\Program Files\"
            dlgFolder.ShowNewFolderButton = True
            If dlgFolder.ShowDialog() = DialogResult.OK Then strPath = dlgFolder.SelectedPath
            dlgFolder.Dispose()
        Catch ex As FileNotFoundException
            MsgBox("パス名が無効です。" & vbCrLf & "処理を中止しました。", MsgBoxStyle.Exclamation)
        Catch ex As Exception
            MsgBox("エラー " & CStr(Err.Number) & ":" & Err.Description)
        End Try

        Return strPath

    End Function


    Public Sub Sub_データベース指定(Optional ByVal blnメッセージキャンセル As Boolean = False)

        Dim strDBPathBak As String = G_DBPath
        Dim strSVPathBak As String = G_SVPath
        Dim dlgOpen As New OpenFileDialog

        Dim strTitle As String, strFileName As String, strPath As String, strFilter As String
        Try
            ' The confirmation appears only when a path is already set and the caller did not pass
            ' True; answering No leaves everything unchanged.
            If G_DBPath <> "" And Not blnメッセージキャンセル Then
                If MsgBox("現在使用しているデータベースの位置" & vbCrLf & "　　【 " & G_DBPath & " 】" & vbCrLf & vbCrLf & "データベースの位置を変更しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            strTitle = "データベース位置指定"
            strFilter = "データファイル(*.mdb)|*.mdb"
            strFileName = "Report.mdb"
            With dlgOpen
                .ShowReadOnly = False
                .Filter = strFilter
                .Title = strTitle
                .FileName = strFileName
                .InitialDirectory = My.Application.Info.DirectoryPath & "\Data"
                strPath = ""
                ' Cancelling the dialog returns without changing G_DBPath, including when Main
                ' called this after a failed check.
                If .ShowDialog() = DialogResult.OK Then
                    strPath = .FileName
                Else
                    Exit Sub
                End If
            End With

            If strPath <> "" Then
                ' Fun_不動産MDBチェック shows its own message on failure, after which End quits; G_DBPath
                ' is replaced only by a file that passed the check.
                If Not Fun_不動産MDBチェック(strPath) Then End
                G_DBPath = strPath
            Else
                MsgBox("データベースが指定されていないため起動できません。")
                End
            End If
        Catch ex As FileNotFoundException
            MsgBox("パス名が無効です。" & vbCrLf & "処理を中止しました。", MsgBoxStyle.Exclamation)
            End
        Catch ex As Exception
            ' Other errors restore the two paths saved on entry and return with the application
            ' still running.
            G_DBPath = strDBPathBak
            G_SVPath = strSVPathBak
            MsgBox("エラー " & CStr(Err.Number) & ":" & Err.Description)
        End Try

    End Sub


    Private Function Fun_ローカルドライブ(ByVal strPath As String) As Boolean

        Dim blnLocal As Boolean
        Dim strDrive As String = ""
        blnLocal = False
        Dim drvInfo As DriveInfo

        Try
            ' Only drive-letter paths count. "C:\Data\Report.mdb" gives drive C and is local when
            ' that drive is Fixed. A \\ network path or a relative path has no colon in position 2
            ' and gives False, as does any exception.
            If InStr(1, strPath, ":") = 2 Then
                strDrive = Left(strPath, 1)
                drvInfo = New DriveInfo(strDrive)
                If drvInfo.DriveType = DriveType.Fixed Then blnLocal = True
            End If
        Catch ex As Exception
        End Try

        Return blnLocal

    End Function


    Private Function Fun_不動産MDBチェック(ByVal strFilePath As String) As Boolean

        Dim dbData As DAO.Database = Nothing
        Dim blnResult As Boolean
        Dim intCount As Integer = 0
        blnResult = True
        Dim tdfData As DAO.TableDef

        ' Dir returns an empty string for an absent file, so a missing file fails before any
        ' database open is attempted.
        If Dir(strFilePath, FileAttribute.Normal) = "" Then
            MsgBox("選択したファイルは存在しません。もう一度ご確認の上選択して下さい。")
            blnResult = False
        Else
            Try
                dbData = DAODBEngine_definst.Workspaces(0).OpenDatabase(strFilePath, False, False, "; pwd=DB_PASSWORD")
                For Each tdfData In dbData.TableDefs
                    ' Table names are unique within a database, so a count of exactly 3 means all
                    ' three tables are present; extra tables do not matter.
                    If tdfData.Name = "調査報告書詳細" Or tdfData.Name = "土地家屋調査士台帳" Or tdfData.Name = "調査報告書台帳" Then intCount += 1
                Next
                If intCount <> 3 Then
                    MsgBox("選択したファイルは調査報告書作成ソフトのデータベースではありません。もう一度ご確認の上選択して下さい。")
                    blnResult = False
                End If
                dbData.Close()
            Catch ex As Exception
                If dbData IsNot Nothing Then dbData.Close()
                MsgBox("選択したデータベースファイルへの接続に失敗しました。もう一度ご確認の上選択して下さい。")
                blnResult = False
            End Try
        End If

        ' Every failure path has already shown its own message, so callers such as Main and
        ' Sub_データベース指定 do not report the reason again.
        Return blnResult

    End Function

#End Region

End Module
