Partial Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    Private WithEvents spr報告書02_専有部分 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書02_専有部分_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents cmd専有部分数反映 As System.Windows.Forms.Button
    Private WithEvents txt02専有部分数 As System.Windows.Forms.TextBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents lbl02専有 As System.Windows.Forms.Label
    Private WithEvents lbl03反映説明 As System.Windows.Forms.Label
    Private WithEvents cmd03名義人数反映 As System.Windows.Forms.Button
    Private WithEvents txt03名義人数 As System.Windows.Forms.TextBox
    Private WithEvents lbl03名義人数 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents spr報告書04_登記原因 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書04_登記原因_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents TabPage5 As System.Windows.Forms.TabPage
    Private WithEvents TabPage6 As System.Windows.Forms.TabPage
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents pnl報告書05 As System.Windows.Forms.Panel
    Private WithEvents cmd行追加06_資料_証言_事実等の分析 As System.Windows.Forms.Button
    Private WithEvents lbl05資料等画面調整用 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents chk07_現地の状況_別紙のとおり As System.Windows.Forms.CheckBox
    Private WithEvents cmd07一棟建物の状況_項目挿入 As System.Windows.Forms.Button
    Private WithEvents cmd07申請敷地内の状況_項目挿入 As System.Windows.Forms.Button
    Private WithEvents cmd07滅失建物の特定_項目挿入 As System.Windows.Forms.Button
    Private WithEvents spr報告書07_現地の状況 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書07_現地の状況_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents grp09調査図 As System.Windows.Forms.GroupBox
    Private WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents cmd画像登録09 As System.Windows.Forms.Button
    Private WithEvents chk09_調査図_別紙のとおり As System.Windows.Forms.CheckBox
    Private WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents spr報告書06_分析 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書06_分析_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents cmd06資料証言事実等の分析項目数反映 As System.Windows.Forms.Button
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents txt06分析項目数 As System.Windows.Forms.TextBox
    Private WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Private WithEvents cmd07専有部分の状況_項目挿入 As System.Windows.Forms.Button
    Private WithEvents spr報告書07_現地の状況_Sheet2 As FarPoint.Win.Spread.SheetView
    Private WithEvents spr報告書02_専有部分_Sheet2 As FarPoint.Win.Spread.SheetView
    Private WithEvents spr報告書02_建物敷地_Sheet2 As FarPoint.Win.Spread.SheetView
    Private WithEvents spr報告書03_登記名義人等_雛形 As FarPoint.Win.Spread.SheetView
    Private WithEvents txt報告書番号 As System.Windows.Forms.TextBox
    Private WithEvents Label1 As System.Windows.Forms.Label

End Class
