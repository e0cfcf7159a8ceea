<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm環境設定
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm環境設定))
        Dim CB_位置_1_1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Empty3pt))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CB_位置_32_0 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Empty3pt))
        Dim CB_位置_1_31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Empty3pt))
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CB_位置_31_0 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Empty3pt))
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chk報告年月日本日 = New System.Windows.Forms.CheckBox()
        Me.chk章省略 = New System.Windows.Forms.CheckBox()
        Me.lbl画像選択パス = New System.Windows.Forms.Label()
        Me.cmd画像選択パス = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblバックアップパス = New System.Windows.Forms.Label()
        Me.cmdバックアップパス = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkバックアップ = New System.Windows.Forms.CheckBox()
        Me.chk最適化 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk最大化 = New System.Windows.Forms.CheckBox()
        Me.lbl報告書番号 = New System.Windows.Forms.Label()
        Me.cmb検索一覧初期表示 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.opt区分建物 = New System.Windows.Forms.RadioButton()
        Me.opt建物 = New System.Windows.Forms.RadioButton()
        Me.opt土地 = New System.Windows.Forms.RadioButton()
        Me.spr資料等名_建物 = New FarPoint.Win.Spread.FpSpread()
        Me.spr資料等名_建物_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr資料等名_土地 = New FarPoint.Win.Spread.FpSpread()
        Me.spr資料等名_土地_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr資料等名_区分建物 = New FarPoint.Win.Spread.FpSpread()
        Me.spr資料等名_区分建物_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.cmd登録 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.spr資料等名_建物, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr資料等名_建物_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr資料等名_土地, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr資料等名_土地_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr資料等名_区分建物, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr資料等名_区分建物_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(962, 568)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(954, 539)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "環境設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chk報告年月日本日)
        Me.GroupBox3.Controls.Add(Me.chk章省略)
        Me.GroupBox3.Controls.Add(Me.lbl画像選択パス)
        Me.GroupBox3.Controls.Add(Me.cmd画像選択パス)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 247)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(918, 130)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "その他"
        '
        'chk報告年月日本日
        '
        Me.chk報告年月日本日.AutoSize = True
        Me.chk報告年月日本日.Location = New System.Drawing.Point(20, 92)
        Me.chk報告年月日本日.Name = "chk報告年月日本日"
        Me.chk報告年月日本日.Size = New System.Drawing.Size(234, 19)
        Me.chk報告年月日本日.TabIndex = 67
        Me.chk報告年月日本日.Text = "報告年月日を常に本日とする"
        Me.chk報告年月日本日.UseVisualStyleBackColor = True
        '
        'chk章省略
        '
        Me.chk章省略.AutoSize = True
        Me.chk章省略.Location = New System.Drawing.Point(20, 67)
        Me.chk章省略.Name = "chk章省略"
        Me.chk章省略.Size = New System.Drawing.Size(218, 19)
        Me.chk章省略.TabIndex = 66
        Me.chk章省略.Text = "入力がない章は出力しない"
        Me.chk章省略.UseVisualStyleBackColor = True
        '
        'lbl画像選択パス
        '
        Me.lbl画像選択パス.BackColor = System.Drawing.Color.White
        Me.lbl画像選択パス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl画像選択パス.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl画像選択パス.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl画像選択パス.Location = New System.Drawing.Point(286, 30)
        Me.lbl画像選択パス.Name = "lbl画像選択パス"
        Me.lbl画像選択パス.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl画像選択パス.Size = New System.Drawing.Size(529, 21)
        Me.lbl画像選択パス.TabIndex = 71
        '
        'cmd画像選択パス
        '
        Me.cmd画像選択パス.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmd画像選択パス.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd画像選択パス.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd画像選択パス.Location = New System.Drawing.Point(821, 24)
        Me.cmd画像選択パス.Name = "cmd画像選択パス"
        Me.cmd画像選択パス.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd画像選択パス.Size = New System.Drawing.Size(58, 29)
        Me.cmd画像選択パス.TabIndex = 70
        Me.cmd画像選択パス.Text = "参照"
        Me.cmd画像選択パス.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(17, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(263, 15)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "画像選択時に初期表示するフォルダ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblバックアップパス)
        Me.GroupBox2.Controls.Add(Me.cmdバックアップパス)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.chkバックアップ)
        Me.GroupBox2.Controls.Add(Me.chk最適化)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 123)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(918, 118)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "終了時の設定"
        '
        'lblバックアップパス
        '
        Me.lblバックアップパス.BackColor = System.Drawing.Color.White
        Me.lblバックアップパス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblバックアップパス.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblバックアップパス.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblバックアップパス.Location = New System.Drawing.Point(286, 80)
        Me.lblバックアップパス.Name = "lblバックアップパス"
        Me.lblバックアップパス.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblバックアップパス.Size = New System.Drawing.Size(529, 21)
        Me.lblバックアップパス.TabIndex = 69
        '
        'cmdバックアップパス
        '
        Me.cmdバックアップパス.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdバックアップパス.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdバックアップパス.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdバックアップパス.Location = New System.Drawing.Point(821, 74)
        Me.cmdバックアップパス.Name = "cmdバックアップパス"
        Me.cmdバックアップパス.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdバックアップパス.Size = New System.Drawing.Size(58, 29)
        Me.cmdバックアップパス.TabIndex = 68
        Me.cmdバックアップパス.Text = "参照"
        Me.cmdバックアップパス.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(97, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(183, 15)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "バックアップ先フォルダ"
        '
        'chkバックアップ
        '
        Me.chkバックアップ.AutoSize = True
        Me.chkバックアップ.Checked = True
        Me.chkバックアップ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkバックアップ.Location = New System.Drawing.Point(20, 54)
        Me.chkバックアップ.Name = "chkバックアップ"
        Me.chkバックアップ.Size = New System.Drawing.Size(282, 19)
        Me.chkバックアップ.TabIndex = 66
        Me.chkバックアップ.Text = "データベースのバックアップを行う"
        Me.chkバックアップ.UseVisualStyleBackColor = True
        '
        'chk最適化
        '
        Me.chk最適化.AutoSize = True
        Me.chk最適化.Location = New System.Drawing.Point(20, 29)
        Me.chk最適化.Name = "chk最適化"
        Me.chk最適化.Size = New System.Drawing.Size(234, 19)
        Me.chk最適化.TabIndex = 65
        Me.chk最適化.Text = "データベースの最適化を行う"
        Me.chk最適化.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk最大化)
        Me.GroupBox1.Controls.Add(Me.lbl報告書番号)
        Me.GroupBox1.Controls.Add(Me.cmb検索一覧初期表示)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(918, 99)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "起動時の設定"
        '
        'chk最大化
        '
        Me.chk最大化.AutoSize = True
        Me.chk最大化.Location = New System.Drawing.Point(20, 60)
        Me.chk最大化.Name = "chk最大化"
        Me.chk最大化.Size = New System.Drawing.Size(266, 19)
        Me.chk最大化.TabIndex = 64
        Me.chk最大化.Text = "ウインドウを最大化して起動する"
        Me.chk最大化.UseVisualStyleBackColor = True
        '
        'lbl報告書番号
        '
        Me.lbl報告書番号.AutoSize = True
        Me.lbl報告書番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl報告書番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl報告書番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl報告書番号.Location = New System.Drawing.Point(17, 29)
        Me.lbl報告書番号.Name = "lbl報告書番号"
        Me.lbl報告書番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl報告書番号.Size = New System.Drawing.Size(279, 15)
        Me.lbl報告書番号.TabIndex = 63
        Me.lbl報告書番号.Text = "検索一覧画面を初期表示する際の動作"
        '
        'cmb検索一覧初期表示
        '
        Me.cmb検索一覧初期表示.BackColor = System.Drawing.SystemColors.Window
        Me.cmb検索一覧初期表示.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb検索一覧初期表示.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb検索一覧初期表示.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb検索一覧初期表示.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb検索一覧初期表示.Items.AddRange(New Object() {"すべて表示", "検索しない", "本年度のデータのみ表示"})
        Me.cmb検索一覧初期表示.Location = New System.Drawing.Point(302, 26)
        Me.cmb検索一覧初期表示.MaxLength = 7
        Me.cmb検索一覧初期表示.Name = "cmb検索一覧初期表示"
        Me.cmb検索一覧初期表示.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb検索一覧初期表示.Size = New System.Drawing.Size(256, 23)
        Me.cmb検索一覧初期表示.Sorted = True
        Me.cmb検索一覧初期表示.TabIndex = 62
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.opt区分建物)
        Me.TabPage3.Controls.Add(Me.opt建物)
        Me.TabPage3.Controls.Add(Me.opt土地)
        Me.TabPage3.Controls.Add(Me.spr資料等名_建物)
        Me.TabPage3.Controls.Add(Me.spr資料等名_土地)
        Me.TabPage3.Controls.Add(Me.spr資料等名_区分建物)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(954, 539)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "資料等名"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(20, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "報告書種類"
        '
        'opt区分建物
        '
        Me.opt区分建物.AutoSize = True
        Me.opt区分建物.Location = New System.Drawing.Point(239, 18)
        Me.opt区分建物.Name = "opt区分建物"
        Me.opt区分建物.Size = New System.Drawing.Size(89, 19)
        Me.opt区分建物.TabIndex = 74
        Me.opt区分建物.TabStop = True
        Me.opt区分建物.Text = "区分建物"
        Me.opt区分建物.UseVisualStyleBackColor = True
        '
        'opt建物
        '
        Me.opt建物.AutoSize = True
        Me.opt建物.Location = New System.Drawing.Point(176, 18)
        Me.opt建物.Name = "opt建物"
        Me.opt建物.Size = New System.Drawing.Size(57, 19)
        Me.opt建物.TabIndex = 73
        Me.opt建物.TabStop = True
        Me.opt建物.Text = "建物"
        Me.opt建物.UseVisualStyleBackColor = True
        '
        'opt土地
        '
        Me.opt土地.AutoSize = True
        Me.opt土地.Checked = True
        Me.opt土地.Location = New System.Drawing.Point(113, 18)
        Me.opt土地.Name = "opt土地"
        Me.opt土地.Size = New System.Drawing.Size(57, 19)
        Me.opt土地.TabIndex = 72
        Me.opt土地.TabStop = True
        Me.opt土地.Text = "土地"
        Me.opt土地.UseVisualStyleBackColor = True
        '
        'spr資料等名_建物
        '
        Me.spr資料等名_建物.AccessibleDescription = "spr資料等名_建物, Sheet1, Row 0, Column 0, 登記所資料"
        Me.spr資料等名_建物.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.spr資料等名_建物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr資料等名_建物.EditModePermanent = True
        Me.spr資料等名_建物.EditModeReplace = True
        Me.spr資料等名_建物.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr資料等名_建物.Location = New System.Drawing.Point(23, 43)
        Me.spr資料等名_建物.Name = "spr資料等名_建物"
        Me.spr資料等名_建物.RetainSelectionBlock = False
        Me.spr資料等名_建物.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr資料等名_建物_Sheet1})
        Me.spr資料等名_建物.Size = New System.Drawing.Size(819, 466)
        Me.spr資料等名_建物.TabIndex = 76
        Me.spr資料等名_建物.Visible = False
        '
        'spr資料等名_建物_Sheet1
        '
        Me.spr資料等名_建物_Sheet1.Reset()
        Me.spr資料等名_建物_Sheet1.SheetName = "Sheet1"
        Me.spr資料等名_建物_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr資料等名_建物_Sheet1.ColumnCount = 2
        Me.spr資料等名_建物_Sheet1.RowCount = 34
        Me.spr資料等名_建物_Sheet1.Models = CType(resources.GetObject("spr資料等名_建物_Sheet1.Models"), FarPoint.Win.Spread.SheetView.DocumentModels)
        Me.spr資料等名_建物_Sheet1.RowHeader.Visible = False
        Me.spr資料等名_建物_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr資料等名_土地
        '
        Me.spr資料等名_土地.AccessibleDescription = "spr資料等名_土地, Sheet1, Row 0, Column 0, 登記所資料"
        Me.spr資料等名_土地.AllowEditOverflow = True
        Me.spr資料等名_土地.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr資料等名_土地.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr資料等名_土地.EditModePermanent = True
        Me.spr資料等名_土地.EditModeReplace = True
        Me.spr資料等名_土地.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr資料等名_土地.Location = New System.Drawing.Point(23, 43)
        Me.spr資料等名_土地.Name = "spr資料等名_土地"
        Me.spr資料等名_土地.RetainSelectionBlock = False
        Me.spr資料等名_土地.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spr資料等名_土地.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr資料等名_土地_Sheet1})
        Me.spr資料等名_土地.Size = New System.Drawing.Size(819, 466)
        Me.spr資料等名_土地.TabIndex = 71
        '
        'spr資料等名_土地_Sheet1
        '
        Me.spr資料等名_土地_Sheet1.Reset()
        Me.spr資料等名_土地_Sheet1.SheetName = "Sheet1"
        Me.spr資料等名_土地_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr資料等名_土地_Sheet1.ColumnCount = 2
        Me.spr資料等名_土地_Sheet1.RowCount = 38
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 0).Border = CB_位置_1_1
        TextCellType1.TextOrientation = FarPoint.Win.TextOrientation.VerticalFarEast
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 0).CellType = TextCellType1
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 0).Locked = True
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 0).RowSpan = 14
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 0).Value = "登記所資料"
        Me.spr資料等名_土地_Sheet1.Cells.Get(0, 1).Value = "土地登記記録"
        Me.spr資料等名_土地_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(1, 1).Value = "土地閉鎖登記記録・閉鎖登記簿"
        Me.spr資料等名_土地_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(2, 1).Value = "建物登記記録"
        Me.spr資料等名_土地_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(3, 1).Value = "建物閉鎖登記記録・閉鎖登記簿"
        Me.spr資料等名_土地_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(4, 1).Value = "地図（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(5, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(5, 1).Value = "地図に準ずる図面（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(6, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(6, 1).Value = "閉鎖地図及び閉鎖地図に準ずる図面"
        Me.spr資料等名_土地_Sheet1.Cells.Get(7, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(7, 1).Value = "地積測量図・土地所在図"
        Me.spr資料等名_土地_Sheet1.Cells.Get(8, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(8, 1).Value = "筆界特定関係資料等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(9, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(9, 1).Value = "旧土地台帳"
        Me.spr資料等名_土地_Sheet1.Cells.Get(10, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(10, 1).Value = "旧土地台帳附属地図（和紙公図）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(11, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(11, 1).Value = "基準点成果"
        Me.spr資料等名_土地_Sheet1.Cells.Get(12, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(12, 1).Value = "その他（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(13, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(13, 1).Border = CB_位置_32_0
        Me.spr資料等名_土地_Sheet1.Cells.Get(13, 1).Value = "その他（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(14, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(14, 0).Border = CB_位置_1_31
        TextCellType2.TextOrientation = FarPoint.Win.TextOrientation.VerticalFarEast
        Me.spr資料等名_土地_Sheet1.Cells.Get(14, 0).CellType = TextCellType2
        Me.spr資料等名_土地_Sheet1.Cells.Get(14, 0).Locked = True
        Me.spr資料等名_土地_Sheet1.Cells.Get(14, 0).RowSpan = 16
        Me.spr資料等名_土地_Sheet1.Cells.Get(14, 0).Value = "官公署等資料"
        Me.spr資料等名_土地_Sheet1.Cells.Get(14, 1).Value = "台帳申告書写し"
        Me.spr資料等名_土地_Sheet1.Cells.Get(15, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(15, 1).Value = "地籍図等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(16, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(16, 1).Value = "国土調査等関係資料"
        Me.spr資料等名_土地_Sheet1.Cells.Get(17, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(17, 1).Value = "道路台帳"
        Me.spr資料等名_土地_Sheet1.Cells.Get(18, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(18, 1).Value = "道路台帳附属地図"
        Me.spr資料等名_土地_Sheet1.Cells.Get(19, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(19, 1).Value = "道路境界確定図等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(20, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(20, 1).Value = "法定外公共物確定協議書等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(21, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(21, 1).Value = "公共用地払下げ図面等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(22, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(22, 1).Value = "河川法の適用河川境界承認図等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(23, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(23, 1).Value = "換地確定図"
        Me.spr資料等名_土地_Sheet1.Cells.Get(24, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(24, 1).Value = "戦災復興区画整理図"
        Me.spr資料等名_土地_Sheet1.Cells.Get(25, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(25, 1).Value = "空中写真"
        Me.spr資料等名_土地_Sheet1.Cells.Get(26, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(26, 1).Value = "農業委員会の許可書等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(27, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(27, 1).Value = "基準点成果"
        Me.spr資料等名_土地_Sheet1.Cells.Get(28, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(28, 1).Value = "その他（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(29, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(29, 1).Border = CB_位置_31_0
        Me.spr資料等名_土地_Sheet1.Cells.Get(29, 1).Value = "その他（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(30, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        TextCellType3.TextOrientation = FarPoint.Win.TextOrientation.VerticalFarEast
        Me.spr資料等名_土地_Sheet1.Cells.Get(30, 0).CellType = TextCellType3
        Me.spr資料等名_土地_Sheet1.Cells.Get(30, 0).Locked = True
        Me.spr資料等名_土地_Sheet1.Cells.Get(30, 0).RowSpan = 8
        Me.spr資料等名_土地_Sheet1.Cells.Get(30, 0).Value = "その他の事実等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(30, 1).Value = "地形地物：段差・石垣・のり地・崖・沢・道路・水路・尾根・谷・その他"
        Me.spr資料等名_土地_Sheet1.Cells.Get(31, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(31, 1).Value = "工作物：境界標識・土留め・ブロック塀・コンクリート擁壁・その他"
        Me.spr資料等名_土地_Sheet1.Cells.Get(32, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(32, 1).Value = "筆界確認書，立会証明書等"
        Me.spr資料等名_土地_Sheet1.Cells.Get(33, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(33, 1).Value = "売渡図面"
        Me.spr資料等名_土地_Sheet1.Cells.Get(34, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(34, 1).Value = "承諾書"
        Me.spr資料等名_土地_Sheet1.Cells.Get(35, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(35, 1).Value = "証言（証言者" & "　　　　　" & "　　　　　" & "　　　　　" & "　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(36, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(36, 1).Value = "その他（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.Cells.Get(37, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr資料等名_土地_Sheet1.Cells.Get(37, 1).Value = "その他（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "）"
        Me.spr資料等名_土地_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "資料等区分"
        Me.spr資料等名_土地_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "資料等名"
        Me.spr資料等名_土地_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        Me.spr資料等名_土地_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr資料等名_土地_Sheet1.Columns.Get(0).Label = "資料等区分"
        Me.spr資料等名_土地_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr資料等名_土地_Sheet1.Columns.Get(0).Width = 98.0!
        Me.spr資料等名_土地_Sheet1.Columns.Get(1).Label = "資料等名"
        Me.spr資料等名_土地_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr資料等名_土地_Sheet1.Columns.Get(1).Width = 702.0!
        Me.spr資料等名_土地_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr資料等名_土地_Sheet1.RowHeader.Visible = False
        Me.spr資料等名_土地_Sheet1.Rows.Get(0).Height = 21.0!
        Me.spr資料等名_土地_Sheet1.Rows.Get(1).Height = 21.0!
        Me.spr資料等名_土地_Sheet1.Rows.Get(2).Height = 21.0!
        Me.spr資料等名_土地_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr資料等名_区分建物
        '
        Me.spr資料等名_区分建物.AccessibleDescription = "spr資料等名_区分建物, Sheet1, Row 0, Column 0, 登記所資料"
        Me.spr資料等名_区分建物.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.spr資料等名_区分建物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr資料等名_区分建物.EditModePermanent = True
        Me.spr資料等名_区分建物.EditModeReplace = True
        Me.spr資料等名_区分建物.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr資料等名_区分建物.Location = New System.Drawing.Point(23, 43)
        Me.spr資料等名_区分建物.Name = "spr資料等名_区分建物"
        Me.spr資料等名_区分建物.RetainSelectionBlock = False
        Me.spr資料等名_区分建物.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr資料等名_区分建物_Sheet1})
        Me.spr資料等名_区分建物.Size = New System.Drawing.Size(819, 466)
        Me.spr資料等名_区分建物.TabIndex = 83
        Me.spr資料等名_区分建物.Visible = False
        '
        'spr資料等名_区分建物_Sheet1
        '
        Me.spr資料等名_区分建物_Sheet1.Reset()
        Me.spr資料等名_区分建物_Sheet1.SheetName = "Sheet1"
        Me.spr資料等名_区分建物_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr資料等名_区分建物_Sheet1.ColumnCount = 2
        Me.spr資料等名_区分建物_Sheet1.RowCount = 34
        Me.spr資料等名_区分建物_Sheet1.AutoCalculation = False
        Me.spr資料等名_区分建物_Sheet1.AutoGenerateColumns = False
        Me.spr資料等名_区分建物_Sheet1.AutoSortFrozenRows = False
        Me.spr資料等名_区分建物_Sheet1.AutoSortTrailingFrozenRows = False
        Me.spr資料等名_区分建物_Sheet1.AutoUpdateNotes = False
        Me.spr資料等名_区分建物_Sheet1.Models = CType(resources.GetObject("spr資料等名_区分建物_Sheet1.Models"), FarPoint.Win.Spread.SheetView.DocumentModels)
        Me.spr資料等名_区分建物_Sheet1.RowHeader.Visible = False
        Me.spr資料等名_区分建物_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd閉じる.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(893, 586)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(81, 33)
        Me.cmd閉じる.TabIndex = 6
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'cmd登録
        '
        Me.cmd登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd登録.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd登録.Location = New System.Drawing.Point(800, 586)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd登録.Size = New System.Drawing.Size(87, 33)
        Me.cmd登録.TabIndex = 66
        Me.cmd登録.Text = "登録"
        Me.cmd登録.UseVisualStyleBackColor = False
        '
        'frm環境設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(986, 631)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm環境設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "環境設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.spr資料等名_建物, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr資料等名_建物_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr資料等名_土地, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr資料等名_土地_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr資料等名_区分建物, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr資料等名_区分建物_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents cmd閉じる As System.Windows.Forms.Button
    Friend WithEvents spr資料等名_土地 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr資料等名_土地_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl報告書番号 As System.Windows.Forms.Label
    Friend WithEvents cmb検索一覧初期表示 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk最適化 As System.Windows.Forms.CheckBox
    Friend WithEvents chk最大化 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkバックアップ As System.Windows.Forms.CheckBox
    Public WithEvents lblバックアップパス As System.Windows.Forms.Label
    Public WithEvents cmdバックアップパス As System.Windows.Forms.Button
    Public WithEvents lbl画像選択パス As System.Windows.Forms.Label
    Public WithEvents cmd画像選択パス As System.Windows.Forms.Button
    Friend WithEvents opt区分建物 As System.Windows.Forms.RadioButton
    Friend WithEvents opt建物 As System.Windows.Forms.RadioButton
    Friend WithEvents opt土地 As System.Windows.Forms.RadioButton
    Private WithEvents cmd登録 As System.Windows.Forms.Button
    Friend WithEvents chk章省略 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents spr資料等名_建物 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr資料等名_建物_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents spr資料等名_区分建物 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr資料等名_区分建物_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chk報告年月日本日 As System.Windows.Forms.CheckBox
End Class
