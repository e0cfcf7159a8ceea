<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mdiMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuファイル As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu調査報告書検索 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu新規作成 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuログイン As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuデータベース指定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuデータベースバックアップ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu終了 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu環境設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu報告書単語登録 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuユーザー情報登録 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuユーザー情報削除 As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuファイル = New System.Windows.Forms.ToolStripMenuItem("ファイル(&F)")
        Me.mnu調査報告書検索 = New System.Windows.Forms.ToolStripMenuItem("調査報告書検索(&S)")
        Me.mnu新規作成 = New System.Windows.Forms.ToolStripMenuItem("新規作成(&N)")
        Me.mnuログイン = New System.Windows.Forms.ToolStripMenuItem("ログイン(&L)")
        Me.mnuデータベース指定 = New System.Windows.Forms.ToolStripMenuItem("データベースの指定(&D)")
        Me.mnuデータベースバックアップ = New System.Windows.Forms.ToolStripMenuItem("データベースのバックアップ(&B)")
        Me.mnu終了 = New System.Windows.Forms.ToolStripMenuItem("終了(&X)")
        Me.mnu設定 = New System.Windows.Forms.ToolStripMenuItem("設定(&T)")
        Me.mnu環境設定 = New System.Windows.Forms.ToolStripMenuItem("環境設定(&E)")
        Me.mnu報告書単語登録 = New System.Windows.Forms.ToolStripMenuItem("報告書単語登録(&W)")
        Me.mnuユーザー情報登録 = New System.Windows.Forms.ToolStripMenuItem("資格者登録(&U)")
        Me.mnuユーザー情報削除 = New System.Windows.Forms.ToolStripMenuItem("資格者削除(&R)")
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.mnuファイル.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu調査報告書検索, Me.mnu新規作成, Me.mnuログイン, Me.mnuデータベース指定, Me.mnuデータベースバックアップ, Me.mnu終了})
        Me.mnu設定.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu環境設定, Me.mnu報告書単語登録, Me.mnuユーザー情報登録, Me.mnuユーザー情報削除})
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuファイル, Me.mnu設定})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.AllowMerge = False
        '
        'mdiMain
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "mdiMain"
        Me.Text = "調査報告書作成ソフト"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
