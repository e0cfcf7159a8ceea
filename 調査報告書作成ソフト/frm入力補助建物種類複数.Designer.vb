<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm入力補助建物種類複数
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdクリア As System.Windows.Forms.Button
	Public WithEvents cmdBS As System.Windows.Forms.Button
	Public WithEvents cmd貼付 As System.Windows.Forms.Button
	Public WithEvents cmd中止 As System.Windows.Forms.Button
	Public WithEvents txt種類 As System.Windows.Forms.TextBox
	Public WithEvents Option2 As System.Windows.Forms.RadioButton
	Public WithEvents opt読点 As System.Windows.Forms.RadioButton
	Public WithEvents opt中点 As System.Windows.Forms.RadioButton
	Public WithEvents _cmd種類_7 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_6 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_5 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_4 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_3 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_2 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_1 As System.Windows.Forms.Button
	Public WithEvents _cmd種類_0 As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents cmd種類 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color365634244590212812500", "DataAreaDefault")
		Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text447634244590213281250", "DataAreaDefault")
		Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text582634244590213437500")
		Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color644634244590213437500")
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm入力補助建物種類複数))
		Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color373634244590362343750", "DataAreaDefault")
		Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text473634244590362500000", "DataAreaDefault")
		Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text608634244590362500000")
		Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color670634244590362500000")
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdクリア = New System.Windows.Forms.Button
		Me.cmdBS = New System.Windows.Forms.Button
		Me.cmd貼付 = New System.Windows.Forms.Button
		Me.cmd中止 = New System.Windows.Forms.Button
		Me.txt種類 = New System.Windows.Forms.TextBox
		Me.Option2 = New System.Windows.Forms.RadioButton
		Me.opt読点 = New System.Windows.Forms.RadioButton
		Me.opt中点 = New System.Windows.Forms.RadioButton
		Me._cmd種類_7 = New System.Windows.Forms.Button
		Me._cmd種類_6 = New System.Windows.Forms.Button
		Me._cmd種類_5 = New System.Windows.Forms.Button
		Me._cmd種類_4 = New System.Windows.Forms.Button
		Me._cmd種類_3 = New System.Windows.Forms.Button
		Me._cmd種類_2 = New System.Windows.Forms.Button
		Me._cmd種類_1 = New System.Windows.Forms.Button
		Me._cmd種類_0 = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.cmd種類 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.fpSpread1 = New FarPoint.Win.Spread.FpSpread
		Me.SheetView2 = New FarPoint.Win.Spread.SheetView
		Me.fpSpread2 = New FarPoint.Win.Spread.FpSpread
		Me.SheetView1 = New FarPoint.Win.Spread.SheetView
		CType(Me.cmd種類, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.fpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.fpSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.cmdクリア.BackColor = System.Drawing.SystemColors.Control
		Me.cmdクリア.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdクリア.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdクリア.Location = New System.Drawing.Point(72, 360)
		Me.cmdクリア.Name = "cmdクリア"
		Me.cmdクリア.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdクリア.Size = New System.Drawing.Size(73, 33)
		Me.cmdクリア.TabIndex = 14
		Me.cmdクリア.Text = "クリア"
		Me.cmdクリア.UseVisualStyleBackColor = False
		Me.cmdBS.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBS.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdBS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBS.Location = New System.Drawing.Point(152, 360)
		Me.cmdBS.Name = "cmdBS"
		Me.cmdBS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBS.Size = New System.Drawing.Size(73, 33)
		Me.cmdBS.TabIndex = 15
		Me.cmdBS.Text = "ＢＳ"
		Me.cmdBS.UseVisualStyleBackColor = False
		Me.cmd貼付.BackColor = System.Drawing.SystemColors.Control
		Me.cmd貼付.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd貼付.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd貼付.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd貼付.Location = New System.Drawing.Point(232, 360)
		Me.cmd貼付.Name = "cmd貼付"
		Me.cmd貼付.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd貼付.Size = New System.Drawing.Size(73, 33)
		Me.cmd貼付.TabIndex = 16
		Me.cmd貼付.Text = "決　定"
		Me.cmd貼付.UseVisualStyleBackColor = False
		Me.cmd中止.BackColor = System.Drawing.SystemColors.Control
		Me.cmd中止.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd中止.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd中止.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd中止.Location = New System.Drawing.Point(312, 360)
		Me.cmd中止.Name = "cmd中止"
		Me.cmd中止.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd中止.Size = New System.Drawing.Size(73, 33)
		Me.cmd中止.TabIndex = 17
		Me.cmd中止.Text = "閉じる"
		Me.cmd中止.UseVisualStyleBackColor = False
		Me.txt種類.AcceptsReturn = True
		Me.txt種類.BackColor = System.Drawing.SystemColors.Window
		Me.txt種類.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt種類.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt種類.Location = New System.Drawing.Point(72, 323)
		Me.txt種類.MaxLength = 0
		Me.txt種類.Name = "txt種類"
		Me.txt種類.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt種類.Size = New System.Drawing.Size(313, 22)
		Me.txt種類.TabIndex = 13
		Me.Option2.BackColor = System.Drawing.Color.White
		Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.Location = New System.Drawing.Point(304, 296)
		Me.Option2.Name = "Option2"
		Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option2.Size = New System.Drawing.Size(89, 21)
		Me.Option2.TabIndex = 12
		Me.Option2.TabStop = True
		Me.Option2.Text = "スペース"
		Me.Option2.UseVisualStyleBackColor = False
		Me.opt読点.BackColor = System.Drawing.Color.White
		Me.opt読点.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt読点.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.opt読点.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt読点.Location = New System.Drawing.Point(192, 296)
		Me.opt読点.Name = "opt読点"
		Me.opt読点.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt読点.Size = New System.Drawing.Size(105, 21)
		Me.opt読点.TabIndex = 11
		Me.opt読点.TabStop = True
		Me.opt読点.Text = "読点（、）"
		Me.opt読点.UseVisualStyleBackColor = False
		Me.opt中点.BackColor = System.Drawing.Color.White
		Me.opt中点.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt中点.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.opt中点.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt中点.Location = New System.Drawing.Point(80, 296)
		Me.opt中点.Name = "opt中点"
		Me.opt中点.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt中点.Size = New System.Drawing.Size(105, 21)
		Me.opt中点.TabIndex = 10
		Me.opt中点.TabStop = True
		Me.opt中点.Text = "中点（・）"
		Me.opt中点.UseVisualStyleBackColor = False
		Me._cmd種類_7.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_7, CType(7, Short))
		Me._cmd種類_7.Location = New System.Drawing.Point(16, 257)
		Me._cmd種類_7.Name = "_cmd種類_7"
		Me._cmd種類_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_7.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_7.TabIndex = 7
		Me._cmd種類_7.Text = "共同住宅"
		Me._cmd種類_7.UseVisualStyleBackColor = False
		Me._cmd種類_6.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_6, CType(6, Short))
		Me._cmd種類_6.Location = New System.Drawing.Point(16, 225)
		Me._cmd種類_6.Name = "_cmd種類_6"
		Me._cmd種類_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_6.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_6.TabIndex = 6
		Me._cmd種類_6.Text = "物置"
		Me._cmd種類_6.UseVisualStyleBackColor = False
		Me._cmd種類_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_5, CType(5, Short))
		Me._cmd種類_5.Location = New System.Drawing.Point(16, 193)
		Me._cmd種類_5.Name = "_cmd種類_5"
		Me._cmd種類_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_5.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_5.TabIndex = 5
		Me._cmd種類_5.Text = "工場"
		Me._cmd種類_5.UseVisualStyleBackColor = False
		Me._cmd種類_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_4, CType(4, Short))
		Me._cmd種類_4.Location = New System.Drawing.Point(16, 161)
		Me._cmd種類_4.Name = "_cmd種類_4"
		Me._cmd種類_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_4.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_4.TabIndex = 4
		Me._cmd種類_4.Text = "倉庫"
		Me._cmd種類_4.UseVisualStyleBackColor = False
		Me._cmd種類_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_3, CType(3, Short))
		Me._cmd種類_3.Location = New System.Drawing.Point(16, 129)
		Me._cmd種類_3.Name = "_cmd種類_3"
		Me._cmd種類_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_3.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_3.TabIndex = 3
		Me._cmd種類_3.Text = "車庫"
		Me._cmd種類_3.UseVisualStyleBackColor = False
		Me._cmd種類_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_2, CType(2, Short))
		Me._cmd種類_2.Location = New System.Drawing.Point(16, 97)
		Me._cmd種類_2.Name = "_cmd種類_2"
		Me._cmd種類_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_2.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_2.TabIndex = 2
		Me._cmd種類_2.Text = "事務所"
		Me._cmd種類_2.UseVisualStyleBackColor = False
		Me._cmd種類_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_1, CType(1, Short))
		Me._cmd種類_1.Location = New System.Drawing.Point(16, 65)
		Me._cmd種類_1.Name = "_cmd種類_1"
		Me._cmd種類_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_1.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_1.TabIndex = 1
		Me._cmd種類_1.Text = "店舗"
		Me._cmd種類_1.UseVisualStyleBackColor = False
		Me._cmd種類_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmd種類_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd種類_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd種類_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd種類.SetIndex(Me._cmd種類_0, CType(0, Short))
		Me._cmd種類_0.Location = New System.Drawing.Point(16, 33)
		Me._cmd種類_0.Name = "_cmd種類_0"
		Me._cmd種類_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd種類_0.Size = New System.Drawing.Size(105, 25)
		Me._cmd種類_0.TabIndex = 0
		Me._cmd種類_0.Text = "居宅"
		Me._cmd種類_0.UseVisualStyleBackColor = False
		Me.Label3.BackColor = System.Drawing.Color.White
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 326)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(50, 17)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "種類"
		Me.Label2.BackColor = System.Drawing.Color.White
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 288)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(66, 33)
		Me.Label2.TabIndex = 11
		Me.Label2.Text = "種類間の記号"
		Me.Label1.BackColor = System.Drawing.Color.White
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 9)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(113, 17)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "初期表示種類"
		Me.fpSpread1.AccessibleDescription = ""
		Me.fpSpread1.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Collapse
		Me.fpSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.fpSpread1.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
		Me.fpSpread1.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.fpSpread1.Location = New System.Drawing.Point(138, 9)
		Me.fpSpread1.Name = "fpSpread1"
		NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
		NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle1.Parent = "DataAreaDefault"
		TextCellType4.MaxLength = 32000
		NamedStyle7.CellType = TextCellType4
		NamedStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
		NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle7.Parent = "DataAreaDefault"
		NamedStyle7.Renderer = TextCellType4
		TextCellType5.MaxLength = 32000
		NamedStyle8.CellType = TextCellType5
		NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle8.Renderer = TextCellType5
		NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		NamedStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
		Me.fpSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle7, NamedStyle8, NamedStyle9})
		Me.fpSpread1.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView2})
		Me.fpSpread1.Size = New System.Drawing.Size(52, 192)
		Me.fpSpread1.TabIndex = 8
		Me.fpSpread1.TabStripRatio = 0.6R
		Dim TipAppearance3 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		TipAppearance3.BackColor = System.Drawing.SystemColors.Info
		TipAppearance3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance3.ForeColor = System.Drawing.SystemColors.InfoText
		Me.fpSpread1.TextTipAppearance = TipAppearance3
		Me.fpSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.SheetView2.Reset()
		Me.SheetView2.SheetName = "Sheet1"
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
		Me.fpSpread2.AccessibleDescription = ""
		Me.fpSpread2.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Collapse
		Me.fpSpread2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.fpSpread2.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
		Me.fpSpread2.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.fpSpread2.Location = New System.Drawing.Point(202, 9)
		Me.fpSpread2.Name = "fpSpread2"
		NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle2.Parent = "DataAreaDefault"
		TextCellType3.MaxLength = 32000
		NamedStyle3.CellType = TextCellType3
		NamedStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle3.Parent = "DataAreaDefault"
		NamedStyle3.Renderer = TextCellType3
		TextCellType6.MaxLength = 32000
		NamedStyle4.CellType = TextCellType6
		NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle4.Renderer = TextCellType6
		NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		NamedStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
		Me.fpSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5})
		Me.fpSpread2.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.fpSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView1})
		Me.fpSpread2.Size = New System.Drawing.Size(183, 265)
		Me.fpSpread2.TabIndex = 9
		Me.fpSpread2.TabStripRatio = 0.6R
		Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		TipAppearance2.BackColor = System.Drawing.SystemColors.Info
		TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
		Me.fpSpread2.TextTipAppearance = TipAppearance2
		Me.fpSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
		Me.SheetView1.Reset()
		Me.SheetView1.SheetName = "Sheet1"
		Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.SheetView1.ColumnCount = 1
		Me.SheetView1.RowCount = 89
		Me.SheetView1.Cells.Get(0, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(0, 0).Value = "い"
		Me.SheetView1.Cells.Get(1, 0).Value = "市場"
		Me.SheetView1.Cells.Get(2, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(2, 0).Value = "え"
		Me.SheetView1.Cells.Get(3, 0).Value = "映画館"
		Me.SheetView1.Cells.Get(4, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(4, 0).Value = "お"
		Me.SheetView1.Cells.Get(5, 0).Value = "温室"
		Me.SheetView1.Cells.Get(6, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(6, 0).Value = "か"
		Me.SheetView1.Cells.Get(7, 0).Value = "会館"
		Me.SheetView1.Cells.Get(8, 0).Value = "蚕室"
		Me.SheetView1.Cells.Get(9, 0).Value = "火葬場"
		Me.SheetView1.Cells.Get(10, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(10, 0).Value = "き"
		Me.SheetView1.Cells.Get(11, 0).Value = "寄宿舎"
		Me.SheetView1.Cells.Get(12, 0).Value = "給油所"
		Me.SheetView1.Cells.Get(13, 0).Value = "共同住宅"
		Me.SheetView1.Cells.Get(14, 0).Value = "教習所"
		Me.SheetView1.Cells.Get(15, 0).Value = "居宅"
		Me.SheetView1.Cells.Get(16, 0).Value = "機械室"
		Me.SheetView1.Cells.Get(17, 0).Value = "競技場"
		Me.SheetView1.Cells.Get(18, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(18, 0).Value = "く"
		Me.SheetView1.Cells.Get(19, 0).Value = "クラブハウス"
		Me.SheetView1.Cells.Get(20, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(20, 0).Value = "け"
		Me.SheetView1.Cells.Get(21, 0).Value = "鶏舎"
		Me.SheetView1.Cells.Get(22, 0).Value = "競馬場"
		Me.SheetView1.Cells.Get(23, 0).Value = "劇場"
		Me.SheetView1.Cells.Get(24, 0).Value = "研究所"
		Me.SheetView1.Cells.Get(25, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(25, 0).Value = "こ"
		Me.SheetView1.Cells.Get(26, 0).Value = "公会堂"
		Me.SheetView1.Cells.Get(27, 0).Value = "校舎"
		Me.SheetView1.Cells.Get(28, 0).Value = "工場"
		Me.SheetView1.Cells.Get(29, 0).Value = "講堂"
		Me.SheetView1.Cells.Get(30, 0).Value = "庫裡"
		Me.SheetView1.Cells.Get(31, 0).Value = "ゴルフ練習場"
		Me.SheetView1.Cells.Get(32, 0).Value = "公衆浴場"
		Me.SheetView1.Cells.Get(33, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(33, 0).Value = "し"
		Me.SheetView1.Cells.Get(34, 0).Value = "室内水泳場"
		Me.SheetView1.Cells.Get(35, 0).Value = "事務所"
		Me.SheetView1.Cells.Get(36, 0).Value = "車庫"
		Me.SheetView1.Cells.Get(37, 0).Value = "集会所"
		Me.SheetView1.Cells.Get(38, 0).Value = "守衛所"
		Me.SheetView1.Cells.Get(39, 0).Value = "診療所"
		Me.SheetView1.Cells.Get(40, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(40, 0).Value = "せ"
		Me.SheetView1.Cells.Get(41, 0).Value = "洗車場"
		Me.SheetView1.Cells.Get(42, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(42, 0).Value = "そ"
		Me.SheetView1.Cells.Get(43, 0).Value = "倉庫"
		Me.SheetView1.Cells.Get(44, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(44, 0).Value = "た"
		Me.SheetView1.Cells.Get(45, 0).Value = "体育館"
		Me.SheetView1.Cells.Get(46, 0).Value = "託児所"
		Me.SheetView1.Cells.Get(47, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(47, 0).Value = "ち"
		Me.SheetView1.Cells.Get(48, 0).Value = "茶室"
		Me.SheetView1.Cells.Get(49, 0).Value = "駐車場"
		Me.SheetView1.Cells.Get(50, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(50, 0).Value = "て"
		Me.SheetView1.Cells.Get(51, 0).Value = "停車場"
		Me.SheetView1.Cells.Get(52, 0).Value = "店舗"
		Me.SheetView1.Cells.Get(53, 0).Value = "デイサービスセンター"
		Me.SheetView1.Cells.Get(54, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(54, 0).Value = "と"
		Me.SheetView1.Cells.Get(55, 0).Value = "道場"
		Me.SheetView1.Cells.Get(56, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(56, 0).Value = "は"
		Me.SheetView1.Cells.Get(57, 0).Value = "発電所"
		Me.SheetView1.Cells.Get(58, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(58, 0).Value = "ひ"
		Me.SheetView1.Cells.Get(59, 0).Value = "病院"
		Me.SheetView1.Cells.Get(60, 0).Value = "百貨店"
		Me.SheetView1.Cells.Get(61, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(61, 0).Value = "へ"
		Me.SheetView1.Cells.Get(62, 0).Value = "変電所"
		Me.SheetView1.Cells.Get(63, 0).Value = "便所"
		Me.SheetView1.Cells.Get(64, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(64, 0).Value = "ほ"
		Me.SheetView1.Cells.Get(65, 0).Value = "保育園舎"
		Me.SheetView1.Cells.Get(66, 0).Value = "ホテル"
		Me.SheetView1.Cells.Get(67, 0).Value = "保養所"
		Me.SheetView1.Cells.Get(68, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(68, 0).Value = "み"
		Me.SheetView1.Cells.Get(69, 0).Value = "民宿"
		Me.SheetView1.Cells.Get(70, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(70, 0).Value = "も"
		Me.SheetView1.Cells.Get(71, 0).Value = "物置"
		Me.SheetView1.Cells.Get(72, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(72, 0).Value = "や"
		Me.SheetView1.Cells.Get(73, 0).Value = "野球場"
		Me.SheetView1.Cells.Get(74, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(74, 0).Value = "ゆ"
		Me.SheetView1.Cells.Get(75, 0).Value = "遊技場"
		Me.SheetView1.Cells.Get(76, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(76, 0).Value = "よ"
		Me.SheetView1.Cells.Get(77, 0).Value = "養護所"
		Me.SheetView1.Cells.Get(78, 0).Value = "幼稚園舎"
		Me.SheetView1.Cells.Get(79, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(79, 0).Value = "ら"
		Me.SheetView1.Cells.Get(80, 0).Value = "酪農舎"
		Me.SheetView1.Cells.Get(81, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(81, 0).Value = "り"
		Me.SheetView1.Cells.Get(82, 0).Value = "料理店"
		Me.SheetView1.Cells.Get(83, 0).Value = "旅館"
		Me.SheetView1.Cells.Get(84, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(84, 0).Value = "れ"
		Me.SheetView1.Cells.Get(85, 0).Value = "冷凍倉庫"
		Me.SheetView1.Cells.Get(86, 0).StyleName = "Color670634244590362500000"
		Me.SheetView1.Cells.Get(86, 0).Value = "ろ"
		Me.SheetView1.Cells.Get(87, 0).Value = "老人ホーム"
		Me.SheetView1.Cells.Get(88, 0).Value = "老人保健施設"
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
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(400, 406)
		Me.Controls.Add(Me.fpSpread2)
		Me.Controls.Add(Me.fpSpread1)
		Me.Controls.Add(Me.cmdクリア)
		Me.Controls.Add(Me.cmdBS)
		Me.Controls.Add(Me.cmd貼付)
		Me.Controls.Add(Me.cmd中止)
		Me.Controls.Add(Me.txt種類)
		Me.Controls.Add(Me.Option2)
		Me.Controls.Add(Me.opt読点)
		Me.Controls.Add(Me.opt中点)
		Me.Controls.Add(Me._cmd種類_7)
		Me.Controls.Add(Me._cmd種類_6)
		Me.Controls.Add(Me._cmd種類_5)
		Me.Controls.Add(Me._cmd種類_4)
		Me.Controls.Add(Me._cmd種類_3)
		Me.Controls.Add(Me._cmd種類_2)
		Me.Controls.Add(Me._cmd種類_1)
		Me.Controls.Add(Me._cmd種類_0)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm入力補助建物種類複数"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "種類複数　入力補助"
		CType(Me.cmd種類, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.fpSpread2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents fpSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents fpSpread2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView1 As FarPoint.Win.Spread.SheetView
#End Region
End Class
