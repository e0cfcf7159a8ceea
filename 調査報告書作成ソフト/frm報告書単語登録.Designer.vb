<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm報告書単語登録
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
	Private WithEvents mnu行挿入 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu行削除 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuLine1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents mnu最終行追加 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnu項目 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
#End Region 
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim namedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color373634231958281406250", "DataAreaDefault")
        Dim StyleInfo1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text473634231958281406250", "DataAreaDefault")
        Dim StyleInfo2 As FarPoint.Win.Spread.NamedStyle
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim CellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        StyleInfo2 = New FarPoint.Win.Spread.NamedStyle("Text615634231958281562500")
        Dim CellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        resources = New System.ComponentModel.ComponentResourceManager(GetType(frm報告書単語登録))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnu項目 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu行挿入 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu行削除 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLine1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnu最終行追加 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmd登録 = New System.Windows.Forms.Button
        Me.cmd閉じる = New System.Windows.Forms.Button
        Me.cmb種別 = New System.Windows.Forms.ComboBox
        Me.lbl説明 = New System.Windows.Forms.Label
        Me.lbl種別 = New System.Windows.Forms.Label
        Me.spr項目 = New FarPoint.Win.Spread.FpSpread
        Me.spr項目_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdUP = New System.Windows.Forms.Button
        Me.cmdDOWN = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        CType(Me.spr項目, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr項目_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu項目})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(410, 24)
        Me.MainMenu1.TabIndex = 6
        Me.MainMenu1.Visible = False
        '
        'mnu項目
        '
        Me.mnu項目.Name = "mnu項目"
        Me.mnu項目.Size = New System.Drawing.Size(44, 20)
        Me.mnu項目.Text = "項目"
        Me.mnu項目.Visible = False
        '
        'mnu行挿入
        '
        Me.mnu行挿入.Name = "mnu行挿入"
        Me.mnu行挿入.Size = New System.Drawing.Size(136, 22)
        Me.mnu行挿入.Text = "行挿入"
        '
        'mnu行削除
        '
        Me.mnu行削除.Name = "mnu行削除"
        Me.mnu行削除.Size = New System.Drawing.Size(136, 22)
        Me.mnu行削除.Text = "行削除"
        '
        'mnuLine1
        '
        Me.mnuLine1.Name = "mnuLine1"
        Me.mnuLine1.Size = New System.Drawing.Size(133, 6)
        '
        'mnu最終行追加
        '
        Me.mnu最終行追加.Name = "mnu最終行追加"
        Me.mnu最終行追加.Size = New System.Drawing.Size(136, 22)
        Me.mnu最終行追加.Text = "最終行追加"
        '
        'cmd登録
        '
        Me.cmd登録.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd登録.Location = New System.Drawing.Point(230, 345)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd登録.Size = New System.Drawing.Size(81, 33)
        Me.cmd登録.TabIndex = 3
        Me.cmd登録.Text = "登　録"
        Me.cmd登録.UseVisualStyleBackColor = False
        '
        'cmd閉じる
        '
        Me.cmd閉じる.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(317, 345)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(81, 33)
        Me.cmd閉じる.TabIndex = 5
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'cmb種別
        '
        Me.cmb種別.BackColor = System.Drawing.SystemColors.Window
        Me.cmb種別.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb種別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb種別.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb種別.Location = New System.Drawing.Point(57, 12)
        Me.cmb種別.Name = "cmb種別"
        Me.cmb種別.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb種別.Size = New System.Drawing.Size(240, 23)
        Me.cmb種別.TabIndex = 1
        '
        'lbl説明
        '
        Me.lbl説明.BackColor = System.Drawing.Color.Transparent
        Me.lbl説明.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl説明.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl説明.Location = New System.Drawing.Point(12, 301)
        Me.lbl説明.Name = "lbl説明"
        Me.lbl説明.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl説明.Size = New System.Drawing.Size(386, 41)
        Me.lbl説明.TabIndex = 5
        '
        'lbl種別
        '
        Me.lbl種別.BackColor = System.Drawing.Color.Transparent
        Me.lbl種別.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl種別.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl種別.Location = New System.Drawing.Point(12, 15)
        Me.lbl種別.Name = "lbl種別"
        Me.lbl種別.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl種別.Size = New System.Drawing.Size(39, 17)
        Me.lbl種別.TabIndex = 1
        Me.lbl種別.Text = "種別"
        '
        'spr項目
        '
        Me.spr項目.AccessibleDescription = ""
        Me.spr項目.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr項目.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr項目.Location = New System.Drawing.Point(12, 49)
        Me.spr項目.Name = "spr項目"
        namedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        namedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle1.Parent = "DataAreaDefault"
        CellType1.MaxLength = 32000
        StyleInfo1.CellType = CellType1
        StyleInfo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        StyleInfo1.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo1.Parent = "DataAreaDefault"
        StyleInfo1.Renderer = CellType1
        CellType2.MaxLength = 60
        StyleInfo2.CellType = CellType2
        StyleInfo2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        StyleInfo2.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo2.Renderer = CellType2
        StyleInfo2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr項目.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle1, StyleInfo1, StyleInfo2})
        Me.spr項目.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr項目.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr項目_Sheet1})
        Me.spr項目.Size = New System.Drawing.Size(386, 243)
        Me.spr項目.TabIndex = 7
        Me.spr項目.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr項目.TextTipAppearance = TipAppearance1
        Me.spr項目.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'spr項目_Sheet1
        '
        Me.spr項目_Sheet1.Reset()
        Me.spr項目_Sheet1.SheetName = "Sheet1"
        Me.spr項目_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr項目_Sheet1.ColumnCount = 1
        Me.spr項目_Sheet1.RowCount = 50
        Me.spr項目_Sheet1.Cells.Get(0, 0).Value = "１２３４５６７８９０１２３４５６７８９０"
        Me.spr項目_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.spr項目_Sheet1.ColumnFooter.Columns.Default.Width = 64.0!
        Me.spr項目_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "内容"
        Me.spr項目_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.spr項目_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr項目_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr項目_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr項目_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr項目_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr項目_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr項目_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.spr項目_Sheet1.Columns.Default.Width = 64.0!
        Me.spr項目_Sheet1.Columns.Get(0).Label = "内容"
        Me.spr項目_Sheet1.Columns.Get(0).StyleName = "Text615634231958281562500"
        Me.spr項目_Sheet1.Columns.Get(0).Width = 333.0!
        Me.spr項目_Sheet1.DefaultStyleName = "Text473634231958281406250"
        Me.spr項目_Sheet1.GrayAreaBackColor = System.Drawing.Color.Silver
        Me.spr項目_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr項目_Sheet1.RowHeader.Columns.Get(0).Width = 32.0!
        Me.spr項目_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 354)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(72, 19)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "並び替え"
        '
        'cmdUP
        '
        Me.cmdUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmdUP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUP.Location = New System.Drawing.Point(90, 347)
        Me.cmdUP.Name = "cmdUP"
        Me.cmdUP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUP.Size = New System.Drawing.Size(28, 28)
        Me.cmdUP.TabIndex = 20
        Me.cmdUP.TabStop = False
        Me.cmdUP.Text = "▲"
        Me.cmdUP.UseVisualStyleBackColor = False
        '
        'cmdDOWN
        '
        Me.cmdDOWN.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmdDOWN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDOWN.Location = New System.Drawing.Point(124, 347)
        Me.cmdDOWN.Name = "cmdDOWN"
        Me.cmdDOWN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDOWN.Size = New System.Drawing.Size(28, 28)
        Me.cmdDOWN.TabIndex = 22
        Me.cmdDOWN.TabStop = False
        Me.cmdDOWN.Text = "▼"
        Me.cmdDOWN.UseVisualStyleBackColor = False
        '
        'frm報告書単語登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(410, 390)
        Me.Controls.Add(Me.cmdDOWN)
        Me.Controls.Add(Me.cmdUP)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.spr項目)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.cmb種別)
        Me.Controls.Add(Me.lbl説明)
        Me.Controls.Add(Me.lbl種別)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm報告書単語登録"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "単語登録"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.spr項目, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr項目_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents cmd登録 As System.Windows.Forms.Button
    Private WithEvents cmd閉じる As System.Windows.Forms.Button
    Private WithEvents cmb種別 As System.Windows.Forms.ComboBox
    Private WithEvents lbl説明 As System.Windows.Forms.Label
    Private WithEvents lbl種別 As System.Windows.Forms.Label
    Private WithEvents spr項目 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr項目_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents cmdUP As System.Windows.Forms.Button
    Private WithEvents cmdDOWN As System.Windows.Forms.Button
End Class
