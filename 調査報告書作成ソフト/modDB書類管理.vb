''' <summary>
''' Holds database helpers. The backup routine copies the current database file to a dated file in
''' the backup folder, then rewrites the settings file. Any runtime error becomes a message box and
''' a False result. Two small helpers test whether a folder or a file exists.
''' </summary>
Module modDB書類管理

    '   DB関連の処理
    Public Function Fun_データベースバックアップ() As Boolean

        '2013/06/04  { 日時を追加 }
        Dim strMDBBKDate As DateTime
        strMDBBKDate = DateTime.Now()

        On Error GoTo ErrorExit

        Dim intErrFlg As Integer
        Dim strOrgPath As String, strCopyPath As String

        'データベースのバックアップ
        'バックアップの保存先はDATAフォルダ　データベースのファイル名にバックアップ日の日付を付け加えたもの
        strCopyPath = G_DBバックアップパス & "\" & strMDBBKDate.ToString("yyyyMMdd") & "Report.mdb"         '2013/06/04
        ' The name carries only the date: a backup on 4 June 2013 becomes 20130604Report.mdb. A
        ' second backup on the same day therefore deletes the earlier file first.
        If ファイル無(strCopyPath) = False Then             'バックアップファイルが存在する場合
            Kill(strCopyPath)
        End If
        strOrgPath = G_DBPath
        ' Settings are written only after the copy call returns, and any error raised up to this
        ' point jumps to ErrorExit, which skips the write.
        intErrFlg = mod共通関数.CopyFile(strOrgPath, strCopyPath, 1)

        '設定ファイル書込
        Call Sub_設定ファイル書込()

        Return True

ErrorExit:

        'エラーカスタム？
        Select Case Err.Number

            '2016/06/23  { CopyFileのエラーは他で受ける }
            Case 32755
            Case 52         'ファイル名または番号が無効です
                MsgBox("データベース：保存先が存在しません" & vbCrLf & _
                        "バックアップ処理を中止しました。", MsgBoxStyle.Exclamation)
            Case 75         'パス/ファイル アクセス エラー．
                MsgBox("データベース：パス名が無効です。" & vbCrLf & _
                        "処理を中止しました。", MsgBoxStyle.Exclamation)
            Case 76         'パスが見つかりません。
                MsgBox("データベース：パスが見つかりません。" & vbCrLf & _
                        "処理を中止しました。", MsgBoxStyle.Exclamation)
            Case 61         '空き容量が足りません
                MsgBox("データベース：空き容量が足りません。" & vbCrLf & _
                        "処理を中止しました。", MsgBoxStyle.Exclamation)
            ' Unlisted errors show their number and description, and every path through ErrorExit
            ' ends by returning False.
            Case Else
                MsgBox(CStr(Err.Number) & ":" & Err.Description, MsgBoxStyle.Exclamation)
        End Select

        Return False

    End Function


    Public Function フォルダ有(ByRef strPath As String) As Boolean

        On Error Resume Next
        フォルダ有 = False

        ' An empty path returns False without touching the file system, and On Error Resume Next
        ' leaves the result False on any exception.
        If strPath = "" Then             'パスが存在しない場合
            Exit Function
        End If

        If System.IO.Directory.Exists(strPath) Then
            フォルダ有 = True
        End If


    End Function

    Public Function ファイル無(ByRef strFilePath As String) As Boolean

        ファイル無 = True
        If Dir(strFilePath, FileAttribute.Normal) <> "" Then         'ファイルが存在する場合
            ファイル無 = False
        End If

    End Function


    '2015/10/23  { 事前準備から移設 }
    'データ登録
    Public Sub sub初期データ登録()

    End Sub


    Public Sub subＤＢ変更(ByVal strVer As String)

        If strVer = "" Or strVer <= "2011.0206.1300" Then
        End If

    End Sub


    Private Structure Type_入力補助文章
        Public 区分 As String
        Public 章 As String
        Public 項目 As String
        Public 内容 As String
    End Structure

End Module
