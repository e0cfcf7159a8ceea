' Handles the closing of this report form. When unsaved changes are flagged, it asks whether to
' save, and then either cancels the close or saves through Fun_調査報告書登録 before letting the close go
' ahead. A failed save keeps the form open by setting e.Cancel. Afterwards it looks through the
' application's open forms for the report search form and, if one is open, reloads its report
' number list and reruns its search.
Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    Private WithEvents txt08補足_特記事項 As System.Windows.Forms.TextBox
    Private WithEvents cmd行追加03_所有権登記名義人等 As System.Windows.Forms.Button
    Private WithEvents spc05資料等06分析 As System.Windows.Forms.SplitContainer
    Private WithEvents spc03名義人04登記原因 As System.Windows.Forms.SplitContainer
    Private WithEvents cmd行追加04_登記原因及びその日付 As System.Windows.Forms.Button
    Private WithEvents spr報告書04_登記原因 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書04_登記原因_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents spr報告書05_資料 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書05_資料_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents cmd行追加06_資料_証言_事実等の分析 As System.Windows.Forms.Button
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents spr報告書06_資料分析_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents spr報告書07_現地の状況_雛形 As FarPoint.Win.Spread.SheetView
    Private WithEvents spc01登記の目的_02調査した建物 As System.Windows.Forms.SplitContainer
    Private WithEvents spr報告書03_登記名義人等 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書03_登記名義人等_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents spr報告書03_登記名義人等_雛形 As FarPoint.Win.Spread.SheetView
    Private WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents cmd画像登録09 As System.Windows.Forms.Button
    Private WithEvents chk09_調査図_別紙のとおり As System.Windows.Forms.CheckBox
    Private WithEvents txt報告書番号 As System.Windows.Forms.TextBox
    Private WithEvents cmd文章入力08 As System.Windows.Forms.Button
    Private WithEvents mnu構造入力 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu床面積その他挿入 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu行削除07 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuStrip4 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents mnu項目挿入_滅失建物の特定 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu項目挿入_建物の状況 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu項目挿入_敷地内の状況 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu項目削除 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuStrip3 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents cmdPDF As System.Windows.Forms.Button
    Private WithEvents mnu床面積入力 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cmd印刷 As System.Windows.Forms.Button
    ''' <summary>
    ''' Declared Friend, unlike the other controls here, so other code in the same assembly can read
    ''' or set this combo box directly.
    ''' </summary>
    Friend WithEvents cmb画像出力サイズ As System.Windows.Forms.ComboBox
    Private WithEvents lbl画像出力サイズ As System.Windows.Forms.Label

    Private Sub frm調査報告書_建物_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The prompt appears only when P_UpdateFlg is True; otherwise the form closes without
        ' asking and goes straight to refreshing the search form.
        If P_UpdateFlg = True Then
            Dim msgRc As MsgBoxResult
            msgRc = MsgBox("報告書番号" & G_報告書番号 & "は変更されています。保存しますか？", _
                            MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore)
            ' Cancel keeps the form open with the unsaved edits still in place.
            If msgRc = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
            ' Any answer other than Cancel or Yes falls through, and the form closes without
            ' saving the changes.
            If msgRc = MsgBoxResult.Yes Then
                ' When saving returns False, the close is cancelled so the user stays on the form
                ' instead of losing the edits.
                If Fun_調査報告書登録() = False Then
                    '更新ボタンを押されても、更新しなかっときの処理
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        'frm印刷設定は開くフォームではないため必要なし
        For Each f As Form In My.Application.OpenForms
            ' The match is by caption text, not by form instance, so the first open form whose
            ' Text equals the search form's Text triggers the refresh.
            If f.Text = frm調査報告書検索.Text Then
                'フォームが開いている場合、新規に作成された報告書を検索
                frm調査報告書検索.Sub_報告書番号コンボボックス設定()
                frm調査報告書検索.cmd検索_Click(sender, e)
                ' The search runs at most once, even if several open forms share that caption.
                Exit For
            End If
        Next


    End Sub


End Class
