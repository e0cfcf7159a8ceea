Partial Class frm調査報告書_区分建物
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
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType12 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType16 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType17 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType19 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType20 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType21 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType22 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType23 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType24 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType3 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CheckBoxCellType25 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType26 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType27 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType28 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType29 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType30 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType31 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType32 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType33 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType4 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CheckBoxCellType34 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType35 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType36 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType37 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType38 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType39 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType40 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType41 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType42 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType43 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType44 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType45 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType46 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType47 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType48 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType49 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType50 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType51 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType52 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType53 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType54 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType55 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType56 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType57 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType58 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType59 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType60 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType61 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType62 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType63 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType64 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType65 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType66 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType67 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType5 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType6 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CheckBoxCellType68 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType69 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType70 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType71 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType72 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType73 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType74 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType75 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType76 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType77 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType78 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType79 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType80 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType81 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType82 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType83 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType84 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType85 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType86 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType87 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType88 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType89 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType90 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType91 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType92 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType93 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType94 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType95 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType96 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType97 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType98 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType99 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType100 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType101 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType102 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType103 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType104 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType105 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType106 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType7 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CheckBoxCellType107 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType108 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType109 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType110 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType8 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CheckBoxCellType111 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType112 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType9 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType10 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ButtonCellType11 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CheckBoxCellType113 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType114 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType115 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType116 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType117 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType118 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType119 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType120 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType121 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType122 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType123 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType124 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType125 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType126 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType127 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType128 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType129 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType130 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType131 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType132 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType133 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType134 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType135 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType136 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType137 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType138 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType139 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType140 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType141 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType142 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType143 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType144 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType145 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType146 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType147 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType148 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType149 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType150 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType151 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType12 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim CheckBoxCellType152 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType153 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType154 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType155 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType13 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.imd報告年月日 = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lbl報告年月日 = New System.Windows.Forms.Label()
        Me.lbl報告書番号 = New System.Windows.Forms.Label()
        Me.txt報告書番号 = New System.Windows.Forms.TextBox()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.txtタイトル = New System.Windows.Forms.TextBox()
        Me.cmd登録 = New System.Windows.Forms.Button()
        Me.cmd出力 = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmd印刷 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.lbl出力中 = New System.Windows.Forms.Label()
        Me.MinetiaOcx21 = New AxCyneZa.AxMinetiaOcx2()
        Me.tab報告書 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pnl01登記の目的 = New System.Windows.Forms.Panel()
        Me.lbl01登記の目的 = New System.Windows.Forms.Label()
        Me.spr報告書01_登記の目的 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書01_登記の目的_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnl02調査した建物 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.spr報告書02_一棟の建物の形態 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書02_一棟の建物の形態_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lbl02敷地 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt02敷地数 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmd敷地数反映 = New System.Windows.Forms.Button()
        Me.spr報告書02_建物敷地 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書02_建物敷地_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書02_建物敷地_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lbl02専有 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt02専有部分数 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmd専有部分数反映 = New System.Windows.Forms.Button()
        Me.spr報告書02_専有部分 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書02_専有部分_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書02_専有部分_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl03名義人数 = New System.Windows.Forms.Label()
        Me.txt03名義人数 = New System.Windows.Forms.TextBox()
        Me.cmd03名義人数反映 = New System.Windows.Forms.Button()
        Me.lbl03反映説明 = New System.Windows.Forms.Label()
        Me.spr報告書03_登記名義人等 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書03_登記名義人等_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書03_登記名義人等_雛形 = New FarPoint.Win.Spread.SheetView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt04登記原因行数 = New System.Windows.Forms.TextBox()
        Me.cmd04登記原因行数反映 = New System.Windows.Forms.Button()
        Me.spr報告書04_登記原因 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書04_登記原因_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnl報告書05 = New System.Windows.Forms.Panel()
        Me.lbl05資料等画面調整用 = New System.Windows.Forms.Label()
        Me.spr報告書05_資料 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書05_資料_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt06分析項目数 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmd06資料証言事実等の分析項目数反映 = New System.Windows.Forms.Button()
        Me.cmd行追加06_資料_証言_事実等の分析 = New System.Windows.Forms.Button()
        Me.spr報告書06_分析 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書06_分析_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chk07_現地の状況_別紙のとおり = New System.Windows.Forms.CheckBox()
        Me.cmd07申請敷地内の状況_項目挿入 = New System.Windows.Forms.Button()
        Me.cmd07滅失建物の特定_項目挿入 = New System.Windows.Forms.Button()
        Me.cmd07一棟建物の状況_項目挿入 = New System.Windows.Forms.Button()
        Me.cmd07専有部分の状況_項目挿入 = New System.Windows.Forms.Button()
        Me.lbl画像出力サイズ = New System.Windows.Forms.Label()
        Me.cmb画像出力サイズ = New System.Windows.Forms.ComboBox()
        Me.spr報告書07_現地の状況 = New FarPoint.Win.Spread.FpSpread()
        Me.spr報告書07_現地の状況_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr報告書07_現地の状況_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt08補足_特記事項 = New System.Windows.Forms.TextBox()
        Me.cmd文章入力08 = New System.Windows.Forms.Button()
        Me.grp09調査図 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmd画像登録09 = New System.Windows.Forms.Button()
        Me.chk09_調査図_別紙のとおり = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.右クリックメニューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu所在入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu地番入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu地積入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu床面積入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu構造入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuカレンダー入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu文章入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuコピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu貼付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu行削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu項目挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrip4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu項目削除 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.imd報告年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinetiaOcx21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書01_登記の目的, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書02_一棟の建物の形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書02_建物敷地, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書02_専有部分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書03_登記名義人等, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書04_登記原因, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書05_資料, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書06_分析, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr報告書07_現地の状況, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab報告書.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'imd報告年月日
        '
        CType(DateEraDisplayField1, GrapeCity.Win.Editors.Fields.DateInputDisplayField).PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "年"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "月"
        DateDayDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "日"
        Me.imd報告年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1, DateLiteralDisplayField3})
        CType(DateEraField1, GrapeCity.Win.Editors.Fields.DateInputField).PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateLiteralField1.Text = "年"
        DateLiteralField2.Text = "月"
        DateLiteralField3.Text = "日"
        Me.imd報告年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1, DateLiteralField3})
        Me.imd報告年月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imd報告年月日.Location = New System.Drawing.Point(333, 48)
        Me.imd報告年月日.Name = "imd報告年月日"
        Me.imd報告年月日.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.imd報告年月日.Size = New System.Drawing.Size(153, 22)
        Me.imd報告年月日.TabIndex = 4
        Me.imd報告年月日.Value = Nothing
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'lbl報告年月日
        '
        Me.lbl報告年月日.AutoSize = True
        Me.lbl報告年月日.Location = New System.Drawing.Point(192, 51)
        Me.lbl報告年月日.Name = "lbl報告年月日"
        Me.lbl報告年月日.Text = "報告書作成年月日"
        '
        'lbl報告書番号
        '
        Me.lbl報告書番号.AutoSize = True
        Me.lbl報告書番号.Location = New System.Drawing.Point(15, 51)
        Me.lbl報告書番号.Name = "lbl報告書番号"
        Me.lbl報告書番号.Text = "報告書番号"
        '
        'txt報告書番号
        '
        Me.txt報告書番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt報告書番号.Location = New System.Drawing.Point(108, 48)
        Me.txt報告書番号.MaxLength = 7
        Me.txt報告書番号.Name = "txt報告書番号"
        Me.txt報告書番号.Size = New System.Drawing.Size(78, 22)
        Me.txt報告書番号.TabIndex = 3
        '
        'lblタイトル
        '
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.Location = New System.Drawing.Point(492, 51)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Text = "タイトル"
        '
        'txtタイトル
        '
        Me.txtタイトル.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtタイトル.Location = New System.Drawing.Point(569, 48)
        Me.txtタイトル.MaxLength = 30
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.Size = New System.Drawing.Size(365, 22)
        Me.txtタイトル.TabIndex = 5
        '
        'cmd出力
        '
        Me.cmd出力.Location = New System.Drawing.Point(12, 8)
        Me.cmd出力.Name = "cmd出力"
        Me.cmd出力.Size = New System.Drawing.Size(87, 30)
        Me.cmd出力.TabIndex = 7
        Me.cmd出力.Text = "出力"
        '
        'cmdPDF
        '
        Me.cmdPDF.Location = New System.Drawing.Point(105, 8)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(87, 30)
        Me.cmdPDF.TabIndex = 8
        Me.cmdPDF.Text = "PDF出力"
        '
        'cmd印刷
        '
        Me.cmd印刷.Location = New System.Drawing.Point(198, 8)
        Me.cmd印刷.Name = "cmd印刷"
        Me.cmd印刷.Size = New System.Drawing.Size(87, 30)
        Me.cmd印刷.TabIndex = 9
        Me.cmd印刷.Text = "印刷"
        '
        'lbl出力中
        '
        Me.lbl出力中.AutoSize = True
        Me.lbl出力中.Location = New System.Drawing.Point(300, 15)
        Me.lbl出力中.Name = "lbl出力中"
        Me.lbl出力中.Text = "出力中・・・"
        Me.lbl出力中.Visible = False
        '
        'cmd登録
        '
        Me.cmd登録.Location = New System.Drawing.Point(772, 8)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.Size = New System.Drawing.Size(87, 30)
        Me.cmd登録.TabIndex = 1
        Me.cmd登録.Text = "登録"
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Location = New System.Drawing.Point(865, 8)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(87, 30)
        Me.cmd閉じる.TabIndex = 2
        Me.cmd閉じる.Text = "閉じる"
        '
        'MinetiaOcx21
        '
        Me.MinetiaOcx21.Location = New System.Drawing.Point(956, 12)
        Me.MinetiaOcx21.Name = "MinetiaOcx21"
        Me.MinetiaOcx21.Size = New System.Drawing.Size(28, 28)
        Me.MinetiaOcx21.TabIndex = 10
        '
        'tab報告書
        '
        Me.tab報告書.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab報告書.Controls.Add(Me.TabPage1)
        Me.tab報告書.Controls.Add(Me.TabPage2)
        Me.tab報告書.Controls.Add(Me.TabPage3)
        Me.tab報告書.Controls.Add(Me.TabPage4)
        Me.tab報告書.Controls.Add(Me.TabPage5)
        Me.tab報告書.Controls.Add(Me.TabPage6)
        Me.tab報告書.Controls.Add(Me.TabPage7)
        Me.tab報告書.Location = New System.Drawing.Point(12, 77)
        Me.tab報告書.Name = "tab報告書"
        Me.tab報告書.Size = New System.Drawing.Size(972, 555)
        Me.tab報告書.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnl02調査した建物)
        Me.TabPage1.Controls.Add(Me.pnl01登記の目的)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "01 登記の目的／02 一棟の建物"
        '
        'pnl01登記の目的
        '
        Me.pnl01登記の目的.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl01登記の目的.Controls.Add(Me.lbl01登記の目的)
        Me.pnl01登記の目的.Controls.Add(Me.spr報告書01_登記の目的)
        Me.pnl01登記の目的.Location = New System.Drawing.Point(3, 3)
        Me.pnl01登記の目的.Name = "pnl01登記の目的"
        Me.pnl01登記の目的.Size = New System.Drawing.Size(955, 150)
        '
        'lbl01登記の目的
        '
        Me.lbl01登記の目的.AutoSize = True
        Me.lbl01登記の目的.Location = New System.Drawing.Point(7, 5)
        Me.lbl01登記の目的.Name = "lbl01登記の目的"
        Me.lbl01登記の目的.Text = "１　登記の目的"
        '
        'spr報告書01_登記の目的
        '
        Me.spr報告書01_登記の目的.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書01_登記の目的.EditModePermanent = True
        Me.spr報告書01_登記の目的.EditModeReplace = True
        Me.spr報告書01_登記の目的.Location = New System.Drawing.Point(10, 25)
        Me.spr報告書01_登記の目的.Name = "spr報告書01_登記の目的"
        Me.spr報告書01_登記の目的.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書01_登記の目的_Sheet1})
        Me.spr報告書01_登記の目的.Size = New System.Drawing.Size(935, 120)
        Me.spr報告書01_登記の目的.TabIndex = 1
        '
        'pnl02調査した建物
        '
        Me.pnl02調査した建物.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl02調査した建物.Controls.Add(Me.Label2)
        Me.pnl02調査した建物.Controls.Add(Me.Label1)
        Me.pnl02調査した建物.Controls.Add(Me.spr報告書02_一棟の建物の形態)
        Me.pnl02調査した建物.Location = New System.Drawing.Point(3, 156)
        Me.pnl02調査した建物.Name = "pnl02調査した建物"
        Me.pnl02調査した建物.Size = New System.Drawing.Size(955, 365)
        Me.pnl02調査した建物.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "２　調査した建物"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "（１）一棟の建物の表示"
        '
        'spr報告書02_一棟の建物の形態
        '
        Me.spr報告書02_一棟の建物の形態.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書02_一棟の建物の形態.EditModePermanent = True
        Me.spr報告書02_一棟の建物の形態.EditModeReplace = True
        Me.spr報告書02_一棟の建物の形態.Location = New System.Drawing.Point(10, 45)
        Me.spr報告書02_一棟の建物の形態.Name = "spr報告書02_一棟の建物の形態"
        Me.spr報告書02_一棟の建物の形態.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書02_一棟の建物の形態_Sheet1})
        Me.spr報告書02_一棟の建物の形態.Size = New System.Drawing.Size(935, 312)
        Me.spr報告書02_一棟の建物の形態.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lbl02敷地)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.txt02敷地数)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.cmd敷地数反映)
        Me.TabPage2.Controls.Add(Me.spr報告書02_建物敷地)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "02 敷地権の目的たる土地"
        '
        'lbl02敷地
        '
        Me.lbl02敷地.AutoSize = True
        Me.lbl02敷地.Location = New System.Drawing.Point(10, 9)
        Me.lbl02敷地.Name = "lbl02敷地"
        Me.lbl02敷地.Text = "（２）敷地権の目的たる土地の表示"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(420, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "敷地数"
        '
        'txt02敷地数
        '
        Me.txt02敷地数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt02敷地数.Location = New System.Drawing.Point(480, 6)
        Me.txt02敷地数.MaxLength = 2
        Me.txt02敷地数.Name = "txt02敷地数"
        Me.txt02敷地数.Size = New System.Drawing.Size(40, 22)
        Me.txt02敷地数.TabIndex = 1
        Me.txt02敷地数.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(524, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "件"
        '
        'cmd敷地数反映
        '
        Me.cmd敷地数反映.Location = New System.Drawing.Point(556, 3)
        Me.cmd敷地数反映.Name = "cmd敷地数反映"
        Me.cmd敷地数反映.Size = New System.Drawing.Size(87, 28)
        Me.cmd敷地数反映.TabIndex = 2
        Me.cmd敷地数反映.Text = "反映"
        '
        'spr報告書02_建物敷地
        '
        Me.spr報告書02_建物敷地.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書02_建物敷地.EditModePermanent = True
        Me.spr報告書02_建物敷地.EditModeReplace = True
        Me.spr報告書02_建物敷地.Location = New System.Drawing.Point(10, 35)
        Me.spr報告書02_建物敷地.Name = "spr報告書02_建物敷地"
        Me.spr報告書02_建物敷地.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書02_建物敷地_Sheet1, Me.spr報告書02_建物敷地_Sheet2})
        Me.spr報告書02_建物敷地.Size = New System.Drawing.Size(940, 480)
        Me.spr報告書02_建物敷地.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lbl02専有)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.txt02専有部分数)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.cmd専有部分数反映)
        Me.TabPage3.Controls.Add(Me.spr報告書02_専有部分)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "02 専有部分の建物"
        '
        'lbl02専有
        '
        Me.lbl02専有.AutoSize = True
        Me.lbl02専有.Location = New System.Drawing.Point(10, 9)
        Me.lbl02専有.Name = "lbl02専有"
        Me.lbl02専有.Text = "（３）専有部分の建物の表示"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(390, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "専有部分数"
        '
        'txt02専有部分数
        '
        Me.txt02専有部分数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt02専有部分数.Location = New System.Drawing.Point(480, 6)
        Me.txt02専有部分数.MaxLength = 2
        Me.txt02専有部分数.Name = "txt02専有部分数"
        Me.txt02専有部分数.Size = New System.Drawing.Size(40, 22)
        Me.txt02専有部分数.TabIndex = 1
        Me.txt02専有部分数.Text = "3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(524, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "件"
        '
        'cmd専有部分数反映
        '
        Me.cmd専有部分数反映.Location = New System.Drawing.Point(556, 3)
        Me.cmd専有部分数反映.Name = "cmd専有部分数反映"
        Me.cmd専有部分数反映.Size = New System.Drawing.Size(87, 28)
        Me.cmd専有部分数反映.TabIndex = 2
        Me.cmd専有部分数反映.Text = "反映"
        '
        'spr報告書02_専有部分
        '
        Me.spr報告書02_専有部分.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書02_専有部分.EditModePermanent = True
        Me.spr報告書02_専有部分.EditModeReplace = True
        Me.spr報告書02_専有部分.Location = New System.Drawing.Point(10, 35)
        Me.spr報告書02_専有部分.Name = "spr報告書02_専有部分"
        Me.spr報告書02_専有部分.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書02_専有部分_Sheet1, Me.spr報告書02_専有部分_Sheet2})
        Me.spr報告書02_専有部分.Size = New System.Drawing.Size(940, 480)
        Me.spr報告書02_専有部分.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer1)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "03 登記記録／04 登記原因"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl03名義人数)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txt03名義人数)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmd03名義人数反映)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl03反映説明)
        Me.SplitContainer1.Panel1.Controls.Add(Me.spr報告書03_登記名義人等)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txt04登記原因行数)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmd04登記原因行数反映)
        Me.SplitContainer1.Panel2.Controls.Add(Me.spr報告書04_登記原因)
        Me.SplitContainer1.Size = New System.Drawing.Size(964, 526)
        Me.SplitContainer1.SplitterDistance = 330
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "３　登記記録に関する事項（登記名義人等）"
        '
        'lbl03名義人数
        '
        Me.lbl03名義人数.AutoSize = True
        Me.lbl03名義人数.Location = New System.Drawing.Point(400, 9)
        Me.lbl03名義人数.Name = "lbl03名義人数"
        Me.lbl03名義人数.Text = "名義人数"
        '
        'txt03名義人数
        '
        Me.txt03名義人数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt03名義人数.Location = New System.Drawing.Point(480, 6)
        Me.txt03名義人数.MaxLength = 2
        Me.txt03名義人数.Name = "txt03名義人数"
        Me.txt03名義人数.Size = New System.Drawing.Size(40, 22)
        Me.txt03名義人数.TabIndex = 1
        Me.txt03名義人数.Text = "3"
        '
        'cmd03名義人数反映
        '
        Me.cmd03名義人数反映.Location = New System.Drawing.Point(526, 3)
        Me.cmd03名義人数反映.Name = "cmd03名義人数反映"
        Me.cmd03名義人数反映.Size = New System.Drawing.Size(87, 28)
        Me.cmd03名義人数反映.TabIndex = 2
        Me.cmd03名義人数反映.Text = "反映"
        '
        'lbl03反映説明
        '
        Me.lbl03反映説明.AutoSize = True
        Me.lbl03反映説明.Location = New System.Drawing.Point(620, 9)
        Me.lbl03反映説明.Name = "lbl03反映説明"
        Me.lbl03反映説明.Text = "（人数を入力して反映）"
        '
        'spr報告書03_登記名義人等
        '
        Me.spr報告書03_登記名義人等.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書03_登記名義人等.EditModePermanent = True
        Me.spr報告書03_登記名義人等.EditModeReplace = True
        Me.spr報告書03_登記名義人等.Location = New System.Drawing.Point(10, 35)
        Me.spr報告書03_登記名義人等.Name = "spr報告書03_登記名義人等"
        Me.spr報告書03_登記名義人等.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書03_登記名義人等_Sheet1, Me.spr報告書03_登記名義人等_雛形})
        Me.spr報告書03_登記名義人等.Size = New System.Drawing.Size(940, 290)
        Me.spr報告書03_登記名義人等.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "４　登記原因及びその日付"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(420, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "行数"
        '
        'txt04登記原因行数
        '
        Me.txt04登記原因行数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt04登記原因行数.Location = New System.Drawing.Point(480, 6)
        Me.txt04登記原因行数.MaxLength = 2
        Me.txt04登記原因行数.Name = "txt04登記原因行数"
        Me.txt04登記原因行数.Size = New System.Drawing.Size(40, 22)
        Me.txt04登記原因行数.TabIndex = 1
        Me.txt04登記原因行数.Text = "4"
        '
        'cmd04登記原因行数反映
        '
        Me.cmd04登記原因行数反映.Location = New System.Drawing.Point(526, 3)
        Me.cmd04登記原因行数反映.Name = "cmd04登記原因行数反映"
        Me.cmd04登記原因行数反映.Size = New System.Drawing.Size(87, 28)
        Me.cmd04登記原因行数反映.TabIndex = 2
        Me.cmd04登記原因行数反映.Text = "反映"
        '
        'spr報告書04_登記原因
        '
        Me.spr報告書04_登記原因.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書04_登記原因.EditModePermanent = True
        Me.spr報告書04_登記原因.EditModeReplace = True
        Me.spr報告書04_登記原因.Location = New System.Drawing.Point(10, 35)
        Me.spr報告書04_登記原因.Name = "spr報告書04_登記原因"
        Me.spr報告書04_登記原因.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書04_登記原因_Sheet1})
        Me.spr報告書04_登記原因.Size = New System.Drawing.Size(940, 150)
        Me.spr報告書04_登記原因.TabIndex = 3
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.SplitContainer2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "05 資料／06 分析"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnl報告書05)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txt06分析項目数)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer2.Panel2.Controls.Add(Me.cmd06資料証言事実等の分析項目数反映)
        Me.SplitContainer2.Panel2.Controls.Add(Me.cmd行追加06_資料_証言_事実等の分析)
        Me.SplitContainer2.Panel2.Controls.Add(Me.spr報告書06_分析)
        Me.SplitContainer2.Size = New System.Drawing.Size(964, 526)
        Me.SplitContainer2.SplitterDistance = 320
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "５　調査資料等"
        '
        'pnl報告書05
        '
        Me.pnl報告書05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl報告書05.Controls.Add(Me.lbl05資料等画面調整用)
        Me.pnl報告書05.Controls.Add(Me.spr報告書05_資料)
        Me.pnl報告書05.Location = New System.Drawing.Point(3, 27)
        Me.pnl報告書05.Name = "pnl報告書05"
        Me.pnl報告書05.Size = New System.Drawing.Size(955, 290)
        '
        'lbl05資料等画面調整用
        '
        Me.lbl05資料等画面調整用.Location = New System.Drawing.Point(7, 0)
        Me.lbl05資料等画面調整用.Name = "lbl05資料等画面調整用"
        Me.lbl05資料等画面調整用.Visible = False
        '
        'spr報告書05_資料
        '
        Me.spr報告書05_資料.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書05_資料.EditModePermanent = True
        Me.spr報告書05_資料.EditModeReplace = True
        Me.spr報告書05_資料.Location = New System.Drawing.Point(7, 0)
        Me.spr報告書05_資料.Name = "spr報告書05_資料"
        Me.spr報告書05_資料.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書05_資料_Sheet1})
        Me.spr報告書05_資料.Size = New System.Drawing.Size(940, 288)
        Me.spr報告書05_資料.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "６　資料・証言・事実等の分析と考察"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "調査した資料等の番号と、その分析・考察を入力してください"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(420, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "項目数"
        '
        'txt06分析項目数
        '
        Me.txt06分析項目数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt06分析項目数.Location = New System.Drawing.Point(480, 6)
        Me.txt06分析項目数.MaxLength = 2
        Me.txt06分析項目数.Name = "txt06分析項目数"
        Me.txt06分析項目数.Size = New System.Drawing.Size(40, 22)
        Me.txt06分析項目数.TabIndex = 1
        Me.txt06分析項目数.Text = "5"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(524, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "件"
        '
        'cmd06資料証言事実等の分析項目数反映
        '
        Me.cmd06資料証言事実等の分析項目数反映.Location = New System.Drawing.Point(556, 3)
        Me.cmd06資料証言事実等の分析項目数反映.Name = "cmd06資料証言事実等の分析項目数反映"
        Me.cmd06資料証言事実等の分析項目数反映.Size = New System.Drawing.Size(87, 28)
        Me.cmd06資料証言事実等の分析項目数反映.TabIndex = 2
        Me.cmd06資料証言事実等の分析項目数反映.Text = "反映"
        '
        'cmd行追加06_資料_証言_事実等の分析
        '
        Me.cmd行追加06_資料_証言_事実等の分析.Location = New System.Drawing.Point(650, 3)
        Me.cmd行追加06_資料_証言_事実等の分析.Name = "cmd行追加06_資料_証言_事実等の分析"
        Me.cmd行追加06_資料_証言_事実等の分析.Size = New System.Drawing.Size(120, 28)
        Me.cmd行追加06_資料_証言_事実等の分析.TabIndex = 3
        Me.cmd行追加06_資料_証言_事実等の分析.Text = "最終行追加"
        Me.cmd行追加06_資料_証言_事実等の分析.Visible = False
        '
        'spr報告書06_分析
        '
        Me.spr報告書06_分析.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書06_分析.EditModePermanent = True
        Me.spr報告書06_分析.EditModeReplace = True
        Me.spr報告書06_分析.Location = New System.Drawing.Point(10, 50)
        Me.spr報告書06_分析.Name = "spr報告書06_分析"
        Me.spr報告書06_分析.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書06_分析_Sheet1})
        Me.spr報告書06_分析.Size = New System.Drawing.Size(940, 145)
        Me.spr報告書06_分析.TabIndex = 4
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.chk07_現地の状況_別紙のとおり)
        Me.TabPage6.Controls.Add(Me.cmd07申請敷地内の状況_項目挿入)
        Me.TabPage6.Controls.Add(Me.cmd07滅失建物の特定_項目挿入)
        Me.TabPage6.Controls.Add(Me.cmd07一棟建物の状況_項目挿入)
        Me.TabPage6.Controls.Add(Me.cmd07専有部分の状況_項目挿入)
        Me.TabPage6.Controls.Add(Me.lbl画像出力サイズ)
        Me.TabPage6.Controls.Add(Me.cmb画像出力サイズ)
        Me.TabPage6.Controls.Add(Me.spr報告書07_現地の状況)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "07 現地の状況"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "７　現地の状況"
        '
        'chk07_現地の状況_別紙のとおり
        '
        Me.chk07_現地の状況_別紙のとおり.AutoSize = True
        Me.chk07_現地の状況_別紙のとおり.Location = New System.Drawing.Point(150, 8)
        Me.chk07_現地の状況_別紙のとおり.Name = "chk07_現地の状況_別紙のとおり"
        Me.chk07_現地の状況_別紙のとおり.TabIndex = 1
        Me.chk07_現地の状況_別紙のとおり.Text = "別紙のとおり"
        '
        'cmd07申請敷地内の状況_項目挿入
        '
        Me.cmd07申請敷地内の状況_項目挿入.Location = New System.Drawing.Point(10, 32)
        Me.cmd07申請敷地内の状況_項目挿入.Name = "cmd07申請敷地内の状況_項目挿入"
        Me.cmd07申請敷地内の状況_項目挿入.Size = New System.Drawing.Size(180, 28)
        Me.cmd07申請敷地内の状況_項目挿入.TabIndex = 2
        Me.cmd07申請敷地内の状況_項目挿入.Text = "申請敷地内の状況追加"
        '
        'cmd07滅失建物の特定_項目挿入
        '
        Me.cmd07滅失建物の特定_項目挿入.Location = New System.Drawing.Point(196, 32)
        Me.cmd07滅失建物の特定_項目挿入.Name = "cmd07滅失建物の特定_項目挿入"
        Me.cmd07滅失建物の特定_項目挿入.Size = New System.Drawing.Size(180, 28)
        Me.cmd07滅失建物の特定_項目挿入.TabIndex = 3
        Me.cmd07滅失建物の特定_項目挿入.Text = "滅失建物の特定追加"
        '
        'cmd07一棟建物の状況_項目挿入
        '
        Me.cmd07一棟建物の状況_項目挿入.Location = New System.Drawing.Point(382, 32)
        Me.cmd07一棟建物の状況_項目挿入.Name = "cmd07一棟建物の状況_項目挿入"
        Me.cmd07一棟建物の状況_項目挿入.Size = New System.Drawing.Size(180, 28)
        Me.cmd07一棟建物の状況_項目挿入.TabIndex = 4
        Me.cmd07一棟建物の状況_項目挿入.Text = "一棟の建物の状況追加"
        '
        'cmd07専有部分の状況_項目挿入
        '
        Me.cmd07専有部分の状況_項目挿入.Location = New System.Drawing.Point(568, 32)
        Me.cmd07専有部分の状況_項目挿入.Name = "cmd07専有部分の状況_項目挿入"
        Me.cmd07専有部分の状況_項目挿入.Size = New System.Drawing.Size(180, 28)
        Me.cmd07専有部分の状況_項目挿入.TabIndex = 5
        Me.cmd07専有部分の状況_項目挿入.Text = "専有部分の状況追加"
        '
        'lbl画像出力サイズ
        '
        Me.lbl画像出力サイズ.AutoSize = True
        Me.lbl画像出力サイズ.Location = New System.Drawing.Point(400, 9)
        Me.lbl画像出力サイズ.Name = "lbl画像出力サイズ"
        Me.lbl画像出力サイズ.Text = "画像出力サイズ"
        '
        'cmb画像出力サイズ
        '
        Me.cmb画像出力サイズ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb画像出力サイズ.Items.AddRange(New Object() {"標準", "横長（２×１）", "縦長（１×２）", "特大（２×２）"})
        Me.cmb画像出力サイズ.Location = New System.Drawing.Point(520, 5)
        Me.cmb画像出力サイズ.Name = "cmb画像出力サイズ"
        Me.cmb画像出力サイズ.Size = New System.Drawing.Size(160, 23)
        Me.cmb画像出力サイズ.TabIndex = 6
        '
        'spr報告書07_現地の状況
        '
        Me.spr報告書07_現地の状況.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr報告書07_現地の状況.EditModePermanent = True
        Me.spr報告書07_現地の状況.EditModeReplace = True
        Me.spr報告書07_現地の状況.Location = New System.Drawing.Point(10, 65)
        Me.spr報告書07_現地の状況.Name = "spr報告書07_現地の状況"
        Me.spr報告書07_現地の状況.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr報告書07_現地の状況_Sheet1, Me.spr報告書07_現地の状況_Sheet2})
        Me.spr報告書07_現地の状況.Size = New System.Drawing.Size(940, 455)
        Me.spr報告書07_現地の状況.TabIndex = 7
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label21)
        Me.TabPage7.Controls.Add(Me.txt08補足_特記事項)
        Me.TabPage7.Controls.Add(Me.cmd文章入力08)
        Me.TabPage7.Controls.Add(Me.grp09調査図)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "08 補足・特記事項／09 調査図"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "８　補足・特記事項"
        '
        'txt08補足_特記事項
        '
        Me.txt08補足_特記事項.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt08補足_特記事項.Location = New System.Drawing.Point(10, 32)
        Me.txt08補足_特記事項.Multiline = True
        Me.txt08補足_特記事項.Name = "txt08補足_特記事項"
        Me.txt08補足_特記事項.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt08補足_特記事項.Size = New System.Drawing.Size(940, 250)
        Me.txt08補足_特記事項.TabIndex = 1
        '
        'cmd文章入力08
        '
        Me.cmd文章入力08.Location = New System.Drawing.Point(200, 3)
        Me.cmd文章入力08.Name = "cmd文章入力08"
        Me.cmd文章入力08.Size = New System.Drawing.Size(100, 28)
        Me.cmd文章入力08.TabIndex = 2
        Me.cmd文章入力08.Text = "文章入力"
        '
        'grp09調査図
        '
        Me.grp09調査図.Controls.Add(Me.Label22)
        Me.grp09調査図.Controls.Add(Me.cmd画像登録09)
        Me.grp09調査図.Controls.Add(Me.chk09_調査図_別紙のとおり)
        Me.grp09調査図.Location = New System.Drawing.Point(10, 295)
        Me.grp09調査図.Name = "grp09調査図"
        Me.grp09調査図.Size = New System.Drawing.Size(940, 90)
        Me.grp09調査図.TabIndex = 3
        Me.grp09調査図.Text = "９　調査図"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "調査図の画像"
        '
        'cmd画像登録09
        '
        Me.cmd画像登録09.Location = New System.Drawing.Point(140, 33)
        Me.cmd画像登録09.Name = "cmd画像登録09"
        Me.cmd画像登録09.Size = New System.Drawing.Size(120, 30)
        Me.cmd画像登録09.TabIndex = 1
        Me.cmd画像登録09.Text = "画像登録"
        '
        'chk09_調査図_別紙のとおり
        '
        Me.chk09_調査図_別紙のとおり.AutoSize = True
        Me.chk09_調査図_別紙のとおり.Location = New System.Drawing.Point(280, 38)
        Me.chk09_調査図_別紙のとおり.Name = "chk09_調査図_別紙のとおり"
        Me.chk09_調査図_別紙のとおり.TabIndex = 2
        Me.chk09_調査図_別紙のとおり.Text = "別紙のとおり"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.右クリックメニューToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        '右クリックメニューToolStripMenuItem
        '
        Me.右クリックメニューToolStripMenuItem.Name = "右クリックメニューToolStripMenuItem"
        Me.右クリックメニューToolStripMenuItem.Text = "右クリックメニュー"
        Me.mnu所在入力.Name = "mnu所在入力"
        Me.mnu所在入力.Text = "所在入力"
        Me.mnu地番入力.Name = "mnu地番入力"
        Me.mnu地番入力.Text = "地番入力"
        Me.mnu地積入力.Name = "mnu地積入力"
        Me.mnu地積入力.Text = "地積入力"
        Me.mnu床面積入力.Name = "mnu床面積入力"
        Me.mnu床面積入力.Text = "床面積入力"
        Me.mnu構造入力.Name = "mnu構造入力"
        Me.mnu構造入力.Text = "構造入力"
        Me.mnuカレンダー入力.Name = "mnuカレンダー入力"
        Me.mnuカレンダー入力.Text = "カレンダー入力"
        Me.mnu文章入力.Name = "mnu文章入力"
        Me.mnu文章入力.Text = "文章入力"
        Me.mnuStrip.Name = "mnuStrip"
        Me.mnuコピー.Name = "mnuコピー"
        Me.mnuコピー.Text = "コピー"
        Me.mnu貼付け.Name = "mnu貼付け"
        Me.mnu貼付け.Text = "貼付け"
        Me.mnuStrip2.Name = "mnuStrip2"
        Me.mnu行削除.Name = "mnu行削除"
        Me.mnu行削除.Text = "行削除"
        Me.mnuStrip3.Name = "mnuStrip3"
        Me.mnu項目挿入.Name = "mnu項目挿入"
        Me.mnu項目挿入.Text = "項目挿入"
        Me.mnuStrip4.Name = "mnuStrip4"
        Me.mnu項目削除.Name = "mnu項目削除"
        Me.mnu項目削除.Text = "項目削除"
        '
        'spr報告書01_登記の目的_Sheet1
        '
        Me.spr報告書01_登記の目的_Sheet1.Reset()
        Me.spr報告書01_登記の目的_Sheet1.SheetName = "Sheet1"
        Me.spr報告書01_登記の目的_Sheet1.ColumnCount = 12
        Me.spr報告書01_登記の目的_Sheet1.RowCount = 5
        Me.spr報告書01_登記の目的_Sheet1.Cells(0, 0, 4, 11).CellType = TextCellType1
        Me.spr報告書01_登記の目的_Sheet1.Cells(0, 0, 4, 11).Locked = True
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 0).Value = "登記の目的（区分建物）"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(0, 0).ColumnSpan = 12
        CheckBoxCellType1.Caption = "一棟"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 0).CellType = CheckBoxCellType1
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 0).Locked = False
        CheckBoxCellType2.Caption = "専有部分"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 1).CellType = CheckBoxCellType2
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 1).Locked = False
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 1).ColumnSpan = 2
        CheckBoxCellType3.Caption = "表題"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 3).CellType = CheckBoxCellType3
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 3).Locked = False
        CheckBoxCellType4.Caption = "滅失"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 4).CellType = CheckBoxCellType4
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(1, 4).Locked = False
        CheckBoxCellType5.Caption = "所在"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 0).CellType = CheckBoxCellType5
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 0).Locked = False
        CheckBoxCellType6.Caption = "種類"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 1).CellType = CheckBoxCellType6
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 1).Locked = False
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 1).ColumnSpan = 2
        CheckBoxCellType7.Caption = "構造"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 3).CellType = CheckBoxCellType7
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 3).Locked = False
        CheckBoxCellType8.Caption = "床面積"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 4).CellType = CheckBoxCellType8
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 4).Locked = False
        CheckBoxCellType9.Caption = "附属建物"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 5).CellType = CheckBoxCellType9
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 5).Locked = False
        CheckBoxCellType10.Caption = "新築"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 6).CellType = CheckBoxCellType10
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 6).Locked = False
        CheckBoxCellType11.Caption = "取壊"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 7).CellType = CheckBoxCellType11
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 7).Locked = False
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 7).ColumnSpan = 4
        CheckBoxCellType12.Caption = "変更"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 11).CellType = CheckBoxCellType12
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(2, 11).Locked = False
        CheckBoxCellType13.Caption = "区分"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 0).CellType = CheckBoxCellType13
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 0).Locked = False
        CheckBoxCellType14.Caption = "分割"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 1).CellType = CheckBoxCellType14
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 1).Locked = False
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 1).ColumnSpan = 2
        CheckBoxCellType15.Caption = "合併"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 3).CellType = CheckBoxCellType15
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 3).Locked = False
        CheckBoxCellType16.Caption = "合体"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 4).CellType = CheckBoxCellType16
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 4).Locked = False
        CheckBoxCellType17.Caption = "建物図面訂正"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 5).CellType = CheckBoxCellType17
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 5).Locked = False
        CheckBoxCellType18.Caption = "各階平面図訂正"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 6).CellType = CheckBoxCellType18
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 6).Locked = False
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 6).ColumnSpan = 5
        CheckBoxCellType19.Caption = "更正"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 11).CellType = CheckBoxCellType19
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(3, 11).Locked = False
        CheckBoxCellType20.Caption = "その他"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 0).CellType = CheckBoxCellType20
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 0).Locked = False
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 1).Value = "（"
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 2).Locked = False
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 2).ColumnSpan = 9
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 11).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書01_登記の目的_Sheet1.Cells.Get(4, 11).Value = "）"
        Me.spr報告書01_登記の目的_Sheet1.ColumnHeader.Visible = False
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.spr報告書01_登記の目的_Sheet1.Columns.Default.CellType = TextCellType1
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(0).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(1).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(2).Width = 40.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(3).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(4).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(5).Width = 110.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(6).Width = 120.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(7).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(8).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(9).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(10).Width = 60.0!
        Me.spr報告書01_登記の目的_Sheet1.Columns.Get(11).Width = 70.0!
        Me.spr報告書01_登記の目的_Sheet1.RowHeader.Visible = False
        Me.spr報告書01_登記の目的_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書02_一棟の建物の形態_Sheet1
        '
        Me.spr報告書02_一棟の建物の形態_Sheet1.Reset()
        Me.spr報告書02_一棟の建物の形態_Sheet1.SheetName = "Sheet1"
        Me.spr報告書02_一棟の建物の形態_Sheet1.ColumnCount = 12
        Me.spr報告書02_一棟の建物の形態_Sheet1.RowCount = 9
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells(0, 0, 8, 11).CellType = TextCellType2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells(0, 0, 8, 11).Locked = True
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(0, 0).Value = "0"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 0).Value = "1"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(2, 0).Value = "2"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(3, 0).Value = "3"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 0).Value = "4"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(5, 0).Value = "5"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 0).Value = "6"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 0).Value = "7"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 0).Value = "8"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(0, 2).Value = "一棟の建物の表示"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(0, 2).ColumnSpan = 10
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 2).Value = "区分形態"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 2).ColumnSpan = 3
        CheckBoxCellType21.Caption = "マンション"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 5).CellType = CheckBoxCellType21
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 5).Locked = False
        CheckBoxCellType22.Caption = "縦割"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 6).CellType = CheckBoxCellType22
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 6).Locked = False
        CheckBoxCellType23.Caption = "横割"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 7).CellType = CheckBoxCellType23
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 7).Locked = False
        CheckBoxCellType24.Caption = "その他"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 8).CellType = CheckBoxCellType24
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 8).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 8).ColumnSpan = 3
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(1, 11).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(2, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(2, 2).Value = "所在"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(2, 2).ColumnSpan = 3
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(2, 5).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(2, 5).ColumnSpan = 7
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(3, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(3, 2).Value = "建物の名称"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(3, 2).ColumnSpan = 3
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(3, 5).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(3, 5).ColumnSpan = 7
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 2).Value = "構造"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 2).RowSpan = 2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 3).Value = "構成材料"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 3).ColumnSpan = 2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 5).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(4, 5).ColumnSpan = 7
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(5, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(5, 3).Value = "屋根の種類"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(5, 3).ColumnSpan = 2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(5, 5).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(5, 5).ColumnSpan = 7
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 2).Value = "床面積"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 2).ColumnSpan = 2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 2).RowSpan = 2
        ButtonCellType1.Text = "追加"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 4).CellType = ButtonCellType1
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 4).Locked = False
        ButtonCellType2.Text = "入力"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 5).CellType = ButtonCellType2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 5).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 6).Value = "階"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 6).ColumnSpan = 4
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 10).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 10).Value = "床面積（㎡）"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(6, 10).ColumnSpan = 2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 1).Value = "1"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 6).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 7).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 7).Value = "階"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 8).Value = ""
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 9).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 10).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 11).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(7, 11).Value = "㎡"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 2).Value = "登記原因及びその日付"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 2).ColumnSpan = 3
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 5).Value = "日付"
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 6).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 6).ColumnSpan = 5
        Me.spr報告書02_一棟の建物の形態_Sheet1.Cells.Get(8, 11).Locked = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.ColumnHeader.Visible = False
        TextCellType2.Multiline = True
        TextCellType2.WordWrap = True
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Default.CellType = TextCellType2
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(0).Width = 20.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(1).Width = 20.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(2).Width = 60.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(3).Width = 90.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(4).Width = 50.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(5).Width = 90.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(6).Width = 70.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(7).Width = 40.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(8).Width = 40.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(9).Width = 70.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(10).Width = 110.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.Columns.Get(11).Width = 240.0!
        Me.spr報告書02_一棟の建物の形態_Sheet1.RowHeader.Visible = False
        Me.spr報告書02_一棟の建物の形態_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書02_建物敷地_Sheet1
        '
        Me.spr報告書02_建物敷地_Sheet1.Reset()
        Me.spr報告書02_建物敷地_Sheet1.SheetName = "Sheet1"
        Me.spr報告書02_建物敷地_Sheet1.ColumnCount = 15
        Me.spr報告書02_建物敷地_Sheet1.RowCount = 1
        Me.spr報告書02_建物敷地_Sheet1.ColumnHeader.Visible = False
        TextCellType3.Multiline = True
        TextCellType3.WordWrap = True
        Me.spr報告書02_建物敷地_Sheet1.Columns.Default.CellType = TextCellType3
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(0).Width = 20.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(1).Width = 20.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(2).Width = 20.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(3).Width = 110.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(4).Width = 50.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(5).Width = 40.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(6).Width = 40.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(7).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(8).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(9).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(10).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(11).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(12).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(13).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet1.Columns.Get(14).Width = 160.0!
        Me.spr報告書02_建物敷地_Sheet1.RowHeader.Visible = False
        Me.spr報告書02_建物敷地_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書02_建物敷地_Sheet2
        '
        Me.spr報告書02_建物敷地_Sheet2.Reset()
        Me.spr報告書02_建物敷地_Sheet2.SheetName = "雛形"
        Me.spr報告書02_建物敷地_Sheet2.ColumnCount = 15
        Me.spr報告書02_建物敷地_Sheet2.RowCount = 13
        Me.spr報告書02_建物敷地_Sheet2.Cells(0, 0, 12, 14).CellType = TextCellType4
        Me.spr報告書02_建物敷地_Sheet2.Cells(0, 0, 12, 14).Locked = True
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(0, 3).Value = "敷地権の目的たる土地の表示"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(0, 3).ColumnSpan = 12
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(1, 1).Value = "0"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(1, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(1, 3).Value = "土地の符号"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(1, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(2, 1).Value = "1"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(2, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(2, 3).Value = "所在及び地番"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(2, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(3, 1).Value = "2"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(3, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(3, 3).Value = "地目"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(3, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(4, 1).Value = "3"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(4, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(4, 3).Value = "地積（㎡）"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(4, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 1).Value = "4"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 3).Value = "敷地権の有無"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 1).Value = "5"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 3).Value = "規約敷地・法定敷地の別"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 1).Value = "6"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 3).Value = "登記原因及びその日付"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 1).Value = "7"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 2).Value = "1"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 3).Value = "敷地所有者"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 5).Value = "住所"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 5).ColumnSpan = 2
        ButtonCellType3.Text = "追加"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 4).CellType = ButtonCellType3
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 4).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 1).Value = "8"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 2).Value = "1"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 5).Value = "氏名"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 5).ColumnSpan = 2
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 1).Value = "9"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 2).Value = "1"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 5).Value = "持分"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 5).ColumnSpan = 2
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(11, 1).Value = "10"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(11, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(11, 3).Value = "敷地の利用権原"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(11, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 1).Value = "11"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 3).Value = "分離処分可能規約の有無"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 3).ColumnSpan = 4
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(1, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(1, 7).ColumnSpan = 8
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(2, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(2, 7).ColumnSpan = 8
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(3, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(3, 7).ColumnSpan = 8
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(4, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(4, 7).ColumnSpan = 8
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(8, 7).ColumnSpan = 8
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(9, 7).ColumnSpan = 8
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(11, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(11, 7).ColumnSpan = 8
        CheckBoxCellType25.Caption = "有"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 7).CellType = CheckBoxCellType25
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 7).Locked = False
        CheckBoxCellType26.Caption = "無"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 8).CellType = CheckBoxCellType26
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 8).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(5, 8).ColumnSpan = 7
        CheckBoxCellType27.Caption = "規約敷地"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 7).CellType = CheckBoxCellType27
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 7).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 7).ColumnSpan = 2
        CheckBoxCellType28.Caption = "法定敷地"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 9).CellType = CheckBoxCellType28
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 9).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(6, 9).ColumnSpan = 6
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 7).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 7).Value = "日付"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 7).ColumnSpan = 2
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 9).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 9).ColumnSpan = 5
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(7, 14).Locked = False
        CheckBoxCellType29.Caption = "単有"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 7).CellType = CheckBoxCellType29
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 7).Locked = False
        CheckBoxCellType30.Caption = "共有"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 8).CellType = CheckBoxCellType30
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 8).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 9).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 9).Value = "持分"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 10).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(10, 10).ColumnSpan = 5
        CheckBoxCellType31.Caption = "有"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 7).CellType = CheckBoxCellType31
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 7).Locked = False
        CheckBoxCellType32.Caption = "無"
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 8).CellType = CheckBoxCellType32
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 8).Locked = False
        Me.spr報告書02_建物敷地_Sheet2.Cells.Get(12, 8).ColumnSpan = 7
        Me.spr報告書02_建物敷地_Sheet2.ColumnHeader.Visible = False
        TextCellType4.Multiline = True
        TextCellType4.WordWrap = True
        Me.spr報告書02_建物敷地_Sheet2.Columns.Default.CellType = TextCellType4
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(0).Width = 20.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(1).Width = 20.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(2).Width = 20.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(3).Width = 110.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(4).Width = 50.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(5).Width = 40.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(6).Width = 40.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(7).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(8).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(9).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(10).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(11).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(12).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(13).Width = 70.0!
        Me.spr報告書02_建物敷地_Sheet2.Columns.Get(14).Width = 160.0!
        Me.spr報告書02_建物敷地_Sheet2.RowHeader.Visible = False
        Me.spr報告書02_建物敷地_Sheet2.Rows.Default.Height = 20.0!
        Me.spr報告書02_建物敷地_Sheet2.Rows.Get(11).Height = 42.0!
        '
        'spr報告書02_専有部分_Sheet1
        '
        Me.spr報告書02_専有部分_Sheet1.Reset()
        Me.spr報告書02_専有部分_Sheet1.SheetName = "Sheet1"
        Me.spr報告書02_専有部分_Sheet1.ColumnCount = 15
        Me.spr報告書02_専有部分_Sheet1.RowCount = 1
        Me.spr報告書02_専有部分_Sheet1.ColumnHeader.Visible = False
        TextCellType5.Multiline = True
        TextCellType5.WordWrap = True
        Me.spr報告書02_専有部分_Sheet1.Columns.Default.CellType = TextCellType5
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(0).Width = 20.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(1).Width = 20.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(2).Width = 20.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(3).Width = 70.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(4).Width = 160.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(5).Width = 80.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(6).Width = 70.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(7).Width = 70.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(8).Width = 60.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(9).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(10).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(11).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(12).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(13).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet1.Columns.Get(14).Width = 160.0!
        Me.spr報告書02_専有部分_Sheet1.RowHeader.Visible = False
        Me.spr報告書02_専有部分_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書02_専有部分_Sheet2
        '
        Me.spr報告書02_専有部分_Sheet2.Reset()
        Me.spr報告書02_専有部分_Sheet2.SheetName = "雛形"
        Me.spr報告書02_専有部分_Sheet2.ColumnCount = 15
        Me.spr報告書02_専有部分_Sheet2.RowCount = 14
        Me.spr報告書02_専有部分_Sheet2.Cells(0, 0, 13, 14).CellType = TextCellType6
        Me.spr報告書02_専有部分_Sheet2.Cells(0, 0, 13, 14).Locked = True
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(0, 3).Value = "専有部分の建物の表示"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(0, 3).ColumnSpan = 5
        CheckBoxCellType33.Caption = "別紙のとおり"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(0, 8).CellType = CheckBoxCellType33
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(0, 8).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(0, 8).ColumnSpan = 7
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(1, 1).Value = "0"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(1, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(1, 3).Value = "家屋番号"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(1, 3).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(2, 1).Value = "1"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(2, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(2, 3).Value = "主附の別及び符号"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(2, 3).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(3, 1).Value = "2"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(3, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(3, 3).Value = "建物の名称"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(3, 3).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(4, 1).Value = "3"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(4, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(4, 3).Value = "種類"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(4, 3).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(5, 1).Value = "4"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(5, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(5, 3).Value = "構造"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(5, 3).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(6, 1).Value = "5"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(6, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(6, 3).Value = "床面積（㎡）"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(6, 3).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 1).Value = "6"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 3).Value = "登記原因及びその日付"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 3).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 1).Value = "7"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 2).Value = "1"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 4).Value = "土地の符号"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 3).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 3).Value = "敷地権"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 3).RowSpan = 5
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 1).Value = "8"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 2).Value = "1"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 4).Value = "敷地権の種類"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(10, 1).Value = "9"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(10, 2).Value = "1"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(10, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(10, 4).Value = "敷地権の割合"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 1).Value = "10"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 2).Value = "1"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 4).Value = "原因及びその日付"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(12, 1).Value = "11"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(12, 2).Value = "1"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(12, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(12, 4).Value = "申請人符号"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 1).Value = "12"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 2).Value = "1"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 4).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 4).Value = "第三者の権利の有無"
        ButtonCellType4.Text = "追加"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 3).CellType = ButtonCellType4
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 3).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(1, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(1, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(2, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(2, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(3, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(3, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(4, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(4, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(5, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(5, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(6, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(6, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(8, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(10, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(10, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(12, 5).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(12, 5).ColumnSpan = 10
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 5).Value = "日付"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 5).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 7).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 7).ColumnSpan = 7
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(7, 14).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 5).Value = "日付"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 5).ColumnSpan = 2
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 7).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 7).ColumnSpan = 7
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(11, 14).Locked = False
        CheckBoxCellType34.Caption = "所有権"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 5).CellType = CheckBoxCellType34
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 5).Locked = False
        CheckBoxCellType35.Caption = "賃借権"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 6).CellType = CheckBoxCellType35
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 6).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 6).ColumnSpan = 2
        CheckBoxCellType36.Caption = "地上権"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 8).CellType = CheckBoxCellType36
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 8).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(9, 8).ColumnSpan = 7
        CheckBoxCellType37.Caption = "有"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 5).CellType = CheckBoxCellType37
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 5).Locked = False
        CheckBoxCellType38.Caption = "無"
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 6).CellType = CheckBoxCellType38
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 6).Locked = False
        Me.spr報告書02_専有部分_Sheet2.Cells.Get(13, 6).ColumnSpan = 9
        Me.spr報告書02_専有部分_Sheet2.ColumnHeader.Visible = False
        TextCellType6.Multiline = True
        TextCellType6.WordWrap = True
        Me.spr報告書02_専有部分_Sheet2.Columns.Default.CellType = TextCellType6
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(0).Width = 20.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(1).Width = 20.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(2).Width = 20.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(3).Width = 70.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(4).Width = 160.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(5).Width = 80.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(6).Width = 70.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(7).Width = 70.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(8).Width = 60.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(9).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(10).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(11).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(12).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(13).Width = 40.0!
        Me.spr報告書02_専有部分_Sheet2.Columns.Get(14).Width = 160.0!
        Me.spr報告書02_専有部分_Sheet2.RowHeader.Visible = False
        Me.spr報告書02_専有部分_Sheet2.Rows.Default.Height = 20.0!
        '
        'spr報告書03_登記名義人等_Sheet1
        '
        Me.spr報告書03_登記名義人等_Sheet1.Reset()
        Me.spr報告書03_登記名義人等_Sheet1.SheetName = "Sheet1"
        Me.spr報告書03_登記名義人等_Sheet1.ColumnCount = 11
        Me.spr報告書03_登記名義人等_Sheet1.RowCount = 0
        Me.spr報告書03_登記名義人等_Sheet1.ColumnHeader.Visible = False
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Default.CellType = TextCellType7
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(0).Width = 20.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(1).Width = 90.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(2).Width = 110.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(3).Width = 75.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(4).Width = 75.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(5).Width = 75.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(6).Width = 75.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(7).Width = 75.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(8).Width = 75.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(9).Width = 75.0!
        Me.spr報告書03_登記名義人等_Sheet1.Columns.Get(10).Width = 170.0!
        Me.spr報告書03_登記名義人等_Sheet1.RowHeader.Visible = False
        Me.spr報告書03_登記名義人等_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書03_登記名義人等_雛形
        '
        Me.spr報告書03_登記名義人等_雛形.Reset()
        Me.spr報告書03_登記名義人等_雛形.SheetName = "雛形"
        Me.spr報告書03_登記名義人等_雛形.ColumnCount = 11
        Me.spr報告書03_登記名義人等_雛形.RowCount = 6
        Me.spr報告書03_登記名義人等_雛形.Cells(0, 0, 5, 10).CellType = TextCellType8
        Me.spr報告書03_登記名義人等_雛形.Cells(0, 0, 5, 10).Locked = True
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 0).Value = "0"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 0).Value = "1"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 0).Value = "2"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 0).Value = "3"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 0).Value = "4"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 0).Value = "5"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 1).Value = "申請人符号"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 2).Value = "登記名義人等"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(0, 2).ColumnSpan = 9
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 1).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 1).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 1).RowSpan = 4
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 2).Value = "住所"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 3).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(1, 3).ColumnSpan = 8
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 2).Value = "氏名"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 3).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(2, 3).ColumnSpan = 8
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 2).Value = "本人確認方法"
        CheckBoxCellType39.Caption = "運転免許証"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 3).CellType = CheckBoxCellType39
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 3).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 3).ColumnSpan = 2
        CheckBoxCellType40.Caption = "個人番号カード"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 5).CellType = CheckBoxCellType40
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 5).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 5).ColumnSpan = 2
        CheckBoxCellType41.Caption = "面識有り"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 7).CellType = CheckBoxCellType41
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 7).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 7).ColumnSpan = 2
        CheckBoxCellType42.Caption = "その他"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 9).CellType = CheckBoxCellType42
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 9).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(3, 10).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 2).Value = "持分"
        CheckBoxCellType43.Caption = "単有"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 3).CellType = CheckBoxCellType43
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 3).Locked = False
        CheckBoxCellType44.Caption = "共有"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 4).CellType = CheckBoxCellType44
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 4).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 5).Value = "持分"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 6).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(4, 6).ColumnSpan = 5
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 2).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 2).Value = "連絡先"
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 3).Locked = False
        Me.spr報告書03_登記名義人等_雛形.Cells.Get(5, 3).ColumnSpan = 8
        Me.spr報告書03_登記名義人等_雛形.ColumnHeader.Visible = False
        TextCellType8.Multiline = True
        TextCellType8.WordWrap = True
        Me.spr報告書03_登記名義人等_雛形.Columns.Default.CellType = TextCellType8
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(0).Width = 20.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(1).Width = 90.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(2).Width = 110.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(3).Width = 75.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(4).Width = 75.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(5).Width = 75.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(6).Width = 75.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(7).Width = 75.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(8).Width = 75.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(9).Width = 75.0!
        Me.spr報告書03_登記名義人等_雛形.Columns.Get(10).Width = 170.0!
        Me.spr報告書03_登記名義人等_雛形.RowHeader.Visible = False
        Me.spr報告書03_登記名義人等_雛形.Rows.Default.Height = 20.0!
        '
        'spr報告書04_登記原因_Sheet1
        '
        Me.spr報告書04_登記原因_Sheet1.Reset()
        Me.spr報告書04_登記原因_Sheet1.SheetName = "Sheet1"
        Me.spr報告書04_登記原因_Sheet1.ColumnCount = 3
        Me.spr報告書04_登記原因_Sheet1.RowCount = 4
        Me.spr報告書04_登記原因_Sheet1.Cells(0, 0, 3, 2).CellType = TextCellType9
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(0).Label = "原因日付"
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(1).Label = "原因"
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(2).Label = "判断理由"
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.spr報告書04_登記原因_Sheet1.Columns.Default.CellType = TextCellType9
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(0).Width = 160.0!
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(1).Width = 220.0!
        Me.spr報告書04_登記原因_Sheet1.Columns.Get(2).Width = 540.0!
        Me.spr報告書04_登記原因_Sheet1.RowHeader.Visible = False
        Me.spr報告書04_登記原因_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書05_資料_Sheet1
        '
        Me.spr報告書05_資料_Sheet1.Reset()
        Me.spr報告書05_資料_Sheet1.SheetName = "Sheet1"
        Me.spr報告書05_資料_Sheet1.ColumnCount = 5
        Me.spr報告書05_資料_Sheet1.RowCount = 35
        Me.spr報告書05_資料_Sheet1.Cells(0, 0, 34, 1).CellType = TextCellType10
        Me.spr報告書05_資料_Sheet1.Cells(0, 3, 34, 4).CellType = TextCellType10
        Me.spr報告書05_資料_Sheet1.Columns.Get(0).Locked = True
        Me.spr報告書05_資料_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書05_資料_Sheet1.Cells.Get(0, 0).Value = "登記所資料"
        Me.spr報告書05_資料_Sheet1.Cells.Get(0, 0).RowSpan = 13
        Me.spr報告書05_資料_Sheet1.Cells.Get(13, 0).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書05_資料_Sheet1.Cells.Get(13, 0).Value = "官公署等資料"
        Me.spr報告書05_資料_Sheet1.Cells.Get(13, 0).RowSpan = 8
        Me.spr報告書05_資料_Sheet1.Cells.Get(21, 0).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書05_資料_Sheet1.Cells.Get(21, 0).Value = "その他の資料"
        Me.spr報告書05_資料_Sheet1.Cells.Get(21, 0).RowSpan = 13
        Me.spr報告書05_資料_Sheet1.Cells.Get(34, 0).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書05_資料_Sheet1.Cells.Get(34, 0).Value = "原本確認結果"
        Me.spr報告書05_資料_Sheet1.Cells.Get(34, 1).ColumnSpan = 4
        Me.spr報告書05_資料_Sheet1.Columns.Get(2).CellType = CheckBoxCellType45
        Me.spr報告書05_資料_Sheet1.Columns.Get(0).Label = "資料等区分"
        Me.spr報告書05_資料_Sheet1.Columns.Get(1).Label = "資料等番号"
        Me.spr報告書05_資料_Sheet1.Columns.Get(2).Label = " "
        Me.spr報告書05_資料_Sheet1.Columns.Get(3).Label = "資料等名"
        Me.spr報告書05_資料_Sheet1.Columns.Get(4).Label = "補足事項"
        TextCellType10.Multiline = True
        TextCellType10.WordWrap = True
        Me.spr報告書05_資料_Sheet1.Columns.Default.CellType = TextCellType10
        Me.spr報告書05_資料_Sheet1.Columns.Get(0).Width = 100.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(1).Width = 100.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(2).Width = 24.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(3).Width = 400.0!
        Me.spr報告書05_資料_Sheet1.Columns.Get(4).Width = 300.0!
        Me.spr報告書05_資料_Sheet1.RowHeader.Visible = False
        Me.spr報告書05_資料_Sheet1.Rows.Default.Height = 20.0!
        Me.spr報告書05_資料_Sheet1.Rows.Get(34).Height = 58.0!
        '
        'spr報告書06_分析_Sheet1
        '
        Me.spr報告書06_分析_Sheet1.Reset()
        Me.spr報告書06_分析_Sheet1.SheetName = "Sheet1"
        Me.spr報告書06_分析_Sheet1.ColumnCount = 4
        Me.spr報告書06_分析_Sheet1.RowCount = 5
        Me.spr報告書06_分析_Sheet1.Cells(0, 0, 4, 3).CellType = TextCellType11
        Me.spr報告書06_分析_Sheet1.Columns.Get(0).Visible = False
        Me.spr報告書06_分析_Sheet1.Columns.Get(0).Label = " "
        Me.spr報告書06_分析_Sheet1.Columns.Get(1).Label = "資料等番号"
        Me.spr報告書06_分析_Sheet1.Columns.Get(2).Label = "調査項目"
        Me.spr報告書06_分析_Sheet1.Columns.Get(3).Label = "調査結果及び報告事項"
        TextCellType11.Multiline = True
        TextCellType11.WordWrap = True
        Me.spr報告書06_分析_Sheet1.Columns.Default.CellType = TextCellType11
        Me.spr報告書06_分析_Sheet1.Columns.Get(0).Width = 20.0!
        Me.spr報告書06_分析_Sheet1.Columns.Get(1).Width = 100.0!
        Me.spr報告書06_分析_Sheet1.Columns.Get(2).Width = 200.0!
        Me.spr報告書06_分析_Sheet1.Columns.Get(3).Width = 620.0!
        Me.spr報告書06_分析_Sheet1.RowHeader.Visible = False
        Me.spr報告書06_分析_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書07_現地の状況_Sheet1
        '
        Me.spr報告書07_現地の状況_Sheet1.Reset()
        Me.spr報告書07_現地の状況_Sheet1.SheetName = "Sheet1"
        Me.spr報告書07_現地の状況_Sheet1.ColumnCount = 21
        Me.spr報告書07_現地の状況_Sheet1.RowCount = 0
        Me.spr報告書07_現地の状況_Sheet1.ColumnHeader.Visible = False
        TextCellType12.Multiline = True
        TextCellType12.WordWrap = True
        Me.spr報告書07_現地の状況_Sheet1.Columns.Default.CellType = TextCellType12
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(0).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(1).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(2).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(3).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(4).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(5).Width = 100.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(6).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(7).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(8).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(9).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(10).Width = 50.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(11).Width = 80.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(12).Width = 60.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(13).Width = 50.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(14).Width = 50.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(15).Width = 60.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(16).Width = 60.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(17).Width = 40.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(18).Width = 40.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(19).Width = 70.0!
        Me.spr報告書07_現地の状況_Sheet1.Columns.Get(20).Width = 70.0!
        Me.spr報告書07_現地の状況_Sheet1.RowHeader.Visible = False
        Me.spr報告書07_現地の状況_Sheet1.Rows.Default.Height = 20.0!
        '
        'spr報告書07_現地の状況_Sheet2
        '
        Me.spr報告書07_現地の状況_Sheet2.Reset()
        Me.spr報告書07_現地の状況_Sheet2.SheetName = "雛形"
        Me.spr報告書07_現地の状況_Sheet2.ColumnCount = 21
        Me.spr報告書07_現地の状況_Sheet2.RowCount = 68
        Me.spr報告書07_現地の状況_Sheet2.Cells(0, 0, 67, 20).CellType = TextCellType13
        Me.spr報告書07_現地の状況_Sheet2.Cells(0, 0, 67, 20).Locked = True
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(0, 0).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(0, 1).Value = "0"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(0, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(0, 5).Value = "申請敷地内の状況"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(0, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(1, 0).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(1, 1).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(1, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(1, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(1, 5).Value = "敷地内の状況"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(1, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 0).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 1).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 5).Value = "未登記建物"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 5).ColumnSpan = 6
        CheckBoxCellType46.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 11).CellType = CheckBoxCellType46
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 11).Locked = False
        CheckBoxCellType47.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 12).CellType = CheckBoxCellType47
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(2, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 0).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 1).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 5).Value = "既登記建物"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 5).ColumnSpan = 6
        CheckBoxCellType48.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 11).CellType = CheckBoxCellType48
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 11).Locked = False
        CheckBoxCellType49.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 12).CellType = CheckBoxCellType49
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(3, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 0).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 1).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 5).Value = "種類・構造・所有者等"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(4, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 0).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 1).Value = "5"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 5).Value = "注意点・問題点等"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(5, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(6, 0).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(6, 1).Value = "0"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(6, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(6, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(6, 5).Value = "滅失建物の特定"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(6, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(7, 0).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(7, 1).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(7, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(7, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(7, 5).Value = "滅失建物の特定"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(7, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 0).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 1).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 5).Value = "所在地番変更"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 5).ColumnSpan = 6
        CheckBoxCellType50.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 11).CellType = CheckBoxCellType50
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 11).Locked = False
        CheckBoxCellType51.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 12).CellType = CheckBoxCellType51
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(8, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 0).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 1).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 5).Value = "増築・一部取壊"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 5).ColumnSpan = 6
        CheckBoxCellType52.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 11).CellType = CheckBoxCellType52
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 11).Locked = False
        CheckBoxCellType53.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 12).CellType = CheckBoxCellType53
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(9, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 0).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 1).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 5).Value = "曳行移転"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 5).ColumnSpan = 6
        CheckBoxCellType54.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 11).CellType = CheckBoxCellType54
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 11).Locked = False
        CheckBoxCellType55.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 12).CellType = CheckBoxCellType55
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(10, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 0).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 1).Value = "5"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 5).Value = "種類・構造変更"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 5).ColumnSpan = 6
        CheckBoxCellType56.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 11).CellType = CheckBoxCellType56
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 11).Locked = False
        CheckBoxCellType57.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 12).CellType = CheckBoxCellType57
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(11, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 0).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 1).Value = "6"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 5).Value = "注意点・問題点等"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(12, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(13, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(13, 1).Value = "0"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(13, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(13, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(13, 5).Value = "一棟の建物の状況"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(13, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 1).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 5).Value = "調査期間"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 11).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(14, 16).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(15, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(15, 1).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(15, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(15, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(15, 5).Value = "申請建物の状況"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(15, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 1).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 5).Value = "定着性"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 5).ColumnSpan = 6
        CheckBoxCellType58.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 11).CellType = CheckBoxCellType58
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 11).Locked = False
        CheckBoxCellType59.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 12).CellType = CheckBoxCellType59
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(16, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 1).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 5).Value = "外気分断性"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 5).ColumnSpan = 6
        CheckBoxCellType60.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 11).CellType = CheckBoxCellType60
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 11).Locked = False
        CheckBoxCellType61.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 12).CellType = CheckBoxCellType61
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(17, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 1).Value = "5"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 5).Value = "用途性・人貨滞留性"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 5).ColumnSpan = 6
        CheckBoxCellType62.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 11).CellType = CheckBoxCellType62
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 11).Locked = False
        CheckBoxCellType63.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 12).CellType = CheckBoxCellType63
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(18, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 1).Value = "6"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 5).Value = "取引性"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 5).ColumnSpan = 6
        CheckBoxCellType64.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 11).CellType = CheckBoxCellType64
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 11).Locked = False
        CheckBoxCellType65.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 12).CellType = CheckBoxCellType65
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(19, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 1).Value = "7"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 5).Value = "建物の完成度"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 5).ColumnSpan = 6
        CheckBoxCellType66.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 11).CellType = CheckBoxCellType66
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 11).Locked = False
        CheckBoxCellType67.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 12).CellType = CheckBoxCellType67
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(20, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 1).Value = "8"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 5).Value = "注意点・問題点等"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(21, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 1).Value = "9"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 5).Value = "構造"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 6).Value = "構成材料"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 6).ColumnSpan = 4
        ButtonCellType5.Text = "追加"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 10).CellType = ButtonCellType5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 10).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 1).Value = "10"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 6).Value = "屋根の種類"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 6).ColumnSpan = 4
        ButtonCellType6.Text = "追加"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 10).CellType = ButtonCellType6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 10).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(23, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 1).Value = "11"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 6).Value = "階数"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(24, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 1).Value = "12"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 5).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 6).Value = "吹抜"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 6).ColumnSpan = 5
        CheckBoxCellType68.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 11).CellType = CheckBoxCellType68
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 11).Locked = False
        CheckBoxCellType69.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 12).CellType = CheckBoxCellType69
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 13).ColumnSpan = 2
        CheckBoxCellType70.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 15).CellType = CheckBoxCellType70
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(25, 15).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 1).Value = "13"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 6).Value = "出窓"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 6).ColumnSpan = 5
        CheckBoxCellType71.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 11).CellType = CheckBoxCellType71
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 11).Locked = False
        CheckBoxCellType72.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 12).CellType = CheckBoxCellType72
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 13).ColumnSpan = 2
        CheckBoxCellType73.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 15).CellType = CheckBoxCellType73
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 15).Locked = False
        CheckBoxCellType74.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 16).CellType = CheckBoxCellType74
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 17).Value = "高さ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 17).ColumnSpan = 2
        CheckBoxCellType75.Caption = "1.5m以上"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 19).CellType = CheckBoxCellType75
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 19).Locked = False
        CheckBoxCellType76.Caption = "1.5m未満"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 20).CellType = CheckBoxCellType76
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(26, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 1).Value = "14"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 13).Value = "床面位置"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 13).ColumnSpan = 2
        CheckBoxCellType77.Caption = "同一面"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 15).CellType = CheckBoxCellType77
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 15).Locked = False
        CheckBoxCellType78.Caption = "非同一面"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 16).CellType = CheckBoxCellType78
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(27, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 1).Value = "15"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 11).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 11).Value = "その他"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 11).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 14).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(28, 14).ColumnSpan = 7
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 1).Value = "16"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 6).Value = "階段室"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 6).ColumnSpan = 5
        CheckBoxCellType79.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 11).CellType = CheckBoxCellType79
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 11).Locked = False
        CheckBoxCellType80.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 12).CellType = CheckBoxCellType80
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 13).ColumnSpan = 2
        CheckBoxCellType81.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 15).CellType = CheckBoxCellType81
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 15).Locked = False
        CheckBoxCellType82.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 16).CellType = CheckBoxCellType82
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(29, 17).ColumnSpan = 4
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 1).Value = "17"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 6).Value = "ピロティ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 6).ColumnSpan = 5
        CheckBoxCellType83.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 11).CellType = CheckBoxCellType83
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 11).Locked = False
        CheckBoxCellType84.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 12).CellType = CheckBoxCellType84
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 13).ColumnSpan = 2
        CheckBoxCellType85.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 15).CellType = CheckBoxCellType85
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 15).Locked = False
        CheckBoxCellType86.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 16).CellType = CheckBoxCellType86
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 17).Value = "高さ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 17).ColumnSpan = 2
        CheckBoxCellType87.Caption = "1.5m以上"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 19).CellType = CheckBoxCellType87
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 19).Locked = False
        CheckBoxCellType88.Caption = "1.5m未満"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 20).CellType = CheckBoxCellType88
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(30, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 1).Value = "18"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 6).Value = "ベランダ等"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 6).ColumnSpan = 5
        CheckBoxCellType89.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 11).CellType = CheckBoxCellType89
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 11).Locked = False
        CheckBoxCellType90.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 12).CellType = CheckBoxCellType90
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 13).ColumnSpan = 2
        CheckBoxCellType91.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 15).CellType = CheckBoxCellType91
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 15).Locked = False
        CheckBoxCellType92.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 16).CellType = CheckBoxCellType92
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 17).Value = "高さ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 17).ColumnSpan = 2
        CheckBoxCellType93.Caption = "1.5m以上"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 19).CellType = CheckBoxCellType93
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 19).Locked = False
        CheckBoxCellType94.Caption = "1.5m未満"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 20).CellType = CheckBoxCellType94
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(31, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 1).Value = "19"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 6).Value = "ロフト"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 6).ColumnSpan = 5
        CheckBoxCellType95.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 11).CellType = CheckBoxCellType95
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 11).Locked = False
        CheckBoxCellType96.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 12).CellType = CheckBoxCellType96
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 13).ColumnSpan = 2
        CheckBoxCellType97.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 15).CellType = CheckBoxCellType97
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 15).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 17).Value = "報告事項"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 17).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(32, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 1).Value = "20"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 6).Value = "小屋裏"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 6).ColumnSpan = 5
        CheckBoxCellType98.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 11).CellType = CheckBoxCellType98
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 11).Locked = False
        CheckBoxCellType99.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 12).CellType = CheckBoxCellType99
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 13).ColumnSpan = 2
        CheckBoxCellType100.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 15).CellType = CheckBoxCellType100
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 15).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 17).Value = "報告事項"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 17).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(33, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 1).Value = "21"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 6).Value = "床下収納"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 6).ColumnSpan = 5
        CheckBoxCellType101.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 11).CellType = CheckBoxCellType101
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 11).Locked = False
        CheckBoxCellType102.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 12).CellType = CheckBoxCellType102
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 13).ColumnSpan = 2
        CheckBoxCellType103.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 15).CellType = CheckBoxCellType103
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 15).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 17).Value = "報告事項"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 17).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(34, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 1).Value = "22"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 6).Value = "特殊階その他"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 6).ColumnSpan = 3
        CheckBoxCellType104.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 11).CellType = CheckBoxCellType104
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 11).Locked = False
        CheckBoxCellType105.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 12).CellType = CheckBoxCellType105
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 13).ColumnSpan = 2
        CheckBoxCellType106.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 15).CellType = CheckBoxCellType106
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 15).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 17).Value = "報告事項"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 17).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 9).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(35, 9).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 1).Value = "23"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 6).Value = "その他"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 6).ColumnSpan = 2
        ButtonCellType7.Text = "追加"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 5).CellType = ButtonCellType7
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 5).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 8).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 8).ColumnSpan = 3
        CheckBoxCellType107.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 11).CellType = CheckBoxCellType107
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 11).Locked = False
        CheckBoxCellType108.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 12).CellType = CheckBoxCellType108
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 13).ColumnSpan = 2
        CheckBoxCellType109.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 15).CellType = CheckBoxCellType109
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 15).Locked = False
        CheckBoxCellType110.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 16).CellType = CheckBoxCellType110
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(36, 17).ColumnSpan = 4
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 1).Value = "24"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 11).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 11).Value = "内容"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 11).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 14).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(37, 14).ColumnSpan = 7
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 0).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 1).Value = "25"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 5).Value = "画像"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 5).ColumnSpan = 6
        ButtonCellType8.Text = "登録なし"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 11).CellType = ButtonCellType8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(38, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(39, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(39, 1).Value = "0"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(39, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(39, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(39, 5).Value = "専有部分の建物の状況"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(39, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 1).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 5).Value = "調査期間"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 11).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(40, 16).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(41, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(41, 1).Value = "2"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(41, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(41, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(41, 5).Value = "申請建物の状況"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(41, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 1).Value = "3"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 5).Value = "家屋番号"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(42, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 1).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 5).Value = "主附の別及び符号"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(43, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 1).Value = "5"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 5).Value = "附属建物の利用状況"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(44, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 1).Value = "6"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 5).Value = "附属建物の位置"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(45, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 1).Value = "7"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 5).Value = "附属建物の意思確認"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(46, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 1).Value = "8"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 5).Value = "建物の完成度"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 5).ColumnSpan = 6
        CheckBoxCellType111.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 11).CellType = CheckBoxCellType111
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 11).Locked = False
        CheckBoxCellType112.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 12).CellType = CheckBoxCellType112
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(47, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 1).Value = "9"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 5).Value = "注意点・問題点等"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 5).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(48, 11).ColumnSpan = 10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(49, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(49, 1).Value = "10"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(49, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(49, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(49, 5).Value = "建物の表示"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(49, 5).ColumnSpan = 16
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 1).Value = "11"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 5).Value = "種類"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 6).ColumnSpan = 4
        ButtonCellType9.Text = "追加"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 10).CellType = ButtonCellType9
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 10).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(50, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 1).Value = "12"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 5).Value = "構造"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 6).Value = "構成材料"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 6).ColumnSpan = 4
        ButtonCellType10.Text = "追加"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 10).CellType = ButtonCellType10
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 10).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 1).Value = "13"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 6).Value = "屋根の種類"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 6).ColumnSpan = 4
        ButtonCellType11.Text = "追加"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 10).CellType = ButtonCellType11
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 10).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(52, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 1).Value = "14"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 6).Value = "階数"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 13).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(53, 13).ColumnSpan = 8
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 1).Value = "15"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 5).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 6).Value = "吹抜"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 6).ColumnSpan = 5
        CheckBoxCellType113.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 11).CellType = CheckBoxCellType113
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 11).Locked = False
        CheckBoxCellType114.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 12).CellType = CheckBoxCellType114
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 13).ColumnSpan = 2
        CheckBoxCellType115.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 15).CellType = CheckBoxCellType115
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(54, 15).ColumnSpan = 6
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 1).Value = "16"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 6).Value = "出窓"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 6).ColumnSpan = 5
        CheckBoxCellType116.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 11).CellType = CheckBoxCellType116
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 11).Locked = False
        CheckBoxCellType117.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 12).CellType = CheckBoxCellType117
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 13).ColumnSpan = 2
        CheckBoxCellType118.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 15).CellType = CheckBoxCellType118
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 15).Locked = False
        CheckBoxCellType119.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 16).CellType = CheckBoxCellType119
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 17).Value = "高さ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 17).ColumnSpan = 2
        CheckBoxCellType120.Caption = "1.5m以上"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 19).CellType = CheckBoxCellType120
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 19).Locked = False
        CheckBoxCellType121.Caption = "1.5m未満"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 20).CellType = CheckBoxCellType121
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(55, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 1).Value = "17"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 13).Value = "床面位置"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 13).ColumnSpan = 2
        CheckBoxCellType122.Caption = "同一面"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 15).CellType = CheckBoxCellType122
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 15).Locked = False
        CheckBoxCellType123.Caption = "非同一面"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 16).CellType = CheckBoxCellType123
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(56, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 1).Value = "18"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 11).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 11).Value = "その他"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 11).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 14).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(57, 14).ColumnSpan = 7
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 1).Value = "19"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 6).Value = "階段室"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 6).ColumnSpan = 5
        CheckBoxCellType124.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 11).CellType = CheckBoxCellType124
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 11).Locked = False
        CheckBoxCellType125.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 12).CellType = CheckBoxCellType125
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 13).ColumnSpan = 2
        CheckBoxCellType126.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 15).CellType = CheckBoxCellType126
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 15).Locked = False
        CheckBoxCellType127.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 16).CellType = CheckBoxCellType127
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(58, 17).ColumnSpan = 4
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 1).Value = "20"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 6).Value = "ピロティ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 6).ColumnSpan = 5
        CheckBoxCellType128.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 11).CellType = CheckBoxCellType128
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 11).Locked = False
        CheckBoxCellType129.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 12).CellType = CheckBoxCellType129
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 13).ColumnSpan = 2
        CheckBoxCellType130.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 15).CellType = CheckBoxCellType130
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 15).Locked = False
        CheckBoxCellType131.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 16).CellType = CheckBoxCellType131
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 17).Value = "高さ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 17).ColumnSpan = 2
        CheckBoxCellType132.Caption = "1.5m以上"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 19).CellType = CheckBoxCellType132
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 19).Locked = False
        CheckBoxCellType133.Caption = "1.5m未満"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 20).CellType = CheckBoxCellType133
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(59, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 1).Value = "21"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 6).Value = "ベランダ等"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 6).ColumnSpan = 5
        CheckBoxCellType134.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 11).CellType = CheckBoxCellType134
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 11).Locked = False
        CheckBoxCellType135.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 12).CellType = CheckBoxCellType135
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 13).ColumnSpan = 2
        CheckBoxCellType136.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 15).CellType = CheckBoxCellType136
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 15).Locked = False
        CheckBoxCellType137.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 16).CellType = CheckBoxCellType137
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 17).Value = "高さ"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 17).ColumnSpan = 2
        CheckBoxCellType138.Caption = "1.5m以上"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 19).CellType = CheckBoxCellType138
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 19).Locked = False
        CheckBoxCellType139.Caption = "1.5m未満"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 20).CellType = CheckBoxCellType139
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(60, 20).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 1).Value = "22"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 6).Value = "ロフト"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 6).ColumnSpan = 5
        CheckBoxCellType140.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 11).CellType = CheckBoxCellType140
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 11).Locked = False
        CheckBoxCellType141.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 12).CellType = CheckBoxCellType141
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 13).ColumnSpan = 2
        CheckBoxCellType142.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 15).CellType = CheckBoxCellType142
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 15).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 18).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(61, 18).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 1).Value = "23"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 6).Value = "小屋裏"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 6).ColumnSpan = 5
        CheckBoxCellType143.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 11).CellType = CheckBoxCellType143
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 11).Locked = False
        CheckBoxCellType144.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 12).CellType = CheckBoxCellType144
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 13).ColumnSpan = 2
        CheckBoxCellType145.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 15).CellType = CheckBoxCellType145
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 15).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 18).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(62, 18).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 1).Value = "24"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 6).Value = "床下収納"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 6).ColumnSpan = 5
        CheckBoxCellType146.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 11).CellType = CheckBoxCellType146
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 11).Locked = False
        CheckBoxCellType147.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 12).CellType = CheckBoxCellType147
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 13).ColumnSpan = 2
        CheckBoxCellType148.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 15).CellType = CheckBoxCellType148
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 15).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 18).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(63, 18).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 1).Value = "25"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 6).Value = "特殊階その他"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 6).ColumnSpan = 3
        CheckBoxCellType149.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 11).CellType = CheckBoxCellType149
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 11).Locked = False
        CheckBoxCellType150.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 12).CellType = CheckBoxCellType150
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 13).ColumnSpan = 2
        CheckBoxCellType151.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 15).CellType = CheckBoxCellType151
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 15).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 15).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 18).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 18).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 9).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(64, 9).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 1).Value = "26"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 6).Value = "その他"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 6).ColumnSpan = 2
        ButtonCellType12.Text = "追加"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 5).CellType = ButtonCellType12
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 5).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 8).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 8).ColumnSpan = 3
        CheckBoxCellType152.Caption = "有"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 11).CellType = CheckBoxCellType152
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 11).Locked = False
        CheckBoxCellType153.Caption = "無"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 12).CellType = CheckBoxCellType153
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 12).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 13).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 13).Value = "床面積"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 13).ColumnSpan = 2
        CheckBoxCellType154.Caption = "算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 15).CellType = CheckBoxCellType154
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 15).Locked = False
        CheckBoxCellType155.Caption = "不算入"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 16).CellType = CheckBoxCellType155
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 16).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 17).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(65, 17).ColumnSpan = 4
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 1).Value = "27"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 6).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 6).ColumnSpan = 5
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 11).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 11).Value = "内容"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 11).ColumnSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 14).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(66, 14).ColumnSpan = 7
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 0).Value = "4"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 1).Value = "28"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 4).Value = "1"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 5).BackColor = System.Drawing.Color.FromArgb(198, 215, 238)
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 5).Value = "画像"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 5).ColumnSpan = 6
        ButtonCellType13.Text = "登録なし"
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 11).CellType = ButtonCellType13
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 11).Locked = False
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(67, 11).ColumnSpan = 2
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(22, 5).RowSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.Cells.Get(51, 5).RowSpan = 3
        Me.spr報告書07_現地の状況_Sheet2.ColumnHeader.Visible = False
        TextCellType13.Multiline = True
        TextCellType13.WordWrap = True
        Me.spr報告書07_現地の状況_Sheet2.Columns.Default.CellType = TextCellType13
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(0).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(1).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(2).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(3).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(4).Width = 20.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(5).Width = 100.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(6).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(7).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(8).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(9).Width = 30.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(10).Width = 50.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(11).Width = 80.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(12).Width = 60.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(13).Width = 50.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(14).Width = 50.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(15).Width = 60.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(16).Width = 60.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(17).Width = 40.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(18).Width = 40.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(19).Width = 70.0!
        Me.spr報告書07_現地の状況_Sheet2.Columns.Get(20).Width = 70.0!
        Me.spr報告書07_現地の状況_Sheet2.RowHeader.Visible = False
        Me.spr報告書07_現地の状況_Sheet2.Rows.Default.Height = 20.0!
        '
        'frm調査報告書_区分建物
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 644)
        Me.Controls.Add(Me.tab報告書)
        Me.Controls.Add(Me.cmd出力)
        Me.Controls.Add(Me.cmdPDF)
        Me.Controls.Add(Me.cmd印刷)
        Me.Controls.Add(Me.lbl出力中)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.MinetiaOcx21)
        Me.Controls.Add(Me.lbl報告書番号)
        Me.Controls.Add(Me.txt報告書番号)
        Me.Controls.Add(Me.lbl報告年月日)
        Me.Controls.Add(Me.imd報告年月日)
        Me.Controls.Add(Me.lblタイトル)
        Me.Controls.Add(Me.txtタイトル)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm調査報告書_区分建物"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "区分建物調査報告書"
        CType(Me.imd報告年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinetiaOcx21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書01_登記の目的, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書02_一棟の建物の形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書02_建物敷地, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書02_専有部分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03_登記名義人等, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書04_登記原因, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書05_資料, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書06_分析, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書07_現地の状況, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab報告書.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
