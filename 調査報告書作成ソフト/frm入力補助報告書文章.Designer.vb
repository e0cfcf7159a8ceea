<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm入力補助報告書文章
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'この既存呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームは Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public WithEvents mnu削除 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents chk複数選択 As System.Windows.Forms.CheckBox
	Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
	Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
	Public WithEvents cmd下へ As System.Windows.Forms.Button
	Public WithEvents mnuLine As System.Windows.Forms.ToolStripSeparator
	Public WithEvents cmd上へ As System.Windows.Forms.Button
	Public WithEvents mnu下へ移動 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents cmd新規 As System.Windows.Forms.Button
	Public WithEvents cmd登録 As System.Windows.Forms.Button
	Public WithEvents mnu文章入力 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnu上へ移動 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents txt内容 As System.Windows.Forms.TextBox
	Public WithEvents cmd閉じる As System.Windows.Forms.Button
	Public WithEvents cmd転記 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType
		Dim GeneralStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color383634233572195937500", "DataAreaDefault")
		Dim GeneralStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text483634233572196093750", "DataAreaDefault")
		Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Button647634233572196250000")
		ButtonCellType1 = New FarPoint.Win.Spread.CellType.ButtonCellType
		Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
		Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text852634233572196406250")
		Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Me.mnu削除 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.chk複数選択 = New System.Windows.Forms.CheckBox
		Me.sprList = New FarPoint.Win.Spread.FpSpread
		Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.cmd下へ = New System.Windows.Forms.Button
		Me.mnuLine = New System.Windows.Forms.ToolStripSeparator
		Me.cmd上へ = New System.Windows.Forms.Button
		Me.mnu下へ移動 = New System.Windows.Forms.ToolStripMenuItem
		Me.cmd新規 = New System.Windows.Forms.Button
		Me.cmd登録 = New System.Windows.Forms.Button
		Me.mnu文章入力 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu上へ移動 = New System.Windows.Forms.ToolStripMenuItem
		Me.txt内容 = New System.Windows.Forms.TextBox
		Me.cmd閉じる = New System.Windows.Forms.Button
		Me.cmd転記 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'mnu削除
		'
		Me.mnu削除.Name = "mnu削除"
		Me.mnu削除.Size = New System.Drawing.Size(124, 22)
		Me.mnu削除.Text = "削除"
		'
		'chk複数選択
		'
		Me.chk複数選択.AutoSize = True
		Me.chk複数選択.BackColor = System.Drawing.Color.White
		Me.chk複数選択.Cursor = System.Windows.Forms.Cursors.Default
		Me.chk複数選択.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chk複数選択.Location = New System.Drawing.Point(760, 234)
		Me.chk複数選択.Name = "chk複数選択"
		Me.chk複数選択.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chk複数選択.Size = New System.Drawing.Size(122, 19)
		Me.chk複数選択.TabIndex = 14
		Me.chk複数選択.Text = "内容複数選択"
		Me.ToolTip1.SetToolTip(Me.chk複数選択, "内容を複数選択して結合します")
		Me.chk複数選択.UseVisualStyleBackColor = False
		'
		'sprList
		'
		Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
		Me.sprList.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
		Me.sprList.Location = New System.Drawing.Point(12, 12)
		Me.sprList.Name = "sprList"
		GeneralStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		GeneralStyle1.NoteIndicatorColor = System.Drawing.Color.Red
		GeneralStyle1.Parent = "DataAreaDefault"
		TextCellType1.MaxLength = 32000
		GeneralStyle2.CellType = TextCellType1
		GeneralStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		GeneralStyle2.NoteIndicatorColor = System.Drawing.Color.Red
		GeneralStyle2.Parent = "DataAreaDefault"
		GeneralStyle2.Renderer = TextCellType1
		ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
		ButtonCellType1.DarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		ButtonCellType1.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle1.CellType = ButtonCellType1
		NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle1.Renderer = ButtonCellType1
		NamedStyle2.Locked = True
		NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
		TextCellType2.MaxLength = 32000
		TextCellType2.Multiline = True
		NamedStyle3.CellType = TextCellType2
		NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		NamedStyle3.Locked = True
		NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle3.Renderer = TextCellType2
		NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.sprList.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {GeneralStyle1, GeneralStyle2, NamedStyle1, NamedStyle2, NamedStyle3})
		Me.sprList.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
		Me.sprList.Size = New System.Drawing.Size(870, 212)
		Me.sprList.TabIndex = 22
		Me.sprList.TabStripRatio = 0.6
		TipAppearance1.BackColor = System.Drawing.SystemColors.Info
		TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
		Me.sprList.TextTipAppearance = TipAppearance1
		Me.sprList.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
		'
		'sprList_Sheet1
		'
		Me.sprList_Sheet1.Reset()
		Me.sprList_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.sprList_Sheet1.ColumnCount = 4
		Me.sprList_Sheet1.RowCount = 20
		Me.sprList_Sheet1.Cells.Get(0, 1).Value = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
		Me.sprList_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[None]
		Me.sprList_Sheet1.ColumnFooter.Columns.Default.Width = 64.0!
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "貼付"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "内容"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "枝番"
		Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "内容（改行あり）"
		Me.sprList_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[None]
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
		Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.sprList_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.[None]
		Me.sprList_Sheet1.Columns.Default.Width = 64.0!
		Me.sprList_Sheet1.Columns.Get(0).Label = "貼付"
		Me.sprList_Sheet1.Columns.Get(0).StyleName = "Button647634233572196250000"
		Me.sprList_Sheet1.Columns.Get(0).Width = 38.0!
		Me.sprList_Sheet1.Columns.Get(1).Label = "内容"
		Me.sprList_Sheet1.Columns.Get(1).StyleName = "Style1"
		Me.sprList_Sheet1.Columns.Get(1).Width = 811.0!
		Me.sprList_Sheet1.Columns.Get(2).Label = "枝番"
		Me.sprList_Sheet1.Columns.Get(2).StyleName = "Style1"
		Me.sprList_Sheet1.Columns.Get(2).Visible = False
		Me.sprList_Sheet1.Columns.Get(3).Label = "内容（改行あり）"
		Me.sprList_Sheet1.Columns.Get(3).StyleName = "Text852634233572196406250"
		Me.sprList_Sheet1.Columns.Get(3).Visible = False
		Me.sprList_Sheet1.DefaultStyleName = "Text483634233572196093750"
		Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.sprList_Sheet1.RowHeader.Visible = False
		Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'cmd下へ
		'
		Me.cmd下へ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmd下へ.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd下へ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd下へ.Location = New System.Drawing.Point(159, 230)
		Me.cmd下へ.Name = "cmd下へ"
		Me.cmd下へ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd下へ.Size = New System.Drawing.Size(48, 24)
		Me.cmd下へ.TabIndex = 13
		Me.cmd下へ.Text = "▼"
		Me.cmd下へ.UseVisualStyleBackColor = False
		'
		'mnuLine
		'
		Me.mnuLine.Name = "mnuLine"
		Me.mnuLine.Size = New System.Drawing.Size(121, 6)
		'
		'cmd上へ
		'
		Me.cmd上へ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmd上へ.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd上へ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd上へ.Location = New System.Drawing.Point(105, 231)
		Me.cmd上へ.Name = "cmd上へ"
		Me.cmd上へ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd上へ.Size = New System.Drawing.Size(48, 24)
		Me.cmd上へ.TabIndex = 12
		Me.cmd上へ.Text = "▲"
		Me.cmd上へ.UseVisualStyleBackColor = False
		'
		'mnu下へ移動
		'
		Me.mnu下へ移動.Name = "mnu下へ移動"
		Me.mnu下へ移動.Size = New System.Drawing.Size(124, 22)
		Me.mnu下へ移動.Text = "下へ移動"
		'
		'cmd新規
		'
		Me.cmd新規.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmd新規.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd新規.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd新規.Location = New System.Drawing.Point(12, 524)
		Me.cmd新規.Name = "cmd新規"
		Me.cmd新規.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd新規.Size = New System.Drawing.Size(88, 36)
		Me.cmd新規.TabIndex = 16
		Me.cmd新規.Text = "新　規"
		Me.cmd新規.UseVisualStyleBackColor = False
		'
		'cmd登録
		'
		Me.cmd登録.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmd登録.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd登録.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd登録.Location = New System.Drawing.Point(106, 524)
		Me.cmd登録.Name = "cmd登録"
		Me.cmd登録.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd登録.Size = New System.Drawing.Size(88, 36)
		Me.cmd登録.TabIndex = 17
		Me.cmd登録.Text = "登　録"
		Me.cmd登録.UseVisualStyleBackColor = False
		'
		'mnu文章入力
		'
		Me.mnu文章入力.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu上へ移動, Me.mnu下へ移動, Me.mnuLine, Me.mnu削除})
		Me.mnu文章入力.Name = "mnu文章入力"
		Me.mnu文章入力.Size = New System.Drawing.Size(68, 22)
		Me.mnu文章入力.Text = "文章入力"
		Me.mnu文章入力.Visible = False
		'
		'mnu上へ移動
		'
		Me.mnu上へ移動.Name = "mnu上へ移動"
		Me.mnu上へ移動.Size = New System.Drawing.Size(124, 22)
		Me.mnu上へ移動.Text = "上へ移動"
		'
		'txt内容
		'
		Me.txt内容.AcceptsReturn = True
		Me.txt内容.BackColor = System.Drawing.SystemColors.Window
		Me.txt内容.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt内容.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txt内容.Location = New System.Drawing.Point(12, 261)
		Me.txt内容.MaxLength = 1000
		Me.txt内容.Multiline = True
		Me.txt内容.Name = "txt内容"
		Me.txt内容.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txt内容.Size = New System.Drawing.Size(870, 257)
		Me.txt内容.TabIndex = 15
		'
		'cmd閉じる
		'
		Me.cmd閉じる.BackColor = System.Drawing.Color.LightGray
		Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd閉じる.Location = New System.Drawing.Point(794, 524)
		Me.cmd閉じる.Name = "cmd閉じる"
		Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd閉じる.Size = New System.Drawing.Size(88, 36)
		Me.cmd閉じる.TabIndex = 19
		Me.cmd閉じる.Text = "閉じる"
		Me.cmd閉じる.UseVisualStyleBackColor = False
		'
		'cmd転記
		'
		Me.cmd転記.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cmd転記.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd転記.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd転記.Location = New System.Drawing.Point(700, 524)
		Me.cmd転記.Name = "cmd転記"
		Me.cmd転記.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd転記.Size = New System.Drawing.Size(88, 36)
		Me.cmd転記.TabIndex = 18
		Me.cmd転記.Text = "決　定"
		Me.cmd転記.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.White
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 235)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(87, 15)
		Me.Label1.TabIndex = 20
		Me.Label1.Text = "並べ替え："
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu文章入力})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(894, 26)
		Me.MainMenu1.TabIndex = 21
		Me.MainMenu1.Visible = False
		'
		'frm入力補助報告書文章
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(894, 572)
		Me.Controls.Add(Me.sprList)
		Me.Controls.Add(Me.chk複数選択)
		Me.Controls.Add(Me.cmd下へ)
		Me.Controls.Add(Me.cmd上へ)
		Me.Controls.Add(Me.cmd新規)
		Me.Controls.Add(Me.cmd登録)
		Me.Controls.Add(Me.txt内容)
		Me.Controls.Add(Me.cmd閉じる)
		Me.Controls.Add(Me.cmd転記)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm入力補助報告書文章"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "文章入力"
		CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
