Partial Friend Class frm入力補助日付2
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx401634233347063125000", "DataAreaDefault")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))))
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text554634233347064062500", "DataAreaDefault")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))))
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color667634233347064062500")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color935634233347064218750")
        Dim TipAppearance15 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder39 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder40 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder41 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder42 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder43 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder44 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder45 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder46 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder47 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder48 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder49 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder50 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder51 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder52 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder53 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder54 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder55 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder56 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder57 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder58 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder59 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder60 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder61 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder62 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder63 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder64 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder65 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder66 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color407634233347780468750", "DataAreaDefault")
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text522634233347780625000", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance16 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color407634233349525625000", "DataAreaDefault")
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text522634233349525781250", "DataAreaDefault")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance17 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color407634233350253437500", "DataAreaDefault")
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text522634233350253593750", "DataAreaDefault")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance18 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color407634233351097343750", "DataAreaDefault")
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text522634233351097343750", "DataAreaDefault")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance19 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color407634233351761250000", "DataAreaDefault")
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text522634233351761250000", "DataAreaDefault")
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance20 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm入力補助日付2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt和暦年 = New System.Windows.Forms.TextBox
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.cmd閉じる = New System.Windows.Forms.Button
        Me.fra月 = New System.Windows.Forms.Panel
        Me.cmd貼付 = New System.Windows.Forms.Button
        Me.cmd本日 = New System.Windows.Forms.Button
        Me._cmd年月移動_3 = New System.Windows.Forms.Button
        Me._cmd年月移動_2 = New System.Windows.Forms.Button
        Me._cmd年月移動_1 = New System.Windows.Forms.Button
        Me._cmd年月移動_0 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.sprカレンダー = New FarPoint.Win.Spread.FpSpread
        Me.sprカレンダー_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spr月 = New FarPoint.Win.Spread.FpSpread
        Me.spr月_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.txt日 = New System.Windows.Forms.TextBox
        Me.txt月 = New System.Windows.Forms.TextBox
        Me.fra年 = New System.Windows.Forms.Panel
        Me.spr和暦西暦 = New FarPoint.Win.Spread.FpSpread
        Me.spr和暦西暦_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spr西暦 = New FarPoint.Win.Spread.FpSpread
        Me.spr西暦_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spr和暦 = New FarPoint.Win.Spread.FpSpread
        Me.spr和暦_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spr年 = New FarPoint.Win.Spread.FpSpread
        Me.spr年_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.txt西暦年 = New System.Windows.Forms.TextBox
        Me.lbl日 = New System.Windows.Forms.Label
        Me.lbl月 = New System.Windows.Forms.Label
        Me.lbl年 = New System.Windows.Forms.Label
        Me.lbl元号 = New System.Windows.Forms.Label
        Me.cmd年月移動 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.fra月.SuspendLayout()
        CType(Me.sprカレンダー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprカレンダー_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr月_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra年.SuspendLayout()
        CType(Me.spr和暦西暦, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr和暦西暦_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr西暦, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr西暦_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr和暦, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr和暦_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr年_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd年月移動, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt和暦年
        '
        Me.txt和暦年.AcceptsReturn = True
        Me.txt和暦年.BackColor = System.Drawing.SystemColors.Window
        Me.txt和暦年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt和暦年.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt和暦年.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt和暦年.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt和暦年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt和暦年.Location = New System.Drawing.Point(88, 16)
        Me.txt和暦年.MaxLength = 2
        Me.txt和暦年.Name = "txt和暦年"
        Me.txt和暦年.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt和暦年.Size = New System.Drawing.Size(33, 26)
        Me.txt和暦年.TabIndex = 1
        Me.txt和暦年.Text = "00"
        Me.txt和暦年.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txt和暦年, "H:平成 S:昭和 T:大正 M:明治 K:慶応")
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(729, 327)
        Me.ShapeContainer1.TabIndex = 23
        Me.ShapeContainer1.TabStop = False
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Shape1.FillColor = System.Drawing.Color.Black
        Me.Shape1.Location = New System.Drawing.Point(0, 48)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(345, 233)
        '
        'cmd閉じる
        '
        Me.cmd閉じる.BackColor = System.Drawing.Color.White
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd閉じる.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(360, 16)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(65, 25)
        Me.cmd閉じる.TabIndex = 22
        Me.cmd閉じる.TabStop = False
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'fra月
        '
        Me.fra月.BackColor = System.Drawing.Color.White
        Me.fra月.Controls.Add(Me.cmd貼付)
        Me.fra月.Controls.Add(Me.cmd本日)
        Me.fra月.Controls.Add(Me._cmd年月移動_3)
        Me.fra月.Controls.Add(Me._cmd年月移動_2)
        Me.fra月.Controls.Add(Me._cmd年月移動_1)
        Me.fra月.Controls.Add(Me._cmd年月移動_0)
        Me.fra月.Controls.Add(Me.Label1)
        Me.fra月.Controls.Add(Me.sprカレンダー)
        Me.fra月.Controls.Add(Me.spr月)
        Me.fra月.Cursor = System.Windows.Forms.Cursors.Default
        Me.fra月.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fra月.Location = New System.Drawing.Point(360, 56)
        Me.fra月.Name = "fra月"
        Me.fra月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra月.Size = New System.Drawing.Size(329, 217)
        Me.fra月.TabIndex = 13
        Me.fra月.Text = "Frame1"
        '
        'cmd貼付
        '
        Me.cmd貼付.BackColor = System.Drawing.Color.White
        Me.cmd貼付.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd貼付.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd貼付.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd貼付.Location = New System.Drawing.Point(264, 176)
        Me.cmd貼付.Name = "cmd貼付"
        Me.cmd貼付.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd貼付.Size = New System.Drawing.Size(49, 25)
        Me.cmd貼付.TabIndex = 23
        Me.cmd貼付.Text = "決定"
        Me.cmd貼付.UseVisualStyleBackColor = False
        '
        'cmd本日
        '
        Me.cmd本日.BackColor = System.Drawing.Color.White
        Me.cmd本日.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd本日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd本日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd本日.Location = New System.Drawing.Point(24, 176)
        Me.cmd本日.Name = "cmd本日"
        Me.cmd本日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd本日.Size = New System.Drawing.Size(49, 25)
        Me.cmd本日.TabIndex = 21
        Me.cmd本日.TabStop = False
        Me.cmd本日.Text = "本日"
        Me.cmd本日.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_3
        '
        Me._cmd年月移動_3.BackColor = System.Drawing.Color.White
        Me._cmd年月移動_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_3, CType(3, Short))
        Me._cmd年月移動_3.Location = New System.Drawing.Point(264, 128)
        Me._cmd年月移動_3.Name = "_cmd年月移動_3"
        Me._cmd年月移動_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_3.Size = New System.Drawing.Size(49, 25)
        Me._cmd年月移動_3.TabIndex = 19
        Me._cmd年月移動_3.TabStop = False
        Me._cmd年月移動_3.Text = "翌年"
        Me._cmd年月移動_3.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_2
        '
        Me._cmd年月移動_2.BackColor = System.Drawing.Color.White
        Me._cmd年月移動_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_2, CType(2, Short))
        Me._cmd年月移動_2.Location = New System.Drawing.Point(24, 128)
        Me._cmd年月移動_2.Name = "_cmd年月移動_2"
        Me._cmd年月移動_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_2.Size = New System.Drawing.Size(49, 25)
        Me._cmd年月移動_2.TabIndex = 18
        Me._cmd年月移動_2.TabStop = False
        Me._cmd年月移動_2.Text = "前年"
        Me._cmd年月移動_2.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_1
        '
        Me._cmd年月移動_1.BackColor = System.Drawing.Color.White
        Me._cmd年月移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_1, CType(1, Short))
        Me._cmd年月移動_1.Location = New System.Drawing.Point(264, 88)
        Me._cmd年月移動_1.Name = "_cmd年月移動_1"
        Me._cmd年月移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_1.Size = New System.Drawing.Size(49, 25)
        Me._cmd年月移動_1.TabIndex = 17
        Me._cmd年月移動_1.TabStop = False
        Me._cmd年月移動_1.Text = "翌月"
        Me._cmd年月移動_1.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_0
        '
        Me._cmd年月移動_0.BackColor = System.Drawing.Color.White
        Me._cmd年月移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_0, CType(0, Short))
        Me._cmd年月移動_0.Location = New System.Drawing.Point(24, 88)
        Me._cmd年月移動_0.Name = "_cmd年月移動_0"
        Me._cmd年月移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_0.Size = New System.Drawing.Size(49, 25)
        Me._cmd年月移動_0.TabIndex = 16
        Me._cmd年月移動_0.TabStop = False
        Me._cmd年月移動_0.Text = "前月"
        Me._cmd年月移動_0.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(32, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(56, 17)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "月選択"
        '
        'sprカレンダー
        '
        Me.sprカレンダー.AccessibleDescription = "spr項目, Sheet1, Row 0, Column 0, １２３４５６７８９０１２３４５６７８９０"
        Me.sprカレンダー.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprカレンダー.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprカレンダー.Location = New System.Drawing.Point(80, 56)
        Me.sprカレンダー.Name = "sprカレンダー"
        NamedStyle1.Border = ComplexBorder1
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle1.Locked = True
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle2.Border = ComplexBorder2
        TextCellType2.MaxLength = 32000
        NamedStyle2.CellType = TextCellType2
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Locked = True
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType2
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        NamedStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprカレンダー.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4})
        Me.sprカレンダー.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprカレンダー_Sheet1})
        Me.sprカレンダー.Size = New System.Drawing.Size(176, 150)
        Me.sprカレンダー.TabIndex = 24
        Me.sprカレンダー.TabStripRatio = 0.6
        TipAppearance15.BackColor = System.Drawing.SystemColors.Info
        TipAppearance15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance15.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprカレンダー.TextTipAppearance = TipAppearance15
        Me.sprカレンダー.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprカレンダー_Sheet1
        '
        Me.sprカレンダー_Sheet1.Reset()
        Me.sprカレンダー_Sheet1.SheetName = "Sheet1"
        Me.sprカレンダー_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprカレンダー_Sheet1.ColumnCount = 7
        Me.sprカレンダー_Sheet1.RowCount = 6
        Me.sprカレンダー_Sheet1.Cells.Get(0, 0).Border = ComplexBorder25
        Me.sprカレンダー_Sheet1.Cells.Get(0, 0).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(0, 1).Border = ComplexBorder26
        Me.sprカレンダー_Sheet1.Cells.Get(0, 1).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(0, 1).Value = "1"
        Me.sprカレンダー_Sheet1.Cells.Get(0, 2).Border = ComplexBorder27
        Me.sprカレンダー_Sheet1.Cells.Get(0, 2).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(0, 2).Value = "2"
        Me.sprカレンダー_Sheet1.Cells.Get(0, 3).Border = ComplexBorder28
        Me.sprカレンダー_Sheet1.Cells.Get(0, 3).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(0, 3).Value = "3"
        Me.sprカレンダー_Sheet1.Cells.Get(0, 4).Border = ComplexBorder29
        Me.sprカレンダー_Sheet1.Cells.Get(0, 4).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(0, 4).Value = "4"
        Me.sprカレンダー_Sheet1.Cells.Get(0, 5).Border = ComplexBorder30
        Me.sprカレンダー_Sheet1.Cells.Get(0, 5).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(0, 5).Value = "5"
        Me.sprカレンダー_Sheet1.Cells.Get(0, 6).Border = ComplexBorder31
        Me.sprカレンダー_Sheet1.Cells.Get(0, 6).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(0, 6).Value = "6"
        Me.sprカレンダー_Sheet1.Cells.Get(1, 0).Border = ComplexBorder32
        Me.sprカレンダー_Sheet1.Cells.Get(1, 0).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(1, 0).Value = "7"
        Me.sprカレンダー_Sheet1.Cells.Get(1, 1).Border = ComplexBorder33
        Me.sprカレンダー_Sheet1.Cells.Get(1, 1).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(1, 1).Value = "8"
        Me.sprカレンダー_Sheet1.Cells.Get(1, 2).Border = ComplexBorder34
        Me.sprカレンダー_Sheet1.Cells.Get(1, 2).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(1, 2).Value = "9"
        Me.sprカレンダー_Sheet1.Cells.Get(1, 3).Border = ComplexBorder35
        Me.sprカレンダー_Sheet1.Cells.Get(1, 3).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(1, 3).Value = "10"
        Me.sprカレンダー_Sheet1.Cells.Get(1, 4).Border = ComplexBorder36
        Me.sprカレンダー_Sheet1.Cells.Get(1, 4).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(1, 4).Value = "11"
        Me.sprカレンダー_Sheet1.Cells.Get(1, 5).Border = ComplexBorder37
        Me.sprカレンダー_Sheet1.Cells.Get(1, 5).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(1, 5).Value = "12"
        Me.sprカレンダー_Sheet1.Cells.Get(1, 6).Border = ComplexBorder38
        Me.sprカレンダー_Sheet1.Cells.Get(1, 6).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(1, 6).Value = "13"
        Me.sprカレンダー_Sheet1.Cells.Get(2, 0).Border = ComplexBorder39
        Me.sprカレンダー_Sheet1.Cells.Get(2, 0).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(2, 0).Value = "14"
        Me.sprカレンダー_Sheet1.Cells.Get(2, 1).Border = ComplexBorder40
        Me.sprカレンダー_Sheet1.Cells.Get(2, 1).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(2, 1).Value = "15"
        Me.sprカレンダー_Sheet1.Cells.Get(2, 2).Border = ComplexBorder41
        Me.sprカレンダー_Sheet1.Cells.Get(2, 2).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(2, 2).Value = "16"
        Me.sprカレンダー_Sheet1.Cells.Get(2, 3).Border = ComplexBorder42
        Me.sprカレンダー_Sheet1.Cells.Get(2, 3).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(2, 3).Value = "17"
        Me.sprカレンダー_Sheet1.Cells.Get(2, 4).Border = ComplexBorder43
        Me.sprカレンダー_Sheet1.Cells.Get(2, 4).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(2, 4).Value = "18"
        Me.sprカレンダー_Sheet1.Cells.Get(2, 5).Border = ComplexBorder44
        Me.sprカレンダー_Sheet1.Cells.Get(2, 5).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(2, 5).Value = "19"
        Me.sprカレンダー_Sheet1.Cells.Get(2, 6).Border = ComplexBorder45
        Me.sprカレンダー_Sheet1.Cells.Get(2, 6).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(2, 6).Value = "20"
        Me.sprカレンダー_Sheet1.Cells.Get(3, 0).Border = ComplexBorder46
        Me.sprカレンダー_Sheet1.Cells.Get(3, 0).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(3, 0).Value = "21"
        Me.sprカレンダー_Sheet1.Cells.Get(3, 1).Border = ComplexBorder47
        Me.sprカレンダー_Sheet1.Cells.Get(3, 1).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(3, 1).Value = "22"
        Me.sprカレンダー_Sheet1.Cells.Get(3, 2).Border = ComplexBorder48
        Me.sprカレンダー_Sheet1.Cells.Get(3, 2).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(3, 2).Value = "23"
        Me.sprカレンダー_Sheet1.Cells.Get(3, 3).Border = ComplexBorder49
        Me.sprカレンダー_Sheet1.Cells.Get(3, 3).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(3, 3).Value = "24"
        Me.sprカレンダー_Sheet1.Cells.Get(3, 4).Border = ComplexBorder50
        Me.sprカレンダー_Sheet1.Cells.Get(3, 4).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(3, 4).Value = "25"
        Me.sprカレンダー_Sheet1.Cells.Get(3, 5).Border = ComplexBorder51
        Me.sprカレンダー_Sheet1.Cells.Get(3, 5).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(3, 5).Value = "26"
        Me.sprカレンダー_Sheet1.Cells.Get(3, 6).Border = ComplexBorder52
        Me.sprカレンダー_Sheet1.Cells.Get(3, 6).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(3, 6).Value = "27"
        Me.sprカレンダー_Sheet1.Cells.Get(4, 0).Border = ComplexBorder53
        Me.sprカレンダー_Sheet1.Cells.Get(4, 0).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(4, 0).Value = "28"
        Me.sprカレンダー_Sheet1.Cells.Get(4, 1).Border = ComplexBorder54
        Me.sprカレンダー_Sheet1.Cells.Get(4, 1).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(4, 1).Value = "29"
        Me.sprカレンダー_Sheet1.Cells.Get(4, 2).Border = ComplexBorder55
        Me.sprカレンダー_Sheet1.Cells.Get(4, 2).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(4, 2).Value = "30"
        Me.sprカレンダー_Sheet1.Cells.Get(4, 3).Border = ComplexBorder56
        Me.sprカレンダー_Sheet1.Cells.Get(4, 3).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(4, 3).Value = "31"
        Me.sprカレンダー_Sheet1.Cells.Get(4, 4).Border = ComplexBorder57
        Me.sprカレンダー_Sheet1.Cells.Get(4, 4).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(4, 5).Border = ComplexBorder58
        Me.sprカレンダー_Sheet1.Cells.Get(4, 5).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(4, 6).Border = ComplexBorder59
        Me.sprカレンダー_Sheet1.Cells.Get(4, 6).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(5, 0).Border = ComplexBorder60
        Me.sprカレンダー_Sheet1.Cells.Get(5, 0).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(5, 1).Border = ComplexBorder61
        Me.sprカレンダー_Sheet1.Cells.Get(5, 1).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(5, 2).Border = ComplexBorder62
        Me.sprカレンダー_Sheet1.Cells.Get(5, 2).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(5, 3).Border = ComplexBorder63
        Me.sprカレンダー_Sheet1.Cells.Get(5, 3).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(5, 4).Border = ComplexBorder64
        Me.sprカレンダー_Sheet1.Cells.Get(5, 4).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(5, 5).Border = ComplexBorder65
        Me.sprカレンダー_Sheet1.Cells.Get(5, 5).Locked = False
        Me.sprカレンダー_Sheet1.Cells.Get(5, 6).Border = ComplexBorder66
        Me.sprカレンダー_Sheet1.Cells.Get(5, 6).Locked = False
        Me.sprカレンダー_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.sprカレンダー_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprカレンダー_Sheet1.ColumnFooter.Columns.Default.Width = 22.0!
        Me.sprカレンダー_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "日"
        Me.sprカレンダー_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "月"
        Me.sprカレンダー_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "火"
        Me.sprカレンダー_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "水"
        Me.sprカレンダー_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "木"
        Me.sprカレンダー_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "金"
        Me.sprカレンダー_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "土"
        Me.sprカレンダー_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.sprカレンダー_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprカレンダー_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprカレンダー_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sprカレンダー_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprカレンダー_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprカレンダー_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprカレンダー_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprカレンダー_Sheet1.ColumnHeader.Rows.Get(0).Height = 22.0!
        Me.sprカレンダー_Sheet1.Columns.Default.Resizable = False
        Me.sprカレンダー_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprカレンダー_Sheet1.Columns.Default.Width = 22.0!
        Me.sprカレンダー_Sheet1.Columns.Get(0).Label = "日"
        Me.sprカレンダー_Sheet1.Columns.Get(0).StyleName = "Color667634233347064062500"
        Me.sprカレンダー_Sheet1.Columns.Get(0).Width = 25.0!
        Me.sprカレンダー_Sheet1.Columns.Get(1).Label = "月"
        Me.sprカレンダー_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprカレンダー_Sheet1.Columns.Get(2).Label = "火"
        Me.sprカレンダー_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprカレンダー_Sheet1.Columns.Get(3).Label = "水"
        Me.sprカレンダー_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprカレンダー_Sheet1.Columns.Get(4).Label = "木"
        Me.sprカレンダー_Sheet1.Columns.Get(4).Width = 25.0!
        Me.sprカレンダー_Sheet1.Columns.Get(5).Label = "金"
        Me.sprカレンダー_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprカレンダー_Sheet1.Columns.Get(6).Label = "土"
        Me.sprカレンダー_Sheet1.Columns.Get(6).StyleName = "Color935634233347064218750"
        Me.sprカレンダー_Sheet1.Columns.Get(6).Width = 25.0!
        Me.sprカレンダー_Sheet1.DefaultStyleName = "Text554634233347064062500"
        Me.sprカレンダー_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprカレンダー_Sheet1.RowHeader.Rows.Default.Resizable = True
        Me.sprカレンダー_Sheet1.RowHeader.Visible = False
        Me.sprカレンダー_Sheet1.Rows.Default.Resizable = True
        Me.sprカレンダー_Sheet1.Rows.Get(0).Height = 21.0!
        Me.sprカレンダー_Sheet1.Rows.Get(1).Height = 21.0!
        Me.sprカレンダー_Sheet1.Rows.Get(2).Height = 21.0!
        Me.sprカレンダー_Sheet1.Rows.Get(3).Height = 21.0!
        Me.sprカレンダー_Sheet1.Rows.Get(4).Height = 21.0!
        Me.sprカレンダー_Sheet1.Rows.Get(5).Height = 21.0!
        Me.sprカレンダー_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr月
        '
        Me.spr月.AccessibleDescription = "spr月, Sheet1, Row 0, Column 0, 1"
        Me.spr月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr月.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr月.Location = New System.Drawing.Point(88, 8)
        Me.spr月.Name = "spr月"
        NamedStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle5.Locked = True
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Parent = "DataAreaDefault"
        TextCellType1.MaxLength = 32000
        NamedStyle6.CellType = TextCellType1
        NamedStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.Locked = True
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Parent = "DataAreaDefault"
        NamedStyle6.Renderer = TextCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr月.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle5, NamedStyle6})
        Me.spr月.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr月_Sheet1})
        Me.spr月.Size = New System.Drawing.Size(152, 44)
        Me.spr月.TabIndex = 25
        Me.spr月.TabStripRatio = 0.6
        TipAppearance16.BackColor = System.Drawing.SystemColors.Info
        TipAppearance16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance16.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr月.TextTipAppearance = TipAppearance16
        Me.spr月.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spr月_Sheet1
        '
        Me.spr月_Sheet1.Reset()
        Me.spr月_Sheet1.SheetName = "Sheet1"
        Me.spr月_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr月_Sheet1.ColumnCount = 6
        Me.spr月_Sheet1.RowCount = 2
        Me.spr月_Sheet1.Cells.Get(0, 0).Value = "1"
        Me.spr月_Sheet1.Cells.Get(0, 1).Value = "2"
        Me.spr月_Sheet1.Cells.Get(0, 2).Value = "3"
        Me.spr月_Sheet1.Cells.Get(0, 3).Value = "4"
        Me.spr月_Sheet1.Cells.Get(0, 4).Value = "5"
        Me.spr月_Sheet1.Cells.Get(0, 5).Value = "6"
        Me.spr月_Sheet1.Cells.Get(1, 0).Value = "7"
        Me.spr月_Sheet1.Cells.Get(1, 1).Value = "8"
        Me.spr月_Sheet1.Cells.Get(1, 2).Value = "9"
        Me.spr月_Sheet1.Cells.Get(1, 3).Value = "10"
        Me.spr月_Sheet1.Cells.Get(1, 4).Value = "11"
        Me.spr月_Sheet1.Cells.Get(1, 5).Value = "12"
        Me.spr月_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr月_Sheet1.ColumnFooter.Columns.Default.Width = 24.0!
        Me.spr月_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr月_Sheet1.ColumnHeader.Visible = False
        Me.spr月_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr月_Sheet1.Columns.Default.Width = 24.0!
        Me.spr月_Sheet1.Columns.Get(0).Width = 25.0!
        Me.spr月_Sheet1.Columns.Get(1).Width = 25.0!
        Me.spr月_Sheet1.Columns.Get(2).Width = 25.0!
        Me.spr月_Sheet1.Columns.Get(3).Width = 25.0!
        Me.spr月_Sheet1.Columns.Get(4).Width = 25.0!
        Me.spr月_Sheet1.Columns.Get(5).Width = 25.0!
        Me.spr月_Sheet1.DefaultStyleName = "Text522634233347780625000"
        Me.spr月_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr月_Sheet1.RowHeader.Visible = False
        Me.spr月_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr月_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr月_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr月_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr月_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.spr月_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txt日
        '
        Me.txt日.AcceptsReturn = True
        Me.txt日.BackColor = System.Drawing.SystemColors.Window
        Me.txt日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt日.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt日.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt日.Location = New System.Drawing.Point(216, 16)
        Me.txt日.MaxLength = 2
        Me.txt日.Name = "txt日"
        Me.txt日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt日.Size = New System.Drawing.Size(33, 26)
        Me.txt日.TabIndex = 4
        Me.txt日.Text = "00"
        Me.txt日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt月
        '
        Me.txt月.AcceptsReturn = True
        Me.txt月.BackColor = System.Drawing.SystemColors.Window
        Me.txt月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt月.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt月.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt月.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt月.Location = New System.Drawing.Point(152, 16)
        Me.txt月.MaxLength = 2
        Me.txt月.Name = "txt月"
        Me.txt月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt月.Size = New System.Drawing.Size(33, 26)
        Me.txt月.TabIndex = 3
        Me.txt月.Text = "00"
        Me.txt月.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra年
        '
        Me.fra年.BackColor = System.Drawing.Color.White
        Me.fra年.Controls.Add(Me.spr和暦西暦)
        Me.fra年.Controls.Add(Me.spr西暦)
        Me.fra年.Controls.Add(Me.spr和暦)
        Me.fra年.Controls.Add(Me.spr年)
        Me.fra年.Cursor = System.Windows.Forms.Cursors.Default
        Me.fra年.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fra年.Location = New System.Drawing.Point(8, 56)
        Me.fra年.Name = "fra年"
        Me.fra年.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra年.Size = New System.Drawing.Size(329, 217)
        Me.fra年.TabIndex = 8
        Me.fra年.Text = "Frame1"
        '
        'spr和暦西暦
        '
        Me.spr和暦西暦.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, 1"
        Me.spr和暦西暦.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr和暦西暦.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr和暦西暦.Location = New System.Drawing.Point(8, 8)
        Me.spr和暦西暦.Name = "spr和暦西暦"
        NamedStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle7.Locked = True
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Parent = "DataAreaDefault"
        TextCellType3.MaxLength = 32000
        NamedStyle8.CellType = TextCellType3
        NamedStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle8.Locked = True
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Parent = "DataAreaDefault"
        NamedStyle8.Renderer = TextCellType3
        Me.spr和暦西暦.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle7, NamedStyle8})
        Me.spr和暦西暦.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr和暦西暦_Sheet1})
        Me.spr和暦西暦.Size = New System.Drawing.Size(38, 39)
        Me.spr和暦西暦.TabIndex = 26
        Me.spr和暦西暦.TabStripRatio = 0.6
        TipAppearance17.BackColor = System.Drawing.SystemColors.Info
        TipAppearance17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance17.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr和暦西暦.TextTipAppearance = TipAppearance17
        Me.spr和暦西暦.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spr和暦西暦_Sheet1
        '
        Me.spr和暦西暦_Sheet1.Reset()
        Me.spr和暦西暦_Sheet1.SheetName = "Sheet1"
        Me.spr和暦西暦_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr和暦西暦_Sheet1.ColumnCount = 1
        Me.spr和暦西暦_Sheet1.RowCount = 2
        Me.spr和暦西暦_Sheet1.Cells.Get(0, 0).Value = "和暦"
        Me.spr和暦西暦_Sheet1.Cells.Get(1, 0).Value = "西暦"
        Me.spr和暦西暦_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr和暦西暦_Sheet1.ColumnFooter.Columns.Default.Width = 64.0!
        Me.spr和暦西暦_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr和暦西暦_Sheet1.ColumnHeader.Visible = False
        Me.spr和暦西暦_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr和暦西暦_Sheet1.Columns.Default.Width = 64.0!
        Me.spr和暦西暦_Sheet1.Columns.Get(0).Width = 37.0!
        Me.spr和暦西暦_Sheet1.DefaultStyleName = "Text522634233349525781250"
        Me.spr和暦西暦_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr和暦西暦_Sheet1.RowHeader.Visible = False
        Me.spr和暦西暦_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦西暦_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦西暦_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.spr和暦西暦_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr西暦
        '
        Me.spr西暦.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, 和暦"
        Me.spr西暦.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr西暦.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr西暦.Location = New System.Drawing.Point(8, 56)
        Me.spr西暦.Name = "spr西暦"
        NamedStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle9.Locked = True
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Parent = "DataAreaDefault"
        TextCellType4.MaxLength = 32000
        NamedStyle10.CellType = TextCellType4
        NamedStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle10.Locked = True
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Parent = "DataAreaDefault"
        NamedStyle10.Renderer = TextCellType4
        Me.spr西暦.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle9, NamedStyle10})
        Me.spr西暦.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr西暦_Sheet1})
        Me.spr西暦.Size = New System.Drawing.Size(38, 64)
        Me.spr西暦.TabIndex = 27
        Me.spr西暦.TabStripRatio = 0.6
        TipAppearance18.BackColor = System.Drawing.SystemColors.Info
        TipAppearance18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance18.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr西暦.TextTipAppearance = TipAppearance18
        Me.spr西暦.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spr西暦_Sheet1
        '
        Me.spr西暦_Sheet1.Reset()
        Me.spr西暦_Sheet1.SheetName = "Sheet1"
        Me.spr西暦_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr西暦_Sheet1.ColumnCount = 1
        Me.spr西暦_Sheet1.RowCount = 3
        Me.spr西暦_Sheet1.Cells.Get(0, 0).Value = "20xx"
        Me.spr西暦_Sheet1.Cells.Get(1, 0).Value = "19xx"
        Me.spr西暦_Sheet1.Cells.Get(2, 0).Value = "18xx"
        Me.spr西暦_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr西暦_Sheet1.ColumnFooter.Columns.Default.Width = 64.0!
        Me.spr西暦_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr西暦_Sheet1.ColumnHeader.Visible = False
        Me.spr西暦_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr西暦_Sheet1.Columns.Default.Width = 64.0!
        Me.spr西暦_Sheet1.Columns.Get(0).Width = 37.0!
        Me.spr西暦_Sheet1.DefaultStyleName = "Text522634233350253593750"
        Me.spr西暦_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr西暦_Sheet1.RowHeader.Visible = False
        Me.spr西暦_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr西暦_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr西暦_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr西暦_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr西暦_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr西暦_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr西暦_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.spr西暦_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr和暦
        '
        Me.spr和暦.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, 20xx"
        Me.spr和暦.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr和暦.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr和暦.Location = New System.Drawing.Point(8, 56)
        Me.spr和暦.Name = "spr和暦"
        NamedStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle11.Locked = True
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Parent = "DataAreaDefault"
        TextCellType5.MaxLength = 32000
        NamedStyle12.CellType = TextCellType5
        NamedStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle12.Locked = True
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.Parent = "DataAreaDefault"
        NamedStyle12.Renderer = TextCellType5
        Me.spr和暦.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle11, NamedStyle12})
        Me.spr和暦.RowSplitBoxPolicy = CType(1, FarPoint.Win.Spread.SplitBoxPolicy)
        Me.spr和暦.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr和暦_Sheet1})
        Me.spr和暦.Size = New System.Drawing.Size(55, 150)
        Me.spr和暦.TabIndex = 28
        Me.spr和暦.TabStripRatio = 0.6
        TipAppearance19.BackColor = System.Drawing.SystemColors.Info
        TipAppearance19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance19.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr和暦.TextTipAppearance = TipAppearance19
        Me.spr和暦.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'spr和暦_Sheet1
        '
        Me.spr和暦_Sheet1.Reset()
        Me.spr和暦_Sheet1.SheetName = "Sheet1"
        Me.spr和暦_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr和暦_Sheet1.ColumnCount = 1
        Me.spr和暦_Sheet1.RowCount = 14
        Me.spr和暦_Sheet1.Cells.Get(0, 0).Value = "平成"
        Me.spr和暦_Sheet1.Cells.Get(1, 0).Value = "昭和"
        Me.spr和暦_Sheet1.Cells.Get(2, 0).Value = "大正"
        Me.spr和暦_Sheet1.Cells.Get(3, 0).Value = "明治"
        Me.spr和暦_Sheet1.Cells.Get(4, 0).Value = "慶応"
        Me.spr和暦_Sheet1.Cells.Get(5, 0).Value = "元治"
        Me.spr和暦_Sheet1.Cells.Get(6, 0).Value = "文久"
        Me.spr和暦_Sheet1.Cells.Get(7, 0).Value = "万延"
        Me.spr和暦_Sheet1.Cells.Get(8, 0).Value = "安政"
        Me.spr和暦_Sheet1.Cells.Get(9, 0).Value = "嘉永"
        Me.spr和暦_Sheet1.Cells.Get(10, 0).Value = "弘化"
        Me.spr和暦_Sheet1.Cells.Get(11, 0).Value = "天保"
        Me.spr和暦_Sheet1.Cells.Get(12, 0).Value = "文政"
        Me.spr和暦_Sheet1.Cells.Get(13, 0).Value = "文化"
        Me.spr和暦_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr和暦_Sheet1.ColumnFooter.Columns.Default.Width = 64.0!
        Me.spr和暦_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr和暦_Sheet1.ColumnHeader.Visible = False
        Me.spr和暦_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr和暦_Sheet1.Columns.Default.Width = 64.0!
        Me.spr和暦_Sheet1.Columns.Get(0).Width = 37.0!
        Me.spr和暦_Sheet1.DefaultStyleName = "Text522634233351097343750"
        Me.spr和暦_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr和暦_Sheet1.RowHeader.Visible = False
        Me.spr和暦_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(3).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(4).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(5).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(6).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(7).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(8).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(9).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(10).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(11).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(12).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.Rows.Get(13).Height = 21.0!
        Me.spr和暦_Sheet1.Rows.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr和暦_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.spr和暦_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr年
        '
        Me.spr年.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, 和暦"
        Me.spr年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr年.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr年.Location = New System.Drawing.Point(72, 4)
        Me.spr年.Name = "spr年"
        NamedStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle13.Locked = True
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.Parent = "DataAreaDefault"
        TextCellType6.MaxLength = 32000
        NamedStyle14.CellType = TextCellType6
        NamedStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.Locked = True
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Parent = "DataAreaDefault"
        NamedStyle14.Renderer = TextCellType6
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr年.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle13, NamedStyle14})
        Me.spr年.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr年_Sheet1})
        Me.spr年.Size = New System.Drawing.Size(251, 208)
        Me.spr年.TabIndex = 29
        Me.spr年.TabStripRatio = 0.6
        TipAppearance20.BackColor = System.Drawing.SystemColors.Info
        TipAppearance20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance20.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spr年.TextTipAppearance = TipAppearance20
        Me.spr年.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spr年_Sheet1
        '
        Me.spr年_Sheet1.Reset()
        Me.spr年_Sheet1.SheetName = "Sheet1"
        Me.spr年_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr年_Sheet1.ColumnCount = 10
        Me.spr年_Sheet1.RowCount = 10
        Me.spr年_Sheet1.Cells.Get(0, 0).Value = "0"
        Me.spr年_Sheet1.Cells.Get(0, 1).Value = "1"
        Me.spr年_Sheet1.Cells.Get(0, 2).Value = "2"
        Me.spr年_Sheet1.Cells.Get(0, 3).Value = "3"
        Me.spr年_Sheet1.Cells.Get(0, 4).Value = "4"
        Me.spr年_Sheet1.Cells.Get(0, 5).Value = "5"
        Me.spr年_Sheet1.Cells.Get(0, 6).Value = "6"
        Me.spr年_Sheet1.Cells.Get(0, 7).Value = "7"
        Me.spr年_Sheet1.Cells.Get(0, 8).Value = "8"
        Me.spr年_Sheet1.Cells.Get(0, 9).Value = "9"
        Me.spr年_Sheet1.Cells.Get(1, 0).Value = "10"
        Me.spr年_Sheet1.Cells.Get(1, 1).Value = "11"
        Me.spr年_Sheet1.Cells.Get(1, 2).Value = "12"
        Me.spr年_Sheet1.Cells.Get(1, 3).Value = "13"
        Me.spr年_Sheet1.Cells.Get(1, 4).Value = "14"
        Me.spr年_Sheet1.Cells.Get(1, 5).Value = "15"
        Me.spr年_Sheet1.Cells.Get(1, 6).Value = "16"
        Me.spr年_Sheet1.Cells.Get(1, 7).Value = "17"
        Me.spr年_Sheet1.Cells.Get(1, 8).Value = "18"
        Me.spr年_Sheet1.Cells.Get(1, 9).Value = "19"
        Me.spr年_Sheet1.Cells.Get(2, 0).Value = "20"
        Me.spr年_Sheet1.Cells.Get(2, 1).Value = "21"
        Me.spr年_Sheet1.Cells.Get(2, 2).Value = "22"
        Me.spr年_Sheet1.Cells.Get(2, 3).Value = "23"
        Me.spr年_Sheet1.Cells.Get(2, 4).Value = "24"
        Me.spr年_Sheet1.Cells.Get(2, 5).Value = "25"
        Me.spr年_Sheet1.Cells.Get(2, 6).Value = "26"
        Me.spr年_Sheet1.Cells.Get(2, 7).Value = "27"
        Me.spr年_Sheet1.Cells.Get(2, 8).Value = "28"
        Me.spr年_Sheet1.Cells.Get(2, 9).Value = "29"
        Me.spr年_Sheet1.Cells.Get(3, 0).Value = "30"
        Me.spr年_Sheet1.Cells.Get(3, 1).Value = "31"
        Me.spr年_Sheet1.Cells.Get(3, 2).Value = "32"
        Me.spr年_Sheet1.Cells.Get(3, 3).Value = "33"
        Me.spr年_Sheet1.Cells.Get(3, 4).Value = "34"
        Me.spr年_Sheet1.Cells.Get(3, 5).Value = "35"
        Me.spr年_Sheet1.Cells.Get(3, 6).Value = "36"
        Me.spr年_Sheet1.Cells.Get(3, 7).Value = "37"
        Me.spr年_Sheet1.Cells.Get(3, 8).Value = "38"
        Me.spr年_Sheet1.Cells.Get(3, 9).Value = "39"
        Me.spr年_Sheet1.Cells.Get(4, 0).Value = "40"
        Me.spr年_Sheet1.Cells.Get(4, 1).Value = "41"
        Me.spr年_Sheet1.Cells.Get(4, 2).Value = "42"
        Me.spr年_Sheet1.Cells.Get(4, 3).Value = "43"
        Me.spr年_Sheet1.Cells.Get(4, 4).Value = "44"
        Me.spr年_Sheet1.Cells.Get(4, 5).Value = "45"
        Me.spr年_Sheet1.Cells.Get(4, 6).Value = "46"
        Me.spr年_Sheet1.Cells.Get(4, 7).Value = "47"
        Me.spr年_Sheet1.Cells.Get(4, 8).Value = "48"
        Me.spr年_Sheet1.Cells.Get(4, 9).Value = "49"
        Me.spr年_Sheet1.Cells.Get(5, 0).Value = "50"
        Me.spr年_Sheet1.Cells.Get(5, 1).Value = "51"
        Me.spr年_Sheet1.Cells.Get(5, 2).Value = "52"
        Me.spr年_Sheet1.Cells.Get(5, 3).Value = "53"
        Me.spr年_Sheet1.Cells.Get(5, 4).Value = "54"
        Me.spr年_Sheet1.Cells.Get(5, 5).Value = "55"
        Me.spr年_Sheet1.Cells.Get(5, 6).Value = "56"
        Me.spr年_Sheet1.Cells.Get(5, 7).Value = "57"
        Me.spr年_Sheet1.Cells.Get(5, 8).Value = "58"
        Me.spr年_Sheet1.Cells.Get(5, 9).Value = "59"
        Me.spr年_Sheet1.Cells.Get(6, 0).Value = "60"
        Me.spr年_Sheet1.Cells.Get(6, 1).Value = "61"
        Me.spr年_Sheet1.Cells.Get(6, 2).Value = "62"
        Me.spr年_Sheet1.Cells.Get(6, 3).Value = "63"
        Me.spr年_Sheet1.Cells.Get(6, 4).Value = "64"
        Me.spr年_Sheet1.Cells.Get(6, 5).Value = "65"
        Me.spr年_Sheet1.Cells.Get(6, 6).Value = "66"
        Me.spr年_Sheet1.Cells.Get(6, 7).Value = "67"
        Me.spr年_Sheet1.Cells.Get(6, 8).Value = "68"
        Me.spr年_Sheet1.Cells.Get(6, 9).Value = "69"
        Me.spr年_Sheet1.Cells.Get(7, 0).Value = "70"
        Me.spr年_Sheet1.Cells.Get(7, 1).Value = "71"
        Me.spr年_Sheet1.Cells.Get(7, 2).Value = "72"
        Me.spr年_Sheet1.Cells.Get(7, 3).Value = "73"
        Me.spr年_Sheet1.Cells.Get(7, 4).Value = "74"
        Me.spr年_Sheet1.Cells.Get(7, 5).Value = "75"
        Me.spr年_Sheet1.Cells.Get(7, 6).Value = "76"
        Me.spr年_Sheet1.Cells.Get(7, 7).Value = "77"
        Me.spr年_Sheet1.Cells.Get(7, 8).Value = "78"
        Me.spr年_Sheet1.Cells.Get(7, 9).Value = "79"
        Me.spr年_Sheet1.Cells.Get(8, 0).Value = "80"
        Me.spr年_Sheet1.Cells.Get(8, 1).Value = "81"
        Me.spr年_Sheet1.Cells.Get(8, 2).Value = "82"
        Me.spr年_Sheet1.Cells.Get(8, 3).Value = "83"
        Me.spr年_Sheet1.Cells.Get(8, 4).Value = "84"
        Me.spr年_Sheet1.Cells.Get(8, 5).Value = "85"
        Me.spr年_Sheet1.Cells.Get(8, 6).Value = "86"
        Me.spr年_Sheet1.Cells.Get(8, 7).Value = "87"
        Me.spr年_Sheet1.Cells.Get(8, 8).Value = "88"
        Me.spr年_Sheet1.Cells.Get(8, 9).Value = "89"
        Me.spr年_Sheet1.Cells.Get(9, 0).Value = "90"
        Me.spr年_Sheet1.Cells.Get(9, 1).Value = "91"
        Me.spr年_Sheet1.Cells.Get(9, 2).Value = "92"
        Me.spr年_Sheet1.Cells.Get(9, 3).Value = "93"
        Me.spr年_Sheet1.Cells.Get(9, 4).Value = "94"
        Me.spr年_Sheet1.Cells.Get(9, 5).Value = "95"
        Me.spr年_Sheet1.Cells.Get(9, 6).Value = "96"
        Me.spr年_Sheet1.Cells.Get(9, 7).Value = "97"
        Me.spr年_Sheet1.Cells.Get(9, 8).Value = "98"
        Me.spr年_Sheet1.Cells.Get(9, 9).Value = "99"
        Me.spr年_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr年_Sheet1.ColumnFooter.Columns.Default.Width = 24.0!
        Me.spr年_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr年_Sheet1.ColumnHeader.Visible = False
        Me.spr年_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.spr年_Sheet1.Columns.Default.Width = 24.0!
        Me.spr年_Sheet1.Columns.Get(0).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(1).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(2).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(3).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(4).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(5).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(6).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(7).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(8).Width = 25.0!
        Me.spr年_Sheet1.Columns.Get(9).Width = 25.0!
        Me.spr年_Sheet1.DefaultStyleName = "Text522634233351761250000"
        Me.spr年_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr年_Sheet1.RowHeader.Visible = False
        Me.spr年_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(3).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(4).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(5).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(6).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(7).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(8).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.Rows.Get(9).Height = 21.0!
        Me.spr年_Sheet1.Rows.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr年_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.spr年_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txt西暦年
        '
        Me.txt西暦年.AcceptsReturn = True
        Me.txt西暦年.BackColor = System.Drawing.SystemColors.Window
        Me.txt西暦年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt西暦年.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt西暦年.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt西暦年.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt西暦年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt西暦年.Location = New System.Drawing.Point(64, 16)
        Me.txt西暦年.MaxLength = 4
        Me.txt西暦年.Name = "txt西暦年"
        Me.txt西暦年.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt西暦年.Size = New System.Drawing.Size(57, 26)
        Me.txt西暦年.TabIndex = 2
        Me.txt西暦年.Text = "0000"
        Me.txt西暦年.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl日
        '
        Me.lbl日.BackColor = System.Drawing.Color.Transparent
        Me.lbl日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日.Location = New System.Drawing.Point(256, 20)
        Me.lbl日.Name = "lbl日"
        Me.lbl日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl日.Size = New System.Drawing.Size(17, 17)
        Me.lbl日.TabIndex = 7
        Me.lbl日.Text = "日"
        '
        'lbl月
        '
        Me.lbl月.BackColor = System.Drawing.Color.Transparent
        Me.lbl月.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl月.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl月.Location = New System.Drawing.Point(192, 20)
        Me.lbl月.Name = "lbl月"
        Me.lbl月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl月.Size = New System.Drawing.Size(17, 17)
        Me.lbl月.TabIndex = 6
        Me.lbl月.Text = "月"
        '
        'lbl年
        '
        Me.lbl年.BackColor = System.Drawing.Color.Transparent
        Me.lbl年.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl年.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年.Location = New System.Drawing.Point(128, 20)
        Me.lbl年.Name = "lbl年"
        Me.lbl年.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl年.Size = New System.Drawing.Size(17, 17)
        Me.lbl年.TabIndex = 5
        Me.lbl年.Text = "年"
        '
        'lbl元号
        '
        Me.lbl元号.BackColor = System.Drawing.Color.Transparent
        Me.lbl元号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl元号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl元号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl元号.Location = New System.Drawing.Point(48, 20)
        Me.lbl元号.Name = "lbl元号"
        Me.lbl元号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl元号.Size = New System.Drawing.Size(49, 17)
        Me.lbl元号.TabIndex = 0
        Me.lbl元号.Text = "平成"
        '
        'frm入力補助日付2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmd閉じる
        Me.ClientSize = New System.Drawing.Size(729, 327)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.fra月)
        Me.Controls.Add(Me.txt日)
        Me.Controls.Add(Me.txt月)
        Me.Controls.Add(Me.txt和暦年)
        Me.Controls.Add(Me.fra年)
        Me.Controls.Add(Me.txt西暦年)
        Me.Controls.Add(Me.lbl日)
        Me.Controls.Add(Me.lbl月)
        Me.Controls.Add(Me.lbl年)
        Me.Controls.Add(Me.lbl元号)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm入力補助日付2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "日付入力補助"
        Me.fra月.ResumeLayout(False)
        CType(Me.sprカレンダー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprカレンダー_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr月_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra年.ResumeLayout(False)
        CType(Me.spr和暦西暦, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr和暦西暦_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr西暦, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr西暦_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr和暦, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr和暦_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr年_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd年月移動, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
