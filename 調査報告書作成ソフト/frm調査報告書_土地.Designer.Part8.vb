Partial Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim StyleInfo22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo35 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo19 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo20 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo21 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo18 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim StyleInfo36 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo37 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo38 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo39 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo40 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim StyleInfo41 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Me.spr報告書06_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書06_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "資料等番号"
        Me.spr報告書06_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "地番"
        Me.spr報告書06_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "分析手法，分析結果その他必要な事項"
        Me.spr報告書06_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "作成年月日"
        Me.spr報告書06_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "求積方法"
        Me.spr報告書06_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "証言者"
        Me.spr報告書06_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "補足"
        Me.spr報告書06_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書06_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書06_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書06_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr報告書06_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書06_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書06_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        StyleInfo22.MaxLength = 20
        Me.spr報告書06_Sheet1.Columns.Get(0).CellType = StyleInfo22
        Me.spr報告書06_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(0).Label = "資料等番号"
        Me.spr報告書06_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(0).Width = 93.0!
        StyleInfo23.MaxLength = 20
        StyleInfo23.WordWrap = True
        Me.spr報告書06_Sheet1.Columns.Get(1).CellType = StyleInfo23
        Me.spr報告書06_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(1).Label = "地番"
        Me.spr報告書06_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(1).Width = 83.0!
        StyleInfo24.MaxLength = 1000
        StyleInfo24.Multiline = True
        StyleInfo24.WordWrap = True
        Me.spr報告書06_Sheet1.Columns.Get(2).CellType = StyleInfo24
        Me.spr報告書06_Sheet1.Columns.Get(2).Label = "分析手法，分析結果その他必要な事項"
        Me.spr報告書06_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(2).Width = 280.0!
        Me.spr報告書06_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(3).Label = "作成年月日"
        Me.spr報告書06_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(3).Width = 140.0!
        StyleInfo35.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo35.Items = New String() {"", "座標法", "三斜法", "その他"}
        Me.spr報告書06_Sheet1.Columns.Get(4).CellType = StyleInfo35
        Me.spr報告書06_Sheet1.Columns.Get(4).Label = "求積方法"
        Me.spr報告書06_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(4).Width = 70.0!
        StyleInfo25.MaxLength = 1000
        StyleInfo25.WordWrap = True
        Me.spr報告書06_Sheet1.Columns.Get(5).CellType = StyleInfo25
        Me.spr報告書06_Sheet1.Columns.Get(5).Label = "証言者"
        Me.spr報告書06_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(5).Width = 93.0!
        StyleInfo26.MaxLength = 1000
        StyleInfo26.Multiline = True
        StyleInfo26.WordWrap = True
        Me.spr報告書06_Sheet1.Columns.Get(6).CellType = StyleInfo26
        Me.spr報告書06_Sheet1.Columns.Get(6).Label = "補足"
        Me.spr報告書06_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書06_Sheet1.Columns.Get(6).Width = 122.0!
        Me.spr報告書06_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書06_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書06_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書06_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書06_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr報告書06_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書06_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書06_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr報告書06_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr報告書06_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr報告書06_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書06_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書06_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書06_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書06_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(7, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(815, 15)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "06 資料・証言・事実等の分析　※補足は求積方法が「その他」及び証言者の場合のみ" & _
            "括弧書きで出力されます。"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(964, 526)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "07 現地"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer4.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.cmb画像出力サイズ07)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lbl画像出力サイズ07)
        Me.SplitContainer4.Panel1.Controls.Add(Me.chk別紙のとおり07)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer4.Panel1.Controls.Add(Me.cmd行追加07)
        Me.SplitContainer4.Panel1.Controls.Add(Me.spr報告書07)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmd文章入力07)
        Me.SplitContainer4.Panel2.Controls.Add(Me.txtその他事項)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer4.Size = New System.Drawing.Size(958, 520)
        Me.SplitContainer4.SplitterDistance = 378
        Me.SplitContainer4.TabIndex = 76
        '
        'cmb画像出力サイズ07
        '
        Me.cmb画像出力サイズ07.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb画像出力サイズ07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb画像出力サイズ07.FormattingEnabled = True
        Me.cmb画像出力サイズ07.Items.AddRange(New Object() {"標準", "横長（２×１）", "縦長（１×２）", "特大（２×２）"})
        Me.cmb画像出力サイズ07.Location = New System.Drawing.Point(261, 345)
        Me.cmb画像出力サイズ07.Name = "cmb画像出力サイズ07"
        Me.cmb画像出力サイズ07.Size = New System.Drawing.Size(142, 23)
        Me.cmb画像出力サイズ07.TabIndex = 81
        '
        'lbl画像出力サイズ07
        '
        Me.lbl画像出力サイズ07.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl画像出力サイズ07.AutoSize = True
        Me.lbl画像出力サイズ07.Location = New System.Drawing.Point(136, 348)
        Me.lbl画像出力サイズ07.Name = "lbl画像出力サイズ07"
        Me.lbl画像出力サイズ07.Size = New System.Drawing.Size(119, 15)
        Me.lbl画像出力サイズ07.TabIndex = 80
        Me.lbl画像出力サイズ07.Text = "画像出力サイズ"
        '
        'chk別紙のとおり07
        '
        Me.chk別紙のとおり07.AutoSize = True
        Me.chk別紙のとおり07.Location = New System.Drawing.Point(124, 6)
        Me.chk別紙のとおり07.Name = "chk別紙のとおり07"
        Me.chk別紙のとおり07.Size = New System.Drawing.Size(122, 19)
        Me.chk別紙のとおり07.TabIndex = 79
        Me.chk別紙のとおり07.Text = "別紙のとおり"
        Me.chk別紙のとおり07.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(7, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(111, 15)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "07 現地の状況"
        '
        'cmd行追加07
        '
        Me.cmd行追加07.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd行追加07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd行追加07.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd行追加07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd行追加07.Location = New System.Drawing.Point(10, 340)
        Me.cmd行追加07.Name = "cmd行追加07"
        Me.cmd行追加07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd行追加07.Size = New System.Drawing.Size(120, 30)
        Me.cmd行追加07.TabIndex = 77
        Me.cmd行追加07.Text = "最終行追加"
        Me.cmd行追加07.UseVisualStyleBackColor = False
        '
        'spr報告書07
        '
        Me.spr報告書07.AccessibleDescription = "spr報告書07, Sheet1, Row 0, Column 0, "
        Me.spr報告書07.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書07.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書07.EditModePermanent = True
        Me.spr報告書07.EditModeReplace = True
        Me.spr報告書07.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書07.Location = New System.Drawing.Point(10, 25)
        Me.spr報告書07.Name = "spr報告書07"
        Me.spr報告書07.RetainSelectionBlock = False
        Me.spr報告書07.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書07.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書07_Sheet1})
        Me.spr報告書07.Size = New System.Drawing.Size(935, 311)
        Me.spr報告書07.TabIndex = 76
        Me.spr報告書07.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書07_Sheet1
        '
        Me.spr報告書07_Sheet1.Reset()
        Me.spr報告書07_Sheet1.SheetName = "Sheet1"
        Me.spr報告書07_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書07_Sheet1.ColumnCount = 6
        Me.spr報告書07_Sheet1.RowCount = 3
        Me.spr報告書07_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書07_Sheet1.Cells.Get(0, 0).Value = ""
        Me.spr報告書07_Sheet1.Cells.Get(0, 1).Value = ""
        Me.spr報告書07_Sheet1.Cells.Get(0, 2).Value = ""
        Me.spr報告書07_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書07_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書07_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr報告書07_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書07_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書07_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書07_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "点名"
        Me.spr報告書07_Sheet1.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 2
        Me.spr報告書07_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "境界標"
        Me.spr報告書07_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "確認の状況"
        Me.spr報告書07_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "画像登録"
        Me.spr報告書07_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書07_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書07_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書07_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr報告書07_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書07_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書07_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        StyleInfo19.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo19.Editable = True
        StyleInfo19.MaxLength = 100
        Me.spr報告書07_Sheet1.Columns.Get(0).CellType = StyleInfo19
        Me.spr報告書07_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書07_Sheet1.Columns.Get(0).Label = "点名"
        Me.spr報告書07_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書07_Sheet1.Columns.Get(0).Width = 105.0!
        StyleInfo20.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo20.Editable = True
        StyleInfo20.MaxLength = 100
        Me.spr報告書07_Sheet1.Columns.Get(1).CellType = StyleInfo20
        Me.spr報告書07_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書07_Sheet1.Columns.Get(1).Label = "境界標"
        Me.spr報告書07_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書07_Sheet1.Columns.Get(1).Width = 160.0!
        StyleInfo21.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo21.Items = New String() {"", "新設", "既存", "復元", "入替え"}
        Me.spr報告書07_Sheet1.Columns.Get(2).CellType = StyleInfo21
        Me.spr報告書07_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書07_Sheet1.Columns.Get(2).Width = 70.0!
        StyleInfo27.MaxLength = 200
        StyleInfo27.Multiline = True
        StyleInfo27.WordWrap = True
        Me.spr報告書07_Sheet1.Columns.Get(3).CellType = StyleInfo27
        Me.spr報告書07_Sheet1.Columns.Get(3).Label = "確認の状況"
        Me.spr報告書07_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書07_Sheet1.Columns.Get(3).Width = 426.0!
        StyleInfo18.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        Me.spr報告書07_Sheet1.Columns.Get(4).CellType = StyleInfo18
        Me.spr報告書07_Sheet1.Columns.Get(4).Label = "画像登録"
        Me.spr報告書07_Sheet1.Columns.Get(4).TabStop = False
        Me.spr報告書07_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書07_Sheet1.Columns.Get(4).Width = 120.0!
        Me.spr報告書07_Sheet1.Columns.Get(5).Visible = False
        Me.spr報告書07_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書07_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書07_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書07_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書07_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr報告書07_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書07_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書07_Sheet1.Rows.Get(0).Height = 40.0!
        Me.spr報告書07_Sheet1.Rows.Get(1).Height = 40.0!
        Me.spr報告書07_Sheet1.Rows.Get(2).Height = 40.0!
        Me.spr報告書07_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書07_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書07_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書07_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書07_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmd文章入力07
        '
        Me.cmd文章入力07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd文章入力07.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd文章入力07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd文章入力07.Location = New System.Drawing.Point(148, 3)
        Me.cmd文章入力07.Name = "cmd文章入力07"
        Me.cmd文章入力07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd文章入力07.Size = New System.Drawing.Size(85, 24)
        Me.cmd文章入力07.TabIndex = 82
        Me.cmd文章入力07.Text = "入力補助"
        Me.cmd文章入力07.UseVisualStyleBackColor = False
        '
        'txtその他事項
        '
        Me.txtその他事項.AcceptsReturn = True
        Me.txtその他事項.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtその他事項.BackColor = System.Drawing.SystemColors.Window
        Me.txtその他事項.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtその他事項.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtその他事項.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtその他事項.Location = New System.Drawing.Point(10, 33)
        Me.txtその他事項.MaxLength = 1000
        Me.txtその他事項.Multiline = True
        Me.txtその他事項.Name = "txtその他事項"
        Me.txtその他事項.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtその他事項.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtその他事項.Size = New System.Drawing.Size(932, 93)
        Me.txtその他事項.TabIndex = 81
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(7, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(135, 15)
        Me.Label18.TabIndex = 80
        Me.Label18.Text = "その他必要な事項"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.SplitContainer5)
        Me.TabPage5.Controls.Add(Me.spr報告書09_1)
        Me.TabPage5.Controls.Add(Me.spr報告書08)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(964, 526)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "08 区分／09 計測"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer5.Location = New System.Drawing.Point(2, 204)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Panel1MinSize = 150
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer5.Panel2MinSize = 150
        Me.SplitContainer5.Size = New System.Drawing.Size(958, 318)
        Me.SplitContainer5.SplitterDistance = 159
        Me.SplitContainer5.TabIndex = 95
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer6.Panel1.Controls.Add(Me.spr報告書09_2)
        Me.SplitContainer6.Panel1.Controls.Add(Me.cmd行追加09_2)
        Me.SplitContainer6.Panel1MinSize = 75
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.spr報告書09_3)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cmd行追加09_3)
        Me.SplitContainer6.Panel2MinSize = 75
        Me.SplitContainer6.Size = New System.Drawing.Size(958, 159)
        Me.SplitContainer6.SplitterDistance = 79
        Me.SplitContainer6.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(167, 15)
        Me.Label11.TabIndex = 80
        Me.Label11.Text = "使用した基本三角点等"
        '
        'spr報告書09_2
        '
        Me.spr報告書09_2.AccessibleDescription = "spr報告書09_2, Sheet1, Row 0, Column 0, "
        Me.spr報告書09_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.spr報告書09_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書09_2.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_2.EditModePermanent = True
        Me.spr報告書09_2.EditModeReplace = True
        Me.spr報告書09_2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書09_2.Location = New System.Drawing.Point(181, 8)
        Me.spr報告書09_2.Name = "spr報告書09_2"
        Me.spr報告書09_2.RetainSelectionBlock = False
        Me.spr報告書09_2.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書09_2_Sheet1})
        Me.spr報告書09_2.Size = New System.Drawing.Size(574, 65)
        Me.spr報告書09_2.TabIndex = 76
        Me.spr報告書09_2.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書09_2_Sheet1
        '
        Me.spr報告書09_2_Sheet1.Reset()
        Me.spr報告書09_2_Sheet1.SheetName = "Sheet1"
        Me.spr報告書09_2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書09_2_Sheet1.ColumnCount = 3
        Me.spr報告書09_2_Sheet1.RowCount = 3
        Me.spr報告書09_2_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書09_2_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_2_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_2_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr報告書09_2_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_2_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "点名"
        Me.spr報告書09_2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "等級・種別"
        Me.spr報告書09_2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "標識"
        Me.spr報告書09_2_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_2_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書09_2_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_2_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr報告書09_2_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_2_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_2_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        StyleInfo36.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo36.Editable = True
        StyleInfo36.MaxLength = 100
        Me.spr報告書09_2_Sheet1.Columns.Get(0).CellType = StyleInfo36
        Me.spr報告書09_2_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_2_Sheet1.Columns.Get(0).Label = "点名"
        Me.spr報告書09_2_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_2_Sheet1.Columns.Get(0).Width = 120.0!
        StyleInfo37.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo37.Editable = True
        StyleInfo37.MaxLength = 100
        Me.spr報告書09_2_Sheet1.Columns.Get(1).CellType = StyleInfo37
        Me.spr報告書09_2_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_2_Sheet1.Columns.Get(1).Label = "等級・種別"
        Me.spr報告書09_2_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_2_Sheet1.Columns.Get(1).Width = 200.0!
        StyleInfo38.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo38.Editable = True
        StyleInfo38.MaxLength = 100
        Me.spr報告書09_2_Sheet1.Columns.Get(2).CellType = StyleInfo38
        Me.spr報告書09_2_Sheet1.Columns.Get(2).Label = "標識"
        Me.spr報告書09_2_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_2_Sheet1.Columns.Get(2).Width = 200.0!
        Me.spr報告書09_2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書09_2_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_2_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書09_2_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_2_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr報告書09_2_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_2_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_2_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr報告書09_2_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr報告書09_2_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr報告書09_2_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書09_2_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_2_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_2_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmd行追加09_2
        '
        Me.cmd行追加09_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd行追加09_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd行追加09_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd行追加09_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd行追加09_2.Location = New System.Drawing.Point(761, 43)
        Me.cmd行追加09_2.Name = "cmd行追加09_2"
        Me.cmd行追加09_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd行追加09_2.Size = New System.Drawing.Size(120, 30)
        Me.cmd行追加09_2.TabIndex = 91
        Me.cmd行追加09_2.Text = "最終行追加"
        Me.cmd行追加09_2.UseVisualStyleBackColor = False
        '
        'spr報告書09_3
        '
        Me.spr報告書09_3.AccessibleDescription = "spr報告書09_3, Sheet1, Row 0, Column 0, "
        Me.spr報告書09_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.spr報告書09_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書09_3.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_3.EditModePermanent = True
        Me.spr報告書09_3.EditModeReplace = True
        Me.spr報告書09_3.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書09_3.Location = New System.Drawing.Point(180, 8)
        Me.spr報告書09_3.Name = "spr報告書09_3"
        Me.spr報告書09_3.RetainSelectionBlock = False
        Me.spr報告書09_3.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書09_3_Sheet1})
        Me.spr報告書09_3.Size = New System.Drawing.Size(574, 65)
        Me.spr報告書09_3.TabIndex = 77
        Me.spr報告書09_3.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書09_3_Sheet1
        '
        Me.spr報告書09_3_Sheet1.Reset()
        Me.spr報告書09_3_Sheet1.SheetName = "Sheet1"
        Me.spr報告書09_3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書09_3_Sheet1.ColumnCount = 3
        Me.spr報告書09_3_Sheet1.RowCount = 3
        Me.spr報告書09_3_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書09_3_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_3_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_3_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr報告書09_3_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_3_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_3_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_3_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "点名"
        Me.spr報告書09_3_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "名称・種別"
        Me.spr報告書09_3_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "標識"
        Me.spr報告書09_3_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_3_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書09_3_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_3_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr報告書09_3_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_3_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_3_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        StyleInfo39.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo39.Editable = True
        StyleInfo39.MaxLength = 100
        Me.spr報告書09_3_Sheet1.Columns.Get(0).CellType = StyleInfo39
        Me.spr報告書09_3_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_3_Sheet1.Columns.Get(0).Label = "点名"
        Me.spr報告書09_3_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_3_Sheet1.Columns.Get(0).Width = 120.0!
        StyleInfo40.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo40.Editable = True
        StyleInfo40.MaxLength = 100
        Me.spr報告書09_3_Sheet1.Columns.Get(1).CellType = StyleInfo40
        Me.spr報告書09_3_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_3_Sheet1.Columns.Get(1).Label = "名称・種別"
        Me.spr報告書09_3_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_3_Sheet1.Columns.Get(1).Width = 200.0!
        StyleInfo41.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        StyleInfo41.Editable = True
        StyleInfo41.MaxLength = 100
        Me.spr報告書09_3_Sheet1.Columns.Get(2).CellType = StyleInfo41
        Me.spr報告書09_3_Sheet1.Columns.Get(2).Label = "標識"
        Me.spr報告書09_3_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_3_Sheet1.Columns.Get(2).Width = 200.0!
        Me.spr報告書09_3_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書09_3_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_3_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書09_3_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_3_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr報告書09_3_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_3_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_3_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr報告書09_3_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr報告書09_3_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr報告書09_3_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書09_3_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_3_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_3_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(87, 15)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "補助基準点"
        '
        'cmd行追加09_3
        '
        Me.cmd行追加09_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd行追加09_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd行追加09_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd行追加09_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd行追加09_3.Location = New System.Drawing.Point(760, 44)
        Me.cmd行追加09_3.Name = "cmd行追加09_3"
        Me.cmd行追加09_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd行追加09_3.Size = New System.Drawing.Size(120, 30)
        Me.cmd行追加09_3.TabIndex = 92
        Me.cmd行追加09_3.Text = "最終行追加"
        Me.cmd行追加09_3.UseVisualStyleBackColor = False
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer7.Panel1.Controls.Add(Me.spr報告書09_4)
        Me.SplitContainer7.Panel1.Controls.Add(Me.cmd行追加09_4)
        Me.SplitContainer7.Panel1MinSize = 75
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.cmb画像出力サイズ09)
        Me.SplitContainer7.Panel2.Controls.Add(Me.画像出力サイズ09)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer7.Panel2.Controls.Add(Me.cmd文章入力09)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer7.Panel2.Controls.Add(Me.cmd画像登録09)
        Me.SplitContainer7.Panel2.Controls.Add(Me.txt測量不能理由)
        Me.SplitContainer7.Panel2MinSize = 75
        Me.SplitContainer7.Size = New System.Drawing.Size(958, 156)
        Me.SplitContainer7.SplitterDistance = 75
        Me.SplitContainer7.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(87, 15)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "恒久的地物"
        '
        'spr報告書09_4
        '
        Me.spr報告書09_4.AccessibleDescription = "spr報告書09_4, Sheet1, Row 0, Column 0, "
        Me.spr報告書09_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.spr報告書09_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書09_4.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_4.EditModePermanent = True
        Me.spr報告書09_4.EditModeReplace = True
        Me.spr報告書09_4.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書09_4.Location = New System.Drawing.Point(180, 7)
        Me.spr報告書09_4.Name = "spr報告書09_4"
        Me.spr報告書09_4.RetainSelectionBlock = False
        Me.spr報告書09_4.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_4.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書09_4_Sheet1})
        Me.spr報告書09_4.Size = New System.Drawing.Size(574, 65)
        Me.spr報告書09_4.TabIndex = 78
        Me.spr報告書09_4.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書09_4_Sheet1
        '
        Me.spr報告書09_4_Sheet1.Reset()
        Me.spr報告書09_4_Sheet1.SheetName = "Sheet1"
        Me.spr報告書09_4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書09_4_Sheet1.ColumnCount = 3
        Me.spr報告書09_4_Sheet1.RowCount = 3
        Me.spr報告書09_4_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書09_4_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_4_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_4_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr報告書09_4_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_4_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_4_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_4_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "点名"
        Me.spr報告書09_4_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "名称・種別"
        Me.spr報告書09_4_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "地物の名称"
    End Sub

End Class
