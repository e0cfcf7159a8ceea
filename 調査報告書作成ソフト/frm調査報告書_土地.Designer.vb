Partial Class frm調査報告書_土地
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
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver))
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType16 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType17 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType19 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType20 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType21 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType23 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType27 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComboBoxCellType15 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver))
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))))
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.imd報告年月日 = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lbl報告年月日 = New System.Windows.Forms.Label()
        Me.lbl報告書番号 = New System.Windows.Forms.Label()
        Me.tab報告書 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.cmd行追加01 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.spr報告書01 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書01_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加02 = New System.Windows.Forms.Button()
        Me.spr報告書02 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書02_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.spr報告書03_行高取得用 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書03_行高取得用_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書03雛型 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書03雛型_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加03 = New System.Windows.Forms.Button()
        Me.spr報告書03 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書03_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmd行追加04 = New System.Windows.Forms.Button()
        Me.spr報告書04 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書04_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.spr報告書05 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書05_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmd行追加06 = New System.Windows.Forms.Button()
        Me.spr報告書06 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書06_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.cmb画像出力サイズ07 = New System.Windows.Forms.ComboBox()
        Me.lbl画像出力サイズ07 = New System.Windows.Forms.Label()
        Me.chk別紙のとおり07 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmd行追加07 = New System.Windows.Forms.Button()
        Me.spr報告書07 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書07_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd文章入力07 = New System.Windows.Forms.Button()
        Me.txtその他事項 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.spr報告書09_2 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書09_2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加09_2 = New System.Windows.Forms.Button()
        Me.spr報告書09_3 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書09_3_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmd行追加09_3 = New System.Windows.Forms.Button()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.spr報告書09_4 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書09_4_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd行追加09_4 = New System.Windows.Forms.Button()
        Me.cmb画像出力サイズ09 = New System.Windows.Forms.ComboBox()
        Me.画像出力サイズ09 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmd文章入力09 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmd画像登録09 = New System.Windows.Forms.Button()
        Me.txt測量不能理由 = New System.Windows.Forms.TextBox()
        Me.spr報告書09_1 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書09_1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書08 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書08_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.cmd行追加09_6 = New System.Windows.Forms.Button()
        Me.cmb画像出力サイズ11 = New System.Windows.Forms.ComboBox()
        Me.lbl画像出力サイズ11 = New System.Windows.Forms.Label()
        Me.chk別紙のとおり12 = New System.Windows.Forms.CheckBox()
        Me.chk別紙のとおり11 = New System.Windows.Forms.CheckBox()
        Me.cmd文章入力10 = New System.Windows.Forms.Button()
        Me.spr報告書09_5 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書09_5_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.spr報告書09_6 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書09_6_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd画像登録12 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmd画像登録11 = New System.Windows.Forms.Button()
        Me.txt補足特記事項 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmd登録 = New System.Windows.Forms.Button()
        Me.cmd出力 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.txtタイトル = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.右クリックメニューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu所在入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu住所入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu地番入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu地積入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu公差入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuカレンダー入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu文章入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuコピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu貼付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu行挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu行削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu項目挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu項目削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu名義人追加 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu名義人削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu立会人追加 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu立会人削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinetiaOcx21 = New AxCyneZa.AxMinetiaOcx2()
        Me.txt報告書番号 = New System.Windows.Forms.TextBox()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmd印刷 = New System.Windows.Forms.Button()
        CType(Me.imd報告年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab報告書.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.spr報告書01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書01_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書02_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.spr報告書03_行高取得用, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03_行高取得用_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03雛型, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03雛型_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書04_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.spr報告書05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書05_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書06_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.spr報告書07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書07_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.spr報告書09_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.spr報告書09_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_4_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書08_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.spr報告書09_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_5_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書09_6_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.MinetiaOcx21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateEraDisplayField1
        '
        CType(DateEraDisplayField1, GrapeCity.Win.Editors.Fields.DateInputDisplayField).PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        '
        'DateEraYearDisplayField1
        '
        DateEraYearDisplayField1.ShowLeadingZero = True
        '
        'DateLiteralDisplayField1
        '
        DateLiteralDisplayField1.Text = "年"
        '
        'DateMonthDisplayField1
        '
        DateMonthDisplayField1.ShowLeadingZero = True
        '
        'DateLiteralDisplayField2
        '
        DateLiteralDisplayField2.Text = "月"
        '
        'DateDayDisplayField1
        '
        DateDayDisplayField1.ShowLeadingZero = True
        '
        'DateLiteralDisplayField3
        '
        DateLiteralDisplayField3.Text = "日"
        '
        'imd報告年月日
        '
        Me.imd報告年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1, DateLiteralDisplayField3})
        '
        'DateEraField1
        '
        CType(DateEraField1, GrapeCity.Win.Editors.Fields.DateInputField).PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        '
        'DateEraYearField1
        '
        '
        'DateLiteralField1
        '
        DateLiteralField1.Text = "年"
        '
        'DateMonthField1
        '
        '
        'DateLiteralField2
        '
        DateLiteralField2.Text = "月"
        '
        'DateDayField1
        '
        '
        'DateLiteralField3
        '
        DateLiteralField3.Text = "日"
        '
        'imd報告年月日
        '
        Me.imd報告年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1, DateLiteralField3})
        Me.imd報告年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imd報告年月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imd報告年月日.Location = New System.Drawing.Point(333, 48)
        Me.imd報告年月日.Name = "imd報告年月日"
        Me.imd報告年月日.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.imd報告年月日.Size = New System.Drawing.Size(153, 22)
        Me.imd報告年月日.TabIndex = 17
        Me.imd報告年月日.Value = Nothing
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'lbl報告年月日
        '
        Me.lbl報告年月日.AutoSize = True
        Me.lbl報告年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl報告年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl報告年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl報告年月日.Location = New System.Drawing.Point(192, 51)
        Me.lbl報告年月日.Name = "lbl報告年月日"
        Me.lbl報告年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl報告年月日.Size = New System.Drawing.Size(135, 15)
        Me.lbl報告年月日.TabIndex = 18
        Me.lbl報告年月日.Text = "報告書作成年月日"
        '
        'lbl報告書番号
        '
        Me.lbl報告書番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl報告書番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl報告書番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl報告書番号.Location = New System.Drawing.Point(15, 51)
        Me.lbl報告書番号.Name = "lbl報告書番号"
        Me.lbl報告書番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl報告書番号.Size = New System.Drawing.Size(87, 15)
        Me.lbl報告書番号.TabIndex = 61
        Me.lbl報告書番号.Text = "報告書番号"
        '
        'tab報告書
        '
        Me.tab報告書.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tab報告書.Controls.Add(Me.TabPage1)
        Me.tab報告書.Controls.Add(Me.TabPage2)
        Me.tab報告書.Controls.Add(Me.TabPage3)
        Me.tab報告書.Controls.Add(Me.TabPage4)
        Me.tab報告書.Controls.Add(Me.TabPage5)
        Me.tab報告書.Controls.Add(Me.TabPage6)
        Me.tab報告書.Location = New System.Drawing.Point(12, 77)
        Me.tab報告書.Name = "tab報告書"
        Me.tab報告書.SelectedIndex = 0
        Me.tab報告書.Size = New System.Drawing.Size(972, 555)
        Me.tab報告書.TabIndex = 62
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(964, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "01 目的／02 土地"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmd行追加01)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.spr報告書01)
        Me.SplitContainer1.Panel1MinSize = 120
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmd行追加02)
        Me.SplitContainer1.Panel2.Controls.Add(Me.spr報告書02)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2MinSize = 120
        Me.SplitContainer1.Size = New System.Drawing.Size(959, 521)
        Me.SplitContainer1.SplitterDistance = 207
        Me.SplitContainer1.TabIndex = 66
        '
        'cmd行追加01
        '
        Me.cmd行追加01.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd行追加01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd行追加01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd行追加01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd行追加01.Location = New System.Drawing.Point(10, 172)
        Me.cmd行追加01.Name = "cmd行追加01"
        Me.cmd行追加01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd行追加01.Size = New System.Drawing.Size(120, 30)
        Me.cmd行追加01.TabIndex = 68
        Me.cmd行追加01.Text = "最終行追加"
        Me.cmd行追加01.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(111, 15)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "01 登記の目的"
        '
        'spr報告書01
        '
        Me.spr報告書01.AccessibleDescription = "spr報告書01, Sheet1, Row 0, Column 0, "
        Me.spr報告書01.AllowEditOverflow = True
        Me.spr報告書01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書01.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書01.EditModePermanent = True
        Me.spr報告書01.EditModeReplace = True
        Me.spr報告書01.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr報告書01.Location = New System.Drawing.Point(10, 25)
        Me.spr報告書01.Name = "spr報告書01"
        Me.spr報告書01.RetainSelectionBlock = False
        Me.spr報告書01.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書01.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書01_Sheet1})
        Me.spr報告書01.Size = New System.Drawing.Size(937, 143)
        Me.spr報告書01.TabIndex = 66
        Me.spr報告書01.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr報告書01_Sheet1
        '
        Me.spr報告書01_Sheet1.Reset()
        Me.spr報告書01_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr報告書01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書01_Sheet1.ColumnCount = 11
        Me.spr報告書01_Sheet1.RowCount = 6
        Me.spr報告書01_Sheet1.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer)), System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderEnhanced", "ColumnFooterEnhanced", "RowHeaderEnhanced", "DataAreaDefault", "CornerEnhanced")
        Me.spr報告書01_Sheet1.Cells.Get(0, 0).Border = ComplexBorder3
        Me.spr報告書01_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr報告書01_Sheet1.Cells.Get(0, 0).RowSpan = 2
        Me.spr報告書01_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 1).Border = ComplexBorder4
        CheckBoxCellType15.Caption = "表題"
        Me.spr報告書01_Sheet1.Cells.Get(0, 1).CellType = CheckBoxCellType15
        Me.spr報告書01_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 2).Border = ComplexBorder5
        CheckBoxCellType16.Caption = "分筆"
        Me.spr報告書01_Sheet1.Cells.Get(0, 2).CellType = CheckBoxCellType16
        Me.spr報告書01_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 3).Border = ComplexBorder6
        CheckBoxCellType17.Caption = "合筆"
        Me.spr報告書01_Sheet1.Cells.Get(0, 3).CellType = CheckBoxCellType17
        Me.spr報告書01_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 4).Border = ComplexBorder7
        CheckBoxCellType18.Caption = "所在"
        Me.spr報告書01_Sheet1.Cells.Get(0, 4).CellType = CheckBoxCellType18
        Me.spr報告書01_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 5).Border = ComplexBorder8
        CheckBoxCellType19.Caption = "地目"
        Me.spr報告書01_Sheet1.Cells.Get(0, 5).CellType = CheckBoxCellType19
        Me.spr報告書01_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 6).Border = ComplexBorder9
        CheckBoxCellType20.Caption = "地積"
        Me.spr報告書01_Sheet1.Cells.Get(0, 6).CellType = CheckBoxCellType20
        Me.spr報告書01_Sheet1.Cells.Get(0, 6).ColumnSpan = 2
        Me.spr報告書01_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 7).Border = ComplexBorder10
        Me.spr報告書01_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 8).Border = ComplexBorder11
        CheckBoxCellType21.Caption = "地図訂正"
        Me.spr報告書01_Sheet1.Cells.Get(0, 8).CellType = CheckBoxCellType21
        Me.spr報告書01_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 9).Border = ComplexBorder12
        Me.spr報告書01_Sheet1.Cells.Get(0, 9).Locked = True
        Me.spr報告書01_Sheet1.Cells.Get(0, 9).TabStop = False
        Me.spr報告書01_Sheet1.Cells.Get(0, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(0, 10).Border = ComplexBorder13
        CheckBoxCellType23.Caption = "変更"
        Me.spr報告書01_Sheet1.Cells.Get(0, 10).CellType = CheckBoxCellType23
        Me.spr報告書01_Sheet1.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 0).Border = ComplexBorder14
        Me.spr報告書01_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 1).Border = ComplexBorder15
        CheckBoxCellType27.Caption = "地積測量図訂正"
        Me.spr報告書01_Sheet1.Cells.Get(1, 1).CellType = CheckBoxCellType27
        Me.spr報告書01_Sheet1.Cells.Get(1, 1).ColumnSpan = 2
        Me.spr報告書01_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 1).Value = False
        Me.spr報告書01_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 2).Border = ComplexBorder16
        Me.spr報告書01_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 3).Border = ComplexBorder17
        CheckBoxCellType1.Caption = "土地所在図訂正"
        Me.spr報告書01_Sheet1.Cells.Get(1, 3).CellType = CheckBoxCellType1
        Me.spr報告書01_Sheet1.Cells.Get(1, 3).ColumnSpan = 2
        Me.spr報告書01_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 3).Value = False
        Me.spr報告書01_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 4).Border = ComplexBorder18
        Me.spr報告書01_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 5).Border = ComplexBorder19
        CheckBoxCellType2.Caption = "その他"
        Me.spr報告書01_Sheet1.Cells.Get(1, 5).CellType = CheckBoxCellType2
        Me.spr報告書01_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 6).Border = ComplexBorder20
        Me.spr報告書01_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 6).Locked = True
        Me.spr報告書01_Sheet1.Cells.Get(1, 6).Value = "（"
        Me.spr報告書01_Sheet1.Cells.Get(1, 7).Border = ComplexBorder21
        ComboBoxCellType15.ButtonAlign = FarPoint.Win.ButtonAlign.Left
        ComboBoxCellType15.Editable = True
        ComboBoxCellType15.MaxLength = 100
        Me.spr報告書01_Sheet1.Cells.Get(1, 7).CellType = ComboBoxCellType15
        Me.spr報告書01_Sheet1.Cells.Get(1, 7).ColumnSpan = 2
        Me.spr報告書01_Sheet1.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 8).Border = ComplexBorder22
        Me.spr報告書01_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(1, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 9).Border = ComplexBorder23
        Me.spr報告書01_Sheet1.Cells.Get(1, 9).Locked = True
        Me.spr報告書01_Sheet1.Cells.Get(1, 9).TabStop = False
        Me.spr報告書01_Sheet1.Cells.Get(1, 9).Value = "）"
        Me.spr報告書01_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(1, 10).Border = ComplexBorder24
        CheckBoxCellType3.Caption = "更正"
        Me.spr報告書01_Sheet1.Cells.Get(1, 10).CellType = CheckBoxCellType3
        Me.spr報告書01_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(2, 0).Border = ComplexBorder25
        Me.spr報告書01_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr報告書01_Sheet1.Cells.Get(2, 0).RowSpan = 2
        Me.spr報告書01_Sheet1.Cells.Get(2, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(2, 1).Border = ComplexBorder26
        CheckBoxCellType4.Caption = "表題"
        Me.spr報告書01_Sheet1.Cells.Get(2, 1).CellType = CheckBoxCellType4
        Me.spr報告書01_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(2, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(2, 2).Border = ComplexBorder27
        CheckBoxCellType5.Caption = "分筆"
        Me.spr報告書01_Sheet1.Cells.Get(2, 2).CellType = CheckBoxCellType5
        Me.spr報告書01_Sheet1.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(2, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(2, 3).Border = ComplexBorder28
        CheckBoxCellType6.Caption = "合筆"
        Me.spr報告書01_Sheet1.Cells.Get(2, 3).CellType = CheckBoxCellType6
        Me.spr報告書01_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(2, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(2, 4).Border = ComplexBorder29
        CheckBoxCellType7.Caption = "所在"
        Me.spr報告書01_Sheet1.Cells.Get(2, 4).CellType = CheckBoxCellType7
        Me.spr報告書01_Sheet1.Cells.Get(2, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(2, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(2, 5).Border = ComplexBorder30
        CheckBoxCellType8.Caption = "地目"
        Me.spr報告書01_Sheet1.Cells.Get(2, 5).CellType = CheckBoxCellType8
        Me.spr報告書01_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(2, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書01_Sheet1.Cells.Get(2, 6).Border = ComplexBorder31
        CheckBoxCellType9.Caption = "地積"
        Me.spr報告書01_Sheet1.Cells.Get(2, 6).CellType = CheckBoxCellType9
        Me.spr報告書01_Sheet1.Cells.Get(2, 6).ColumnSpan = 2
        Me.spr報告書01_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr報告書01_Sheet1.Cells.Get(2, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
    End Sub

End Class
