<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm調査報告書検索
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		Me.MdiParent = mdiMain
		mdiMain.Show()
	End Sub
	'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Private ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents cmd選択 As System.Windows.Forms.Button
    Friend WithEvents cmb土地家屋調査士 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb報告書番号2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb報告書番号1 As System.Windows.Forms.ComboBox
    Private WithEvents cmd検索 As System.Windows.Forms.Button
    Private WithEvents cmdクリア As System.Windows.Forms.Button
    Friend WithEvents txt所在 As System.Windows.Forms.TextBox
    Friend WithEvents lbl進捗状況 As System.Windows.Forms.Label
    Friend WithEvents lbl事件管理番号2 As System.Windows.Forms.Label
    Friend WithEvents lbl報告年月日2 As System.Windows.Forms.Label
    Friend WithEvents lbl所在 As System.Windows.Forms.Label
    Friend WithEvents lbl報告年月日 As System.Windows.Forms.Label
    Private WithEvents frm検索条件 As System.Windows.Forms.GroupBox
    Friend WithEvents spr一覧 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr一覧_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents imd報告年月日2 As GrapeCity.Win.Editors.GcDate
    Private WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Private WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents imd報告年月日1 As GrapeCity.Win.Editors.GcDate
    Private WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Private WithEvents cmd削除 As System.Windows.Forms.Button
    Friend WithEvents lbl報告書番号 As System.Windows.Forms.Label
    Friend WithEvents chk建物 As System.Windows.Forms.CheckBox
    Friend WithEvents chk土地 As System.Windows.Forms.CheckBox
    Friend WithEvents chk区分建物 As System.Windows.Forms.CheckBox
    Friend WithEvents txt地番家屋番号 As System.Windows.Forms.TextBox
    Friend WithEvents lbl地番家屋番号 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl新規 As System.Windows.Forms.Label
    Friend WithEvents cmd区分建物 As System.Windows.Forms.Button
    Friend WithEvents cmd建物 As System.Windows.Forms.Button
    Friend WithEvents cmd土地 As System.Windows.Forms.Button
    Friend WithEvents txtタイトル As System.Windows.Forms.TextBox
    Friend WithEvents lblタイトル As System.Windows.Forms.Label
    Friend WithEvents lbl選択土地家屋調査士 As System.Windows.Forms.Label
    '-----------------------------------------------------------------------------
    '   初期化コード
    '-----------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
        Dim DateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
        Dim DateLiteralDisplayField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
        Dim DateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateDayDisplayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateEraDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
        Dim DateEraYearDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
        Dim DateLiteralDisplayField4 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateMonthDisplayField2 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
        Dim DateLiteralDisplayField5 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateDayDisplayField2 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField
        Dim DateLiteralDisplayField6 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
        Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField
        Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx370634232769515625000", "DataAreaDefault")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))))
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text524634232769516093750", "DataAreaDefault")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))))
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text678634232769516250000")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text873634232769516250000")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim resources As System.ComponentModel.ComponentResourceManager
        TextCellType1 = New FarPoint.Win.Spread.CellType.TextCellType
        TextCellType2 = New FarPoint.Win.Spread.CellType.TextCellType
        TextCellType3 = New FarPoint.Win.Spread.CellType.TextCellType
        resources = New System.ComponentModel.ComponentResourceManager(GetType(frm調査報告書検索))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmd選択 = New System.Windows.Forms.Button
        Me.frm検索条件 = New System.Windows.Forms.GroupBox
        Me.txtタイトル = New System.Windows.Forms.TextBox
        Me.lblタイトル = New System.Windows.Forms.Label
        Me.txt地番家屋番号 = New System.Windows.Forms.TextBox
        Me.lbl地番家屋番号 = New System.Windows.Forms.Label
        Me.chk区分建物 = New System.Windows.Forms.CheckBox
        Me.chk建物 = New System.Windows.Forms.CheckBox
        Me.chk土地 = New System.Windows.Forms.CheckBox
        Me.lbl報告書番号 = New System.Windows.Forms.Label
        Me.cmdクリア = New System.Windows.Forms.Button
        Me.imd報告年月日2 = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton
        Me.imd報告年月日1 = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton
        Me.cmb土地家屋調査士 = New System.Windows.Forms.ComboBox
        Me.cmb報告書番号2 = New System.Windows.Forms.ComboBox
        Me.cmb報告書番号1 = New System.Windows.Forms.ComboBox
        Me.cmd検索 = New System.Windows.Forms.Button
        Me.txt所在 = New System.Windows.Forms.TextBox
        Me.lbl進捗状況 = New System.Windows.Forms.Label
        Me.lbl事件管理番号2 = New System.Windows.Forms.Label
        Me.lbl報告年月日2 = New System.Windows.Forms.Label
        Me.lbl所在 = New System.Windows.Forms.Label
        Me.lbl報告年月日 = New System.Windows.Forms.Label
        Me.spr一覧 = New FarPoint.Win.Spread.FpSpread
        Me.spr一覧_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.cmd削除 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl新規 = New System.Windows.Forms.Label
        Me.cmd区分建物 = New System.Windows.Forms.Button
        Me.cmd建物 = New System.Windows.Forms.Button
        Me.cmd土地 = New System.Windows.Forms.Button
        Me.lbl選択土地家屋調査士 = New System.Windows.Forms.Label
        Me.frm検索条件.SuspendLayout()
        CType(Me.imd報告年月日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imd報告年月日1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr一覧_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd選択
        '
        Me.cmd選択.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd選択.Location = New System.Drawing.Point(391, 16)
        Me.cmd選択.Name = "cmd選択"
        Me.cmd選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd選択.Size = New System.Drawing.Size(87, 30)
        Me.cmd選択.TabIndex = 1
        Me.cmd選択.TabStop = False
        Me.cmd選択.Text = "開く"
        Me.cmd選択.UseVisualStyleBackColor = False
        '
        'frm検索条件
        '
        Me.frm検索条件.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frm検索条件.BackColor = System.Drawing.Color.White
        Me.frm検索条件.Controls.Add(Me.txtタイトル)
        Me.frm検索条件.Controls.Add(Me.lblタイトル)
        Me.frm検索条件.Controls.Add(Me.txt地番家屋番号)
        Me.frm検索条件.Controls.Add(Me.lbl地番家屋番号)
        Me.frm検索条件.Controls.Add(Me.chk区分建物)
        Me.frm検索条件.Controls.Add(Me.chk建物)
        Me.frm検索条件.Controls.Add(Me.chk土地)
        Me.frm検索条件.Controls.Add(Me.lbl報告書番号)
        Me.frm検索条件.Controls.Add(Me.cmdクリア)
        Me.frm検索条件.Controls.Add(Me.imd報告年月日2)
        Me.frm検索条件.Controls.Add(Me.imd報告年月日1)
        Me.frm検索条件.Controls.Add(Me.cmb土地家屋調査士)
        Me.frm検索条件.Controls.Add(Me.cmb報告書番号2)
        Me.frm検索条件.Controls.Add(Me.cmb報告書番号1)
        Me.frm検索条件.Controls.Add(Me.cmd検索)
        Me.frm検索条件.Controls.Add(Me.txt所在)
        Me.frm検索条件.Controls.Add(Me.lbl進捗状況)
        Me.frm検索条件.Controls.Add(Me.lbl事件管理番号2)
        Me.frm検索条件.Controls.Add(Me.lbl報告年月日2)
        Me.frm検索条件.Controls.Add(Me.lbl所在)
        Me.frm検索条件.Controls.Add(Me.lbl報告年月日)
        Me.frm検索条件.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frm検索条件.Location = New System.Drawing.Point(12, 60)
        Me.frm検索条件.Name = "frm検索条件"
        Me.frm検索条件.Padding = New System.Windows.Forms.Padding(0)
        Me.frm検索条件.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frm検索条件.Size = New System.Drawing.Size(972, 198)
        Me.frm検索条件.TabIndex = 1
        Me.frm検索条件.TabStop = False
        Me.frm検索条件.Text = "検索条件"
        '
        'txtタイトル
        '
        Me.txtタイトル.AcceptsReturn = True
        Me.txtタイトル.BackColor = System.Drawing.SystemColors.Window
        Me.txtタイトル.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtタイトル.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtタイトル.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtタイトル.Location = New System.Drawing.Point(149, 74)
        Me.txtタイトル.MaxLength = 30
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtタイトル.Size = New System.Drawing.Size(490, 22)
        Me.txtタイトル.TabIndex = 12
        '
        'lblタイトル
        '
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblタイトル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblタイトル.Location = New System.Drawing.Point(8, 77)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblタイトル.Size = New System.Drawing.Size(71, 15)
        Me.lblタイトル.TabIndex = 11
        Me.lblタイトル.Text = "タイトル"
        '
        'txt地番家屋番号
        '
        Me.txt地番家屋番号.AcceptsReturn = True
        Me.txt地番家屋番号.BackColor = System.Drawing.SystemColors.Window
        Me.txt地番家屋番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt地番家屋番号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt地番家屋番号.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt地番家屋番号.Location = New System.Drawing.Point(149, 130)
        Me.txt地番家屋番号.MaxLength = 30
        Me.txt地番家屋番号.Name = "txt地番家屋番号"
        Me.txt地番家屋番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt地番家屋番号.Size = New System.Drawing.Size(490, 22)
        Me.txt地番家屋番号.TabIndex = 16
        '
        'lbl地番家屋番号
        '
        Me.lbl地番家屋番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl地番家屋番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl地番家屋番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地番家屋番号.Location = New System.Drawing.Point(8, 133)
        Me.lbl地番家屋番号.Name = "lbl地番家屋番号"
        Me.lbl地番家屋番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl地番家屋番号.Size = New System.Drawing.Size(119, 15)
        Me.lbl地番家屋番号.TabIndex = 15
        Me.lbl地番家屋番号.Text = "地番／家屋番号"
        '
        'chk区分建物
        '
        Me.chk区分建物.AutoSize = True
        Me.chk区分建物.Checked = True
        Me.chk区分建物.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk区分建物.Location = New System.Drawing.Point(660, 19)
        Me.chk区分建物.Name = "chk区分建物"
        Me.chk区分建物.Size = New System.Drawing.Size(90, 19)
        Me.chk区分建物.TabIndex = 6
        Me.chk区分建物.Text = "区分建物"
        Me.chk区分建物.UseVisualStyleBackColor = True
        '
        'chk建物
        '
        Me.chk建物.AutoSize = True
        Me.chk建物.Checked = True
        Me.chk建物.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk建物.Location = New System.Drawing.Point(596, 19)
        Me.chk建物.Name = "chk建物"
        Me.chk建物.Size = New System.Drawing.Size(58, 19)
        Me.chk建物.TabIndex = 5
        Me.chk建物.Text = "建物"
        Me.chk建物.UseVisualStyleBackColor = True
        '
        'chk土地
        '
        Me.chk土地.AutoSize = True
        Me.chk土地.Checked = True
        Me.chk土地.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk土地.Location = New System.Drawing.Point(532, 19)
        Me.chk土地.Name = "chk土地"
        Me.chk土地.Size = New System.Drawing.Size(58, 19)
        Me.chk土地.TabIndex = 4
        Me.chk土地.Text = "土地"
        Me.chk土地.UseVisualStyleBackColor = True
        '
        'lbl報告書番号
        '
        Me.lbl報告書番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl報告書番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl報告書番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl報告書番号.Location = New System.Drawing.Point(8, 20)
        Me.lbl報告書番号.Name = "lbl報告書番号"
        Me.lbl報告書番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl報告書番号.Size = New System.Drawing.Size(87, 15)
        Me.lbl報告書番号.TabIndex = 0
        Me.lbl報告書番号.Text = "報告書番号"
        '
        'cmdクリア
        '
        Me.cmdクリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmdクリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdクリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdクリア.Location = New System.Drawing.Point(90, 159)
        Me.cmdクリア.Name = "cmdクリア"
        Me.cmdクリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdクリア.Size = New System.Drawing.Size(73, 30)
        Me.cmdクリア.TabIndex = 18
        Me.cmdクリア.Text = "クリア"
        Me.cmdクリア.UseVisualStyleBackColor = False
        '
        'imd報告年月日2
        '
        DateEraDisplayField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "年"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "月"
        DateDayDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "日"
        Me.imd報告年月日2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1, DateLiteralDisplayField3})
        DateEraField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateLiteralField1.Text = "年"
        DateLiteralField2.Text = "月"
        DateLiteralField3.Text = "日"
        Me.imd報告年月日2.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1, DateLiteralField3})
        Me.imd報告年月日2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imd報告年月日2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imd報告年月日2.Location = New System.Drawing.Point(331, 46)
        Me.imd報告年月日2.Name = "imd報告年月日2"
        Me.GcShortcut1.SetShortcuts(Me.imd報告年月日2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F5, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.imd報告年月日2, Me.imd報告年月日2, Me.imd報告年月日2}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue"}))
        Me.imd報告年月日2.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.imd報告年月日2.Size = New System.Drawing.Size(153, 22)
        Me.imd報告年月日2.TabIndex = 10
        Me.imd報告年月日2.Value = Nothing
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'imd報告年月日1
        '
        DateEraDisplayField2.PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateEraYearDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField4.Text = "年"
        DateMonthDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField5.Text = "月"
        DateDayDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField6.Text = "日"
        Me.imd報告年月日1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField2, DateEraYearDisplayField2, DateLiteralDisplayField4, DateMonthDisplayField2, DateLiteralDisplayField5, DateDayDisplayField2, DateLiteralDisplayField6})
        DateEraField2.PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateLiteralField4.Text = "年"
        DateLiteralField5.Text = "月"
        DateLiteralField6.Text = "日"
        Me.imd報告年月日1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateEraYearField2, DateLiteralField4, DateMonthField2, DateLiteralField5, DateDayField2, DateLiteralField6})
        Me.imd報告年月日1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imd報告年月日1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imd報告年月日1.Location = New System.Drawing.Point(149, 46)
        Me.imd報告年月日1.Name = "imd報告年月日1"
        Me.GcShortcut1.SetShortcuts(Me.imd報告年月日1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F5, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.imd報告年月日1, Me.imd報告年月日1, Me.imd報告年月日1}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue"}))
        Me.imd報告年月日1.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.imd報告年月日1.Size = New System.Drawing.Size(153, 22)
        Me.imd報告年月日1.TabIndex = 8
        Me.imd報告年月日1.Value = Nothing
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'cmb土地家屋調査士
        '
        Me.cmb土地家屋調査士.BackColor = System.Drawing.SystemColors.Window
        Me.cmb土地家屋調査士.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb土地家屋調査士.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb土地家屋調査士.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb土地家屋調査士.Location = New System.Drawing.Point(822, 46)
        Me.cmb土地家屋調査士.Name = "cmb土地家屋調査士"
        Me.cmb土地家屋調査士.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb土地家屋調査士.Size = New System.Drawing.Size(129, 23)
        Me.cmb土地家屋調査士.TabIndex = 20
        Me.cmb土地家屋調査士.Visible = False
        '
        'cmb報告書番号2
        '
        Me.cmb報告書番号2.BackColor = System.Drawing.SystemColors.Window
        Me.cmb報告書番号2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb報告書番号2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb報告書番号2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb報告書番号2.Location = New System.Drawing.Point(258, 17)
        Me.cmb報告書番号2.MaxLength = 7
        Me.cmb報告書番号2.Name = "cmb報告書番号2"
        Me.cmb報告書番号2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb報告書番号2.Size = New System.Drawing.Size(80, 23)
        Me.cmb報告書番号2.Sorted = True
        Me.cmb報告書番号2.TabIndex = 3
        '
        'cmb報告書番号1
        '
        Me.cmb報告書番号1.BackColor = System.Drawing.SystemColors.Window
        Me.cmb報告書番号1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb報告書番号1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb報告書番号1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb報告書番号1.Location = New System.Drawing.Point(149, 17)
        Me.cmb報告書番号1.MaxLength = 7
        Me.cmb報告書番号1.Name = "cmb報告書番号1"
        Me.cmb報告書番号1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb報告書番号1.Size = New System.Drawing.Size(80, 23)
        Me.cmb報告書番号1.Sorted = True
        Me.cmb報告書番号1.TabIndex = 1
        '
        'cmd検索
        '
        Me.cmd検索.BackColor = System.Drawing.SystemColors.Control
        Me.cmd検索.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd検索.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd検索.Location = New System.Drawing.Point(11, 159)
        Me.cmd検索.Name = "cmd検索"
        Me.cmd検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd検索.Size = New System.Drawing.Size(73, 30)
        Me.cmd検索.TabIndex = 17
        Me.cmd検索.Text = "検 索"
        Me.cmd検索.UseVisualStyleBackColor = False
        '
        'txt所在
        '
        Me.txt所在.AcceptsReturn = True
        Me.txt所在.BackColor = System.Drawing.SystemColors.Window
        Me.txt所在.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt所在.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt所在.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt所在.Location = New System.Drawing.Point(149, 102)
        Me.txt所在.MaxLength = 30
        Me.txt所在.Name = "txt所在"
        Me.txt所在.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt所在.Size = New System.Drawing.Size(490, 22)
        Me.txt所在.TabIndex = 14
        '
        'lbl進捗状況
        '
        Me.lbl進捗状況.AutoSize = True
        Me.lbl進捗状況.BackColor = System.Drawing.Color.White
        Me.lbl進捗状況.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl進捗状況.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl進捗状況.Location = New System.Drawing.Point(697, 49)
        Me.lbl進捗状況.Name = "lbl進捗状況"
        Me.lbl進捗状況.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl進捗状況.Size = New System.Drawing.Size(119, 15)
        Me.lbl進捗状況.TabIndex = 19
        Me.lbl進捗状況.Text = "土地家屋調査士"
        Me.lbl進捗状況.Visible = False
        '
        'lbl事件管理番号2
        '
        Me.lbl事件管理番号2.BackColor = System.Drawing.Color.White
        Me.lbl事件管理番号2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl事件管理番号2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl事件管理番号2.Location = New System.Drawing.Point(235, 20)
        Me.lbl事件管理番号2.Name = "lbl事件管理番号2"
        Me.lbl事件管理番号2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl事件管理番号2.Size = New System.Drawing.Size(17, 16)
        Me.lbl事件管理番号2.TabIndex = 2
        Me.lbl事件管理番号2.Text = "～"
        '
        'lbl報告年月日2
        '
        Me.lbl報告年月日2.BackColor = System.Drawing.Color.White
        Me.lbl報告年月日2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl報告年月日2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl報告年月日2.Location = New System.Drawing.Point(308, 49)
        Me.lbl報告年月日2.Name = "lbl報告年月日2"
        Me.lbl報告年月日2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl報告年月日2.Size = New System.Drawing.Size(17, 16)
        Me.lbl報告年月日2.TabIndex = 9
        Me.lbl報告年月日2.Text = "～"
        '
        'lbl所在
        '
        Me.lbl所在.BackColor = System.Drawing.Color.Transparent
        Me.lbl所在.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl所在.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl所在.Location = New System.Drawing.Point(8, 105)
        Me.lbl所在.Name = "lbl所在"
        Me.lbl所在.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl所在.Size = New System.Drawing.Size(55, 15)
        Me.lbl所在.TabIndex = 13
        Me.lbl所在.Text = "所　在"
        '
        'lbl報告年月日
        '
        Me.lbl報告年月日.AutoSize = True
        Me.lbl報告年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl報告年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl報告年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl報告年月日.Location = New System.Drawing.Point(8, 49)
        Me.lbl報告年月日.Name = "lbl報告年月日"
        Me.lbl報告年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl報告年月日.Size = New System.Drawing.Size(135, 15)
        Me.lbl報告年月日.TabIndex = 7
        Me.lbl報告年月日.Text = "報告書作成年月日"
        '
        'spr一覧
        '
        Me.spr一覧.AccessibleDescription = "spr一覧, Sheet1, Row 0, Column 0, 1500001"
        Me.spr一覧.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr一覧.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Collapse
        Me.spr一覧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr一覧.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
        Me.spr一覧.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr一覧.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr一覧.Location = New System.Drawing.Point(12, 264)
        Me.spr一覧.Name = "spr一覧"
        NamedStyle1.Border = ComplexBorder1
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle2.Border = ComplexBorder2
        TextCellType6.MaxLength = 32000
        NamedStyle2.CellType = TextCellType6
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType6
        TextCellType5.MaxLength = 32000
        NamedStyle3.CellType = TextCellType5
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType5
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType4.MaxLength = 32000
        NamedStyle4.CellType = TextCellType4
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType4
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4})
        Me.spr一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spr一覧.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr一覧.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr一覧_Sheet1})
        Me.spr一覧.Size = New System.Drawing.Size(972, 365)
        Me.spr一覧.TabIndex = 5
        Me.spr一覧.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr一覧.TextTipAppearance = TipAppearance1
        Me.spr一覧.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'spr一覧_Sheet1
        '
        Me.spr一覧_Sheet1.Reset()
        Me.spr一覧_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr一覧_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr一覧_Sheet1.ColumnCount = 8
        Me.spr一覧_Sheet1.RowHeader.ColumnCount = 0
        Me.spr一覧_Sheet1.Cells.Get(0, 0).Value = "1500001"
        Me.spr一覧_Sheet1.Cells.Get(0, 1).Value = "１２３４"
        Me.spr一覧_Sheet1.Cells.Get(0, 2).Value = "平成99年99月99日"
        Me.spr一覧_Sheet1.Cells.Get(0, 3).Value = "１２３４５６７８９０１２３４５６７８９０"
        Me.spr一覧_Sheet1.Cells.Get(0, 4).Value = "１２３４５６７８９０１２３４５６７８９０"
        Me.spr一覧_Sheet1.Cells.Get(0, 5).Value = "１２３４５６７８９０１２３４５６７８９０"
        Me.spr一覧_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr一覧_Sheet1.ColumnFooter.Columns.Default.Width = 64.0!
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "報告書No"
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "種類"
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "報告書作成年月日"
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "タイトル"
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "所在"
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "地番・家屋番号"
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "法務局番号"
        Me.spr一覧_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "目的番号"
        Me.spr一覧_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr一覧_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr一覧_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr一覧_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr一覧_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr一覧_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr一覧_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr一覧_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr一覧_Sheet1.Columns.Default.Width = 64.0!
        Me.spr一覧_Sheet1.Columns.Get(0).AllowAutoSort = True
        TextCellType1.MaxLength = 32000
        Me.spr一覧_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr一覧_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(0).Label = "報告書No"
        Me.spr一覧_Sheet1.Columns.Get(0).MergePolicy = FarPoint.Win.Spread.Model.MergePolicy.Always
        Me.spr一覧_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(0).Width = 83.0!
        Me.spr一覧_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.spr一覧_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(1).Label = "種類"
        Me.spr一覧_Sheet1.Columns.Get(1).MergePolicy = FarPoint.Win.Spread.Model.MergePolicy.Restricted
        Me.spr一覧_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(1).Width = 77.0!
        Me.spr一覧_Sheet1.Columns.Get(2).AllowAutoSort = True
        Me.spr一覧_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(2).Label = "報告書作成年月日"
        Me.spr一覧_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(2).Width = 145.0!
        Me.spr一覧_Sheet1.Columns.Get(3).AllowAutoSort = True
        Me.spr一覧_Sheet1.Columns.Get(3).Label = "タイトル"
        Me.spr一覧_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(3).Width = 319.0!
        Me.spr一覧_Sheet1.Columns.Get(4).AllowAutoSort = True
        TextCellType3.MaxLength = 32000
        Me.spr一覧_Sheet1.Columns.Get(4).CellType = TextCellType3
        Me.spr一覧_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr一覧_Sheet1.Columns.Get(4).Label = "所在"
        Me.spr一覧_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(4).Width = 319.0!
        Me.spr一覧_Sheet1.Columns.Get(5).AllowAutoSort = True
        TextCellType2.MaxLength = 32000
        Me.spr一覧_Sheet1.Columns.Get(5).CellType = TextCellType2
        Me.spr一覧_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr一覧_Sheet1.Columns.Get(5).Label = "地番・家屋番号"
        Me.spr一覧_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr一覧_Sheet1.Columns.Get(5).Width = 319.0!
        Me.spr一覧_Sheet1.Columns.Get(6).Label = "法務局番号"
        Me.spr一覧_Sheet1.Columns.Get(6).Visible = False
        Me.spr一覧_Sheet1.Columns.Get(6).Width = 84.0!
        Me.spr一覧_Sheet1.Columns.Get(7).Label = "目的番号"
        Me.spr一覧_Sheet1.Columns.Get(7).Visible = False
        Me.spr一覧_Sheet1.Columns.Get(7).Width = 75.0!
        Me.spr一覧_Sheet1.DefaultStyleName = "Text524634232769516093750"
        Me.spr一覧_Sheet1.GrayAreaBackColor = System.Drawing.Color.Silver
        Me.spr一覧_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr一覧_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr一覧_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr一覧_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr一覧_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr一覧_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr一覧_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr一覧_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr一覧_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr一覧_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmd削除
        '
        Me.cmd削除.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd削除.Location = New System.Drawing.Point(484, 16)
        Me.cmd削除.Name = "cmd削除"
        Me.cmd削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd削除.Size = New System.Drawing.Size(87, 30)
        Me.cmd削除.TabIndex = 2
        Me.cmd削除.TabStop = False
        Me.cmd削除.Text = "削除"
        Me.cmd削除.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl新規)
        Me.GroupBox1.Controls.Add(Me.cmd区分建物)
        Me.GroupBox1.Controls.Add(Me.cmd建物)
        Me.GroupBox1.Controls.Add(Me.cmd土地)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(373, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbl新規
        '
        Me.lbl新規.AutoSize = True
        Me.lbl新規.BackColor = System.Drawing.Color.Transparent
        Me.lbl新規.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl新規.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl新規.Location = New System.Drawing.Point(6, 22)
        Me.lbl新規.Name = "lbl新規"
        Me.lbl新規.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl新規.Size = New System.Drawing.Size(71, 15)
        Me.lbl新規.TabIndex = 0
        Me.lbl新規.Text = "新規作成"
        '
        'cmd区分建物
        '
        Me.cmd区分建物.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmd区分建物.Location = New System.Drawing.Point(275, 14)
        Me.cmd区分建物.Name = "cmd区分建物"
        Me.cmd区分建物.Size = New System.Drawing.Size(90, 30)
        Me.cmd区分建物.TabIndex = 3
        Me.cmd区分建物.TabStop = False
        Me.cmd区分建物.Text = "区分建物"
        Me.cmd区分建物.UseVisualStyleBackColor = False
        '
        'cmd建物
        '
        Me.cmd建物.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmd建物.Location = New System.Drawing.Point(179, 14)
        Me.cmd建物.Name = "cmd建物"
        Me.cmd建物.Size = New System.Drawing.Size(90, 30)
        Me.cmd建物.TabIndex = 2
        Me.cmd建物.TabStop = False
        Me.cmd建物.Text = "建物"
        Me.cmd建物.UseVisualStyleBackColor = False
        '
        'cmd土地
        '
        Me.cmd土地.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmd土地.Location = New System.Drawing.Point(83, 14)
        Me.cmd土地.Name = "cmd土地"
        Me.cmd土地.Size = New System.Drawing.Size(90, 30)
        Me.cmd土地.TabIndex = 1
        Me.cmd土地.TabStop = False
        Me.cmd土地.Text = "土地"
        Me.cmd土地.UseVisualStyleBackColor = False
        '
        'lbl選択土地家屋調査士
        '
        Me.lbl選択土地家屋調査士.AutoSize = True
        Me.lbl選択土地家屋調査士.BackColor = System.Drawing.Color.Transparent
        Me.lbl選択土地家屋調査士.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl選択土地家屋調査士.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl選択土地家屋調査士.Location = New System.Drawing.Point(679, 24)
        Me.lbl選択土地家屋調査士.Name = "lbl選択土地家屋調査士"
        Me.lbl選択土地家屋調査士.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl選択土地家屋調査士.Size = New System.Drawing.Size(167, 15)
        Me.lbl選択土地家屋調査士.TabIndex = 3
        Me.lbl選択土地家屋調査士.Text = "選択土地家屋調査士："
        '
        'frm調査報告書検索
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 641)
        Me.Controls.Add(Me.lbl選択土地家屋調査士)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmd削除)
        Me.Controls.Add(Me.spr一覧)
        Me.Controls.Add(Me.frm検索条件)
        Me.Controls.Add(Me.cmd選択)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 134)
        Me.MinimumSize = New System.Drawing.Size(1004, 675)
        Me.Name = "frm調査報告書検索"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "調査報告書一覧"
        Me.frm検索条件.ResumeLayout(False)
        Me.frm検索条件.PerformLayout()
        CType(Me.imd報告年月日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imd報告年月日1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr一覧, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr一覧_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
