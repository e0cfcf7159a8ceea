Partial Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim ComplexBorder102 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType135 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder103 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim TextCellType136 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType137 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType138 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType45 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder104 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim TextCellType139 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder105 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType140 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder106 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType141 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder107 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder108 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder109 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder110 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder111 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder112 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder113 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder114 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder115 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder116 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType142 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder117 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType143 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder118 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder119 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder120 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder121 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder122 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder123 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder124 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder125 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder126 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder127 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder128 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType144 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder129 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType46 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder130 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder131 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType47 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder132 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType48 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder133 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType49 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder134 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Silver))
        Dim ComboBoxCellType6 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComplexBorder135 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder136 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder137 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType145 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder138 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType50 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder139 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType51 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder140 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType146 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder141 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType147 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder142 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder143 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder144 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder145 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder146 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder147 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder148 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType148 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder149 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType149 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder150 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder151 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder152 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder153 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder154 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder155 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder156 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder157 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder158 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder159 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder160 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType150 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder161 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder162 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder163 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder164 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder165 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder166 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder167 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder168 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder169 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder170 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder171 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder172 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType151 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder173 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType152 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder174 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder175 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder176 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder177 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder178 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder179 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder180 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder181 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder182 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder183 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder184 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType153 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder185 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType154 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder186 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder187 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder188 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder189 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder190 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder191 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder192 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder193 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder194 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder195 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder196 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Silver), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType155 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder197 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim CheckBoxCellType52 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder198 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder199 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(7, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(127, 15)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "02 調査した土地"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(964, 526)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "03 名義人／04 原因"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.spr報告書03_行高取得用)
        Me.SplitContainer2.Panel1.Controls.Add(Me.spr報告書03雛型)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cmd行追加03)
        Me.SplitContainer2.Panel1.Controls.Add(Me.spr報告書03)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.cmd行追加04)
        Me.SplitContainer2.Panel2.Controls.Add(Me.spr報告書04)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Size = New System.Drawing.Size(961, 518)
        Me.SplitContainer2.SplitterDistance = 367
        Me.SplitContainer2.TabIndex = 70
        '
        'spr報告書03_行高取得用
        '
        Me.spr報告書03_行高取得用.AccessibleDescription = "spr報告書03, Sheet1, Row 0, Column 0, 地番"
        Me.spr報告書03_行高取得用.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書03_行高取得用.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書03_行高取得用.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書03_行高取得用.EditModePermanent = True
        Me.spr報告書03_行高取得用.EditModeReplace = True
        Me.spr報告書03_行高取得用.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書03_行高取得用.Location = New System.Drawing.Point(250, 332)
        Me.spr報告書03_行高取得用.Name = "spr報告書03_行高取得用"
        Me.spr報告書03_行高取得用.RetainSelectionBlock = False
        Me.spr報告書03_行高取得用.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書03_行高取得用.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書03_行高取得用_Sheet1})
        Me.spr報告書03_行高取得用.Size = New System.Drawing.Size(695, 22)
        Me.spr報告書03_行高取得用.TabIndex = 73
        Me.spr報告書03_行高取得用.Visible = False
        '
        'spr報告書03_行高取得用_Sheet1
        '
        Me.spr報告書03_行高取得用_Sheet1.Reset()
        Me.spr報告書03_行高取得用_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr報告書03_行高取得用_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書03_行高取得用_Sheet1.ColumnCount = 1
        Me.spr報告書03_行高取得用_Sheet1.RowCount = 1
        Me.spr報告書03_行高取得用_Sheet1.Cells.Get(0, 0).Border = ComplexBorder102
        TextCellType135.MaxLength = 200
        TextCellType135.Multiline = True
        TextCellType135.WordWrap = True
        Me.spr報告書03_行高取得用_Sheet1.Cells.Get(0, 0).CellType = TextCellType135
        Me.spr報告書03_行高取得用_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        Me.spr報告書03_行高取得用_Sheet1.ColumnHeader.Visible = False
        Me.spr報告書03_行高取得用_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03_行高取得用_Sheet1.Columns.Get(0).Width = 675.0!
        Me.spr報告書03_行高取得用_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr報告書03_行高取得用_Sheet1.RowHeader.Visible = False
        Me.spr報告書03_行高取得用_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spr報告書03_行高取得用_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr報告書03雛型
        '
        Me.spr報告書03雛型.AccessibleDescription = "spr報告書03雛型, Sheet1, Row 0, Column 0, 地番"
        Me.spr報告書03雛型.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書03雛型.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr報告書03雛型.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書03雛型.EditModePermanent = True
        Me.spr報告書03雛型.EditModeReplace = True
        Me.spr報告書03雛型.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr報告書03雛型.Location = New System.Drawing.Point(310, 296)
        Me.spr報告書03雛型.Name = "spr報告書03雛型"
        Me.spr報告書03雛型.RetainSelectionBlock = False
        Me.spr報告書03雛型.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr報告書03雛型.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書03雛型_Sheet1})
        Me.spr報告書03雛型.Size = New System.Drawing.Size(469, 66)
        Me.spr報告書03雛型.TabIndex = 72
        Me.spr報告書03雛型.Visible = False
        '
        'spr報告書03雛型_Sheet1
        '
        Me.spr報告書03雛型_Sheet1.Reset()
        Me.spr報告書03雛型_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr報告書03雛型_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr報告書03雛型_Sheet1.ColumnCount = 14
        Me.spr報告書03雛型_Sheet1.RowCount = 14
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 0).Border = ComplexBorder103
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 0).CellType = TextCellType136
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 0).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 0).Value = "地番"
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 1).CellType = TextCellType137
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 1).Value = "所有権登記名義人"
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 2).CellType = TextCellType138
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 2).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 2).Value = "（"
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        CheckBoxCellType45.Caption = "立会人）"
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 3).CellType = CheckBoxCellType45
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 3).ColumnSpan = 11
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 3).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(0, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 0).Border = ComplexBorder104
        TextCellType139.MaxLength = 100
        TextCellType139.Multiline = True
        TextCellType139.WordWrap = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 0).CellType = TextCellType139
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 0).RowSpan = 13
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 1).Border = ComplexBorder105
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 1).CellType = TextCellType140
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 1).Value = "住所(登記記録と異なる)"
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 2).Border = ComplexBorder106
        TextCellType141.MaxLength = 200
        TextCellType141.Multiline = True
        TextCellType141.WordWrap = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 2).CellType = TextCellType141
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 2).ColumnSpan = 12
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 3).Border = ComplexBorder107
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 4).Border = ComplexBorder108
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 5).Border = ComplexBorder109
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 7).Border = ComplexBorder110
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 8).Border = ComplexBorder111
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 9).Border = ComplexBorder112
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 11).Border = ComplexBorder113
        Me.spr報告書03雛型_Sheet1.Cells.Get(1, 12).Border = ComplexBorder114
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 0).Border = ComplexBorder115
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 1).Border = ComplexBorder116
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 1).CellType = TextCellType142
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 1).Value = "氏名"
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 2).Border = ComplexBorder117
        TextCellType143.MaxLength = 200
        TextCellType143.Multiline = True
        TextCellType143.WordWrap = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 2).CellType = TextCellType143
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 2).ColumnSpan = 12
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 3).Border = ComplexBorder118
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 4).Border = ComplexBorder119
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 5).Border = ComplexBorder120
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 7).Border = ComplexBorder121
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 8).Border = ComplexBorder122
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 9).Border = ComplexBorder123
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 11).Border = ComplexBorder124
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 12).Border = ComplexBorder125
        Me.spr報告書03雛型_Sheet1.Cells.Get(2, 13).Border = ComplexBorder126
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 0).Border = ComplexBorder127
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 1).Border = ComplexBorder128
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 1).CellType = TextCellType144
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 1).Value = "本人確認方法"
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 2).Border = ComplexBorder129
        CheckBoxCellType46.Caption = "運転免許証"
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 2).CellType = CheckBoxCellType46
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 2).ColumnSpan = 2
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 2).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 3).Border = ComplexBorder130
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 3).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 4).Border = ComplexBorder131
        CheckBoxCellType47.Caption = "個人番号カード"
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 4).CellType = CheckBoxCellType47
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 4).ColumnSpan = 3
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 4).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 5).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 6).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 7).Border = ComplexBorder132
        CheckBoxCellType48.Caption = "面識有り"
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 7).CellType = CheckBoxCellType48
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 7).ColumnSpan = 3
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 7).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 8).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 9).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 10).Border = ComplexBorder133
        CheckBoxCellType49.Caption = "その他（"
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 10).CellType = CheckBoxCellType49
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 10).ColumnSpan = 2
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 10).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 11).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 12).Border = ComplexBorder134
        ComboBoxCellType6.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType6.Editable = True
        ComboBoxCellType6.MaxLength = 100
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 12).CellType = ComboBoxCellType6
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 12).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 13).Border = ComplexBorder135
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 13).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(3, 13).Value = "）"
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 0).Border = ComplexBorder136
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 1).Border = ComplexBorder137
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 1).CellType = TextCellType145
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 1).Value = "持分"
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 2).Border = ComplexBorder138
        CheckBoxCellType50.Caption = "単有"
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 2).CellType = CheckBoxCellType50
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 2).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 3).Border = ComplexBorder139
        CheckBoxCellType51.Caption = "共有（持分"
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 3).CellType = CheckBoxCellType51
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 3).ColumnSpan = 2
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 3).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 4).Border = ComplexBorder140
        TextCellType146.MaxLength = 40
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 4).CellType = TextCellType146
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 4).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 5).Border = ComplexBorder141
        TextCellType147.MaxLength = 40
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 5).CellType = TextCellType147
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 5).ColumnSpan = 6
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 5).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 6).Border = ComplexBorder142
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 6).Locked = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 6).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 9).Border = ComplexBorder143
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 9).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 10).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 11).Border = ComplexBorder144
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 11).ColumnSpan = 3
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 11).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 11).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 11).Value = "）"
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 12).Border = ComplexBorder145
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 12).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(4, 13).Border = ComplexBorder146
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 0).Border = ComplexBorder147
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 1).Border = ComplexBorder148
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 1).CellType = TextCellType148
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 1).Value = "連絡先（電話番号等）"
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 2).Border = ComplexBorder149
        TextCellType149.MaxLength = 80
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 2).CellType = TextCellType149
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 2).ColumnSpan = 12
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 3).Border = ComplexBorder150
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 4).Border = ComplexBorder151
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 5).Border = ComplexBorder152
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 7).Border = ComplexBorder153
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 8).Border = ComplexBorder154
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 9).Border = ComplexBorder155
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 11).Border = ComplexBorder156
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 12).Border = ComplexBorder157
        Me.spr報告書03雛型_Sheet1.Cells.Get(5, 13).Border = ComplexBorder158
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 0).Border = ComplexBorder159
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 1).Border = ComplexBorder160
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 1).CellType = TextCellType150
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 1).Value = "立会人"
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 2).Border = ComplexBorder161
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 2).ColumnSpan = 12
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 2).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 3).Border = ComplexBorder162
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 4).Border = ComplexBorder163
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 5).Border = ComplexBorder164
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 7).Border = ComplexBorder165
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 8).Border = ComplexBorder166
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 9).Border = ComplexBorder167
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 11).Border = ComplexBorder168
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 12).Border = ComplexBorder169
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(6, 13).Border = ComplexBorder170
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 0).Border = ComplexBorder171
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 1).Border = ComplexBorder172
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 1).CellType = TextCellType151
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 1).Value = "住所"
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 2).Border = ComplexBorder173
        TextCellType152.MaxLength = 200
        TextCellType152.Multiline = True
        TextCellType152.WordWrap = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 2).CellType = TextCellType152
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 2).ColumnSpan = 12
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 3).Border = ComplexBorder174
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 4).Border = ComplexBorder175
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 5).Border = ComplexBorder176
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 7).Border = ComplexBorder177
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 8).Border = ComplexBorder178
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 9).Border = ComplexBorder179
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 11).Border = ComplexBorder180
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 12).Border = ComplexBorder181
        Me.spr報告書03雛型_Sheet1.Cells.Get(7, 13).Border = ComplexBorder182
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 0).Border = ComplexBorder183
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 1).Border = ComplexBorder184
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 1).CellType = TextCellType153
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 1).Value = "氏名"
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 2).Border = ComplexBorder185
        TextCellType154.MaxLength = 200
        TextCellType154.Multiline = True
        TextCellType154.WordWrap = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 2).CellType = TextCellType154
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 2).ColumnSpan = 12
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 3).Border = ComplexBorder186
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 4).Border = ComplexBorder187
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 5).Border = ComplexBorder188
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 7).Border = ComplexBorder189
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 8).Border = ComplexBorder190
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 9).Border = ComplexBorder191
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 11).Border = ComplexBorder192
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 12).Border = ComplexBorder193
        Me.spr報告書03雛型_Sheet1.Cells.Get(8, 13).Border = ComplexBorder194
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 0).BackColor = System.Drawing.Color.Silver
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 0).Border = ComplexBorder195
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 0).TabStop = False
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 1).Border = ComplexBorder196
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 1).CellType = TextCellType155
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 1).Locked = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 1).Value = "本人確認方法"
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 2).Border = ComplexBorder197
        CheckBoxCellType52.Caption = "運転免許証"
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 2).CellType = CheckBoxCellType52
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 2).ColumnSpan = 2
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 2).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 3).Border = ComplexBorder198
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 3).TabStop = True
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.spr報告書03雛型_Sheet1.Cells.Get(9, 4).Border = ComplexBorder199
    End Sub

End Class
