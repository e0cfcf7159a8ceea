Partial Class frm入力補助日付
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle35 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx391634233451269687500", "DataAreaDefault")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))))
        Dim NamedStyle36 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text544634233451269843750", "DataAreaDefault")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))))
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color657634233451269843750")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color925634233451270156250")
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder41 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder39 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder40 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder42 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder43 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim ComplexBorder44 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Silver))
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm入力補助日付))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._cmd年月移動_6 = New System.Windows.Forms.Button
        Me._cmd年月移動_4 = New System.Windows.Forms.Button
        Me._cmd年月移動_2 = New System.Windows.Forms.Button
        Me._cmd年月移動_0 = New System.Windows.Forms.Button
        Me._cmd年月移動_1 = New System.Windows.Forms.Button
        Me._cmd年月移動_3 = New System.Windows.Forms.Button
        Me._cmd年月移動_5 = New System.Windows.Forms.Button
        Me._cmd年月移動_7 = New System.Windows.Forms.Button
        Me.cmd戻る = New System.Windows.Forms.Button
        Me.cmd決定 = New System.Windows.Forms.Button
        Me.txt和暦年 = New System.Windows.Forms.TextBox
        Me.txt日付2 = New System.Windows.Forms.TextBox
        Me.chk日付形式 = New System.Windows.Forms.CheckBox
        Me._opt日付形式_4 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.Panel
        Me.cmd切替2 = New System.Windows.Forms.Button
        Me._cmd元号_3 = New System.Windows.Forms.Button
        Me._cmd元号_0 = New System.Windows.Forms.Button
        Me._cmd元号_2 = New System.Windows.Forms.Button
        Me._cmd入力_10 = New System.Windows.Forms.Button
        Me._cmd入力_12 = New System.Windows.Forms.Button
        Me._cmd入力_11 = New System.Windows.Forms.Button
        Me._cmd入力_0 = New System.Windows.Forms.Button
        Me._cmd入力_3 = New System.Windows.Forms.Button
        Me._cmd入力_2 = New System.Windows.Forms.Button
        Me._cmd入力_1 = New System.Windows.Forms.Button
        Me._cmd入力_6 = New System.Windows.Forms.Button
        Me._cmd入力_5 = New System.Windows.Forms.Button
        Me._cmd入力_4 = New System.Windows.Forms.Button
        Me._cmd入力_9 = New System.Windows.Forms.Button
        Me._cmd入力_8 = New System.Windows.Forms.Button
        Me._cmd入力_7 = New System.Windows.Forms.Button
        Me._cmd元号_1 = New System.Windows.Forms.Button
        Me.cmdBS = New System.Windows.Forms.Button
        Me.cmdクリア = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.Panel
        Me.cmd切替1 = New System.Windows.Forms.Button
        Me.lbl年月 = New System.Windows.Forms.Label
        Me.lbl年月2 = New System.Windows.Forms.Label
        Me.sprカレンダー = New FarPoint.Win.Spread.FpSpread
        Me.SheetView1 = New FarPoint.Win.Spread.SheetView
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmd本日 = New System.Windows.Forms.Button
        Me._opt日付形式_1 = New System.Windows.Forms.RadioButton
        Me._opt日付形式_2 = New System.Windows.Forms.RadioButton
        Me._opt日付形式_0 = New System.Windows.Forms.RadioButton
        Me._opt日付形式_3 = New System.Windows.Forms.RadioButton
        Me.lbl出力形式 = New System.Windows.Forms.Label
        Me.cmd元号 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.cmd入力 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.cmd年月移動 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.opt日付形式 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.txt日付 = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.txt六曜 = New System.Windows.Forms.TextBox
        Me.txt日 = New System.Windows.Forms.TextBox
        Me.txt月 = New System.Windows.Forms.TextBox
        Me.lbl日 = New System.Windows.Forms.Label
        Me.lbl月 = New System.Windows.Forms.Label
        Me.lbl年 = New System.Windows.Forms.Label
        Me.lbl元号 = New System.Windows.Forms.Label
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.sprカレンダー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd元号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd入力, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd年月移動, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt日付形式, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt日付, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_cmd年月移動_6
        '
        Me._cmd年月移動_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_6, CType(6, Short))
        Me._cmd年月移動_6.Location = New System.Drawing.Point(224, 204)
        Me._cmd年月移動_6.Name = "_cmd年月移動_6"
        Me._cmd年月移動_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_6.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_6.TabIndex = 18
        Me._cmd年月移動_6.Text = "10年後"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_6, "10年後")
        Me._cmd年月移動_6.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_4
        '
        Me._cmd年月移動_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_4, CType(4, Short))
        Me._cmd年月移動_4.Location = New System.Drawing.Point(152, 204)
        Me._cmd年月移動_4.Name = "_cmd年月移動_4"
        Me._cmd年月移動_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_4.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_4.TabIndex = 17
        Me._cmd年月移動_4.Text = "5年後"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_4, "5年後")
        Me._cmd年月移動_4.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_2
        '
        Me._cmd年月移動_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_2, CType(2, Short))
        Me._cmd年月移動_2.Location = New System.Drawing.Point(224, 178)
        Me._cmd年月移動_2.Name = "_cmd年月移動_2"
        Me._cmd年月移動_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_2.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_2.TabIndex = 16
        Me._cmd年月移動_2.Text = "翌年"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_2, "翌年")
        Me._cmd年月移動_2.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_0
        '
        Me._cmd年月移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_0, CType(0, Short))
        Me._cmd年月移動_0.Location = New System.Drawing.Point(152, 178)
        Me._cmd年月移動_0.Name = "_cmd年月移動_0"
        Me._cmd年月移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_0.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_0.TabIndex = 14
        Me._cmd年月移動_0.Text = "翌月"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_0, "翌月")
        Me._cmd年月移動_0.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_1
        '
        Me._cmd年月移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_1, CType(1, Short))
        Me._cmd年月移動_1.Location = New System.Drawing.Point(80, 178)
        Me._cmd年月移動_1.Name = "_cmd年月移動_1"
        Me._cmd年月移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_1.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_1.TabIndex = 13
        Me._cmd年月移動_1.Text = "前月"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_1, "前月")
        Me._cmd年月移動_1.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_3
        '
        Me._cmd年月移動_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_3, CType(3, Short))
        Me._cmd年月移動_3.Location = New System.Drawing.Point(8, 178)
        Me._cmd年月移動_3.Name = "_cmd年月移動_3"
        Me._cmd年月移動_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_3.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_3.TabIndex = 12
        Me._cmd年月移動_3.Text = "前年"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_3, "前年")
        Me._cmd年月移動_3.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_5
        '
        Me._cmd年月移動_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_5, CType(5, Short))
        Me._cmd年月移動_5.Location = New System.Drawing.Point(80, 204)
        Me._cmd年月移動_5.Name = "_cmd年月移動_5"
        Me._cmd年月移動_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_5.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_5.TabIndex = 11
        Me._cmd年月移動_5.Text = "5年前"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_5, "5年前")
        Me._cmd年月移動_5.UseVisualStyleBackColor = False
        '
        '_cmd年月移動_7
        '
        Me._cmd年月移動_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmd年月移動_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd年月移動_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd年月移動_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd年月移動.SetIndex(Me._cmd年月移動_7, CType(7, Short))
        Me._cmd年月移動_7.Location = New System.Drawing.Point(8, 205)
        Me._cmd年月移動_7.Name = "_cmd年月移動_7"
        Me._cmd年月移動_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd年月移動_7.Size = New System.Drawing.Size(71, 25)
        Me._cmd年月移動_7.TabIndex = 10
        Me._cmd年月移動_7.Text = "10年前"
        Me.ToolTip1.SetToolTip(Me._cmd年月移動_7, "10年前")
        Me._cmd年月移動_7.UseVisualStyleBackColor = False
        '
        'cmd戻る
        '
        Me.cmd戻る.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd戻る.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd戻る.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd戻る.Location = New System.Drawing.Point(461, 243)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd戻る.Size = New System.Drawing.Size(75, 30)
        Me.cmd戻る.TabIndex = 6
        Me.cmd戻る.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.cmd戻る, "入力中止")
        Me.cmd戻る.UseVisualStyleBackColor = False
        '
        'cmd決定
        '
        Me.cmd決定.BackColor = System.Drawing.SystemColors.Control
        Me.cmd決定.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd決定.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd決定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd決定.Location = New System.Drawing.Point(368, 243)
        Me.cmd決定.Name = "cmd決定"
        Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd決定.Size = New System.Drawing.Size(75, 30)
        Me.cmd決定.TabIndex = 5
        Me.cmd決定.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.cmd決定, "日付貼り付け")
        Me.cmd決定.UseVisualStyleBackColor = False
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
        Me.txt和暦年.Location = New System.Drawing.Point(356, 340)
        Me.txt和暦年.MaxLength = 2
        Me.txt和暦年.Name = "txt和暦年"
        Me.txt和暦年.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt和暦年.Size = New System.Drawing.Size(33, 26)
        Me.txt和暦年.TabIndex = 101
        Me.txt和暦年.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txt和暦年, "H:平成 S:昭和 T:大正 M:明治 K:慶応")
        '
        'txt日付2
        '
        Me.txt日付2.AcceptsReturn = True
        Me.txt日付2.BackColor = System.Drawing.SystemColors.Window
        Me.txt日付2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt日付2.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt日付2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt日付2.Location = New System.Drawing.Point(323, 304)
        Me.txt日付2.MaxLength = 0
        Me.txt日付2.Name = "txt日付2"
        Me.txt日付2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt日付2.Size = New System.Drawing.Size(169, 26)
        Me.txt日付2.TabIndex = 45
        Me.txt日付2.Text = "平成18年11月23日"
        Me.txt日付2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt日付2.Visible = False
        '
        'chk日付形式
        '
        Me.chk日付形式.BackColor = System.Drawing.Color.White
        Me.chk日付形式.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk日付形式.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk日付形式.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk日付形式.Location = New System.Drawing.Point(324, 176)
        Me.chk日付形式.Name = "chk日付形式"
        Me.chk日付形式.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk日付形式.Size = New System.Drawing.Size(201, 19)
        Me.chk日付形式.TabIndex = 44
        Me.chk日付形式.Text = "年月日＋不詳"
        Me.chk日付形式.UseVisualStyleBackColor = False
        Me.chk日付形式.Visible = False
        '
        '_opt日付形式_4
        '
        Me._opt日付形式_4.BackColor = System.Drawing.Color.White
        Me._opt日付形式_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt日付形式_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._opt日付形式_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.opt日付形式.SetIndex(Me._opt日付形式_4, CType(4, Short))
        Me._opt日付形式_4.Location = New System.Drawing.Point(324, 152)
        Me._opt日付形式_4.Name = "_opt日付形式_4"
        Me._opt日付形式_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt日付形式_4.Size = New System.Drawing.Size(203, 19)
        Me._opt日付形式_4.TabIndex = 43
        Me._opt日付形式_4.TabStop = True
        Me._opt日付形式_4.Text = "年月日不詳"
        Me._opt日付形式_4.UseVisualStyleBackColor = False
        Me._opt日付形式_4.Visible = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.White
        Me.Frame2.Controls.Add(Me.cmd切替2)
        Me.Frame2.Controls.Add(Me._cmd元号_3)
        Me.Frame2.Controls.Add(Me._cmd元号_0)
        Me.Frame2.Controls.Add(Me._cmd元号_2)
        Me.Frame2.Controls.Add(Me._cmd入力_10)
        Me.Frame2.Controls.Add(Me._cmd入力_12)
        Me.Frame2.Controls.Add(Me._cmd入力_11)
        Me.Frame2.Controls.Add(Me._cmd入力_0)
        Me.Frame2.Controls.Add(Me._cmd入力_3)
        Me.Frame2.Controls.Add(Me._cmd入力_2)
        Me.Frame2.Controls.Add(Me._cmd入力_1)
        Me.Frame2.Controls.Add(Me._cmd入力_6)
        Me.Frame2.Controls.Add(Me._cmd入力_5)
        Me.Frame2.Controls.Add(Me._cmd入力_4)
        Me.Frame2.Controls.Add(Me._cmd入力_9)
        Me.Frame2.Controls.Add(Me._cmd入力_8)
        Me.Frame2.Controls.Add(Me._cmd入力_7)
        Me.Frame2.Controls.Add(Me._cmd元号_1)
        Me.Frame2.Controls.Add(Me.cmdBS)
        Me.Frame2.Controls.Add(Me.cmdクリア)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 304)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(305, 273)
        Me.Frame2.TabIndex = 22
        Me.Frame2.Text = "Frame2"
        '
        'cmd切替2
        '
        Me.cmd切替2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd切替2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd切替2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd切替2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd切替2.Location = New System.Drawing.Point(8, 246)
        Me.cmd切替2.Name = "cmd切替2"
        Me.cmd切替2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd切替2.Size = New System.Drawing.Size(289, 25)
        Me.cmd切替2.TabIndex = 42
        Me.cmd切替2.Text = "入力切替（カレンダー表示）"
        Me.cmd切替2.UseVisualStyleBackColor = False
        '
        '_cmd元号_3
        '
        Me._cmd元号_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd元号_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd元号_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd元号_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd元号.SetIndex(Me._cmd元号_3, CType(3, Short))
        Me._cmd元号_3.Location = New System.Drawing.Point(8, 8)
        Me._cmd元号_3.Name = "_cmd元号_3"
        Me._cmd元号_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd元号_3.Size = New System.Drawing.Size(56, 30)
        Me._cmd元号_3.TabIndex = 41
        Me._cmd元号_3.Text = "平成"
        Me._cmd元号_3.UseVisualStyleBackColor = False
        '
        '_cmd元号_0
        '
        Me._cmd元号_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd元号_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd元号_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd元号_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd元号.SetIndex(Me._cmd元号_0, CType(0, Short))
        Me._cmd元号_0.Location = New System.Drawing.Point(8, 128)
        Me._cmd元号_0.Name = "_cmd元号_0"
        Me._cmd元号_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd元号_0.Size = New System.Drawing.Size(56, 30)
        Me._cmd元号_0.TabIndex = 40
        Me._cmd元号_0.Text = "明治"
        Me._cmd元号_0.UseVisualStyleBackColor = False
        '
        '_cmd元号_2
        '
        Me._cmd元号_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd元号_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd元号_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd元号_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd元号.SetIndex(Me._cmd元号_2, CType(2, Short))
        Me._cmd元号_2.Location = New System.Drawing.Point(8, 48)
        Me._cmd元号_2.Name = "_cmd元号_2"
        Me._cmd元号_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd元号_2.Size = New System.Drawing.Size(56, 30)
        Me._cmd元号_2.TabIndex = 39
        Me._cmd元号_2.Text = "昭和"
        Me._cmd元号_2.UseVisualStyleBackColor = False
        '
        '_cmd入力_10
        '
        Me._cmd入力_10.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_10, CType(10, Short))
        Me._cmd入力_10.Location = New System.Drawing.Point(248, 8)
        Me._cmd入力_10.Name = "_cmd入力_10"
        Me._cmd入力_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_10.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_10.TabIndex = 38
        Me._cmd入力_10.Text = "年"
        Me._cmd入力_10.UseVisualStyleBackColor = False
        '
        '_cmd入力_12
        '
        Me._cmd入力_12.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_12, CType(12, Short))
        Me._cmd入力_12.Location = New System.Drawing.Point(248, 88)
        Me._cmd入力_12.Name = "_cmd入力_12"
        Me._cmd入力_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_12.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_12.TabIndex = 37
        Me._cmd入力_12.Text = "日"
        Me._cmd入力_12.UseVisualStyleBackColor = False
        '
        '_cmd入力_11
        '
        Me._cmd入力_11.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_11, CType(11, Short))
        Me._cmd入力_11.Location = New System.Drawing.Point(248, 48)
        Me._cmd入力_11.Name = "_cmd入力_11"
        Me._cmd入力_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_11.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_11.TabIndex = 36
        Me._cmd入力_11.Text = "月"
        Me._cmd入力_11.UseVisualStyleBackColor = False
        '
        '_cmd入力_0
        '
        Me._cmd入力_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_0, CType(0, Short))
        Me._cmd入力_0.Location = New System.Drawing.Point(72, 128)
        Me._cmd入力_0.Name = "_cmd入力_0"
        Me._cmd入力_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_0.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_0.TabIndex = 35
        Me._cmd入力_0.Text = "０"
        Me._cmd入力_0.UseVisualStyleBackColor = False
        '
        '_cmd入力_3
        '
        Me._cmd入力_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_3, CType(3, Short))
        Me._cmd入力_3.Location = New System.Drawing.Point(184, 88)
        Me._cmd入力_3.Name = "_cmd入力_3"
        Me._cmd入力_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_3.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_3.TabIndex = 34
        Me._cmd入力_3.Text = "３"
        Me._cmd入力_3.UseVisualStyleBackColor = False
        '
        '_cmd入力_2
        '
        Me._cmd入力_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_2, CType(2, Short))
        Me._cmd入力_2.Location = New System.Drawing.Point(128, 88)
        Me._cmd入力_2.Name = "_cmd入力_2"
        Me._cmd入力_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_2.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_2.TabIndex = 33
        Me._cmd入力_2.Text = "２"
        Me._cmd入力_2.UseVisualStyleBackColor = False
        '
        '_cmd入力_1
        '
        Me._cmd入力_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_1, CType(1, Short))
        Me._cmd入力_1.Location = New System.Drawing.Point(72, 88)
        Me._cmd入力_1.Name = "_cmd入力_1"
        Me._cmd入力_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_1.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_1.TabIndex = 32
        Me._cmd入力_1.Text = "１"
        Me._cmd入力_1.UseVisualStyleBackColor = False
        '
        '_cmd入力_6
        '
        Me._cmd入力_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_6, CType(6, Short))
        Me._cmd入力_6.Location = New System.Drawing.Point(184, 48)
        Me._cmd入力_6.Name = "_cmd入力_6"
        Me._cmd入力_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_6.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_6.TabIndex = 31
        Me._cmd入力_6.Text = "６"
        Me._cmd入力_6.UseVisualStyleBackColor = False
        '
        '_cmd入力_5
        '
        Me._cmd入力_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_5, CType(5, Short))
        Me._cmd入力_5.Location = New System.Drawing.Point(128, 48)
        Me._cmd入力_5.Name = "_cmd入力_5"
        Me._cmd入力_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_5.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_5.TabIndex = 30
        Me._cmd入力_5.Text = "５"
        Me._cmd入力_5.UseVisualStyleBackColor = False
        '
        '_cmd入力_4
        '
        Me._cmd入力_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_4, CType(4, Short))
        Me._cmd入力_4.Location = New System.Drawing.Point(72, 48)
        Me._cmd入力_4.Name = "_cmd入力_4"
        Me._cmd入力_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_4.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_4.TabIndex = 29
        Me._cmd入力_4.Text = "４"
        Me._cmd入力_4.UseVisualStyleBackColor = False
        '
        '_cmd入力_9
        '
        Me._cmd入力_9.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_9, CType(9, Short))
        Me._cmd入力_9.Location = New System.Drawing.Point(184, 8)
        Me._cmd入力_9.Name = "_cmd入力_9"
        Me._cmd入力_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_9.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_9.TabIndex = 28
        Me._cmd入力_9.Text = "９"
        Me._cmd入力_9.UseVisualStyleBackColor = False
        '
        '_cmd入力_8
        '
        Me._cmd入力_8.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_8, CType(8, Short))
        Me._cmd入力_8.Location = New System.Drawing.Point(128, 8)
        Me._cmd入力_8.Name = "_cmd入力_8"
        Me._cmd入力_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_8.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_8.TabIndex = 27
        Me._cmd入力_8.Text = "８"
        Me._cmd入力_8.UseVisualStyleBackColor = False
        '
        '_cmd入力_7
        '
        Me._cmd入力_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmd入力_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd入力_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd入力_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd入力.SetIndex(Me._cmd入力_7, CType(7, Short))
        Me._cmd入力_7.Location = New System.Drawing.Point(72, 8)
        Me._cmd入力_7.Name = "_cmd入力_7"
        Me._cmd入力_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd入力_7.Size = New System.Drawing.Size(51, 30)
        Me._cmd入力_7.TabIndex = 26
        Me._cmd入力_7.Text = "７"
        Me._cmd入力_7.UseVisualStyleBackColor = False
        '
        '_cmd元号_1
        '
        Me._cmd元号_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd元号_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd元号_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd元号_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd元号.SetIndex(Me._cmd元号_1, CType(1, Short))
        Me._cmd元号_1.Location = New System.Drawing.Point(8, 88)
        Me._cmd元号_1.Name = "_cmd元号_1"
        Me._cmd元号_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd元号_1.Size = New System.Drawing.Size(56, 30)
        Me._cmd元号_1.TabIndex = 25
        Me._cmd元号_1.Text = "大正"
        Me._cmd元号_1.UseVisualStyleBackColor = False
        '
        'cmdBS
        '
        Me.cmdBS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdBS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBS.Location = New System.Drawing.Point(216, 128)
        Me.cmdBS.Name = "cmdBS"
        Me.cmdBS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBS.Size = New System.Drawing.Size(83, 30)
        Me.cmdBS.TabIndex = 24
        Me.cmdBS.Text = "ＢＳ"
        Me.cmdBS.UseVisualStyleBackColor = False
        '
        'cmdクリア
        '
        Me.cmdクリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmdクリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdクリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdクリア.Location = New System.Drawing.Point(128, 128)
        Me.cmdクリア.Name = "cmdクリア"
        Me.cmdクリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdクリア.Size = New System.Drawing.Size(83, 30)
        Me.cmdクリア.TabIndex = 23
        Me.cmdクリア.Text = "クリア"
        Me.cmdクリア.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.White
        Me.Frame1.Controls.Add(Me.cmd切替1)
        Me.Frame1.Controls.Add(Me._cmd年月移動_6)
        Me.Frame1.Controls.Add(Me._cmd年月移動_4)
        Me.Frame1.Controls.Add(Me._cmd年月移動_2)
        Me.Frame1.Controls.Add(Me._cmd年月移動_0)
        Me.Frame1.Controls.Add(Me._cmd年月移動_1)
        Me.Frame1.Controls.Add(Me._cmd年月移動_3)
        Me.Frame1.Controls.Add(Me._cmd年月移動_5)
        Me.Frame1.Controls.Add(Me._cmd年月移動_7)
        Me.Frame1.Controls.Add(Me.lbl年月)
        Me.Frame1.Controls.Add(Me.lbl年月2)
        Me.Frame1.Controls.Add(Me.sprカレンダー)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(305, 273)
        Me.Frame1.TabIndex = 9
        Me.Frame1.Text = "Frame1"
        '
        'cmd切替1
        '
        Me.cmd切替1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd切替1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd切替1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd切替1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd切替1.Location = New System.Drawing.Point(8, 246)
        Me.cmd切替1.Name = "cmd切替1"
        Me.cmd切替1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd切替1.Size = New System.Drawing.Size(289, 25)
        Me.cmd切替1.TabIndex = 21
        Me.cmd切替1.Text = "入力切替（テンキー表示）"
        Me.cmd切替1.UseVisualStyleBackColor = False
        '
        'lbl年月
        '
        Me.lbl年月.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月.Location = New System.Drawing.Point(0, 0)
        Me.lbl年月.Name = "lbl年月"
        Me.lbl年月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl年月.Size = New System.Drawing.Size(136, 17)
        Me.lbl年月.TabIndex = 20
        Me.lbl年月.Text = "平成１８年１１月"
        '
        'lbl年月2
        '
        Me.lbl年月2.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl年月2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl年月2.Location = New System.Drawing.Point(149, 4)
        Me.lbl年月2.Name = "lbl年月2"
        Me.lbl年月2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl年月2.Size = New System.Drawing.Size(143, 17)
        Me.lbl年月2.TabIndex = 19
        Me.lbl年月2.Text = "２００６年"
        Me.lbl年月2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sprカレンダー
        '
        Me.sprカレンダー.AccessibleDescription = "sprカレンダー, Sheet1, Row 0, Column 0, "
        Me.sprカレンダー.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprカレンダー.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprカレンダー.Location = New System.Drawing.Point(8, 24)
        Me.sprカレンダー.Name = "sprカレンダー"
        NamedStyle35.Border = ComplexBorder1
        NamedStyle35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle35.Locked = True
        NamedStyle35.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle35.Parent = "DataAreaDefault"
        NamedStyle36.Border = ComplexBorder8
        TextCellType2.MaxLength = 32000
        NamedStyle36.CellType = TextCellType2
        NamedStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle36.Locked = True
        NamedStyle36.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle36.Parent = "DataAreaDefault"
        NamedStyle36.Renderer = TextCellType2
        NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        NamedStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(254, Byte), Integer))
        NamedStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprカレンダー.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle35, NamedStyle36, NamedStyle1, NamedStyle2})
        Me.sprカレンダー.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView1})
        Me.sprカレンダー.Size = New System.Drawing.Size(288, 151)
        Me.sprカレンダー.TabIndex = 25
        Me.sprカレンダー.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprカレンダー.TextTipAppearance = TipAppearance1
        Me.sprカレンダー.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprカレンダー.SetViewportLeftColumn(0, 0, 7)
        Me.sprカレンダー.SetActiveViewport(0, 0, -1)
        '
        'SheetView1
        '
        Me.SheetView1.Reset()
        Me.SheetView1.SheetName = "Sheet1"
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SheetView1.ColumnCount = 7
        Me.SheetView1.RowCount = 6
        Me.SheetView1.Cells.Get(0, 0).Border = ComplexBorder18
        Me.SheetView1.Cells.Get(0, 1).Border = ComplexBorder13
        Me.SheetView1.Cells.Get(0, 1).Value = "1"
        Me.SheetView1.Cells.Get(0, 2).Border = ComplexBorder16
        Me.SheetView1.Cells.Get(0, 2).Value = "2"
        Me.SheetView1.Cells.Get(0, 3).Border = ComplexBorder14
        Me.SheetView1.Cells.Get(0, 3).Value = "3"
        Me.SheetView1.Cells.Get(0, 4).Border = ComplexBorder15
        Me.SheetView1.Cells.Get(0, 4).Value = "4"
        Me.SheetView1.Cells.Get(0, 5).Border = ComplexBorder19
        Me.SheetView1.Cells.Get(0, 5).Value = "5"
        Me.SheetView1.Cells.Get(0, 6).Border = ComplexBorder20
        Me.SheetView1.Cells.Get(0, 6).Value = "6"
        Me.SheetView1.Cells.Get(1, 0).Border = ComplexBorder5
        Me.SheetView1.Cells.Get(1, 0).Value = "7"
        Me.SheetView1.Cells.Get(1, 1).Border = ComplexBorder6
        Me.SheetView1.Cells.Get(1, 1).Value = "8"
        Me.SheetView1.Cells.Get(1, 2).Border = ComplexBorder7
        Me.SheetView1.Cells.Get(1, 2).Value = "9"
        Me.SheetView1.Cells.Get(1, 3).Border = ComplexBorder9
        Me.SheetView1.Cells.Get(1, 3).Value = "10"
        Me.SheetView1.Cells.Get(1, 4).Border = ComplexBorder10
        Me.SheetView1.Cells.Get(1, 4).Value = "11"
        Me.SheetView1.Cells.Get(1, 5).Border = ComplexBorder11
        Me.SheetView1.Cells.Get(1, 5).Value = "12"
        Me.SheetView1.Cells.Get(1, 6).Border = ComplexBorder17
        Me.SheetView1.Cells.Get(1, 6).Value = "13"
        Me.SheetView1.Cells.Get(2, 0).Border = ComplexBorder21
        Me.SheetView1.Cells.Get(2, 0).Value = "14"
        Me.SheetView1.Cells.Get(2, 1).Border = ComplexBorder22
        Me.SheetView1.Cells.Get(2, 1).Value = "15"
        Me.SheetView1.Cells.Get(2, 2).Border = ComplexBorder23
        Me.SheetView1.Cells.Get(2, 2).Value = "16"
        Me.SheetView1.Cells.Get(2, 3).Border = ComplexBorder25
        Me.SheetView1.Cells.Get(2, 3).Value = "17"
        Me.SheetView1.Cells.Get(2, 4).Border = ComplexBorder26
        Me.SheetView1.Cells.Get(2, 4).Value = "18"
        Me.SheetView1.Cells.Get(2, 5).Border = ComplexBorder27
        Me.SheetView1.Cells.Get(2, 5).Value = "19"
        Me.SheetView1.Cells.Get(2, 6).Border = ComplexBorder28
        Me.SheetView1.Cells.Get(2, 6).Value = "20"
        Me.SheetView1.Cells.Get(3, 0).Border = ComplexBorder29
        Me.SheetView1.Cells.Get(3, 0).Value = "21"
        Me.SheetView1.Cells.Get(3, 1).Border = ComplexBorder30
        Me.SheetView1.Cells.Get(3, 1).Value = "22"
        Me.SheetView1.Cells.Get(3, 2).Border = ComplexBorder31
        Me.SheetView1.Cells.Get(3, 2).Value = "23"
        Me.SheetView1.Cells.Get(3, 3).Border = ComplexBorder32
        Me.SheetView1.Cells.Get(3, 3).Value = "24"
        Me.SheetView1.Cells.Get(3, 4).Border = ComplexBorder33
        Me.SheetView1.Cells.Get(3, 4).Value = "25"
        Me.SheetView1.Cells.Get(3, 5).Border = ComplexBorder34
        Me.SheetView1.Cells.Get(3, 5).Value = "26"
        Me.SheetView1.Cells.Get(3, 6).Border = ComplexBorder41
        Me.SheetView1.Cells.Get(3, 6).Value = "27"
        Me.SheetView1.Cells.Get(4, 0).Border = ComplexBorder35
        Me.SheetView1.Cells.Get(4, 0).Value = "28"
        Me.SheetView1.Cells.Get(4, 1).Border = ComplexBorder36
        Me.SheetView1.Cells.Get(4, 1).Value = "29"
        Me.SheetView1.Cells.Get(4, 2).Border = ComplexBorder37
        Me.SheetView1.Cells.Get(4, 2).Value = "30"
        Me.SheetView1.Cells.Get(4, 3).Border = ComplexBorder38
        Me.SheetView1.Cells.Get(4, 3).Value = "31"
        Me.SheetView1.Cells.Get(4, 4).Border = ComplexBorder2
        Me.SheetView1.Cells.Get(4, 5).Border = ComplexBorder3
        Me.SheetView1.Cells.Get(4, 6).Border = ComplexBorder4
        Me.SheetView1.Cells.Get(5, 0).Border = ComplexBorder24
        Me.SheetView1.Cells.Get(5, 1).Border = ComplexBorder12
        Me.SheetView1.Cells.Get(5, 2).Border = ComplexBorder39
        Me.SheetView1.Cells.Get(5, 3).Border = ComplexBorder40
        Me.SheetView1.Cells.Get(5, 4).Border = ComplexBorder42
        Me.SheetView1.Cells.Get(5, 5).Border = ComplexBorder43
        Me.SheetView1.Cells.Get(5, 6).Border = ComplexBorder44
        Me.SheetView1.ColumnFooter.Columns.Default.Resizable = False
        Me.SheetView1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.SheetView1.ColumnFooter.Columns.Default.Width = 117.0!
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).Value = "日"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).Value = "月"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).Value = "火"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).Value = "水"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).Value = "木"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).Value = "金"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).Value = "土"
        Me.SheetView1.ColumnHeader.Columns.Default.Resizable = False
        Me.SheetView1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.SheetView1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SheetView1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SheetView1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.SheetView1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Rows.Get(0).Height = 22.0!
        Me.SheetView1.Columns.Default.Resizable = False
        Me.SheetView1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.SheetView1.Columns.Default.Width = 117.0!
        Me.SheetView1.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.SheetView1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(0).Label = "日"
        Me.SheetView1.Columns.Get(0).Locked = False
        Me.SheetView1.Columns.Get(0).Width = 41.0!
        Me.SheetView1.Columns.Get(1).Label = "月"
        Me.SheetView1.Columns.Get(1).Locked = False
        Me.SheetView1.Columns.Get(1).Width = 41.0!
        Me.SheetView1.Columns.Get(2).Label = "火"
        Me.SheetView1.Columns.Get(2).Locked = False
        Me.SheetView1.Columns.Get(2).Width = 41.0!
        Me.SheetView1.Columns.Get(3).Label = "水"
        Me.SheetView1.Columns.Get(3).Locked = False
        Me.SheetView1.Columns.Get(3).Width = 41.0!
        Me.SheetView1.Columns.Get(4).Label = "木"
        Me.SheetView1.Columns.Get(4).Locked = False
        Me.SheetView1.Columns.Get(4).Width = 41.0!
        Me.SheetView1.Columns.Get(5).Label = "金"
        Me.SheetView1.Columns.Get(5).Width = 41.0!
        Me.SheetView1.Columns.Get(6).Label = "土"
        Me.SheetView1.Columns.Get(6).StyleName = "Color925634233451270156250"
        Me.SheetView1.Columns.Get(6).Width = 41.0!
        Me.SheetView1.DefaultStyleName = "Text544634233451269843750"
        Me.SheetView1.FrozenColumnCount = 7
        Me.SheetView1.RowHeader.Columns.Default.Resizable = False
        Me.SheetView1.RowHeader.Rows.Default.Resizable = True
        Me.SheetView1.RowHeader.Visible = False
        Me.SheetView1.Rows.Default.Resizable = True
        Me.SheetView1.Rows.Get(0).Height = 21.0!
        Me.SheetView1.Rows.Get(1).Height = 21.0!
        Me.SheetView1.Rows.Get(2).Height = 21.0!
        Me.SheetView1.Rows.Get(3).Height = 21.0!
        Me.SheetView1.Rows.Get(4).Height = 21.0!
        Me.SheetView1.Rows.Get(5).Height = 21.0!
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(9, 230)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(127, 19)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "文字色…大安"
        '
        'cmd本日
        '
        Me.cmd本日.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd本日.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd本日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd本日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd本日.Location = New System.Drawing.Point(463, 8)
        Me.cmd本日.Name = "cmd本日"
        Me.cmd本日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd本日.Size = New System.Drawing.Size(73, 25)
        Me.cmd本日.TabIndex = 8
        Me.cmd本日.Text = "本 日"
        Me.cmd本日.UseVisualStyleBackColor = False
        '
        '_opt日付形式_1
        '
        Me._opt日付形式_1.BackColor = System.Drawing.Color.White
        Me._opt日付形式_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt日付形式_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._opt日付形式_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.opt日付形式.SetIndex(Me._opt日付形式_1, CType(1, Short))
        Me._opt日付形式_1.Location = New System.Drawing.Point(324, 80)
        Me._opt日付形式_1.Name = "_opt日付形式_1"
        Me._opt日付形式_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt日付形式_1.Size = New System.Drawing.Size(203, 19)
        Me._opt日付形式_1.TabIndex = 1
        Me._opt日付形式_1.TabStop = True
        Me._opt日付形式_1.Text = "平成○○年○○月　　日"
        Me._opt日付形式_1.UseVisualStyleBackColor = False
        Me._opt日付形式_1.Visible = False
        '
        '_opt日付形式_2
        '
        Me._opt日付形式_2.BackColor = System.Drawing.Color.White
        Me._opt日付形式_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt日付形式_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._opt日付形式_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.opt日付形式.SetIndex(Me._opt日付形式_2, CType(2, Short))
        Me._opt日付形式_2.Location = New System.Drawing.Point(324, 104)
        Me._opt日付形式_2.Name = "_opt日付形式_2"
        Me._opt日付形式_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt日付形式_2.Size = New System.Drawing.Size(203, 19)
        Me._opt日付形式_2.TabIndex = 2
        Me._opt日付形式_2.TabStop = True
        Me._opt日付形式_2.Text = "平成○○年　　月　　日"
        Me._opt日付形式_2.UseVisualStyleBackColor = False
        Me._opt日付形式_2.Visible = False
        '
        '_opt日付形式_0
        '
        Me._opt日付形式_0.BackColor = System.Drawing.Color.White
        Me._opt日付形式_0.Checked = True
        Me._opt日付形式_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt日付形式_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._opt日付形式_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.opt日付形式.SetIndex(Me._opt日付形式_0, CType(0, Short))
        Me._opt日付形式_0.Location = New System.Drawing.Point(324, 56)
        Me._opt日付形式_0.Name = "_opt日付形式_0"
        Me._opt日付形式_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt日付形式_0.Size = New System.Drawing.Size(203, 19)
        Me._opt日付形式_0.TabIndex = 0
        Me._opt日付形式_0.TabStop = True
        Me._opt日付形式_0.Text = "平成○○年○○月○○日"
        Me._opt日付形式_0.UseVisualStyleBackColor = False
        '
        '_opt日付形式_3
        '
        Me._opt日付形式_3.BackColor = System.Drawing.Color.White
        Me._opt日付形式_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt日付形式_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._opt日付形式_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.opt日付形式.SetIndex(Me._opt日付形式_3, CType(3, Short))
        Me._opt日付形式_3.Location = New System.Drawing.Point(324, 128)
        Me._opt日付形式_3.Name = "_opt日付形式_3"
        Me._opt日付形式_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt日付形式_3.Size = New System.Drawing.Size(203, 19)
        Me._opt日付形式_3.TabIndex = 3
        Me._opt日付形式_3.TabStop = True
        Me._opt日付形式_3.Text = "平成　　年　　月　　日"
        Me._opt日付形式_3.UseVisualStyleBackColor = False
        Me._opt日付形式_3.Visible = False
        '
        'lbl出力形式
        '
        Me.lbl出力形式.BackColor = System.Drawing.Color.Transparent
        Me.lbl出力形式.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl出力形式.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl出力形式.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl出力形式.Location = New System.Drawing.Point(312, 32)
        Me.lbl出力形式.Name = "lbl出力形式"
        Me.lbl出力形式.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl出力形式.Size = New System.Drawing.Size(71, 19)
        Me.lbl出力形式.TabIndex = 7
        Me.lbl出力形式.Text = "出力形式"
        '
        'txt日付
        '
        Me.txt日付.DropDown.AllowDrop = False
        DateEraField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        DateEraYearField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        DateLiteralField1.Text = "年"
        DateMonthField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        DateLiteralField2.Text = "月"
        DateDayField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        DateLiteralField3.Text = "日"
        Me.txt日付.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1, DateLiteralField3})
        Me.txt日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付.Location = New System.Drawing.Point(313, 201)
        Me.txt日付.Name = "txt日付"
        Me.txt日付.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.txt日付, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F5, CType((System.Windows.Forms.Keys.Return Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)}, New Object() {Me.txt日付, Me.txt日付, Me.txt日付}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue"}))
        Me.txt日付.Size = New System.Drawing.Size(169, 30)
        Me.txt日付.TabIndex = 46
        Me.txt日付.Value = New Date(CType(2010, Short), CType(10, SByte), CType(21, SByte), CType(10, SByte), CType(43, SByte), CType(23, SByte), CType(0, Short))
        '
        'txt六曜
        '
        Me.txt六曜.AcceptsReturn = True
        Me.txt六曜.BackColor = System.Drawing.SystemColors.Window
        Me.txt六曜.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt六曜.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt六曜.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt六曜.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt六曜.Location = New System.Drawing.Point(484, 201)
        Me.txt六曜.MaxLength = 0
        Me.txt六曜.Multiline = True
        Me.txt六曜.Name = "txt六曜"
        Me.txt六曜.ReadOnly = True
        Me.txt六曜.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt六曜.Size = New System.Drawing.Size(56, 30)
        Me.txt六曜.TabIndex = 99
        Me.txt六曜.TabStop = False
        Me.txt六曜.Text = "大安"
        Me.txt六曜.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.txt日.Location = New System.Drawing.Point(472, 340)
        Me.txt日.MaxLength = 2
        Me.txt日.Name = "txt日"
        Me.txt日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt日.Size = New System.Drawing.Size(33, 26)
        Me.txt日.TabIndex = 104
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
        Me.txt月.Location = New System.Drawing.Point(414, 340)
        Me.txt月.MaxLength = 2
        Me.txt月.Name = "txt月"
        Me.txt月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt月.Size = New System.Drawing.Size(33, 26)
        Me.txt月.TabIndex = 103
        Me.txt月.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl日
        '
        Me.lbl日.BackColor = System.Drawing.Color.Transparent
        Me.lbl日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日.Location = New System.Drawing.Point(509, 340)
        Me.lbl日.Name = "lbl日"
        Me.lbl日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl日.Size = New System.Drawing.Size(17, 22)
        Me.lbl日.TabIndex = 107
        Me.lbl日.Text = "日"
        Me.lbl日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl月
        '
        Me.lbl月.BackColor = System.Drawing.Color.Transparent
        Me.lbl月.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl月.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl月.Location = New System.Drawing.Point(451, 340)
        Me.lbl月.Name = "lbl月"
        Me.lbl月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl月.Size = New System.Drawing.Size(17, 22)
        Me.lbl月.TabIndex = 106
        Me.lbl月.Text = "月"
        Me.lbl月.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl年
        '
        Me.lbl年.BackColor = System.Drawing.Color.Transparent
        Me.lbl年.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl年.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年.Location = New System.Drawing.Point(393, 340)
        Me.lbl年.Name = "lbl年"
        Me.lbl年.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl年.Size = New System.Drawing.Size(17, 22)
        Me.lbl年.TabIndex = 105
        Me.lbl年.Text = "年"
        Me.lbl年.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl元号
        '
        Me.lbl元号.BackColor = System.Drawing.Color.Transparent
        Me.lbl元号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl元号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl元号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl元号.Location = New System.Drawing.Point(316, 340)
        Me.lbl元号.Name = "lbl元号"
        Me.lbl元号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl元号.Size = New System.Drawing.Size(49, 22)
        Me.lbl元号.TabIndex = 100
        Me.lbl元号.Text = "平成"
        Me.lbl元号.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm入力補助日付
        '
        Me.AcceptButton = Me.cmd決定
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmd戻る
        Me.ClientSize = New System.Drawing.Size(544, 585)
        Me.Controls.Add(Me.txt日)
        Me.Controls.Add(Me.txt月)
        Me.Controls.Add(Me.txt和暦年)
        Me.Controls.Add(Me.lbl日)
        Me.Controls.Add(Me.lbl月)
        Me.Controls.Add(Me.lbl年)
        Me.Controls.Add(Me.lbl元号)
        Me.Controls.Add(Me.txt六曜)
        Me.Controls.Add(Me.txt日付)
        Me.Controls.Add(Me.txt日付2)
        Me.Controls.Add(Me.chk日付形式)
        Me.Controls.Add(Me._opt日付形式_4)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmd本日)
        Me.Controls.Add(Me.cmd戻る)
        Me.Controls.Add(Me.cmd決定)
        Me.Controls.Add(Me._opt日付形式_1)
        Me.Controls.Add(Me._opt日付形式_2)
        Me.Controls.Add(Me._opt日付形式_0)
        Me.Controls.Add(Me._opt日付形式_3)
        Me.Controls.Add(Me.lbl出力形式)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm入力補助日付"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "カレンダー入力"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.sprカレンダー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd元号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd入力, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd年月移動, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt日付形式, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt日付, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
