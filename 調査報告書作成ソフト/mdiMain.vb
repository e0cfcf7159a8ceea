Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' The MDI main window. Its constructor runs during the splash, before the INI and the database
''' are known, so only Load and FormClosing read the settings.
''' </summary>
Public Class mdiMain

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub mdiMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The maximize setting wins over the saved size. A saved height of 0 means no size was
        ' stored, so the designer size stays. Saved sizes are held in twips and converted to
        ' pixels.
        If Fun_設定値取得("起動時最大化") = "1" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf G_メインH > 0 Then
            Me.Height = VB6.TwipsToPixelsY(G_メインH)
            Me.Width = VB6.TwipsToPixelsX(G_メインW)
        End If
        frm調査報告書検索.Show()
    End Sub

    ''' <summary>
    ''' Closing runs in a fixed order: the backup dialog, then database compaction, then the window
    ''' size is captured and the settings file is written last.
    ''' </summary>
    Private Sub mdiMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' A report window that keeps itself open (its save prompt cancelled) keeps the program open.
        If e.Cancel Then Exit Sub
        If Fun_設定値取得("終了時バックアップ") = "1" Then
            frmDB書類保存通知.G_終了フラグ = True
            frmDB書類保存通知.ShowDialog()
        End If
        If Fun_設定値取得("終了時最適化") = "1" Then
            ' CompactDatabase writes to a separate file, so the compacted copy is built as .tmp
            ' beside the database and then moved over the deleted original.
            DAODBEngine_definst.CompactDatabase(G_DBPath, G_DBPath & ".tmp")
            IO.File.Delete(G_DBPath)
            IO.File.Move(G_DBPath & ".tmp", G_DBPath)
        End If
        ' Only a normal window's size is kept, so closing while maximized or minimized leaves the
        ' last normal size in the settings.
        If Me.WindowState = FormWindowState.Normal Then
            G_メインH = VB6.PixelsToTwipsY(Me.Height)
            G_メインW = VB6.PixelsToTwipsX(Me.Width)
        End If
        Call Sub_設定ファイル書込()
    End Sub

    Private Sub mnu調査報告書検索_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu調査報告書検索.Click
        frm調査報告書検索.Show()
        frm調査報告書検索.Activate()
    End Sub

    Private Sub mnu新規作成_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu新規作成.Click
        frm調査報告書検索.cmd新規_Click(sender, e)
    End Sub

    Private Sub mnuログイン_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuログイン.Click
        ' The current ID is kept so that a login that leaves 0 restores the previous user. The
        ' search window is then closed and shown again as a new instance under that ID.
        Dim intID As Integer = G_選択土地家屋調査士
        frmログイン.ShowDialog()
        frmログイン.Dispose()
        If G_選択土地家屋調査士 = 0 Then G_選択土地家屋調査士 = intID
        frm調査報告書検索.Close()
        frm調査報告書検索.Show()
    End Sub

    Private Sub mnuデータベース指定_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuデータベース指定.Click
        Call Sub_データベース指定()
        Call Sub_設定ファイル書込()
    End Sub

    Private Sub mnuデータベースバックアップ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuデータベースバックアップ.Click
        ' False marks a backup started from the menu, unlike the True set on closing.
        frmDB書類保存通知.G_終了フラグ = False
        frmDB書類保存通知.ShowDialog()
        frmDB書類保存通知.Dispose()
    End Sub

    Private Sub mnu終了_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu終了.Click
        Me.Close()
    End Sub

    Private Sub mnu環境設定_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu環境設定.Click
        frm環境設定.Show()
    End Sub

    Private Sub mnu報告書単語登録_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu報告書単語登録.Click
        ' Disposing after each modal dialog makes the next menu click open a fresh default
        ' instance.
        frm報告書単語登録.ShowDialog()
        frm報告書単語登録.Dispose()
    End Sub

    Private Sub mnuユーザー情報登録_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuユーザー情報登録.Click
        frmユーザー情報登録.ShowDialog()
        frmユーザー情報登録.Dispose()
    End Sub

    Private Sub mnuユーザー情報削除_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuユーザー情報削除.Click
        frmユーザー情報削除.ShowDialog()
        frmユーザー情報削除.Dispose()
    End Sub

End Class
