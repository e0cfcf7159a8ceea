' Lets the user choose a folder and back up the database into it. The label lbl不動産DBP holds the
' working path: choosing a folder updates both the label and G_DBバックアップパス and calls Sub_設定ファイル書込.
' Running the backup copies the label back into the global before Fun_データベースバックアップ is called.
' G_終了フラグ, read after the backup, decides whether the form closes and whether the completion
' message appears.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Friend Class frmDB書類保存通知
    '
    Public G_終了フラグ As Boolean
    Dim P_実行数 As Short   'Shortにしておく
    '
    Private Sub frmDB書類保存通知_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon

        '画面中央に表示
        Me.Left = VB6.TwipsToPixelsX(3000)
        Me.Top = VB6.TwipsToPixelsY(1000)

        'バックアップパスが設定されているか
        If G_DBバックアップパス = "" Then G_DBバックアップパス = My.Application.Info.DirectoryPath & "\Data"

        Me.lbl不動産DBP.Text = G_DBバックアップパス

    End Sub
    '
    Private Sub cmd中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd中止.Click
        Me.Close()
    End Sub
    '
    Private Sub cmd実行_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd実行.Click
        'バックアップパスが有効か
        If Dir(Me.lbl不動産DBP.Text, FileAttribute.Directory) = "" Then
            MsgBox("バックアップ先のパスが見つかりません。" & vbCrLf & "処理を中止しました。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Call Sub_保存実行()
        If G_終了フラグ Then Me.Close()
    End Sub
    '
    Private Sub 保存場所指定()
        '「フォルダの参照」ダイアログを表示する
        'フォルダを選択する時に初期で選択するフォルダを指定できる

        Dim objFileSystem As Object
        Dim fbd As FolderBrowserDialog
        Dim initialPath As String

Sss:    On Error GoTo Err_Renamed

        Dim Msg As String
        initialPath = ""
        Msg = "バックアップ保存先フォルダを指定してください"

        ' The dialog opens on the parent of the current path, so C:\App\Data gives C:\App; a path
        ' with no backslash leaves it empty.
        If InStr(Me.lbl不動産DBP.Text, "\") > 0 Then
            initialPath = Mid(Me.lbl不動産DBP.Text, 1, InStrRev(Me.lbl不動産DBP.Text, "\") - 1)
        End If

        'FolderBrowserDialogオブジェクトを作成する
        fbd = New FolderBrowserDialog
        'ダイアログの説明を指定する
        fbd.Description = Msg
        'ルートフォルダを指定する
        fbd.RootFolder = Environment.SpecialFolder.Desktop
        '初期選択するパスを指定する
        fbd.SelectedPath = initialPath

        'ダイアログを表示する
        If fbd.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            fbd.Dispose()
            Exit Sub
        End If
        initialPath = fbd.SelectedPath
        'オブジェクトを破棄する
        fbd.Dispose()

        'フォルダの存在するか
        If initialPath <> "" Then
            objFileSystem = CreateObject("Scripting.FileSystemObject")
            If CBool(objFileSystem.FolderExists(initialPath)) = True Then
            Else
                ' A chosen folder that does not exist is dropped, so nothing is applied or
                ' written.
                initialPath = ""
            End If
        Else
            '「キャンセル」をクリック 
        End If

        '設定する
        If initialPath <> "" Then
            Me.lbl不動産DBP.Text = initialPath
            G_DBバックアップパス = initialPath
            If Not System.IO.Directory.Exists(G_DBバックアップパス) Then   'フォルダが存在しない
                System.IO.Directory.CreateDirectory(G_DBバックアップパス)
            End If

            Call Sub_設定ファイル書込()
        End If

Xxx:
        objFileSystem = Nothing
        Exit Sub

Err_Renamed:
        objFileSystem = Nothing
        If fbd IsNot Nothing Then fbd.Dispose()
        Select Case Err.Number
            ' Error 32755 is handled as a cancellation and exits without a message.
            Case 32755 'キャンセルされたとき
                Exit Sub
            Case Else
                MsgBox(CStr(Err.Number) & ":" & Err.Description, MsgBoxStyle.Exclamation)
        End Select
    End Sub
    '
    Private Sub Sub_保存実行()
        ProgressBar1.Visible = True
        ' The bar has a single step and goes from 0 to 1 only when the backup succeeds.
        ProgressBar1.Maximum = 1
        ProgressBar1.Value = 0

        ' The label is the source here, so the global is refreshed from it before the backup
        ' function runs.
        G_DBバックアップパス = Me.lbl不動産DBP.Text
        If Not Fun_データベースバックアップ() Then
            ' On failure the bar is hidden and this form shows no message.
            ProgressBar1.Visible = False
            Exit Sub
        End If
        ProgressBar1.Value = ProgressBar1.Value + 1
        If Not G_終了フラグ Then
            MsgBox("バックアップが完了しました")
        End If

        ProgressBar1.Visible = False
    End Sub

    '================================================================================
    '   イベント
    '================================================================================
    Private Sub _cmd保存場所_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd保存場所_0.Click
        Call 保存場所指定()
    End Sub

End Class
