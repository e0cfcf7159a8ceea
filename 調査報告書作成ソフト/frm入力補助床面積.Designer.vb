<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm入力補助床面積
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナでの生成コード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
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
    Private WithEvents mnu数字入力 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuLine0 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents mnuコピー As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu貼付け As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuクリア As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu床面積 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color373634242857111562500", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text473634242857112187500", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text608634242857112187500")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text663634242857112187500")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnu床面積 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu数字入力 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu一括入力 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLine0 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuコピー = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu貼付け = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuクリア = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLine1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnu最終行追加 = New System.Windows.Forms.ToolStripMenuItem
        Me.btn閉じる = New System.Windows.Forms.Button
        Me.btn決定 = New System.Windows.Forms.Button
        Me.cmb地下 = New System.Windows.Forms.ComboBox
        Me.cmb地上 = New System.Windows.Forms.ComboBox
        Me.rad階部分 = New System.Windows.Forms.RadioButton
        Me.rad階 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.spr床面積 = New FarPoint.Win.Spread.FpSpread
        Me.spr床面積_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.chk階部分 = New System.Windows.Forms.CheckBox
        Me.MainMenu1.SuspendLayout()
        CType(Me.spr床面積, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr床面積_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu床面積})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(421, 24)
        Me.MainMenu1.TabIndex = 9
        Me.MainMenu1.Visible = False
        '
        'mnu床面積
        '
        Me.mnu床面積.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu数字入力, Me.mnu一括入力, Me.mnuLine0, Me.mnuコピー, Me.mnu貼付け, Me.mnuクリア, Me.mnuLine1, Me.mnu最終行追加})
        Me.mnu床面積.Name = "mnu床面積"
        Me.mnu床面積.Size = New System.Drawing.Size(56, 20)
        Me.mnu床面積.Text = "床面積"
        Me.mnu床面積.Visible = False
        '
        'mnu数字入力
        '
        Me.mnu数字入力.Name = "mnu数字入力"
        Me.mnu数字入力.Size = New System.Drawing.Size(184, 22)
        Me.mnu数字入力.Text = "数字入力"
        '
        'mnu一括入力
        '
        Me.mnu一括入力.Name = "mnu一括入力"
        Me.mnu一括入力.Size = New System.Drawing.Size(184, 22)
        Me.mnu一括入力.Text = "以下の行に一括入力"
        '
        'mnuLine0
        '
        Me.mnuLine0.Name = "mnuLine0"
        Me.mnuLine0.Size = New System.Drawing.Size(181, 6)
        '
        'mnuコピー
        '
        Me.mnuコピー.Name = "mnuコピー"
        Me.mnuコピー.Size = New System.Drawing.Size(184, 22)
        Me.mnuコピー.Text = "コピー"
        '
        'mnu貼付け
        '
        Me.mnu貼付け.Name = "mnu貼付け"
        Me.mnu貼付け.Size = New System.Drawing.Size(184, 22)
        Me.mnu貼付け.Text = "貼付け"
        '
        'mnuクリア
        '
        Me.mnuクリア.Name = "mnuクリア"
        Me.mnuクリア.Size = New System.Drawing.Size(184, 22)
        Me.mnuクリア.Text = "クリア"
        '
        'mnuLine1
        '
        Me.mnuLine1.Name = "mnuLine1"
        Me.mnuLine1.Size = New System.Drawing.Size(181, 6)
        '
        'mnu最終行追加
        '
        Me.mnu最終行追加.Name = "mnu最終行追加"
        Me.mnu最終行追加.Size = New System.Drawing.Size(184, 22)
        Me.mnu最終行追加.Text = "最終行追加"
        '
        'btn閉じる
        '
        Me.btn閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn閉じる.BackColor = System.Drawing.Color.Transparent
        Me.btn閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn閉じる.Location = New System.Drawing.Point(368, 142)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn閉じる.Size = New System.Drawing.Size(80, 34)
        Me.btn閉じる.TabIndex = 8
        Me.btn閉じる.Text = "閉じる"
        Me.btn閉じる.UseVisualStyleBackColor = False
        '
        'btn決定
        '
        Me.btn決定.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn決定.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn決定.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn決定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn決定.Location = New System.Drawing.Point(282, 142)
        Me.btn決定.Name = "btn決定"
        Me.btn決定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn決定.Size = New System.Drawing.Size(80, 34)
        Me.btn決定.TabIndex = 7
        Me.btn決定.Text = "決定"
        Me.btn決定.UseVisualStyleBackColor = False
        '
        'cmb地下
        '
        Me.cmb地下.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb地下.BackColor = System.Drawing.SystemColors.Window
        Me.cmb地下.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb地下.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb地下.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb地下.IntegralHeight = False
        Me.cmb地下.Location = New System.Drawing.Point(330, 82)
        Me.cmb地下.MaxDropDownItems = 7
        Me.cmb地下.Name = "cmb地下"
        Me.cmb地下.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb地下.Size = New System.Drawing.Size(89, 23)
        Me.cmb地下.TabIndex = 6
        '
        'cmb地上
        '
        Me.cmb地上.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb地上.BackColor = System.Drawing.SystemColors.Window
        Me.cmb地上.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb地上.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb地上.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb地上.IntegralHeight = False
        Me.cmb地上.Location = New System.Drawing.Point(330, 58)
        Me.cmb地上.MaxDropDownItems = 7
        Me.cmb地上.Name = "cmb地上"
        Me.cmb地上.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb地上.Size = New System.Drawing.Size(89, 23)
        Me.cmb地上.TabIndex = 5
        '
        'rad階部分
        '
        Me.rad階部分.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rad階部分.BackColor = System.Drawing.Color.White
        Me.rad階部分.Cursor = System.Windows.Forms.Cursors.Default
        Me.rad階部分.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rad階部分.Location = New System.Drawing.Point(282, 29)
        Me.rad階部分.Name = "rad階部分"
        Me.rad階部分.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rad階部分.Size = New System.Drawing.Size(89, 24)
        Me.rad階部分.TabIndex = 4
        Me.rad階部分.TabStop = True
        Me.rad階部分.Text = "階部分"
        Me.rad階部分.UseVisualStyleBackColor = False
        '
        'rad階
        '
        Me.rad階.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rad階.BackColor = System.Drawing.Color.White
        Me.rad階.Cursor = System.Windows.Forms.Cursors.Default
        Me.rad階.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rad階.Location = New System.Drawing.Point(282, 6)
        Me.rad階.Name = "rad階"
        Me.rad階.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rad階.Size = New System.Drawing.Size(81, 25)
        Me.rad階.TabIndex = 3
        Me.rad階.TabStop = True
        Me.rad階.Text = "階"
        Me.rad階.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(282, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "地下"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(282, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(41, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "地上"
        '
        'spr床面積
        '
        Me.spr床面積.AccessibleDescription = "spr床面積, Sheet1, Row 0, Column 0, 地下１０階部分"
        Me.spr床面積.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.spr床面積.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Collapse
        Me.spr床面積.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr床面積.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
        Me.spr床面積.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr床面積.EditModePermanent = True
        Me.spr床面積.EditModeReplace = True
        Me.spr床面積.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr床面積.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.spr床面積.Location = New System.Drawing.Point(8, 6)
        Me.spr床面積.Name = "spr床面積"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        TextCellType1.MaxLength = 32000
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        TextCellType2.MaxLength = 32000
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType3.MaxLength = 32000
        NamedStyle4.CellType = TextCellType3
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType3
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr床面積.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4})
        Me.spr床面積.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr床面積.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr床面積_Sheet1})
        Me.spr床面積.Size = New System.Drawing.Size(261, 170)
        Me.spr床面積.TabIndex = 10
        Me.spr床面積.TabStripRatio = 0.6
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr床面積.TextTipAppearance = TipAppearance1
        Me.spr床面積.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'spr床面積_Sheet1
        '
        Me.spr床面積_Sheet1.Reset()
        Me.spr床面積_Sheet1.SheetName = "Sheet1"
        Me.spr床面積_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr床面積_Sheet1.ColumnCount = 2
        Me.spr床面積_Sheet1.Cells.Get(0, 0).Value = "地下１０階部分"
        Me.spr床面積_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr床面積_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr床面積_Sheet1.ColumnFooter.Columns.Default.Width = 64.0!
        Me.spr床面積_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr床面積_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr床面積_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr床面積_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "階"
        Me.spr床面積_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "床面積（㎡）"
        Me.spr床面積_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr床面積_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr床面積_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr床面積_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr床面積_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr床面積_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr床面積_Sheet1.Columns.Default.Width = 64.0!
        TextCellType4.CharacterSet = CType(9, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType4.MaxLength = 10
        Me.spr床面積_Sheet1.Columns.Get(0).CellType = TextCellType4
        Me.spr床面積_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr床面積_Sheet1.Columns.Get(0).Label = "階"
        Me.spr床面積_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr床面積_Sheet1.Columns.Get(0).Width = 116.0!
        NumberCellType1.DecimalPlaces = 2
        NumberCellType1.MaximumValue = 99999999.99
        NumberCellType1.MinimumValue = 0
        NumberCellType1.ShowSeparator = True
        Me.spr床面積_Sheet1.Columns.Get(1).CellType = NumberCellType1
        Me.spr床面積_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr床面積_Sheet1.Columns.Get(1).Label = "床面積（㎡）"
        Me.spr床面積_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr床面積_Sheet1.Columns.Get(1).Width = 107.0!
        Me.spr床面積_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr床面積_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr床面積_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr床面積_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr床面積_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr床面積_Sheet1.RowHeader.Visible = False
        Me.spr床面積_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'chk階部分
        '
        Me.chk階部分.AutoSize = True
        Me.chk階部分.Location = New System.Drawing.Point(282, 12)
        Me.chk階部分.Name = "chk階部分"
        Me.chk階部分.Size = New System.Drawing.Size(74, 19)
        Me.chk階部分.TabIndex = 11
        Me.chk階部分.Text = "階部分"
        Me.chk階部分.UseVisualStyleBackColor = True
        Me.chk階部分.Visible = False
        '
        'frm入力補助床面積
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(460, 185)
        Me.Controls.Add(Me.chk階部分)
        Me.Controls.Add(Me.spr床面積)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.btn決定)
        Me.Controls.Add(Me.cmb地下)
        Me.Controls.Add(Me.cmb地上)
        Me.Controls.Add(Me.rad階部分)
        Me.Controls.Add(Me.rad階)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm入力補助床面積"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "床面積"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.spr床面積, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr床面積_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btn閉じる As System.Windows.Forms.Button
    Private WithEvents btn決定 As System.Windows.Forms.Button
    Private WithEvents cmb地下 As System.Windows.Forms.ComboBox
    Private WithEvents cmb地上 As System.Windows.Forms.ComboBox
    Private WithEvents rad階部分 As System.Windows.Forms.RadioButton
    Private WithEvents rad階 As System.Windows.Forms.RadioButton
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents spr床面積 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr床面積_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents mnu一括入力 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuLine1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents mnu最終行追加 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk階部分 As System.Windows.Forms.CheckBox
#End Region
End Class
