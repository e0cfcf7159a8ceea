Partial Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        ' One multiline text type serves every text input cell; the Alt+Enter and row-height code
        ' looks for Multiline / WordWrap text cells.
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType12 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType16 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType17 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType19 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType20 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType21 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType22 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType23 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType24 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType25 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType26 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType27 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim LabelColor As Color = Color.FromArgb(198, 215, 238)
        Me.imd報告年月日 = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lbl報告書番号 = New System.Windows.Forms.Label()
        Me.txt報告書番号 = New System.Windows.Forms.TextBox()
        Me.lbl報告年月日 = New System.Windows.Forms.Label()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.txtタイトル = New System.Windows.Forms.TextBox()
        Me.cmd出力 = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmd印刷 = New System.Windows.Forms.Button()
        Me.cmd登録 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.MinetiaOcx21 = New AxCyneZa.AxMinetiaOcx2()
        Me.tab報告書 = New System.Windows.Forms.TabControl()
        Me.tab01目的_02建物 = New System.Windows.Forms.TabPage()
        Me.spc01登記の目的_02調査した建物 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.spr報告書01_登記の目的 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書01_登記の目的_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加01_登記の目的 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.spr報告書02_調査した建物 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書02_調査した建物_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加02_調査した建物 = New System.Windows.Forms.Button()
        Me.tab03目的04登記原因 = New System.Windows.Forms.TabPage()
        Me.spc03名義人04登記原因 = New System.Windows.Forms.SplitContainer()
        Me.lbl03所有権登記名義人等 = New System.Windows.Forms.Label()
        Me.spr報告書03_登記名義人等 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書03_登記名義人等_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書03_登記名義人等_雛形 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加03_所有権登記名義人等 = New System.Windows.Forms.Button()
        Me.lbl04登記原因及びその日付 = New System.Windows.Forms.Label()
        Me.spr報告書04_登記原因 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書04_登記原因_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加04_登記原因及びその日付 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.spc05資料等06分析 = New System.Windows.Forms.SplitContainer()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.spr報告書05_資料 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書05_資料_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.spr報告書06_資料分析 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書06_資料分析_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加06_資料_証言_事実等の分析 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chk07_現地の状況_別紙のとおり = New System.Windows.Forms.CheckBox()
        Me.spr報告書07_現地の状況 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書07_現地の状況_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書07_現地の状況_雛形 = New FarPoint.Win.Spread.SheetView()
        Me.cmd07申請敷地内の状況_項目追加 = New System.Windows.Forms.Button()
        Me.cmd07滅失建物の特定_項目追加 = New System.Windows.Forms.Button()
        Me.cmd07申請建物の状況_項目追加 = New System.Windows.Forms.Button()
        Me.lbl画像出力サイズ = New System.Windows.Forms.Label()
        Me.cmb画像出力サイズ = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmd文章入力08 = New System.Windows.Forms.Button()
        Me.txt08補足_特記事項 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmd画像登録09 = New System.Windows.Forms.Button()
        Me.chk09_調査図_別紙のとおり = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.右クリックメニューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu所在入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu地番入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu地積入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu構造入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu床面積入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu床面積その他挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuカレンダー入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu文章入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuコピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu貼付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu行挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu行削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu行削除07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu項目挿入_敷地内の状況 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu項目挿入_滅失建物の特定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu項目挿入_建物の状況 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu項目削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip4 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.imd報告年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinetiaOcx21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab報告書.SuspendLayout()
        Me.tab01目的_02建物.SuspendLayout()
        Me.spc01登記の目的_02調査した建物.Panel1.SuspendLayout()
        Me.spc01登記の目的_02調査した建物.Panel2.SuspendLayout()
        Me.spc01登記の目的_02調査した建物.SuspendLayout()
        CType(Me.spr報告書01_登記の目的, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書01_登記の目的_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書02_調査した建物, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書02_調査した建物_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab03目的04登記原因.SuspendLayout()
        Me.spc03名義人04登記原因.Panel1.SuspendLayout()
        Me.spc03名義人04登記原因.Panel2.SuspendLayout()
        Me.spc03名義人04登記原因.SuspendLayout()
        CType(Me.spr報告書03_登記名義人等, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03_登記名義人等_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03_登記名義人等_雛形, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書04_登記原因, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書04_登記原因_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.spc05資料等06分析.Panel1.SuspendLayout()
        Me.spc05資料等06分析.Panel2.SuspendLayout()
        Me.spc05資料等06分析.SuspendLayout()
        CType(Me.spr報告書05_資料, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書05_資料_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書06_資料分析, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書06_資料分析_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.spr報告書07_現地の状況, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書07_現地の状況_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書07_現地の状況_雛形, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextCellType1
        '
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        '
        'cmd出力 / cmdPDF / cmd印刷 / cmd登録 / cmd閉じる
        '
        Me.cmd出力.Location = New Point(12, 8)
        Me.cmd出力.Name = "cmd出力"
        Me.cmd出力.Size = New Size(87, 30)
        Me.cmd出力.Text = "Excel出力"
        Me.cmdPDF.Location = New Point(105, 8)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New Size(87, 30)
        Me.cmdPDF.Text = "PDF出力"
        Me.cmd印刷.Location = New Point(198, 8)
        Me.cmd印刷.Name = "cmd印刷"
        Me.cmd印刷.Size = New Size(87, 30)
        Me.cmd印刷.Text = "印刷"
        Me.cmd登録.Location = New Point(291, 8)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.Size = New Size(87, 30)
        Me.cmd登録.Text = "登録"
        Me.cmd閉じる.Location = New Point(384, 8)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New Size(87, 30)
        Me.cmd閉じる.Text = "閉じる"
        '
        'MinetiaOcx21
        '
        Me.MinetiaOcx21.Location = New Point(956, 12)
        Me.MinetiaOcx21.Name = "MinetiaOcx21"
        Me.MinetiaOcx21.Size = New Size(28, 28)
        '
        'lbl報告書番号 / txt報告書番号
        '
        Me.lbl報告書番号.AutoSize = True
        Me.lbl報告書番号.Location = New Point(15, 51)
        Me.lbl報告書番号.Name = "lbl報告書番号"
        Me.lbl報告書番号.Text = "報告書番号"
        Me.txt報告書番号.Location = New Point(108, 48)
        Me.txt報告書番号.MaxLength = 7
        Me.txt報告書番号.Name = "txt報告書番号"
        Me.txt報告書番号.Size = New Size(78, 22)
        '
        'lbl報告年月日 / imd報告年月日
        '
        Me.lbl報告年月日.AutoSize = True
        Me.lbl報告年月日.Location = New Point(192, 51)
        Me.lbl報告年月日.Name = "lbl報告年月日"
        Me.lbl報告年月日.Text = "報告書作成年月日"
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "年"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "月"
        DateDayDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "日"
        Me.imd報告年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1, DateLiteralDisplayField3})
        DateLiteralField1.Text = "年"
        DateLiteralField2.Text = "月"
        DateLiteralField3.Text = "日"
        Me.imd報告年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1, DateLiteralField3})
        Me.imd報告年月日.Location = New Point(333, 48)
        Me.imd報告年月日.Name = "imd報告年月日"
        Me.imd報告年月日.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.imd報告年月日.Size = New Size(153, 22)
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'lblタイトル / txtタイトル
        '
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.Location = New Point(492, 51)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Text = "タイトル"
        Me.txtタイトル.Location = New Point(569, 48)
        Me.txtタイトル.MaxLength = 30
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.Size = New Size(365, 22)
        '
        'tab01目的_02建物
        '
        Me.tab01目的_02建物.Controls.Add(Me.spc01登記の目的_02調査した建物)
        Me.tab01目的_02建物.Name = "tab01目的_02建物"
        Me.tab01目的_02建物.Size = New Size(964, 526)
        Me.tab01目的_02建物.Text = "01 目的／02 建物"
        '
        'spc01登記の目的_02調査した建物
        '
        Me.spc01登記の目的_02調査した建物.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spc01登記の目的_02調査した建物.Location = New Point(2, 2)
        Me.spc01登記の目的_02調査した建物.Name = "spc01登記の目的_02調査した建物"
        Me.spc01登記の目的_02調査した建物.Orientation = Orientation.Horizontal
        Me.spc01登記の目的_02調査した建物.Panel1.Controls.Add(Me.Label1)
        Me.spc01登記の目的_02調査した建物.Panel1.Controls.Add(Me.spr報告書01_登記の目的)
        Me.spc01登記の目的_02調査した建物.Panel1.Controls.Add(Me.cmd行追加01_登記の目的)
        Me.spc01登記の目的_02調査した建物.Panel2.Controls.Add(Me.Label2)
        Me.spc01登記の目的_02調査した建物.Panel2.Controls.Add(Me.spr報告書02_調査した建物)
        Me.spc01登記の目的_02調査した建物.Panel2.Controls.Add(Me.cmd行追加02_調査した建物)
        Me.spc01登記の目的_02調査した建物.Size = New Size(959, 521)
        Me.spc01登記の目的_02調査した建物.SplitterDistance = 220
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "01 登記の目的"
        Me.cmd行追加01_登記の目的.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd行追加01_登記の目的.Location = New Point(10, 184)
        Me.cmd行追加01_登記の目的.Name = "cmd行追加01_登記の目的"
        Me.cmd行追加01_登記の目的.Size = New Size(120, 30)
        Me.cmd行追加01_登記の目的.Text = "最終行追加"
        '
        'spr報告書01_登記の目的: two rows per purpose, three purposes at start
        '   row 0: 0 申請番号 (2 rows) | 1 表題 | 2 滅失 | 3-8 表題部 | 9 分割 | 10-11 合併 | 12 変更
        '   row 1:                      | 1 合体 | 2-3 建物図面訂正 | 4-5 各階平面図訂正 | 6 その他 | 7 （ | 8-10 その他内容 | 11 ） | 12 更正
        '
        Me.spr報告書01_登記の目的.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spr報告書01_登記の目的.EditModePermanent = True
        Me.spr報告書01_登記の目的.EditModeReplace = True
        Me.spr報告書01_登記の目的.Location = New Point(10, 25)
        Me.spr報告書01_登記の目的.Name = "spr報告書01_登記の目的"
        Me.spr報告書01_登記の目的.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書01_登記の目的_Sheet1})
        Me.spr報告書01_登記の目的.Size = New Size(937, 153)
        Me.spr報告書01_登記の目的_Sheet1.ColumnCount = 13
        Me.spr報告書01_登記の目的_Sheet1.RowCount = 6
        Me.spr報告書01_登記の目的_Sheet1.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 12
        Me.spr報告書01_登記の目的_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "登記の目的"
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(0).Label = "申請番号"
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(1).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(2).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(3).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(4).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(5).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(6).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(7).Width = 20.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(8).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(9).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(10).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(11).Width = 20.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(12).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 0).RowSpan = 2
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 0).Locked = True
        CheckBoxCellType1.Caption = "表題"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 1).CellType = CheckBoxCellType1
        CheckBoxCellType2.Caption = "滅失"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 2).CellType = CheckBoxCellType2
        CheckBoxCellType3.Caption = "表題部（所在・種類・構造・床面積・附属建物）"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 3).CellType = CheckBoxCellType3
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 3).ColumnSpan = 6
        CheckBoxCellType4.Caption = "分割"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 9).CellType = CheckBoxCellType4
        CheckBoxCellType5.Caption = "合併"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 10).CellType = CheckBoxCellType5
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 10).ColumnSpan = 2
        CheckBoxCellType6.Caption = "変更"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 12).CellType = CheckBoxCellType6
        CheckBoxCellType7.Caption = "合体"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 1).CellType = CheckBoxCellType7
        CheckBoxCellType8.Caption = "建物図面訂正"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 2).CellType = CheckBoxCellType8
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 2).ColumnSpan = 2
        CheckBoxCellType9.Caption = "各階平面図訂正"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 4).CellType = CheckBoxCellType9
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 4).ColumnSpan = 2
        CheckBoxCellType10.Caption = "その他"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 6).CellType = CheckBoxCellType10
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 7).Locked = True
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 7).Value = "（"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 8).CellType = TextCellType1
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 8).ColumnSpan = 3
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 11).Locked = True
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 11).Value = "）"
        CheckBoxCellType11.Caption = "更正"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 12).CellType = CheckBoxCellType11
        Me.spr報告書01_登記の目的_Sheet1.RowHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr報告書01_登記の目的_Sheet1.RowHeader.Cells.Get(2, 0).RowSpan = 2
        Me.spr報告書01_登記の目的_Sheet1.RowHeader.Cells.Get(4, 0).RowSpan = 2
        Me.spr報告書01_登記の目的_Sheet1.Rows.Get(0).Label = "1"
        Me.spr報告書01_登記の目的_Sheet1.Rows.Get(2).Label = "2"
        Me.spr報告書01_登記の目的_Sheet1.Rows.Get(4).Label = "3"
        '
        'Label2 / cmd行追加02_調査した建物
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(7, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "02 調査した建物"
        Me.cmd行追加02_調査した建物.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd行追加02_調査した建物.Location = New Point(10, 258)
        Me.cmd行追加02_調査した建物.Name = "cmd行追加02_調査した建物"
        Me.cmd行追加02_調査した建物.Size = New Size(120, 30)
        Me.cmd行追加02_調査した建物.Text = "最終行追加"
        '
        'spr報告書02_調査した建物: one row (height 42) per building, five at start;
        'the combo boxes of columns 4, 5 and 9 are set by Sub_画面初期設定
        '
        Me.spr報告書02_調査した建物.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spr報告書02_調査した建物.EditModePermanent = True
        Me.spr報告書02_調査した建物.EditModeReplace = True
        Me.spr報告書02_調査した建物.Location = New Point(10, 25)
        Me.spr報告書02_調査した建物.Name = "spr報告書02_調査した建物"
        Me.spr報告書02_調査した建物.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書02_調査した建物_Sheet1})
        Me.spr報告書02_調査した建物.Size = New Size(937, 227)
        Me.spr報告書02_調査した建物_Sheet1.ColumnCount = 11
        Me.spr報告書02_調査した建物_Sheet1.RowCount = 5
        Me.spr報告書02_調査した建物_Sheet1.ColumnHeader.Rows.Get(0).Height = 36.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(0).Label = "申請番号"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(0).Width = 60.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(1).Label = "所在"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(1).Width = 130.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(2).CellType = CheckBoxCellType12
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(2).Label = "同上"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(2).Width = 40.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(3).Label = "家屋番号"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(3).Width = 80.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(4).Label = "主附の別及び符号"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(4).Width = 80.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(5).Label = "種類"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(5).Width = 90.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(6).CellType = TextCellType1
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(6).Label = "構造"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(6).Width = 110.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(7).CellType = TextCellType1
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(7).Label = "床面積（階）"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(7).Width = 50.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(8).CellType = TextCellType1
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(8).Label = "床面積（㎡）"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(8).Width = 80.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(9).Label = "第三者の権利"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(9).Width = 60.0!
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(10).CellType = TextCellType1
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(10).Label = "敷地の利用権限"
        Me.spr報告書02_調査した建物_Sheet1.Columns.Get(10).Width = 100.0!
        Me.spr報告書02_調査した建物_Sheet1.Rows.Get(0).Height = 42.0!
        Me.spr報告書02_調査した建物_Sheet1.Rows.Get(1).Height = 42.0!
        Me.spr報告書02_調査した建物_Sheet1.Rows.Get(2).Height = 42.0!
        Me.spr報告書02_調査した建物_Sheet1.Rows.Get(3).Height = 42.0!
        Me.spr報告書02_調査した建物_Sheet1.Rows.Get(4).Height = 42.0!
        '
        'tab03目的04登記原因
        '
        Me.tab03目的04登記原因.Controls.Add(Me.spc03名義人04登記原因)
        Me.tab03目的04登記原因.Name = "tab03目的04登記原因"
        Me.tab03目的04登記原因.Size = New Size(964, 526)
        Me.tab03目的04登記原因.Text = "03 名義人／04 登記原因"
        Me.spc03名義人04登記原因.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spc03名義人04登記原因.Location = New Point(2, 2)
        Me.spc03名義人04登記原因.Name = "spc03名義人04登記原因"
        Me.spc03名義人04登記原因.Orientation = Orientation.Horizontal
        Me.spc03名義人04登記原因.Panel1.Controls.Add(Me.lbl03所有権登記名義人等)
        Me.spc03名義人04登記原因.Panel1.Controls.Add(Me.spr報告書03_登記名義人等)
        Me.spc03名義人04登記原因.Panel1.Controls.Add(Me.cmd行追加03_所有権登記名義人等)
        Me.spc03名義人04登記原因.Panel2.Controls.Add(Me.lbl04登記原因及びその日付)
        Me.spc03名義人04登記原因.Panel2.Controls.Add(Me.spr報告書04_登記原因)
        Me.spc03名義人04登記原因.Panel2.Controls.Add(Me.cmd行追加04_登記原因及びその日付)
        Me.spc03名義人04登記原因.Size = New Size(959, 521)
        Me.spc03名義人04登記原因.SplitterDistance = 330
        Me.lbl03所有権登記名義人等.AutoSize = True
        Me.lbl03所有権登記名義人等.Location = New Point(7, 7)
        Me.lbl03所有権登記名義人等.Name = "lbl03所有権登記名義人等"
        Me.lbl03所有権登記名義人等.Text = "03 所有権登記名義人等"
        Me.cmd行追加03_所有権登記名義人等.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd行追加03_所有権登記名義人等.Location = New Point(10, 294)
        Me.cmd行追加03_所有権登記名義人等.Name = "cmd行追加03_所有権登記名義人等"
        Me.cmd行追加03_所有権登記名義人等.Size = New Size(120, 30)
        Me.cmd行追加03_所有権登記名義人等.Text = "最終行追加"
        '
        'spr報告書03_登記名義人等: Sheet1 starts empty and gets one copy of the 6-row 雛形
        '(Sheets(1)) per holder; column 0 holds the holder number and is hidden by the code.
        '   row 0: 1 申請番号 | 2-16 title      row 1: 1 申請番号 (rows 1-5) | 2 住所 | 3-16
        '   row 2: 2 氏名 | 3-16               row 3: 2 本人確認方法 | 3 免許証 | 6 個人番号カード | 10 面識 | 13 その他 | 16 内容
        '   row 4: 2 持分 | 3 単有 | 5 共有 | 8-16 持分   row 5: 2 連絡先 | 3-16
        '
        Me.spr報告書03_登記名義人等.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spr報告書03_登記名義人等.EditModePermanent = True
        Me.spr報告書03_登記名義人等.EditModeReplace = True
        Me.spr報告書03_登記名義人等.Location = New Point(10, 25)
        Me.spr報告書03_登記名義人等.Name = "spr報告書03_登記名義人等"
        Me.spr報告書03_登記名義人等.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書03_登記名義人等_Sheet1, Me.spr報告書03_登記名義人等_雛形})
        Me.spr報告書03_登記名義人等.Size = New Size(937, 263)
        Me.spr報告書03_登記名義人等_Sheet1.ColumnCount = 17
        Me.spr報告書03_登記名義人等_Sheet1.RowCount = 0
        Me.spr報告書03_登記名義人等_Sheet1.ColumnHeader.Visible = False
        Me.spr報告書03_登記名義人等_Sheet1.RowHeader.Visible = False
        Me.spr報告書03_登記名義人等_雛形.SheetName = "雛形"
        Me.spr報告書03_登記名義人等_雛形.ColumnCount = 17
        Me.spr報告書03_登記名義人等_雛形.RowCount = 6
        Me.spr報告書03_登記名義人等_雛形.ColumnHeader.Visible = False
        Me.spr報告書03_登記名義人等_雛形.RowHeader.Visible = False
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(0).Width = 20.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(1).Width = 80.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(2).Width = 100.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(3).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(4).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(5).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(6).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(7).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(8).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(9).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(10).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(11).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(12).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(13).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(14).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(15).Width = 40.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(16).Width = 200.0!
        Me.spr報告書03_登記名義人等_雛形.Cells(0, 0, 0, 16).Locked = True
        Me.spr報告書03_登記名義人等_雛形.Cells(0, 0, 5, 0).Locked = True
        Me.spr報告書03_登記名義人等_雛形.Cells(1, 2, 5, 2).Locked = True
        Me.spr報告書03_登記名義人等_雛形.Cells(0, 1, 0, 16).BackColor = LabelColor
        Me.spr報告書03_登記名義人等_雛形.Cells(1, 2, 5, 2).BackColor = LabelColor
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 1).Value = "申請番号"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 2).ColumnSpan = 15
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 2).Value = "所有権登記名義人等"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 1).CellType = TextCellType1
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 1).RowSpan = 5
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 2).Value = "住所"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 3).CellType = TextCellType1
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 3).ColumnSpan = 14
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 2).Value = "氏名"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 3).CellType = TextCellType1
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 3).ColumnSpan = 14
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 2).Value = "本人確認方法"
        CheckBoxCellType13.Caption = "運転免許証"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 3).CellType = CheckBoxCellType13
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 3).ColumnSpan = 3
        CheckBoxCellType14.Caption = "個人番号カード"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 6).CellType = CheckBoxCellType14
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 6).ColumnSpan = 4
        CheckBoxCellType15.Caption = "面識有り"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 10).CellType = CheckBoxCellType15
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 10).ColumnSpan = 3
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 13).CellType = CheckBoxCellType10
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 13).ColumnSpan = 3
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 16).CellType = TextCellType1
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 2).Value = "持分"
        CheckBoxCellType16.Caption = "単有"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 3).CellType = CheckBoxCellType16
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 3).ColumnSpan = 2
        CheckBoxCellType17.Caption = "共有"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 5).CellType = CheckBoxCellType17
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 5).ColumnSpan = 3
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 8).CellType = TextCellType1
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 8).ColumnSpan = 9
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 2).Value = "連絡先"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 3).CellType = TextCellType1
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 3).ColumnSpan = 14
        '
        'lbl04登記原因及びその日付 / cmd行追加04_登記原因及びその日付
        '
        Me.lbl04登記原因及びその日付.AutoSize = True
        Me.lbl04登記原因及びその日付.Location = New Point(7, 7)
        Me.lbl04登記原因及びその日付.Name = "lbl04登記原因及びその日付"
        Me.lbl04登記原因及びその日付.Text = "04 登記原因及びその日付"
        Me.cmd行追加04_登記原因及びその日付.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd行追加04_登記原因及びその日付.Location = New Point(10, 150)
        Me.cmd行追加04_登記原因及びその日付.Name = "cmd行追加04_登記原因及びその日付"
        Me.cmd行追加04_登記原因及びその日付.Size = New Size(120, 30)
        Me.cmd行追加04_登記原因及びその日付.Text = "最終行追加"
        '
        'spr報告書04_登記原因: one row per cause, three at start; column 2 gets its combo box
        'from Sub_画面初期設定
        '
        Me.spr報告書04_登記原因.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spr報告書04_登記原因.EditModePermanent = True
        Me.spr報告書04_登記原因.EditModeReplace = True
        Me.spr報告書04_登記原因.Location = New Point(10, 25)
        Me.spr報告書04_登記原因.Name = "spr報告書04_登記原因"
        Me.spr報告書04_登記原因.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書04_登記原因_Sheet1})
        Me.spr報告書04_登記原因.Size = New Size(937, 119)
        Me.spr報告書04_登記原因_Sheet1.ColumnCount = 4
        Me.spr報告書04_登記原因_Sheet1.RowCount = 3
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(0).Label = "申請番号"
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(1).Label = "原因日付"
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(1).Width = 150.0!
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(2).Label = "原因"
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(2).Width = 150.0!
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(3).Label = "登記原因及びその日付の具体的判断理由"
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(3).Width = 500.0!
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.spc05資料等06分析)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New Size(964, 526)
        Me.TabPage3.Text = "05 資料／06 分析"
        Me.spc05資料等06分析.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spc05資料等06分析.Location = New Point(2, 2)
        Me.spc05資料等06分析.Name = "spc05資料等06分析"
        Me.spc05資料等06分析.Orientation = Orientation.Horizontal
        Me.spc05資料等06分析.Panel1.Controls.Add(Me.Label5)
        Me.spc05資料等06分析.Panel1.Controls.Add(Me.spr報告書05_資料)
        Me.spc05資料等06分析.Panel2.Controls.Add(Me.Label6)
        Me.spc05資料等06分析.Panel2.Controls.Add(Me.spr報告書06_資料分析)
        Me.spc05資料等06分析.Panel2.Controls.Add(Me.cmd行追加06_資料_証言_事実等の分析)
        Me.spc05資料等06分析.Size = New Size(959, 521)
        Me.spc05資料等06分析.SplitterDistance = 330
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(7, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "05 資料等"
        '
        'spr報告書05_資料: 34 document rows (登記所 0-12, 官公署 13-20, その他 21-33) and the
        '原本確認結果 row 34 (height 58); the document names come from the settings at run time
        '
        Me.spr報告書05_資料.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spr報告書05_資料.EditModePermanent = True
        Me.spr報告書05_資料.EditModeReplace = True
        Me.spr報告書05_資料.Location = New Point(10, 25)
        Me.spr報告書05_資料.Name = "spr報告書05_資料"
        Me.spr報告書05_資料.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書05_資料_Sheet1})
        Me.spr報告書05_資料.Size = New Size(937, 300)
        Me.spr報告書05_資料_Sheet1.ColumnCount = 5
        Me.spr報告書05_資料_Sheet1.RowCount = 35
        Me.spr報告書05_資料_Sheet1.RowHeader.Visible = False
        Me.spr報告書05_資料_Sheet1.Columns.Get(0).Label = "区分"
        Me.spr報告書05_資料_Sheet1.Columns.Get(0).Width = 70.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.spr報告書05_資料_Sheet1.Columns.Get(1).Label = "資料番号"
        Me.spr報告書05_資料_Sheet1.Columns.Get(1).Width = 80.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(2).CellType = CheckBoxCellType12
        Me.spr報告書05_資料_Sheet1.Columns.Get(2).Label = "選択"
        Me.spr報告書05_資料_Sheet1.Columns.Get(2).Width = 40.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.spr報告書05_資料_Sheet1.Columns.Get(3).Label = "資料等名"
        Me.spr報告書05_資料_Sheet1.Columns.Get(3).Width = 330.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(4).CellType = TextCellType1
        Me.spr報告書05_資料_Sheet1.Columns.Get(4).Label = "補足事項"
        Me.spr報告書05_資料_Sheet1.Columns.Get(4).Width = 390.0!
        Me.spr報告書05_資料_Sheet1.Cells(0, 0, 34, 0).Locked = True
        Me.spr報告書05_資料_Sheet1.Cells(0, 0, 34, 0).BackColor = LabelColor
        Me.spr報告書05_資料_Sheet1.Cells.Get(0, 0).RowSpan = 13
        Me.spr報告書05_資料_Sheet1.Cells.Get(0, 0).Value = "登記所"
        Me.spr報告書05_資料_Sheet1.Cells.Get(13, 0).RowSpan = 8
        Me.spr報告書05_資料_Sheet1.Cells.Get(13, 0).Value = "官公署"
        Me.spr報告書05_資料_Sheet1.Cells.Get(21, 0).RowSpan = 13
        Me.spr報告書05_資料_Sheet1.Cells.Get(21, 0).Value = "その他"
        Me.spr報告書05_資料_Sheet1.Cells.Get(34, 0).Value = "原本確認結果"
        Me.spr報告書05_資料_Sheet1.Cells.Get(34, 1).ColumnSpan = 4
        Me.spr報告書05_資料_Sheet1.Rows.Get(34).Height = 58.0!
        '
        'Label6 / cmd行追加06_資料_証言_事実等の分析
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New Point(7, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "06 資料・証言・事実等の分析"
        Me.cmd行追加06_資料_証言_事実等の分析.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd行追加06_資料_証言_事実等の分析.Location = New Point(10, 150)
        Me.cmd行追加06_資料_証言_事実等の分析.Name = "cmd行追加06_資料_証言_事実等の分析"
        Me.cmd行追加06_資料_証言_事実等の分析.Size = New Size(120, 30)
        Me.cmd行追加06_資料_証言_事実等の分析.Text = "最終行追加"
        '
        'spr報告書06_資料分析: one row per analysis, three at start
        '
        Me.spr報告書06_資料分析.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spr報告書06_資料分析.EditModePermanent = True
        Me.spr報告書06_資料分析.EditModeReplace = True
        Me.spr報告書06_資料分析.Location = New Point(10, 25)
        Me.spr報告書06_資料分析.Name = "spr報告書06_資料分析"
        Me.spr報告書06_資料分析.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書06_資料分析_Sheet1})
        Me.spr報告書06_資料分析.Size = New Size(937, 119)
        Me.spr報告書06_資料分析_Sheet1.ColumnCount = 4
        Me.spr報告書06_資料分析_Sheet1.RowCount = 3
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(0).Label = "申請番号"
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(1).Label = "資料等番号"
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(1).Width = 100.0!
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(2).CellType = TextCellType1
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(2).Label = "調査項目"
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(2).Width = 300.0!
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(3).Label = "調査結果及び報告事項"
        Me.spr報告書06_資料分析_Sheet1.Columns.Get(3).Width = 430.0!
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.chk07_現地の状況_別紙のとおり)
        Me.TabPage4.Controls.Add(Me.spr報告書07_現地の状況)
        Me.TabPage4.Controls.Add(Me.cmd07申請敷地内の状況_項目追加)
        Me.TabPage4.Controls.Add(Me.cmd07滅失建物の特定_項目追加)
        Me.TabPage4.Controls.Add(Me.cmd07申請建物の状況_項目追加)
        Me.TabPage4.Controls.Add(Me.lbl画像出力サイズ)
        Me.TabPage4.Controls.Add(Me.cmb画像出力サイズ)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New Size(964, 526)
        Me.TabPage4.Text = "07 現地の状況"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New Point(7, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "07 現地の状況"
        Me.chk07_現地の状況_別紙のとおり.AutoSize = True
        Me.chk07_現地の状況_別紙のとおり.Location = New Point(140, 5)
        Me.chk07_現地の状況_別紙のとおり.Name = "chk07_現地の状況_別紙のとおり"
        Me.chk07_現地の状況_別紙のとおり.Text = "別紙のとおり"
        Me.cmd07申請敷地内の状況_項目追加.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd07申請敷地内の状況_項目追加.Location = New Point(10, 488)
        Me.cmd07申請敷地内の状況_項目追加.Name = "cmd07申請敷地内の状況_項目追加"
        Me.cmd07申請敷地内の状況_項目追加.Size = New Size(180, 30)
        Me.cmd07申請敷地内の状況_項目追加.Text = "申請敷地内の状況 追加"
        Me.cmd07滅失建物の特定_項目追加.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd07滅失建物の特定_項目追加.Location = New Point(196, 488)
        Me.cmd07滅失建物の特定_項目追加.Name = "cmd07滅失建物の特定_項目追加"
        Me.cmd07滅失建物の特定_項目追加.Size = New Size(180, 30)
        Me.cmd07滅失建物の特定_項目追加.Text = "滅失建物の特定 追加"
        Me.cmd07申請建物の状況_項目追加.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmd07申請建物の状況_項目追加.Location = New Point(382, 488)
        Me.cmd07申請建物の状況_項目追加.Name = "cmd07申請建物の状況_項目追加"
        Me.cmd07申請建物の状況_項目追加.Size = New Size(180, 30)
        Me.cmd07申請建物の状況_項目追加.Text = "申請建物の状況 追加"
        Me.lbl画像出力サイズ.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.lbl画像出力サイズ.AutoSize = True
        Me.lbl画像出力サイズ.Location = New Point(590, 495)
        Me.lbl画像出力サイズ.Name = "lbl画像出力サイズ"
        Me.lbl画像出力サイズ.Text = "画像出力サイズ"
        Me.cmb画像出力サイズ.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.cmb画像出力サイズ.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb画像出力サイズ.Items.AddRange(New Object() {"標準", "横長（２×１）", "縦長（１×２）", "特大（２×２）"})
        Me.cmb画像出力サイズ.Location = New Point(715, 491)
        Me.cmb画像出力サイズ.Name = "cmb画像出力サイズ"
        Me.cmb画像出力サイズ.Size = New Size(142, 23)
        '
        'spr報告書07_現地の状況: Sheet1 starts empty and gets copies of the blocks of the 雛形
        '(Sheets(1)): rows 0-6 申請敷地内の状況 (区分 1), 7-14 滅失建物の特定 (区分 2), 15-47
        '申請建物の状況 (区分 3). Columns 0-4 are the keys the code reads (区分, item code = row
        'within the block, data number, old data number, detail number) and are hidden on Sheet1
        'by the code; 5-10 are the item labels; 11-20 the entries (COL_07現地の状況).
        '
        Me.spr報告書07_現地の状況.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.spr報告書07_現地の状況.EditModePermanent = True
        Me.spr報告書07_現地の状況.EditModeReplace = True
        Me.spr報告書07_現地の状況.Location = New Point(10, 30)
        Me.spr報告書07_現地の状況.Name = "spr報告書07_現地の状況"
        Me.spr報告書07_現地の状況.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書07_現地の状況_Sheet1, Me.spr報告書07_現地の状況_雛形})
        Me.spr報告書07_現地の状況.Size = New Size(944, 450)
        Me.spr報告書07_現地の状況_Sheet1.ColumnCount = 21
        Me.spr報告書07_現地の状況_Sheet1.RowCount = 0
        Me.spr報告書07_現地の状況_Sheet1.ColumnHeader.Visible = False
        Me.spr報告書07_現地の状況_Sheet1.RowHeader.Visible = False
        Me.spr報告書07_現地の状況_雛形.SheetName = "雛形"
        Me.spr報告書07_現地の状況_雛形.ColumnCount = 21
        Me.spr報告書07_現地の状況_雛形.RowCount = 48
        Me.spr報告書07_現地の状況_雛形.ColumnHeader.Visible = False
        Me.spr報告書07_現地の状況_雛形.RowHeader.Visible = False
        Me.spr報告書07_現地の状況_雛形.Columns.Get(0).Width = 20.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(1).Width = 20.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(2).Width = 20.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(3).Width = 20.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(4).Width = 20.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(5).Width = 60.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(6).Width = 90.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(7).Width = 55.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(8).Width = 55.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(9).Width = 55.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(10).Width = 30.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(11).Width = 90.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(12).Width = 55.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(13).Width = 60.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(14).Width = 60.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(15).Width = 75.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(16).Width = 75.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(17).Width = 45.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(18).Width = 45.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(19).Width = 75.0!
        Me.spr報告書07_現地の状況_雛形.Columns.Get(20).Width = 75.0!
        '   keys and label columns: locked and shaded; the inputs among them are unlocked below
        Me.spr報告書07_現地の状況_雛形.Cells(0, 0, 47, 10).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(0, 5, 47, 10).BackColor = LabelColor
        Me.spr報告書07_現地の状況_雛形.Cells(0, 0, 6, 0).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells(7, 0, 14, 0).Value = 2
        Me.spr報告書07_現地の状況_雛形.Cells(15, 0, 47, 0).Value = 3
        '   title rows of the three blocks (item code 0)
        Me.spr報告書07_現地の状況_雛形.Cells(0, 11, 0, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(0, 11, 0, 20).BackColor = LabelColor
        Me.spr報告書07_現地の状況_雛形.Cells(7, 11, 7, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(7, 11, 7, 20).BackColor = LabelColor
        Me.spr報告書07_現地の状況_雛形.Cells(15, 11, 15, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(15, 11, 15, 20).BackColor = LabelColor
        Me.spr報告書07_現地の状況_雛形.Cells.Get(0, 1).Value = 0
        Me.spr報告書07_現地の状況_雛形.Cells.Get(0, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(0, 5).Value = "申請敷地内の状況"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(0, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(0, 11).Value = "調査結果"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(0, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(0, 13).Value = "報告事項"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(7, 1).Value = 0
        Me.spr報告書07_現地の状況_雛形.Cells.Get(7, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(7, 5).Value = "滅失建物の特定"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(7, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(7, 11).Value = "調査結果"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(7, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(7, 13).Value = "報告事項"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(15, 1).Value = 0
        Me.spr報告書07_現地の状況_雛形.Cells.Get(15, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(15, 5).Value = "申請建物の状況"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(15, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(15, 11).Value = "調査結果"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(15, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(15, 13).Value = "報告事項"
        '   section header rows (no entries)
        Me.spr報告書07_現地の状況_雛形.Cells(2, 11, 2, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(9, 11, 9, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(18, 11, 18, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(29, 11, 29, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells.Get(2, 1).Value = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(2, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_雛形.Cells.Get(2, 5).Value = "敷地内の建物の状況"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(9, 1).Value = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(9, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_雛形.Cells.Get(9, 5).Value = "滅失建物の状況"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(18, 1).Value = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(18, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_雛形.Cells.Get(18, 5).Value = "申請建物の状況（概要）"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(29, 1).Value = 14
        Me.spr報告書07_現地の状況_雛形.Cells.Get(29, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_雛形.Cells.Get(29, 5).Value = "申請建物の状況（詳細）"
        '   申請番号 and 注意点・問題点等: one text entry over columns 11-20
        Me.spr報告書07_現地の状況_雛形.Cells.Get(1, 1).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(1, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(1, 5).Value = "申請番号"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(1, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(1, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_雛形.Cells.Get(6, 1).Value = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(6, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(6, 5).Value = "注意点・問題点等"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(6, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(6, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_雛形.Cells.Get(8, 1).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(8, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(8, 5).Value = "申請番号"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(8, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(8, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_雛形.Cells.Get(14, 1).Value = 7
        Me.spr報告書07_現地の状況_雛形.Cells.Get(14, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(14, 5).Value = "注意点・問題点等"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(14, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(14, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_雛形.Cells.Get(17, 1).Value = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(17, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(17, 5).Value = "申請番号"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(17, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(17, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_雛形.Cells.Get(28, 1).Value = 13
        Me.spr報告書07_現地の状況_雛形.Cells.Get(28, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(28, 5).Value = "注意点・問題点等"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(28, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(28, 11).ColumnSpan = 10
        '   有/無 with 報告事項 (columns 11, 12, 13-20)
        CheckBoxCellType18.Caption = "有"
        CheckBoxCellType19.Caption = "無"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(3, 1).Value = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(3, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(3, 5).Value = "未登記建物"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(3, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(3, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(3, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(3, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(4, 1).Value = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(4, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(4, 5).Value = "既登記建物"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(4, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(4, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(4, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(4, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(10, 1).Value = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(10, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(10, 5).Value = "所在・地番の変更"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(10, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(10, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(10, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(10, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(11, 1).Value = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(11, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(11, 5).Value = "増築・一部取壊し"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(11, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(11, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(11, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(11, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(12, 1).Value = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(12, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(12, 5).Value = "曳行移転"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(12, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(12, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(12, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(12, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(13, 1).Value = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(13, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(13, 5).Value = "種類・構造の変更"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(13, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(13, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(13, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(13, 13).ColumnSpan = 8
        '   調査結果 (11-12) with 報告事項 (13-20)
        Me.spr報告書07_現地の状況_雛形.Cells.Get(5, 1).Value = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(5, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(5, 5).Value = "種類・構造・所有者等"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(5, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(5, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(5, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(5, 13).ColumnSpan = 8
        '   申請建物の状況: 調査期間 (11-15 start, 16-20 end)
        Me.spr報告書07_現地の状況_雛形.Cells.Get(16, 1).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(16, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(16, 5).Value = "調査期間"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(16, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(16, 11).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(16, 16).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(16, 16).ColumnSpan = 5
        '   主附の別及び符号 and 附属建物 (the combo box of row 19 comes from Sub_画面初期設定)
        Me.spr報告書07_現地の状況_雛形.Cells.Get(19, 1).Value = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(19, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(19, 5).Value = "主附の別及び符号"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(19, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(19, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(19, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(19, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 1).Value = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 5).RowSpan = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 5).Value = "附属建物"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 6).Value = "利用状況"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(20, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(21, 1).Value = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(21, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(21, 6).Value = "位置"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(21, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(21, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(21, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(21, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(22, 1).Value = 7
        Me.spr報告書07_現地の状況_雛形.Cells.Get(22, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(22, 6).Value = "意思確認"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(22, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(22, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(22, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(22, 13).ColumnSpan = 8
        '   建物の認定: one 有 box (11-12) with 報告事項; 建物の完成度: 完成 / 工事途中
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 1).Value = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 5).RowSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 5).Value = "建物の認定"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 6).Value = "定着性"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(23, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(24, 1).Value = 9
        Me.spr報告書07_現地の状況_雛形.Cells.Get(24, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(24, 6).Value = "外気分断性"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(24, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(24, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(24, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(24, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(25, 1).Value = 10
        Me.spr報告書07_現地の状況_雛形.Cells.Get(25, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(25, 6).Value = "用途性・人貨滞留性"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(25, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(25, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(25, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(25, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(26, 1).Value = 11
        Me.spr報告書07_現地の状況_雛形.Cells.Get(26, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(26, 6).Value = "取引性"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(26, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(26, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(26, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(26, 13).ColumnSpan = 8
        CheckBoxCellType20.Caption = "完成"
        CheckBoxCellType21.Caption = "工事途中"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(27, 1).Value = 12
        Me.spr報告書07_現地の状況_雛形.Cells.Get(27, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(27, 6).Value = "建物の完成度"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(27, 11).CellType = CheckBoxCellType20
        Me.spr報告書07_現地の状況_雛形.Cells.Get(27, 12).CellType = CheckBoxCellType21
        Me.spr報告書07_現地の状況_雛形.Cells.Get(27, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(27, 13).ColumnSpan = 8
        '   種類 / 構造: a ＋ button (column 10) adds a row; 11 entry (combo box from
        '   Sub_画面初期設定), 12 割合, 13-20 報告事項; column 4 is the detail number. Their
        '   labels in column 6 stay one column wide: the code stretches them down over added rows.
        ButtonCellType1.Text = "＋"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 1).Value = 15
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 4).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 5).Value = "種類"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 10).CellType = ButtonCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 10).Locked = False
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 12).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(30, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 1).Value = 16
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 4).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 5).RowSpan = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 5).Value = "構造"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 6).Value = "構成材料"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 10).CellType = ButtonCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 10).Locked = False
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 12).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(31, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 1).Value = 17
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 4).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 6).Value = "屋根の種類"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 10).CellType = ButtonCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 10).Locked = False
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 12).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(32, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(33, 1).Value = 18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(33, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(33, 6).Value = "階数"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(33, 11).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(33, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(33, 13).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(33, 13).ColumnSpan = 8
        '   床面積 (rows 34-46): 11 有 / 12 無, 15-16 算入 / 不算入 (or 同一面 / 非同一面),
        '   19-20 高さ1.5m 以上 / 未満 or 外気分断性 有 / 無, text entries at 8, 9, 13 and 14
        CheckBoxCellType22.Caption = "算入"
        CheckBoxCellType23.Caption = "不算入"
        CheckBoxCellType24.Caption = "同一面"
        CheckBoxCellType25.Caption = "非同一面"
        CheckBoxCellType26.Caption = "以上"
        CheckBoxCellType27.Caption = "未満"
        Me.spr報告書07_現地の状況_雛形.Cells(34, 16, 34, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(35, 13, 35, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(35, 17, 35, 18).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(36, 11, 36, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(36, 17, 36, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(37, 11, 37, 13).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(38, 13, 38, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(38, 17, 38, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(39, 13, 40, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(39, 17, 40, 18).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(41, 13, 42, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(41, 16, 44, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(44, 13, 45, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(45, 17, 45, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells(47, 13, 47, 20).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 1).Value = 19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 5).RowSpan = 11
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 5).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 6).Value = "吹抜"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells(34, 13, 34, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells.Get(34, 15).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 1).Value = 20
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 6).RowSpan = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 6).Value = "出窓"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 15).CellType = CheckBoxCellType22
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 16).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 17).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 17).Value = "高さ1.5m"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 19).CellType = CheckBoxCellType26
        Me.spr報告書07_現地の状況_雛形.Cells.Get(35, 20).CellType = CheckBoxCellType27
        Me.spr報告書07_現地の状況_雛形.Cells.Get(36, 1).Value = 21
        Me.spr報告書07_現地の状況_雛形.Cells.Get(36, 11).ColumnSpan = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(36, 11).Value = "床面位置"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(36, 15).CellType = CheckBoxCellType24
        Me.spr報告書07_現地の状況_雛形.Cells.Get(36, 16).CellType = CheckBoxCellType25
        Me.spr報告書07_現地の状況_雛形.Cells.Get(37, 1).Value = 22
        Me.spr報告書07_現地の状況_雛形.Cells.Get(37, 11).ColumnSpan = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(37, 11).Value = "報告事項"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(37, 14).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(37, 14).ColumnSpan = 7
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 1).Value = 23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 6).Value = "階段室"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 15).CellType = CheckBoxCellType22
        Me.spr報告書07_現地の状況_雛形.Cells.Get(38, 16).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 1).Value = 24
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 6).Value = "ピロティ"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 15).CellType = CheckBoxCellType22
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 16).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 17).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 17).Value = "外気分断性"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 19).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(39, 20).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 1).Value = 25
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 6).Value = "ベランダ等"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 15).CellType = CheckBoxCellType22
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 16).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 17).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 17).Value = "外気分断性"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 19).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(40, 20).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 1).Value = 26
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 6).RowSpan = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 6).Value = "特殊階"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 7).ColumnSpan = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 7).Value = "ロフト"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(41, 15).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 1).Value = 27
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 7).ColumnSpan = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 7).Value = "小屋裏"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(42, 15).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(43, 1).Value = 28
        Me.spr報告書07_現地の状況_雛形.Cells.Get(43, 7).ColumnSpan = 4
        Me.spr報告書07_現地の状況_雛形.Cells.Get(43, 7).Value = "床下収納"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(43, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(43, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells(43, 13, 43, 14).Locked = True
        Me.spr報告書07_現地の状況_雛形.Cells.Get(43, 15).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 1).Value = 29
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 7).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 7).Value = "その他"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 9).BackColor = Color.White
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 9).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 9).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 9).Locked = False
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(44, 15).CellType = CheckBoxCellType23
        '   床面積 その他: a two-row pair that the ＋ button of column 5 repeats
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 1).Value = 30
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 4).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 5).CellType = ButtonCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 5).Locked = False
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 6).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 6).Value = "その他"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 8).BackColor = Color.White
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 8).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 8).ColumnSpan = 3
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 8).Locked = False
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 11).CellType = CheckBoxCellType18
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 12).CellType = CheckBoxCellType19
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 13).ColumnSpan = 2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 15).CellType = CheckBoxCellType22
        Me.spr報告書07_現地の状況_雛形.Cells.Get(45, 16).CellType = CheckBoxCellType23
        Me.spr報告書07_現地の状況_雛形.Cells.Get(46, 1).Value = 31
        Me.spr報告書07_現地の状況_雛形.Cells.Get(46, 4).Value = 1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(46, 6).ColumnSpan = 8
        Me.spr報告書07_現地の状況_雛形.Cells.Get(46, 6).Value = "報告事項"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(46, 14).CellType = TextCellType1
        Me.spr報告書07_現地の状況_雛形.Cells.Get(46, 14).ColumnSpan = 7
        '   写真: the photo button (column 11) opens frm画像登録 and shows the file count
        ButtonCellType2.Text = "登録なし"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(47, 1).Value = 32
        Me.spr報告書07_現地の状況_雛形.Cells.Get(47, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_雛形.Cells.Get(47, 5).Value = "写真"
        Me.spr報告書07_現地の状況_雛形.Cells.Get(47, 11).CellType = ButtonCellType2
        Me.spr報告書07_現地の状況_雛形.Cells.Get(47, 11).ColumnSpan = 2
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.cmd文章入力08)
        Me.TabPage5.Controls.Add(Me.txt08補足_特記事項)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New Size(964, 526)
        Me.TabPage5.Text = "08 補足／09 調査図"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New Point(7, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "08 補足・特記事項"
        Me.cmd文章入力08.Location = New Point(200, 2)
        Me.cmd文章入力08.Name = "cmd文章入力08"
        Me.cmd文章入力08.Size = New Size(100, 27)
        Me.cmd文章入力08.Text = "文章入力"
        Me.txt08補足_特記事項.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.txt08補足_特記事項.Location = New Point(10, 35)
        Me.txt08補足_特記事項.Multiline = True
        Me.txt08補足_特記事項.Name = "txt08補足_特記事項"
        Me.txt08補足_特記事項.ScrollBars = ScrollBars.Vertical
        Me.txt08補足_特記事項.Size = New Size(940, 250)
        Me.GroupBox3.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.cmd画像登録09)
        Me.GroupBox3.Controls.Add(Me.chk09_調査図_別紙のとおり)
        Me.GroupBox3.Location = New Point(10, 300)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New Size(940, 110)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New Point(10, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "09 調査図"
        Me.cmd画像登録09.Location = New Point(10, 55)
        Me.cmd画像登録09.Name = "cmd画像登録09"
        Me.cmd画像登録09.Size = New Size(250, 30)
        Me.cmd画像登録09.Text = "画像登録（ファイルなし）"
        Me.chk09_調査図_別紙のとおり.AutoSize = True
        Me.chk09_調査図_別紙のとおり.Location = New Point(280, 60)
        Me.chk09_調査図_別紙のとおり.Name = "chk09_調査図_別紙のとおり"
        Me.chk09_調査図_別紙のとおり.Text = "別紙のとおり"
        '
        'tab報告書: one tab per pair of chapters, added once the grids are built
        '
        Me.tab報告書.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.tab報告書.Controls.Add(Me.tab01目的_02建物)
        Me.tab報告書.Controls.Add(Me.tab03目的04登記原因)
        Me.tab報告書.Controls.Add(Me.TabPage3)
        Me.tab報告書.Controls.Add(Me.TabPage4)
        Me.tab報告書.Controls.Add(Me.TabPage5)
        Me.tab報告書.Location = New Point(12, 77)
        Me.tab報告書.Name = "tab報告書"
        Me.tab報告書.Size = New Size(972, 555)
        '
        'MenuStrip1: never shown; it holds the items that the grids' context menu (cms) picks
        '
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.右クリックメニューToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        Me.右クリックメニューToolStripMenuItem.Name = "右クリックメニューToolStripMenuItem"
        Me.右クリックメニューToolStripMenuItem.Text = "右クリックメニュー"
        Me.右クリックメニューToolStripMenuItem.Visible = False
        Me.mnu所在入力.Name = "mnu所在入力"
        Me.mnu所在入力.Text = "所在入力"
        Me.mnu地番入力.Name = "mnu地番入力"
        Me.mnu地番入力.Text = "地番入力"
        Me.mnu地積入力.Name = "mnu地積入力"
        Me.mnu地積入力.Text = "地積入力"
        Me.mnu構造入力.Name = "mnu構造入力"
        Me.mnu構造入力.Text = "構造入力"
        Me.mnu床面積入力.Name = "mnu床面積入力"
        Me.mnu床面積入力.Text = "床面積入力"
        Me.mnu床面積その他挿入.Name = "mnu床面積その他挿入"
        Me.mnu床面積その他挿入.Text = "床面積その他挿入"
        Me.mnuカレンダー入力.Name = "mnuカレンダー入力"
        Me.mnuカレンダー入力.Text = "カレンダー入力"
        Me.mnu文章入力.Name = "mnu文章入力"
        Me.mnu文章入力.Text = "文章入力"
        Me.mnuStrip.Name = "mnuStrip"
        Me.mnuコピー.Name = "mnuコピー"
        Me.mnuコピー.Text = "コピー"
        Me.mnu貼付け.Name = "mnu貼付け"
        Me.mnu貼付け.Text = "貼付け"
        Me.mnuStrip2.Name = "mnuStrip2"
        Me.mnu行挿入.Name = "mnu行挿入"
        Me.mnu行挿入.Text = "行挿入"
        Me.mnu行削除.Name = "mnu行削除"
        Me.mnu行削除.Text = "行削除"
        Me.mnu行削除07.Name = "mnu行削除07"
        Me.mnu行削除07.Text = "追加行削除"
        Me.mnuStrip3.Name = "mnuStrip3"
        Me.mnu項目挿入_敷地内の状況.Name = "mnu項目挿入_敷地内の状況"
        Me.mnu項目挿入_敷地内の状況.Text = "項目挿入（申請敷地内の状況）"
        Me.mnu項目挿入_滅失建物の特定.Name = "mnu項目挿入_滅失建物の特定"
        Me.mnu項目挿入_滅失建物の特定.Text = "項目挿入（滅失建物の特定）"
        Me.mnu項目挿入_建物の状況.Name = "mnu項目挿入_建物の状況"
        Me.mnu項目挿入_建物の状況.Text = "項目挿入（申請建物の状況）"
        Me.mnu項目削除.Name = "mnu項目削除"
        Me.mnu項目削除.Text = "項目削除"
        Me.mnuStrip4.Name = "mnuStrip4"
        '
        'frm調査報告書_建物
        '
        Me.ClientSize = New Size(996, 644)
        Me.Controls.Add(Me.cmd出力)
        Me.Controls.Add(Me.cmdPDF)
        Me.Controls.Add(Me.cmd印刷)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.MinetiaOcx21)
        Me.Controls.Add(Me.lbl報告書番号)
        Me.Controls.Add(Me.txt報告書番号)
        Me.Controls.Add(Me.lbl報告年月日)
        Me.Controls.Add(Me.imd報告年月日)
        Me.Controls.Add(Me.lblタイトル)
        Me.Controls.Add(Me.txtタイトル)
        Me.Controls.Add(Me.tab報告書)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New Font("ＭＳ ゴシック", 11.25!)
        Me.Name = "frm調査報告書_建物"
        Me.StartPosition = FormStartPosition.Manual
        Me.Text = "建物調査報告書"
        CType(Me.imd報告年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinetiaOcx21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab報告書.ResumeLayout(False)
        Me.tab01目的_02建物.ResumeLayout(False)
        Me.spc01登記の目的_02調査した建物.Panel1.ResumeLayout(False)
        Me.spc01登記の目的_02調査した建物.Panel1.PerformLayout()
        Me.spc01登記の目的_02調査した建物.Panel2.ResumeLayout(False)
        Me.spc01登記の目的_02調査した建物.Panel2.PerformLayout()
        Me.spc01登記の目的_02調査した建物.ResumeLayout(False)
        CType(Me.spr報告書01_登記の目的, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書01_登記の目的_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書02_調査した建物, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書02_調査した建物_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab03目的04登記原因.ResumeLayout(False)
        Me.spc03名義人04登記原因.Panel1.ResumeLayout(False)
        Me.spc03名義人04登記原因.Panel1.PerformLayout()
        Me.spc03名義人04登記原因.Panel2.ResumeLayout(False)
        Me.spc03名義人04登記原因.Panel2.PerformLayout()
        Me.spc03名義人04登記原因.ResumeLayout(False)
        CType(Me.spr報告書03_登記名義人等, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03_登記名義人等_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03_登記名義人等_雛形, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書04_登記原因, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書04_登記原因_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.spc05資料等06分析.Panel1.ResumeLayout(False)
        Me.spc05資料等06分析.Panel1.PerformLayout()
        Me.spc05資料等06分析.Panel2.ResumeLayout(False)
        Me.spc05資料等06分析.Panel2.PerformLayout()
        Me.spc05資料等06分析.ResumeLayout(False)
        CType(Me.spr報告書05_資料, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書05_資料_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書06_資料分析, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書06_資料分析_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.spr報告書07_現地の状況, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書07_現地の状況_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書07_現地の状況_雛形, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
