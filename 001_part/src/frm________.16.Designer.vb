Partial Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    Private WithEvents spr報告書09_5_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents spr報告書09_6 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書09_6_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents spr報告書08 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書08_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents cmd行追加09_4 As System.Windows.Forms.Button
    Private WithEvents cmd行追加09_3 As System.Windows.Forms.Button
    Private WithEvents cmd行追加09_2 As System.Windows.Forms.Button
    Private WithEvents cmd文章入力09 As System.Windows.Forms.Button
    Private WithEvents cmd文章入力10 As System.Windows.Forms.Button
    Private WithEvents cmd行追加01 As System.Windows.Forms.Button
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents spr報告書01 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書01_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents cmd行追加02 As System.Windows.Forms.Button
    Private WithEvents spr報告書02 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書02_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Private WithEvents cmd行追加03 As System.Windows.Forms.Button
    Private WithEvents spr報告書03 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書03_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents cmd行追加04 As System.Windows.Forms.Button
    Private WithEvents spr報告書04 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書04_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Private WithEvents spr報告書05 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書05_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents cmd行追加06 As System.Windows.Forms.Button
    Private WithEvents spr報告書06 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書06_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents cmd行追加07 As System.Windows.Forms.Button
    Private WithEvents spr報告書07 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書07_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
