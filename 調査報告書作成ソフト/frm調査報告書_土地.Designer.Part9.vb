Partial Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim ComboBoxCellType4 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim ComboBoxCellType5 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim ComboBoxCellType6 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType12 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim ComboBoxCellType7 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType16 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType17 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(236, 241, 249)))
        Dim CheckBoxCellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CheckBoxCellType19 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim ComboBoxCellType8 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType20 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType21 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(236, 241, 249)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Me.spr報告書09_4_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_4_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書09_4_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_4_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr報告書09_4_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_4_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_4_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.Editable = True
        ComboBoxCellType1.MaxLength = 100
        Me.spr報告書09_4_Sheet1.Columns.Get(0).CellType = ComboBoxCellType1
        Me.spr報告書09_4_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_4_Sheet1.Columns.Get(0).Label = "点名"
        Me.spr報告書09_4_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_4_Sheet1.Columns.Get(0).Width = 120.0!
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType2.Editable = True
        ComboBoxCellType2.MaxLength = 100
        Me.spr報告書09_4_Sheet1.Columns.Get(1).CellType = ComboBoxCellType2
        Me.spr報告書09_4_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_4_Sheet1.Columns.Get(1).Label = "名称・種別"
        Me.spr報告書09_4_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_4_Sheet1.Columns.Get(1).Width = 200.0!
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType3.Editable = True
        ComboBoxCellType3.MaxLength = 100
        Me.spr報告書09_4_Sheet1.Columns.Get(2).CellType = ComboBoxCellType3
        Me.spr報告書09_4_Sheet1.Columns.Get(2).Label = "地物の名称"
        Me.spr報告書09_4_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_4_Sheet1.Columns.Get(2).Width = 200.0!
        Me.spr報告書09_4_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書09_4_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_4_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書09_4_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_4_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr報告書09_4_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_4_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_4_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr報告書09_4_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr報告書09_4_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr報告書09_4_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書09_4_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_4_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_4_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmd行追加09_4
        '
        Me.cmd行追加09_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd行追加09_4.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.cmd行追加09_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd行追加09_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd行追加09_4.Location = New System.Drawing.Point(761, 42)
        Me.cmd行追加09_4.Name = "cmd行追加09_4"
        Me.cmd行追加09_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd行追加09_4.Size = New System.Drawing.Size(120, 30)
        Me.cmd行追加09_4.TabIndex = 93
        Me.cmd行追加09_4.Text = "最終行追加"
        Me.cmd行追加09_4.UseVisualStyleBackColor = False
        '
        'cmb画像出力サイズ09
        '
        Me.cmb画像出力サイズ09.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb画像出力サイズ09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb画像出力サイズ09.FormattingEnabled = True
        Me.cmb画像出力サイズ09.Items.AddRange(New Object() {"標準", "横長（２×１）", "縦長（１×２）", "特大（２×２）"})
        Me.cmb画像出力サイズ09.Location = New System.Drawing.Point(726, 45)
        Me.cmb画像出力サイズ09.Name = "cmb画像出力サイズ09"
        Me.cmb画像出力サイズ09.Size = New System.Drawing.Size(142, 23)
        Me.cmb画像出力サイズ09.TabIndex = 100
        '
        '画像出力サイズ09
        '
        Me.画像出力サイズ09.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.画像出力サイズ09.AutoSize = True
        Me.画像出力サイズ09.Location = New System.Drawing.Point(601, 48)
        Me.画像出力サイズ09.Name = "画像出力サイズ09"
        Me.画像出力サイズ09.Size = New System.Drawing.Size(119, 15)
        Me.画像出力サイズ09.TabIndex = 99
        Me.画像出力サイズ09.Text = "画像出力サイズ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(167, 30)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "基本三角点等に基づく" & vbCrLf & "測量ができない理由"
        '
        'cmd文章入力09
        '
        Me.cmd文章入力09.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.cmd文章入力09.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd文章入力09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd文章入力09.Location = New System.Drawing.Point(89, 42)
        Me.cmd文章入力09.Name = "cmd文章入力09"
        Me.cmd文章入力09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd文章入力09.Size = New System.Drawing.Size(85, 24)
        Me.cmd文章入力09.TabIndex = 94
        Me.cmd文章入力09.Text = "入力補助"
        Me.cmd文章入力09.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(601, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(119, 15)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "遠景／近景画像"
        '
        'cmd画像登録09
        '
        Me.cmd画像登録09.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd画像登録09.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.cmd画像登録09.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd画像登録09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd画像登録09.Location = New System.Drawing.Point(726, 9)
        Me.cmd画像登録09.Name = "cmd画像登録09"
        Me.cmd画像登録09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd画像登録09.Size = New System.Drawing.Size(222, 30)
        Me.cmd画像登録09.TabIndex = 85
        Me.cmd画像登録09.Text = "画像登録（ファイルなし）"
        Me.cmd画像登録09.UseVisualStyleBackColor = False
        '
        'txt測量不能理由
        '
        Me.txt測量不能理由.AcceptsReturn = True
        Me.txt測量不能理由.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt測量不能理由.BackColor = System.Drawing.SystemColors.Window
        Me.txt測量不能理由.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt測量不能理由.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt測量不能理由.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt測量不能理由.Location = New System.Drawing.Point(180, 9)
        Me.txt測量不能理由.MaxLength = 1000
        Me.txt測量不能理由.Multiline = True
        Me.txt測量不能理由.Name = "txt測量不能理由"
        Me.txt測量不能理由.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt測量不能理由.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt測量不能理由.Size = New System.Drawing.Size(415, 62)
        Me.txt測量不能理由.TabIndex = 88
        '
        'spr報告書09_1
        '
        Me.spr報告書09_1.AccessibleDescription = "spr報告書09_1, Sheet1, Row 0, Column 0, "
        Me.spr報告書09_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書09_1.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_1.EditModePermanent = True
        Me.spr報告書09_1.EditModeReplace = True
        Me.spr報告書09_1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr報告書09_1.Location = New System.Drawing.Point(13, 91)
        Me.spr報告書09_1.Name = "spr報告書09_1"
        Me.spr報告書09_1.RetainSelectionBlock = False
        Me.spr報告書09_1.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書09_1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書09_1_Sheet1})
        Me.spr報告書09_1.Size = New System.Drawing.Size(937, 102)
        Me.spr報告書09_1.TabIndex = 75
        Me.spr報告書09_1.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.spr報告書09_1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spr報告書09_1_Sheet1
        '
        Me.spr報告書09_1_Sheet1.Reset()
        Me.spr報告書09_1_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr報告書09_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書09_1_Sheet1.ColumnCount = 10
        Me.spr報告書09_1_Sheet1.RowCount = 5
        Me.spr報告書09_1_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(198, 215, 238), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 0).Border = ComplexBorder1
        CheckBoxCellType1.Caption = "世界測地系"
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 0).CellType = CheckBoxCellType1
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        CheckBoxCellType2.Caption = "変換パラメータ　（"
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 2).CellType = CheckBoxCellType2
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 2).ColumnSpan = 2
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 4).Border = ComplexBorder2
        ComboBoxCellType4.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType4.Editable = True
        ComboBoxCellType4.MaxLength = 100
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 4).CellType = ComboBoxCellType4
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 4).ColumnSpan = 2
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 6).Border = ComplexBorder3
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 6).Locked = True
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 6).Value = "）"
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        CheckBoxCellType3.Caption = "任意座標（"
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 7).CellType = CheckBoxCellType3
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 8).Border = ComplexBorder4
        ComboBoxCellType5.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType5.Editable = True
        ComboBoxCellType5.MaxLength = 100
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 8).CellType = ComboBoxCellType5
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 9).Locked = True
        Me.spr報告書09_1_Sheet1.Cells.Get(0, 9).Value = "）"
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 0).Border = ComplexBorder5
        CheckBoxCellType4.Caption = "TS"
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 0).CellType = CheckBoxCellType4
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 1).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 1).Border = ComplexBorder6
        CheckBoxCellType5.Caption = "GNSS"
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 1).CellType = CheckBoxCellType5
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        CheckBoxCellType6.Caption = "その他（"
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 2).CellType = CheckBoxCellType6
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 3).Border = ComplexBorder7
        ComboBoxCellType6.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType6.Editable = True
        ComboBoxCellType6.MaxLength = 100
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 3).CellType = ComboBoxCellType6
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 3).ColumnSpan = 2
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 5).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 5).ColumnSpan = 5
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 5).Locked = True
        Me.spr報告書09_1_Sheet1.Cells.Get(1, 5).Value = "）"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 0).Border = ComplexBorder8
        CheckBoxCellType7.Caption = "放射"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 0).CellType = CheckBoxCellType7
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 1).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 1).Border = ComplexBorder9
        CheckBoxCellType8.Caption = "結合"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 1).CellType = CheckBoxCellType8
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 2).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 2).Border = ComplexBorder10
        CheckBoxCellType9.Caption = "閉合"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 2).CellType = CheckBoxCellType9
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 3).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 3).Border = ComplexBorder11
        CheckBoxCellType10.Caption = "交会"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 3).CellType = CheckBoxCellType10
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 4).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 4).Border = ComplexBorder12
        CheckBoxCellType11.Caption = "単回"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 4).CellType = CheckBoxCellType11
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 5).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 5).Border = ComplexBorder13
        CheckBoxCellType12.Caption = "対回"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 5).CellType = CheckBoxCellType12
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 6).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 6).Border = ComplexBorder14
        CheckBoxCellType13.Caption = "平均"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 6).CellType = CheckBoxCellType13
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 7).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 7).Border = ComplexBorder15
        CheckBoxCellType14.Caption = "その他　（"
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 7).CellType = CheckBoxCellType14
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 8).Border = ComplexBorder16
        ComboBoxCellType7.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType7.Editable = True
        ComboBoxCellType7.MaxLength = 100
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 8).CellType = ComboBoxCellType7
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 9).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 9).Border = ComplexBorder17
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 9).Locked = True
        Me.spr報告書09_1_Sheet1.Cells.Get(2, 9).Value = "）"
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 0).Border = ComplexBorder18
        CheckBoxCellType15.Caption = "スタティック"
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 0).CellType = CheckBoxCellType15
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 0).ColumnSpan = 2
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 1).Border = ComplexBorder19
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 2).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 2).Border = ComplexBorder20
        CheckBoxCellType16.Caption = "短縮スタティック"
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 2).CellType = CheckBoxCellType16
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 2).ColumnSpan = 2
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 3).Border = ComplexBorder21
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 4).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 4).Border = ComplexBorder22
        CheckBoxCellType17.Caption = "RTK"
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 4).CellType = CheckBoxCellType17
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 5).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 5).Border = ComplexBorder23
        CheckBoxCellType18.Caption = "ネットワーク型RTK"
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 5).CellType = CheckBoxCellType18
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 5).ColumnSpan = 2
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 7).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        CheckBoxCellType19.Caption = "その他　（"
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 7).CellType = CheckBoxCellType19
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 8).Border = ComplexBorder24
        ComboBoxCellType8.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType8.Editable = True
        ComboBoxCellType8.MaxLength = 100
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 8).CellType = ComboBoxCellType8
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 9).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 9).Locked = True
        Me.spr報告書09_1_Sheet1.Cells.Get(3, 9).Value = "）"
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 0).Border = ComplexBorder25
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 0).ColumnSpan = 3
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 3).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 3).Locked = True
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 3).Value = "～"
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 4).Border = ComplexBorder26
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 4).ColumnSpan = 3
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 7).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 7).ColumnSpan = 3
        Me.spr報告書09_1_Sheet1.Cells.Get(4, 7).Locked = True
        Me.spr報告書09_1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr報告書09_1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr報告書09_1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書09_1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr報告書09_1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_1_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        Me.spr報告書09_1_Sheet1.ColumnHeader.Visible = False
        TextCellType1.MaxLength = 20
        Me.spr報告書09_1_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr報告書09_1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書09_1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(0).Width = 70.0!
        TextCellType2.MaxLength = 20
        Me.spr報告書09_1_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr報告書09_1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書09_1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(1).Width = 70.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(2).Width = 85.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(3).Width = 80.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(4).Width = 80.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(5).Width = 80.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(6).Width = 80.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(7).Width = 101.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(8).Width = 120.0!
        Me.spr報告書09_1_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書09_1_Sheet1.Columns.Get(9).Width = 35.0!
        Me.spr報告書09_1_Sheet1.RowHeader.Cells.Get(0, 0).Value = "測地系"
        Me.spr報告書09_1_Sheet1.RowHeader.Cells.Get(1, 0).Value = "使用機器"
        Me.spr報告書09_1_Sheet1.RowHeader.Cells.Get(2, 0).RowSpan = 2
        Me.spr報告書09_1_Sheet1.RowHeader.Cells.Get(2, 0).Value = "観測方法"
        Me.spr報告書09_1_Sheet1.RowHeader.Cells.Get(4, 0).Value = "観測日"
        Me.spr報告書09_1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書09_1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_1_Sheet1.RowHeader.Columns.Get(0).Width = 134.0!
        Me.spr報告書09_1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書09_1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr報告書09_1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書09_1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr報告書09_1_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr報告書09_1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr報告書09_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr報告書08
        '
        Me.spr報告書08.AccessibleDescription = "spr報告書08, Sheet1, Row 0, Column 0, "
        Me.spr報告書08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書08.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書08.EditModePermanent = True
        Me.spr報告書08.EditModeReplace = True
        Me.spr報告書08.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr報告書08.Location = New System.Drawing.Point(13, 28)
        Me.spr報告書08.Name = "spr報告書08"
        Me.spr報告書08.RetainSelectionBlock = False
        Me.spr報告書08.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書08.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書08_Sheet1})
        Me.spr報告書08.Size = New System.Drawing.Size(937, 42)
        Me.spr報告書08.TabIndex = 90
        Me.spr報告書08.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spr報告書08_Sheet1
        '
        Me.spr報告書08_Sheet1.Reset()
        Me.spr報告書08_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr報告書08_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書08_Sheet1.ColumnCount = 7
        Me.spr報告書08_Sheet1.RowCount = 2
        Me.spr報告書08_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(198, 215, 238), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書08_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書08_Sheet1.Cells.Get(0, 0).Border = ComplexBorder27
        CheckBoxCellType20.Caption = "市街地地域（甲２まで）"
        Me.spr報告書08_Sheet1.Cells.Get(0, 0).CellType = CheckBoxCellType20
        Me.spr報告書08_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.spr報告書08_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書08_Sheet1.Cells.Get(0, 1).Border = ComplexBorder28
        Me.spr報告書08_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書08_Sheet1.Cells.Get(0, 2).Border = ComplexBorder29
        CheckBoxCellType21.Caption = "村落・農耕地域（乙１まで）"
        Me.spr報告書08_Sheet1.Cells.Get(0, 2).CellType = CheckBoxCellType21
        Me.spr報告書08_Sheet1.Cells.Get(0, 2).ColumnSpan = 2
        Me.spr報告書08_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(236, 241, 249)
        Me.spr報告書08_Sheet1.Cells.Get(0, 3).Border = ComplexBorder30
    End Sub

End Class
