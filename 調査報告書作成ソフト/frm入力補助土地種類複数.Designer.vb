<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm入力補助土地種類複数
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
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
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim Color373634244590362343750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color373634244590362343750", "DataAreaDefault")
		Dim Text473634244590362500000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text473634244590362500000", "DataAreaDefault")
		Dim Text608634244590362500000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text608634244590362500000")
		Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text608634244590362500000TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Color670634244590362500000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color670634244590362500000")
		Dim TipAppearance11 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim Color365634244590212812500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color365634244590212812500", "DataAreaDefault")
		Dim Text447634244590213281250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text447634244590213281250", "DataAreaDefault")
		Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text582634244590213437500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text582634244590213437500")
		Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Color644634244590213437500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color644634244590213437500")
		Dim TipAppearance12 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Me.cmd種類 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me._cmd種類_6 = New System.Windows.Forms.Button
		Me._cmd種類_5 = New System.Windows.Forms.Button
		Me._cmd種類_4 = New System.Windows.Forms.Button
		Me._cmd種類_3 = New System.Windows.Forms.Button
		Me._cmd種類_2 = New System.Windows.Forms.Button
		Me._cmd種類_1 = New System.Windows.Forms.Button
		Me._cmd種類_0 = New System.Windows.Forms.Button
		Me.fpSpread2 = New FarPoint.Win.Spread.FpSpread
		Me.SheetView1 = New FarPoint.Win.Spread.SheetView
		Me.fpSpread1 = New FarPoint.Win.Spread.FpSpread
		Me.SheetView2 = New FarPoint.Win.Spread.SheetView
		Me.cmd貼付 = New System.Windows.Forms.Button
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmd中止 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me._cmd種類_7 = New System.Windows.Forms.Button
		CType(Me.cmd種類, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.fpSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.fpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_cmd種類_6
		'
		Me._cmd種類_6.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_6, CType(6, Short))
		Me._cmd種類_6.Location = New System.Drawing.Point(15, 228)
		Me._cmd種類_6.Name = "_cmd種類_6"
		Me._cmd種類_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_6.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_6.TabIndex = 6
		Me._cmd種類_6.Text = "山林"
		Me._cmd種類_6.UseVisualStyleBackColor = False
		'
		'_cmd種類_5
		'
		Me._cmd種類_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_5, CType(5, Short))
		Me._cmd種類_5.Location = New System.Drawing.Point(15, 196)
		Me._cmd種類_5.Name = "_cmd種類_5"
		Me._cmd種類_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_5.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_5.TabIndex = 5
		Me._cmd種類_5.Text = "原野"
		Me._cmd種類_5.UseVisualStyleBackColor = False
		'
		'_cmd種類_4
		'
		Me._cmd種類_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_4, CType(4, Short))
		Me._cmd種類_4.Location = New System.Drawing.Point(15, 164)
		Me._cmd種類_4.Name = "_cmd種類_4"
		Me._cmd種類_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_4.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_4.TabIndex = 4
		Me._cmd種類_4.Text = "雑種地"
		Me._cmd種類_4.UseVisualStyleBackColor = False
		'
		'_cmd種類_3
		'
		Me._cmd種類_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_3, CType(3, Short))
		Me._cmd種類_3.Location = New System.Drawing.Point(15, 132)
		Me._cmd種類_3.Name = "_cmd種類_3"
		Me._cmd種類_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_3.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_3.TabIndex = 3
		Me._cmd種類_3.Text = "公衆用道路"
		Me._cmd種類_3.UseVisualStyleBackColor = False
		'
		'_cmd種類_2
		'
		Me._cmd種類_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_2, CType(2, Short))
		Me._cmd種類_2.Location = New System.Drawing.Point(15, 100)
		Me._cmd種類_2.Name = "_cmd種類_2"
		Me._cmd種類_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_2.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_2.TabIndex = 2
		Me._cmd種類_2.Text = "畑"
		Me._cmd種類_2.UseVisualStyleBackColor = False
		'
		'_cmd種類_1
		'
		Me._cmd種類_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_1, CType(1, Short))
		Me._cmd種類_1.Location = New System.Drawing.Point(15, 68)
		Me._cmd種類_1.Name = "_cmd種類_1"
		Me._cmd種類_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_1.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_1.TabIndex = 1
		Me._cmd種類_1.Text = "田"
		Me._cmd種類_1.UseVisualStyleBackColor = False
		'
		'_cmd種類_0
		'
		Me._cmd種類_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_0, CType(0, Short))
		Me._cmd種類_0.Location = New System.Drawing.Point(15, 36)
		Me._cmd種類_0.Name = "_cmd種類_0"
		Me._cmd種類_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_0.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_0.TabIndex = 0
		Me._cmd種類_0.Text = "宅地"
		Me._cmd種類_0.UseVisualStyleBackColor = False
		'
		'fpSpread2
		'
		Me.fpSpread2.AccessibleDescription = "fpSpread2, Sheet1, Row 0, Column 0, う"
		Me.fpSpread2.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Collapse
		Me.fpSpread2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.fpSpread2.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
		Me.fpSpread2.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.fpSpread2.Location = New System.Drawing.Point(201, 11)
		Me.fpSpread2.Name = "fpSpread2"
		Color373634244590362343750.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		Color373634244590362343750.NoteIndicatorColor = System.Drawing.Color.Red
		Color373634244590362343750.Parent = "DataAreaDefault"
		TextCellType21.MaxLength = 32000
		Text473634244590362500000.CellType = TextCellType21
		Text473634244590362500000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		Text473634244590362500000.NoteIndicatorColor = System.Drawing.Color.Red
		Text473634244590362500000.Parent = "DataAreaDefault"
		Text473634244590362500000.Renderer = TextCellType21
		Text608634244590362500000TextCellType1.MaxLength = 32000
		Text608634244590362500000.CellType = Text608634244590362500000TextCellType1
		Text608634244590362500000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Text608634244590362500000.NoteIndicatorColor = System.Drawing.Color.Red
		Text608634244590362500000.Renderer = Text608634244590362500000TextCellType1
		Text608634244590362500000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Color670634244590362500000.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Color670634244590362500000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Color670634244590362500000.NoteIndicatorColor = System.Drawing.Color.Red
		Me.fpSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color373634244590362343750, Text473634244590362500000, Text608634244590362500000, Color670634244590362500000})
		Me.fpSpread2.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView1})
		Me.fpSpread2.Size = New System.Drawing.Size(183, 265)
		Me.fpSpread2.TabIndex = 9
		Me.fpSpread2.TabStripRatio = 0.6
		TipAppearance11.BackColor = System.Drawing.SystemColors.Info
		TipAppearance11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance11.ForeColor = System.Drawing.SystemColors.InfoText
		Me.fpSpread2.TextTipAppearance = TipAppearance11
		Me.fpSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
		'
		'SheetView1
		'
		Me.SheetView1.Reset()
		Me.SheetView1.SheetName = "Sheet1"
		' Formulas and custom names must be loaded with R1C1 reference style
		Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.SheetView1.ColumnCount = 1
		Me.SheetView1.RowCount = 37
		Me.SheetView1.Cells.Get(0, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(0, 0).Value = "う"
		Me.SheetView1.Cells.Get(1, 0).Value = "運河用地"
		Me.SheetView1.Cells.Get(2, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(2, 0).Value = "え"
		Me.SheetView1.Cells.Get(3, 0).Value = "塩田"
		Me.SheetView1.Cells.Get(4, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(4, 0).Value = "か"
		Me.SheetView1.Cells.Get(5, 0).Value = "学校用地"
		Me.SheetView1.Cells.Get(6, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(6, 0).Value = "け"
		Me.SheetView1.Cells.Get(7, 0).Value = "境内地"
		Me.SheetView1.Cells.Get(8, 0).Value = "原野"
		Me.SheetView1.Cells.Get(9, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(9, 0).Value = "こ"
		Me.SheetView1.Cells.Get(10, 0).Value = "公園"
		Me.SheetView1.Cells.Get(11, 0).Value = "公衆用道路"
		Me.SheetView1.Cells.Get(12, 0).Value = "鉱泉地"
		Me.SheetView1.Cells.Get(13, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(13, 0).Value = "さ"
		Me.SheetView1.Cells.Get(14, 0).Value = "雑種地"
		Me.SheetView1.Cells.Get(15, 0).Value = "山林"
		Me.SheetView1.Cells.Get(16, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(16, 0).Value = "す"
		Me.SheetView1.Cells.Get(17, 0).Value = "水道用地"
		Me.SheetView1.Cells.Get(18, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(18, 0).Value = "せ"
		Me.SheetView1.Cells.Get(19, 0).Value = "井溝"
		Me.SheetView1.Cells.Get(20, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(20, 0).Value = "た"
		Me.SheetView1.Cells.Get(21, 0).Value = "田"
		Me.SheetView1.Cells.Get(22, 0).Value = "宅地"
		Me.SheetView1.Cells.Get(23, 0).Value = "ため池"
		Me.SheetView1.Cells.Get(24, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(24, 0).Value = "ち"
		Me.SheetView1.Cells.Get(25, 0).Value = "池沼"
		Me.SheetView1.Cells.Get(26, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(26, 0).Value = "て"
		Me.SheetView1.Cells.Get(27, 0).Value = "堤"
		Me.SheetView1.Cells.Get(28, 0).Value = "鉄道用地"
		Me.SheetView1.Cells.Get(29, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(29, 0).Value = "は"
		Me.SheetView1.Cells.Get(30, 0).Value = "畑"
		Me.SheetView1.Cells.Get(31, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(31, 0).Value = "ほ"
		Me.SheetView1.Cells.Get(32, 0).Value = "保安林"
		Me.SheetView1.Cells.Get(33, 0).Value = "牧場"
		Me.SheetView1.Cells.Get(34, 0).Value = "墓地"
		Me.SheetView1.Cells.Get(35, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(35, 0).Value = "よ"
		Me.SheetView1.Cells.Get(36, 0).Value = "用悪水路"
		Me.SheetView1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
		Me.SheetView1.ColumnFooter.Columns.Default.Width = 64.0!
		Me.SheetView1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
		Me.SheetView1.ColumnHeader.Visible = False
		Me.SheetView1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
		Me.SheetView1.Columns.Default.Width = 64.0!
		Me.SheetView1.Columns.Get(0).StyleName = "Text608634244590362500000"
		Me.SheetView1.Columns.Get(0).Width = 164.0!
		Me.SheetView1.DefaultStyleName = "Text473634244590362500000"
		Me.SheetView1.GrayAreaBackColor = System.Drawing.Color.Silver
		Me.SheetView1.RowHeader.Columns.Default.Resizable = False
		Me.SheetView1.RowHeader.Visible = False
		Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'fpSpread1
		'
		Me.fpSpread1.AccessibleDescription = "fpSpread1, Sheet1, Row 0, Column 0, あ行"
		Me.fpSpread1.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Collapse
		Me.fpSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.fpSpread1.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
		Me.fpSpread1.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.fpSpread1.Location = New System.Drawing.Point(137, 11)
		Me.fpSpread1.Name = "fpSpread1"
		Color365634244590212812500.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
		Color365634244590212812500.NoteIndicatorColor = System.Drawing.Color.Red
		Color365634244590212812500.Parent = "DataAreaDefault"
		TextCellType25.MaxLength = 32000
		Text447634244590213281250.CellType = TextCellType25
		Text447634244590213281250.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
		Text447634244590213281250.NoteIndicatorColor = System.Drawing.Color.Red
		Text447634244590213281250.Parent = "DataAreaDefault"
		Text447634244590213281250.Renderer = TextCellType25
		TextCellType24.MaxLength = 32000
		Text582634244590213437500.CellType = TextCellType24
		Text582634244590213437500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text582634244590213437500.NoteIndicatorColor = System.Drawing.Color.Red
		Text582634244590213437500.Renderer = TextCellType24
		Text582634244590213437500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Color644634244590213437500.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Color644634244590213437500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Color644634244590213437500.NoteIndicatorColor = System.Drawing.Color.Red
		Me.fpSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color365634244590212812500, Text447634244590213281250, Text582634244590213437500, Color644634244590213437500})
		Me.fpSpread1.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView2})
		Me.fpSpread1.Size = New System.Drawing.Size(52, 192)
		Me.fpSpread1.TabIndex = 8
		Me.fpSpread1.TabStripRatio = 0.6
		TipAppearance12.BackColor = System.Drawing.SystemColors.Info
		TipAppearance12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance12.ForeColor = System.Drawing.SystemColors.InfoText
		Me.fpSpread1.TextTipAppearance = TipAppearance12
		Me.fpSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		'
		'SheetView2
		'
		Me.SheetView2.Reset()
		Me.SheetView2.SheetName = "Sheet1"
		' Formulas and custom names must be loaded with R1C1 reference style
		Me.SheetView2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.SheetView2.ColumnCount = 1
		Me.SheetView2.RowCount = 10
		Me.SheetView2.Cells.Get(0, 0).StyleName = "Color644634244590213437500"
		Me.SheetView2.Cells.Get(0, 0).Value = "あ行"
		Me.SheetView2.Cells.Get(1, 0).Value = "か行"
		Me.SheetView2.Cells.Get(2, 0).StyleName = "Color644634244590213437500"
		Me.SheetView2.Cells.Get(2, 0).Value = "さ行"
		Me.SheetView2.Cells.Get(3, 0).Value = "た行"
		Me.SheetView2.Cells.Get(4, 0).StyleName = "Color644634244590213437500"
		Me.SheetView2.Cells.Get(4, 0).Value = "な行"
		Me.SheetView2.Cells.Get(5, 0).Value = "は行"
		Me.SheetView2.Cells.Get(6, 0).StyleName = "Color644634244590213437500"
		Me.SheetView2.Cells.Get(6, 0).Value = "ま行"
		Me.SheetView2.Cells.Get(7, 0).Value = "や行"
		Me.SheetView2.Cells.Get(8, 0).Value = "ら行"
		Me.SheetView2.Cells.Get(9, 0).Value = "わ行"
		Me.SheetView2.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
		Me.SheetView2.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
		Me.SheetView2.ColumnHeader.Visible = False
		Me.SheetView2.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
		Me.SheetView2.Columns.Get(0).StyleName = "Text582634244590213437500"
		Me.SheetView2.Columns.Get(0).Width = 49.0!
		Me.SheetView2.DefaultStyleName = "Text447634244590213281250"
		Me.SheetView2.GrayAreaBackColor = System.Drawing.Color.Silver
		Me.SheetView2.RowHeader.Columns.Default.Resizable = False
		Me.SheetView2.RowHeader.Visible = False
		Me.SheetView2.Rows.Default.Height = 19.0!
		Me.SheetView2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'cmd貼付
		'
		Me.cmd貼付.BackColor = System.Drawing.SystemColors.Control
		Me.cmd貼付.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd貼付.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd貼付.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd貼付.Location = New System.Drawing.Point(229, 301)
		Me.cmd貼付.Name = "cmd貼付"
		Me.cmd貼付.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd貼付.Size = New System.Drawing.Size(76, 33)
		Me.cmd貼付.TabIndex = 10
		Me.cmd貼付.Text = "決　定"
		Me.cmd貼付.UseVisualStyleBackColor = False
		'
		'cmd中止
		'
		Me.cmd中止.BackColor = System.Drawing.SystemColors.Control
		Me.cmd中止.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd中止.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd中止.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd中止.Location = New System.Drawing.Point(311, 301)
		Me.cmd中止.Name = "cmd中止"
		Me.cmd中止.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd中止.Size = New System.Drawing.Size(76, 33)
		Me.cmd中止.TabIndex = 11
		Me.cmd中止.Text = "閉じる"
		Me.cmd中止.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.White
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 11)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(113, 17)
		Me.Label1.TabIndex = 24
		Me.Label1.Text = "初期表示種類"
		'
		'_cmd種類_7
		'
		Me._cmd種類_7.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd種類_7.Location = New System.Drawing.Point(15, 260)
		Me._cmd種類_7.Name = "_cmd種類_7"
		Me._cmd種類_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_7.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_7.TabIndex = 7
		Me._cmd種類_7.Text = "墓地"
		Me._cmd種類_7.UseVisualStyleBackColor = False
		'
		'frm入力補助土地種類複数
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(398, 346)
		Me.Controls.Add(Me._cmd種類_7)
		Me.Controls.Add(Me.fpSpread2)
		Me.Controls.Add(Me.fpSpread1)
		Me.Controls.Add(Me.cmd貼付)
		Me.Controls.Add(Me.cmd中止)
		Me.Controls.Add(Me._cmd種類_6)
		Me.Controls.Add(Me._cmd種類_5)
		Me.Controls.Add(Me._cmd種類_4)
		Me.Controls.Add(Me._cmd種類_3)
		Me.Controls.Add(Me._cmd種類_2)
		Me.Controls.Add(Me._cmd種類_1)
		Me.Controls.Add(Me._cmd種類_0)
		Me.Controls.Add(Me.Label1)
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Margin = New System.Windows.Forms.Padding(4)
		Me.Name = "frm入力補助土地種類複数"
		Me.Text = "地目入力補助"
		CType(Me.cmd種類, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fpSpread2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cmd種類 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents _cmd種類_6 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_5 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_4 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_3 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_2 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_1 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_0 As System.Windows.Forms.Button
	Friend WithEvents fpSpread2 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents SheetView1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents fpSpread1 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents SheetView2 As FarPoint.Win.Spread.SheetView
	Public WithEvents cmd貼付 As System.Windows.Forms.Button
	Public WithEvents cmd中止 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _cmd種類_7 As System.Windows.Forms.Button
#End Region 
End Class
