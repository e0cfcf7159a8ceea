Partial Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim CellBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CellBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CellBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CellBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver))
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType12 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType16 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType17 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType19 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType20 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType21 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CellBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver))
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CheckBoxCellType22 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType23 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType24 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType25 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType26 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType27 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType28 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType29 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType30 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType31 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType32 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType33 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType34 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType35 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType36 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType37 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CellBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver))
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CheckBoxCellType38 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType39 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType40 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType41 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType42 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType43 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType44 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType45 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CellBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim GeneralCellType11 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        '
        'spr報告書03_Sheet1
        '
        Me.spr報告書03_Sheet1.Cells.Get(26, 6).Border = CellBorder21
        Me.spr報告書03_Sheet1.Cells.Get(26, 6).CellType = TextCellType22
        Me.spr報告書03_Sheet1.Cells.Get(26, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03_Sheet1.Cells.Get(26, 6).Locked = True
        Me.spr報告書03_Sheet1.Cells.Get(26, 6).Value = "確認日"
        Me.spr報告書03_Sheet1.Cells.Get(26, 7).Border = CellBorder22
        TextCellType23.MaxLength = 100
        Me.spr報告書03_Sheet1.Cells.Get(26, 7).CellType = TextCellType23
        Me.spr報告書03_Sheet1.Cells.Get(26, 7).ColumnSpan = 4
        Me.spr報告書03_Sheet1.Cells.Get(26, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03_Sheet1.Cells.Get(26, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Cells.Get(26, 8).Border = CellBorder23
        Me.spr報告書03_Sheet1.Cells.Get(26, 9).Border = CellBorder24
        Me.spr報告書03_Sheet1.Cells.Get(26, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03_Sheet1.Cells.Get(26, 11).Border = CellBorder25
        CheckBoxCellType6.Caption = "立会日と同一"
        Me.spr報告書03_Sheet1.Cells.Get(26, 11).CellType = CheckBoxCellType6
        Me.spr報告書03_Sheet1.Cells.Get(26, 11).ColumnSpan = 3
        Me.spr報告書03_Sheet1.Cells.Get(26, 11).TabStop = True
        CheckBoxCellType7.Caption = "立会日と同一"
        Me.spr報告書03_Sheet1.Cells.Get(26, 12).CellType = CheckBoxCellType7
        Me.spr報告書03_Sheet1.Cells.Get(26, 12).Locked = True
        Me.spr報告書03_Sheet1.Cells.Get(26, 13).Border = CellBorder26
        Me.spr報告書03_Sheet1.Cells.Get(27, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03_Sheet1.Cells.Get(27, 0).TabStop = False
        Me.spr報告書03_Sheet1.Cells.Get(27, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        TextCellType24.MaxLength = 1000
        TextCellType24.Multiline = True
        TextCellType24.WordWrap = True
        Me.spr報告書03_Sheet1.Cells.Get(27, 2).CellType = TextCellType24
        Me.spr報告書03_Sheet1.Cells.Get(27, 2).ColumnSpan = 12
        Me.spr報告書03_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        Me.spr報告書03_Sheet1.ColumnHeader.Visible = False
        TextCellType25.MaxLength = 20
        TextCellType25.Multiline = True
        TextCellType25.WordWrap = True
        Me.spr報告書03_Sheet1.Columns.Get(0).CellType = TextCellType25
        Me.spr報告書03_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(0).TabStop = False
        Me.spr報告書03_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(0).Width = 80.0!
        TextCellType26.WordWrap = True
        Me.spr報告書03_Sheet1.Columns.Get(1).CellType = TextCellType26
        Me.spr報告書03_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(1).Width = 160.0!
        Me.spr報告書03_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(2).Width = 75.0!
        Me.spr報告書03_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(3).Width = 100.0!
        TextCellType27.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        Me.spr報告書03_Sheet1.Columns.Get(4).CellType = TextCellType27
        Me.spr報告書03_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書03_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(4).Width = 15.0!
        Me.spr報告書03_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(5).Width = 85.0!
        Me.spr報告書03_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書03_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(6).Width = 75.0!
        Me.spr報告書03_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(7).Width = 25.0!
        Me.spr報告書03_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(8).Width = 15.0!
        Me.spr報告書03_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(9).Width = 85.0!
        Me.spr報告書03_Sheet1.Columns.Get(10).Width = 75.0!
        Me.spr報告書03_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(11).Width = 10.0!
        Me.spr報告書03_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(12).Width = 100.0!
        Me.spr報告書03_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書03_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_Sheet1.Columns.Get(13).Width = 16.0!
        Me.spr報告書03_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書03_Sheet1.RowHeader.Visible = False
        Me.spr報告書03_Sheet1.Rows.Get(13).Height = 40.0!
        Me.spr報告書03_Sheet1.Rows.Get(27).Height = 40.0!
        Me.spr報告書03_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spr報告書03_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(175, 15)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "03 所有権登記名義人等"
        '
        'cmd行追加04
        '
        Me.cmd行追加04.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd行追加04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd行追加04.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd行追加04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd行追加04.Location = New System.Drawing.Point(10, 109)
        Me.cmd行追加04.Name = "cmd行追加04"
        Me.cmd行追加04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd行追加04.Size = New System.Drawing.Size(120, 30)
        Me.cmd行追加04.TabIndex = 72
        Me.cmd行追加04.Text = "最終行追加"
        Me.cmd行追加04.UseVisualStyleBackColor = False
        '
        'spr報告書04
        '
        Me.spr報告書04.AccessibleDescription = "spr報告書04, Sheet1, Row 0, Column 0, "
        Me.spr報告書04.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書04.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書04.EditModePermanent = True
        Me.spr報告書04.EditModeReplace = True
        Me.spr報告書04.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書04.Location = New System.Drawing.Point(10, 21)
        Me.spr報告書04.Name = "spr報告書04"
        Me.spr報告書04.RetainSelectionBlock = False
        Me.spr報告書04.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書04.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書04_Sheet1})
        Me.spr報告書04.Size = New System.Drawing.Size(935, 84)
        Me.spr報告書04.TabIndex = 71
        Me.spr報告書04.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書04_Sheet1
        '
        Me.spr報告書04_Sheet1.Reset()
        Me.spr報告書04_Sheet1.SheetName = "Sheet1"
        Me.spr報告書04_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書04_Sheet1.ColumnCount = 5
        Me.spr報告書04_Sheet1.RowCount = 3
        Me.spr報告書04_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書04_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書04_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書04_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr報告書04_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書04_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書04_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書04_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "申請番号"
        Me.spr報告書04_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "地番"
        Me.spr報告書04_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "原因日付"
        Me.spr報告書04_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "原因"
        Me.spr報告書04_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "登記原因及びその日付の具体的判断理由"
        Me.spr報告書04_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書04_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書04_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書04_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr報告書04_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書04_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書04_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        TextCellType28.MaxLength = 100
        TextCellType28.Multiline = True
        TextCellType28.WordWrap = True
        Me.spr報告書04_Sheet1.Columns.Get(0).CellType = TextCellType28
        Me.spr報告書04_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(0).Label = "申請番号"
        Me.spr報告書04_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(0).Width = 80.0!
        TextCellType29.MaxLength = 20
        TextCellType29.Multiline = True
        TextCellType29.WordWrap = True
        Me.spr報告書04_Sheet1.Columns.Get(1).CellType = TextCellType29
        Me.spr報告書04_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(1).Label = "地番"
        Me.spr報告書04_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(1).Width = 80.0!
        TextCellType30.MaxLength = 1000
        TextCellType30.Multiline = True
        TextCellType30.WordWrap = True
        Me.spr報告書04_Sheet1.Columns.Get(2).CellType = TextCellType30
        Me.spr報告書04_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(2).Label = "原因日付"
        Me.spr報告書04_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(2).Width = 200.0!
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType3.Editable = True
        ComboBoxCellType3.MaxLength = 100
        Me.spr報告書04_Sheet1.Columns.Get(3).CellType = ComboBoxCellType3
        Me.spr報告書04_Sheet1.Columns.Get(3).Label = "原因"
        Me.spr報告書04_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(3).Width = 120.0!
        TextCellType31.MaxLength = 1000
        TextCellType31.Multiline = True
        TextCellType31.WordWrap = True
        Me.spr報告書04_Sheet1.Columns.Get(4).CellType = TextCellType31
        Me.spr報告書04_Sheet1.Columns.Get(4).Label = "登記原因及びその日付の具体的判断理由"
        Me.spr報告書04_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書04_Sheet1.Columns.Get(4).Width = 401.0!
        Me.spr報告書04_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書04_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書04_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書04_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書04_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr報告書04_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書04_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書04_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書04_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書04_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書04_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書04_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(7, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(191, 15)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "04 登記原因及びその日付"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(964, 526)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "05 資料／06 分析"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.spr報告書05)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer3.Panel1MinSize = 100
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmd行追加06)
        Me.SplitContainer3.Panel2.Controls.Add(Me.spr報告書06)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer3.Panel2MinSize = 100
        Me.SplitContainer3.Size = New System.Drawing.Size(958, 519)
        Me.SplitContainer3.SplitterDistance = 342
        Me.SplitContainer3.TabIndex = 73
        '
        'spr報告書05
        '
        Me.spr報告書05.AccessibleDescription = "spr報告書05, Sheet1, Row 0, Column 0, 登記所資料"
        Me.spr報告書05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書05.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書05.EditModePermanent = True
        Me.spr報告書05.EditModeReplace = True
        Me.spr報告書05.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書05.Location = New System.Drawing.Point(10, 25)
        Me.spr報告書05.Name = "spr報告書05"
        Me.spr報告書05.RetainSelectionBlock = False
        Me.spr報告書05.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書05.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書05_Sheet1})
        Me.spr報告書05.Size = New System.Drawing.Size(935, 307)
        Me.spr報告書05.TabIndex = 71
        Me.spr報告書05.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書05_Sheet1
        '
        Me.spr報告書05_Sheet1.Reset()
        Me.spr報告書05_Sheet1.SheetName = "Sheet1"
        Me.spr報告書05_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書05_Sheet1.ColumnCount = 5
        Me.spr報告書05_Sheet1.RowCount = 39
        Me.spr報告書05_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(0, 0).Border = CellBorder27
        TextCellType32.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spr報告書05_Sheet1.Cells.Get(0, 0).CellType = TextCellType32
        Me.spr報告書05_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr報告書05_Sheet1.Cells.Get(0, 0).Locked = True
        Me.spr報告書05_Sheet1.Cells.Get(0, 0).RowSpan = 14
        Me.spr報告書05_Sheet1.Cells.Get(0, 0).Value = "登記所資料"
        Me.spr報告書05_Sheet1.Cells.Get(0, 2).CellType = CheckBoxCellType8
        Me.spr報告書05_Sheet1.Cells.Get(0, 2).Value = False
        Me.spr報告書05_Sheet1.Cells.Get(0, 3).Value = "土地登記記録"
        Me.spr報告書05_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(1, 2).CellType = CheckBoxCellType9
        Me.spr報告書05_Sheet1.Cells.Get(1, 3).Value = "土地閉鎖登記記録・閉鎖登記簿"
        Me.spr報告書05_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(2, 2).CellType = CheckBoxCellType10
        Me.spr報告書05_Sheet1.Cells.Get(2, 3).Value = "建物登記記録"
        Me.spr報告書05_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(3, 2).CellType = CheckBoxCellType11
        Me.spr報告書05_Sheet1.Cells.Get(3, 3).Value = "建物閉鎖登記記録・閉鎖登記簿"
        Me.spr報告書05_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(4, 2).CellType = CheckBoxCellType12
        Me.spr報告書05_Sheet1.Cells.Get(4, 3).Value = "地図"
        Me.spr報告書05_Sheet1.Cells.Get(5, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(5, 2).CellType = CheckBoxCellType13
        Me.spr報告書05_Sheet1.Cells.Get(5, 3).Value = "地図に準ずる図面"
        Me.spr報告書05_Sheet1.Cells.Get(6, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(6, 2).CellType = CheckBoxCellType14
        Me.spr報告書05_Sheet1.Cells.Get(6, 3).Value = "閉鎖地図及び閉鎖地図に準ずる図面"
        Me.spr報告書05_Sheet1.Cells.Get(7, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(7, 2).CellType = CheckBoxCellType15
        Me.spr報告書05_Sheet1.Cells.Get(7, 3).Value = "地積測量図・土地所在図"
        Me.spr報告書05_Sheet1.Cells.Get(8, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(8, 2).CellType = CheckBoxCellType16
        Me.spr報告書05_Sheet1.Cells.Get(8, 3).Value = "筆界特定関係資料等"
        Me.spr報告書05_Sheet1.Cells.Get(9, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(9, 2).CellType = CheckBoxCellType17
        Me.spr報告書05_Sheet1.Cells.Get(9, 3).Value = "旧土地台帳"
        Me.spr報告書05_Sheet1.Cells.Get(10, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(10, 2).CellType = CheckBoxCellType18
        Me.spr報告書05_Sheet1.Cells.Get(10, 3).Value = "旧土地台帳附属地図（和紙公図）"
        Me.spr報告書05_Sheet1.Cells.Get(11, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(11, 2).CellType = CheckBoxCellType19
        Me.spr報告書05_Sheet1.Cells.Get(11, 3).Value = "基準点成果"
        Me.spr報告書05_Sheet1.Cells.Get(12, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(12, 2).CellType = CheckBoxCellType20
        Me.spr報告書05_Sheet1.Cells.Get(12, 3).Value = "その他"
        Me.spr報告書05_Sheet1.Cells.Get(13, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(13, 2).CellType = CheckBoxCellType21
        Me.spr報告書05_Sheet1.Cells.Get(13, 3).Value = "その他"
        Me.spr報告書05_Sheet1.Cells.Get(14, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(14, 0).Border = CellBorder28
        TextCellType33.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spr報告書05_Sheet1.Cells.Get(14, 0).CellType = TextCellType33
        Me.spr報告書05_Sheet1.Cells.Get(14, 0).Locked = True
        Me.spr報告書05_Sheet1.Cells.Get(14, 0).RowSpan = 16
        Me.spr報告書05_Sheet1.Cells.Get(14, 0).Value = "官公署等資料"
        Me.spr報告書05_Sheet1.Cells.Get(14, 2).CellType = CheckBoxCellType22
        Me.spr報告書05_Sheet1.Cells.Get(14, 3).Value = "台帳申告書写し"
        Me.spr報告書05_Sheet1.Cells.Get(15, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(15, 2).CellType = CheckBoxCellType23
        Me.spr報告書05_Sheet1.Cells.Get(15, 3).Value = "地籍図等"
        Me.spr報告書05_Sheet1.Cells.Get(16, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(16, 2).CellType = CheckBoxCellType24
        Me.spr報告書05_Sheet1.Cells.Get(16, 3).Value = "国土調査等関係資料"
        Me.spr報告書05_Sheet1.Cells.Get(17, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(17, 2).CellType = CheckBoxCellType25
        Me.spr報告書05_Sheet1.Cells.Get(17, 3).Value = "道路台帳"
        Me.spr報告書05_Sheet1.Cells.Get(18, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(18, 2).CellType = CheckBoxCellType26
        Me.spr報告書05_Sheet1.Cells.Get(18, 3).Value = "道路台帳附属地図"
        Me.spr報告書05_Sheet1.Cells.Get(19, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(19, 2).CellType = CheckBoxCellType27
        Me.spr報告書05_Sheet1.Cells.Get(19, 3).Value = "道路境界確定図等"
        Me.spr報告書05_Sheet1.Cells.Get(20, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(20, 2).CellType = CheckBoxCellType28
        Me.spr報告書05_Sheet1.Cells.Get(20, 3).Value = "法定外公共物確定協議書等"
        Me.spr報告書05_Sheet1.Cells.Get(21, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(21, 2).CellType = CheckBoxCellType29
        Me.spr報告書05_Sheet1.Cells.Get(21, 3).Value = "公共用地払下げ図面等"
        Me.spr報告書05_Sheet1.Cells.Get(22, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(22, 2).CellType = CheckBoxCellType30
        Me.spr報告書05_Sheet1.Cells.Get(22, 3).Value = "河川法の適用河川境界承認図等"
        Me.spr報告書05_Sheet1.Cells.Get(23, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(23, 2).CellType = CheckBoxCellType31
        Me.spr報告書05_Sheet1.Cells.Get(23, 3).Value = "換地確定図"
        Me.spr報告書05_Sheet1.Cells.Get(24, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(24, 2).CellType = CheckBoxCellType32
        Me.spr報告書05_Sheet1.Cells.Get(24, 3).Value = "戦災復興区画整理図"
        Me.spr報告書05_Sheet1.Cells.Get(25, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(25, 2).CellType = CheckBoxCellType33
        Me.spr報告書05_Sheet1.Cells.Get(25, 3).Value = "空中写真"
        Me.spr報告書05_Sheet1.Cells.Get(26, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(26, 2).CellType = CheckBoxCellType34
        Me.spr報告書05_Sheet1.Cells.Get(26, 3).Value = "農業委員会の許可書等"
        Me.spr報告書05_Sheet1.Cells.Get(27, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(27, 2).CellType = CheckBoxCellType35
        Me.spr報告書05_Sheet1.Cells.Get(27, 3).Value = "基準点成果"
        Me.spr報告書05_Sheet1.Cells.Get(28, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(28, 2).CellType = CheckBoxCellType36
        Me.spr報告書05_Sheet1.Cells.Get(28, 3).Value = "その他"
        Me.spr報告書05_Sheet1.Cells.Get(29, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(29, 2).CellType = CheckBoxCellType37
        Me.spr報告書05_Sheet1.Cells.Get(29, 3).Value = "その他"
        Me.spr報告書05_Sheet1.Cells.Get(30, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(30, 0).Border = CellBorder29
        TextCellType34.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spr報告書05_Sheet1.Cells.Get(30, 0).CellType = TextCellType34
        Me.spr報告書05_Sheet1.Cells.Get(30, 0).Locked = True
        Me.spr報告書05_Sheet1.Cells.Get(30, 0).RowSpan = 8
        Me.spr報告書05_Sheet1.Cells.Get(30, 0).Value = "その他の事実等"
        Me.spr報告書05_Sheet1.Cells.Get(30, 2).CellType = CheckBoxCellType38
        Me.spr報告書05_Sheet1.Cells.Get(30, 3).Value = "地形地物：段差・石垣・のり地・崖・沢・道路・水路・尾根・谷・その他"
        Me.spr報告書05_Sheet1.Cells.Get(31, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(31, 2).CellType = CheckBoxCellType39
        Me.spr報告書05_Sheet1.Cells.Get(31, 3).Value = "工作物：境界標識・土留め・ブロック塀・コンクリート擁壁・その他"
        Me.spr報告書05_Sheet1.Cells.Get(32, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(32, 2).CellType = CheckBoxCellType40
        Me.spr報告書05_Sheet1.Cells.Get(32, 3).Value = "筆界確認書，立会証明書等"
        Me.spr報告書05_Sheet1.Cells.Get(33, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(33, 2).CellType = CheckBoxCellType41
        Me.spr報告書05_Sheet1.Cells.Get(33, 3).Value = "売渡図面"
        Me.spr報告書05_Sheet1.Cells.Get(34, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(34, 2).CellType = CheckBoxCellType42
        Me.spr報告書05_Sheet1.Cells.Get(34, 3).Value = "承諾書"
        Me.spr報告書05_Sheet1.Cells.Get(35, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(35, 2).CellType = CheckBoxCellType43
        Me.spr報告書05_Sheet1.Cells.Get(35, 3).Value = "証言"
        Me.spr報告書05_Sheet1.Cells.Get(36, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(36, 2).CellType = CheckBoxCellType44
        Me.spr報告書05_Sheet1.Cells.Get(36, 3).Value = "その他"
        Me.spr報告書05_Sheet1.Cells.Get(37, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(37, 2).CellType = CheckBoxCellType45
        Me.spr報告書05_Sheet1.Cells.Get(37, 3).Value = "その他"
        Me.spr報告書05_Sheet1.Cells.Get(38, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書05_Sheet1.Cells.Get(38, 0).Border = CellBorder30
        Me.spr報告書05_Sheet1.Cells.Get(38, 0).CellType = TextCellType35
        Me.spr報告書05_Sheet1.Cells.Get(38, 0).Locked = True
        Me.spr報告書05_Sheet1.Cells.Get(38, 0).Value = "原本確認結果"
        TextCellType36.MaxLength = 1000
        TextCellType36.Multiline = True
        TextCellType36.WordWrap = True
        Me.spr報告書05_Sheet1.Cells.Get(38, 1).CellType = TextCellType36
        Me.spr報告書05_Sheet1.Cells.Get(38, 1).ColumnSpan = 4
        Me.spr報告書05_Sheet1.Cells.Get(38, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書05_Sheet1.Cells.Get(38, 4).CellType = GeneralCellType11
        Me.spr報告書05_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "資料等区分"
        Me.spr報告書05_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "資料等番号"
        Me.spr報告書05_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = " "
        Me.spr報告書05_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "資料等名"
        Me.spr報告書05_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "補足"
        Me.spr報告書05_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        Me.spr報告書05_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書05_Sheet1.Columns.Get(0).Label = "資料等区分"
        Me.spr報告書05_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書05_Sheet1.Columns.Get(0).Width = 98.0!
        TextCellType37.MaxLength = 20
        Me.spr報告書05_Sheet1.Columns.Get(1).CellType = TextCellType37
        Me.spr報告書05_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書05_Sheet1.Columns.Get(1).Label = "資料等番号"
        Me.spr報告書05_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書05_Sheet1.Columns.Get(1).Width = 100.0!
        Me.spr報告書05_Sheet1.Columns.Get(2).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        TextCellType38.WordWrap = True
        Me.spr報告書05_Sheet1.Columns.Get(2).CellType = TextCellType38
        Me.spr報告書05_Sheet1.Columns.Get(2).Label = " "
        Me.spr報告書05_Sheet1.Columns.Get(2).TabStop = True
        Me.spr報告書05_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書05_Sheet1.Columns.Get(2).Width = 18.0!
        TextCellType39.MaxLength = 100
        TextCellType39.WordWrap = True
        Me.spr報告書05_Sheet1.Columns.Get(3).CellType = TextCellType39
        Me.spr報告書05_Sheet1.Columns.Get(3).Label = "資料等名"
        Me.spr報告書05_Sheet1.Columns.Get(3).TabStop = True
        Me.spr報告書05_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書05_Sheet1.Columns.Get(3).Width = 400.0!
        TextCellType40.MaxLength = 100
        TextCellType40.WordWrap = True
        Me.spr報告書05_Sheet1.Columns.Get(4).CellType = TextCellType40
        Me.spr報告書05_Sheet1.Columns.Get(4).Label = "補足"
        Me.spr報告書05_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書05_Sheet1.Columns.Get(4).Width = 300.0!
        Me.spr報告書05_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書05_Sheet1.RowHeader.Visible = False
        Me.spr報告書05_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr報告書05_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr報告書05_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr報告書05_Sheet1.Rows.Get(38).Height = 40.0!
        Me.spr報告書05_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(7, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(607, 15)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "05 調査資料・証言・事実等　※補足欄に入力した内容は括弧書きで出力されます。"
        '
        'cmd行追加06
        '
        Me.cmd行追加06.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd行追加06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd行追加06.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd行追加06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd行追加06.Location = New System.Drawing.Point(10, 137)
        Me.cmd行追加06.Name = "cmd行追加06"
        Me.cmd行追加06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd行追加06.Size = New System.Drawing.Size(120, 30)
        Me.cmd行追加06.TabIndex = 75
        Me.cmd行追加06.Text = "最終行追加"
        Me.cmd行追加06.UseVisualStyleBackColor = False
        '
        'spr報告書06
        '
        Me.spr報告書06.AccessibleDescription = "spr報告書06, Sheet1, Row 0, Column 0, "
        Me.spr報告書06.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書06.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書06.EditModePermanent = True
        Me.spr報告書06.EditModeReplace = True
        Me.spr報告書06.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書06.Location = New System.Drawing.Point(10, 21)
        Me.spr報告書06.Name = "spr報告書06"
        Me.spr報告書06.RetainSelectionBlock = False
        Me.spr報告書06.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書06.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書06_Sheet1})
        Me.spr報告書06.Size = New System.Drawing.Size(935, 112)
        Me.spr報告書06.TabIndex = 74
        Me.spr報告書06.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書06_Sheet1
        '
        Me.spr報告書06_Sheet1.Reset()
        Me.spr報告書06_Sheet1.SheetName = "Sheet1"
        Me.spr報告書06_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書06_Sheet1.ColumnCount = 7
        Me.spr報告書06_Sheet1.RowCount = 3
        Me.spr報告書06_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書06_Sheet1.Cells.Get(0, 4).Value = ""
        Me.spr報告書06_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書06_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書06_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr報告書06_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書06_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
    End Sub

End Class
