<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm画像登録
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container()
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateDayDisplayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField
        Me.cmd登録 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmd画像選択 = New System.Windows.Forms.Button()
        Me.cmd削除 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.右クリックメニューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuカレンダー入力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.imd撮影年月日 = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lbl撮影年月日 = New System.Windows.Forms.Label()
        Me.txt調査図番号 = New System.Windows.Forms.TextBox()
        Me.lbl調査図番号 = New System.Windows.Forms.Label()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.cmbタイトル = New System.Windows.Forms.ComboBox()
        Me.txt備考 = New System.Windows.Forms.TextBox()
        Me.lbl備考 = New System.Windows.Forms.Label()
        Me.cmd一括設定 = New System.Windows.Forms.Button()
        Me.cmd文章入力 = New System.Windows.Forms.Button()
        Me.cmd画像編集 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.imd撮影年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd登録
        '
        Me.cmd登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd登録.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd登録.Location = New System.Drawing.Point(794, 280)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd登録.Size = New System.Drawing.Size(87, 30)
        Me.cmd登録.TabIndex = 67
        Me.cmd登録.Text = "登録"
        Me.cmd登録.UseVisualStyleBackColor = False
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd閉じる.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(897, 599)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(87, 30)
        Me.cmd閉じる.TabIndex = 66
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(518, 556)
        Me.ListView1.TabIndex = 70
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmd画像選択
        '
        Me.cmd画像選択.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd画像選択.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd画像選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd画像選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd画像選択.Location = New System.Drawing.Point(544, 12)
        Me.cmd画像選択.Name = "cmd画像選択"
        Me.cmd画像選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd画像選択.Size = New System.Drawing.Size(120, 40)
        Me.cmd画像選択.TabIndex = 71
        Me.cmd画像選択.Text = "画像選択"
        Me.cmd画像選択.UseVisualStyleBackColor = False
        '
        'cmd削除
        '
        Me.cmd削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd削除.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd削除.Location = New System.Drawing.Point(887, 280)
        Me.cmd削除.Name = "cmd削除"
        Me.cmd削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd削除.Size = New System.Drawing.Size(87, 30)
        Me.cmd削除.TabIndex = 73
        Me.cmd削除.Text = "削除"
        Me.cmd削除.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.右クリックメニューToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(996, 26)
        Me.MenuStrip1.TabIndex = 74
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        '右クリックメニューToolStripMenuItem
        '
        Me.右クリックメニューToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuカレンダー入力})
        Me.右クリックメニューToolStripMenuItem.Name = "右クリックメニューToolStripMenuItem"
        Me.右クリックメニューToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.右クリックメニューToolStripMenuItem.Text = "右クリックメニュー"
        '
        'mnuカレンダー入力
        '
        Me.mnuカレンダー入力.Name = "mnuカレンダー入力"
        Me.mnuカレンダー入力.Size = New System.Drawing.Size(160, 22)
        Me.mnuカレンダー入力.Text = "カレンダー入力"
        '
        'imd撮影年月日
        '
        DateEraDisplayField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "年"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2 = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        DateLiteralDisplayField2.Text = "月"
        DateDayDisplayField1 = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        DateDayDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField3 = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        DateLiteralDisplayField3.Text = "日"
        Me.imd撮影年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1, DateLiteralDisplayField3})
        DateEraField1.PromptChar = Global.Microsoft.VisualBasic.ChrW(65343)
        DateLiteralField1 = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        DateLiteralField1.Text = "年"
        DateLiteralField2 = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        DateLiteralField2.Text = "月"
        DateDayField1 = New GrapeCity.Win.Editors.Fields.DateDayField()
        DateLiteralField3 = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        DateLiteralField3.Text = "日"
        Me.imd撮影年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1, DateLiteralField3})
        Me.imd撮影年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imd撮影年月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imd撮影年月日.Location = New System.Drawing.Point(634, 147)
        Me.imd撮影年月日.Name = "imd撮影年月日"
        Me.imd撮影年月日.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.imd撮影年月日.Size = New System.Drawing.Size(153, 22)
        Me.imd撮影年月日.TabIndex = 75
        Me.imd撮影年月日.Value = Nothing
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'lbl撮影年月日
        '
        Me.lbl撮影年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl撮影年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl撮影年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl撮影年月日.Location = New System.Drawing.Point(541, 150)
        Me.lbl撮影年月日.Name = "lbl撮影年月日"
        Me.lbl撮影年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl撮影年月日.Size = New System.Drawing.Size(87, 15)
        Me.lbl撮影年月日.TabIndex = 76
        Me.lbl撮影年月日.Text = "撮影年月日"
        '
        'txt調査図番号
        '
        Me.txt調査図番号.AcceptsReturn = True
        Me.txt調査図番号.BackColor = System.Drawing.SystemColors.Window
        Me.txt調査図番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt調査図番号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt調査図番号.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt調査図番号.Location = New System.Drawing.Point(634, 90)
        Me.txt調査図番号.MaxLength = 0
        Me.txt調査図番号.Name = "txt調査図番号"
        Me.txt調査図番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt調査図番号.Size = New System.Drawing.Size(153, 22)
        Me.txt調査図番号.TabIndex = 77
        '
        'lbl調査図番号
        '
        Me.lbl調査図番号.AutoSize = True
        Me.lbl調査図番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl調査図番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl調査図番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl調査図番号.Location = New System.Drawing.Point(541, 93)
        Me.lbl調査図番号.Name = "lbl調査図番号"
        Me.lbl調査図番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl調査図番号.Size = New System.Drawing.Size(87, 15)
        Me.lbl調査図番号.TabIndex = 78
        Me.lbl調査図番号.Text = "調査図番号"
        '
        'lblタイトル
        '
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblタイトル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblタイトル.Location = New System.Drawing.Point(541, 121)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblタイトル.Size = New System.Drawing.Size(71, 15)
        Me.lblタイトル.TabIndex = 80
        Me.lblタイトル.Text = "タイトル"
        '
        'cmbタイトル
        '
        Me.cmbタイトル.BackColor = System.Drawing.SystemColors.Window
        Me.cmbタイトル.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbタイトル.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbタイトル.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbタイトル.Location = New System.Drawing.Point(634, 118)
        Me.cmbタイトル.MaxLength = 100
        Me.cmbタイトル.Name = "cmbタイトル"
        Me.cmbタイトル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbタイトル.Size = New System.Drawing.Size(340, 23)
        Me.cmbタイトル.Sorted = True
        Me.cmbタイトル.TabIndex = 79
        '
        'txt備考
        '
        Me.txt備考.AcceptsReturn = True
        Me.txt備考.BackColor = System.Drawing.SystemColors.Window
        Me.txt備考.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt備考.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt備考.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考.Location = New System.Drawing.Point(634, 175)
        Me.txt備考.MaxLength = 0
        Me.txt備考.Multiline = True
        Me.txt備考.Name = "txt備考"
        Me.txt備考.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt備考.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt備考.Size = New System.Drawing.Size(340, 99)
        Me.txt備考.TabIndex = 81
        '
        'lbl備考
        '
        Me.lbl備考.AutoSize = True
        Me.lbl備考.BackColor = System.Drawing.Color.Transparent
        Me.lbl備考.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl備考.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl備考.Location = New System.Drawing.Point(541, 178)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl備考.Size = New System.Drawing.Size(39, 15)
        Me.lbl備考.TabIndex = 82
        Me.lbl備考.Text = "備考"
        '
        'cmd一括設定
        '
        Me.cmd一括設定.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd一括設定.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd一括設定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd一括設定.Location = New System.Drawing.Point(794, 147)
        Me.cmd一括設定.Name = "cmd一括設定"
        Me.cmd一括設定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd一括設定.Size = New System.Drawing.Size(166, 22)
        Me.cmd一括設定.TabIndex = 83
        Me.cmd一括設定.Text = "撮影年月日一括設定"
        Me.cmd一括設定.UseVisualStyleBackColor = False
        '
        'cmd文章入力
        '
        Me.cmd文章入力.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd文章入力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd文章入力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd文章入力.Location = New System.Drawing.Point(544, 196)
        Me.cmd文章入力.Name = "cmd文章入力"
        Me.cmd文章入力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd文章入力.Size = New System.Drawing.Size(85, 24)
        Me.cmd文章入力.TabIndex = 84
        Me.cmd文章入力.Text = "入力補助"
        Me.cmd文章入力.UseVisualStyleBackColor = False
        '
        'cmd画像編集
        '
        Me.cmd画像編集.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd画像編集.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd画像編集.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd画像編集.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd画像編集.Location = New System.Drawing.Point(670, 12)
        Me.cmd画像編集.Name = "cmd画像編集"
        Me.cmd画像編集.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd画像編集.Size = New System.Drawing.Size(120, 40)
        Me.cmd画像編集.TabIndex = 85
        Me.cmd画像編集.Text = "画像編集"
        Me.cmd画像編集.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(541, 352)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(433, 216)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "取り込んだ画像は、報告書番号ごとにひとつのフォルダに格納されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "画像を削除した場合、画面からは削除されますが、" & _
    "フォルダ内のファイルは削除されません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "削除後に同じファイル名の画像を取り込んだ際には、上書きの確認メ" & _
    "ッセージが表示されます。"
        '
        'frm画像登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 641)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmd画像編集)
        Me.Controls.Add(Me.cmd文章入力)
        Me.Controls.Add(Me.cmd一括設定)
        Me.Controls.Add(Me.txt備考)
        Me.Controls.Add(Me.lbl備考)
        Me.Controls.Add(Me.lblタイトル)
        Me.Controls.Add(Me.cmbタイトル)
        Me.Controls.Add(Me.txt調査図番号)
        Me.Controls.Add(Me.lbl調査図番号)
        Me.Controls.Add(Me.imd撮影年月日)
        Me.Controls.Add(Me.lbl撮影年月日)
        Me.Controls.Add(Me.cmd削除)
        Me.Controls.Add(Me.cmd画像選択)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frm画像登録"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "画像登録"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.imd撮影年月日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents cmd登録 As System.Windows.Forms.Button
    Private WithEvents cmd閉じる As System.Windows.Forms.Button
    Private WithEvents ListView1 As System.Windows.Forms.ListView
    Private WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private WithEvents cmd画像選択 As System.Windows.Forms.Button
    Private WithEvents cmd削除 As System.Windows.Forms.Button
    Private WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents 右クリックメニューToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuカレンダー入力 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imd撮影年月日 As GrapeCity.Win.Editors.GcDate
    Private WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Private WithEvents lbl撮影年月日 As System.Windows.Forms.Label
    Private WithEvents txt調査図番号 As System.Windows.Forms.TextBox
    Private WithEvents lbl調査図番号 As System.Windows.Forms.Label
    Private WithEvents lblタイトル As System.Windows.Forms.Label
    Friend WithEvents cmbタイトル As System.Windows.Forms.ComboBox
    Private WithEvents txt備考 As System.Windows.Forms.TextBox
    Private WithEvents lbl備考 As System.Windows.Forms.Label
    Private WithEvents cmd一括設定 As System.Windows.Forms.Button
    Private WithEvents cmd文章入力 As System.Windows.Forms.Button
    Private WithEvents cmd画像編集 As System.Windows.Forms.Button
    Private WithEvents Label1 As System.Windows.Forms.Label
End Class
