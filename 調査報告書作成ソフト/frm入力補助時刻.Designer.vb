<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm入力補助時刻
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmb午前午後 As System.Windows.Forms.ComboBox
	Public WithEvents _opt時間_1 As System.Windows.Forms.RadioButton
	Public WithEvents _opt時間_0 As System.Windows.Forms.RadioButton
	Public WithEvents _cmd数字_9 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_8 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_7 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_6 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_5 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_4 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_3 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_2 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_0 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_1 As System.Windows.Forms.Button
	Public WithEvents cmdBS As System.Windows.Forms.Button
	Public WithEvents cmdクリア As System.Windows.Forms.Button
	Public WithEvents _cmd数字_10 As System.Windows.Forms.Button
	Public WithEvents cmb分 As System.Windows.Forms.ComboBox
	Public WithEvents cmb時間 As System.Windows.Forms.ComboBox
	Public WithEvents cmd戻る As System.Windows.Forms.Button
	Public WithEvents cmd決定 As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmd数字 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents opt時間 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmd戻る = New System.Windows.Forms.Button
        Me.cmd決定 = New System.Windows.Forms.Button
        Me.cmb午前午後 = New System.Windows.Forms.ComboBox
        Me._opt時間_1 = New System.Windows.Forms.RadioButton
        Me._opt時間_0 = New System.Windows.Forms.RadioButton
        Me._cmd数字_9 = New System.Windows.Forms.Button
        Me._cmd数字_8 = New System.Windows.Forms.Button
        Me._cmd数字_7 = New System.Windows.Forms.Button
        Me._cmd数字_6 = New System.Windows.Forms.Button
        Me._cmd数字_5 = New System.Windows.Forms.Button
        Me._cmd数字_4 = New System.Windows.Forms.Button
        Me._cmd数字_3 = New System.Windows.Forms.Button
        Me._cmd数字_2 = New System.Windows.Forms.Button
        Me._cmd数字_0 = New System.Windows.Forms.Button
        Me._cmd数字_1 = New System.Windows.Forms.Button
        Me.cmdBS = New System.Windows.Forms.Button
        Me.cmdクリア = New System.Windows.Forms.Button
        Me._cmd数字_10 = New System.Windows.Forms.Button
        Me.cmb分 = New System.Windows.Forms.ComboBox
        Me.cmb時間 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmd数字 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.opt時間 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt時間, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd戻る
        '
        Me.cmd戻る.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd戻る.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd戻る.Location = New System.Drawing.Point(192, 208)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd戻る.Size = New System.Drawing.Size(75, 30)
        Me.cmd戻る.TabIndex = 3
        Me.cmd戻る.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.cmd戻る, "入力中止")
        Me.cmd戻る.UseVisualStyleBackColor = False
        '
        'cmd決定
        '
        Me.cmd決定.BackColor = System.Drawing.SystemColors.Control
        Me.cmd決定.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd決定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd決定.Location = New System.Drawing.Point(111, 208)
        Me.cmd決定.Name = "cmd決定"
        Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd決定.Size = New System.Drawing.Size(75, 30)
        Me.cmd決定.TabIndex = 2
        Me.cmd決定.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.cmd決定, "貼り付け")
        Me.cmd決定.UseVisualStyleBackColor = False
        '
        'cmb午前午後
        '
        Me.cmb午前午後.BackColor = System.Drawing.SystemColors.Window
        Me.cmb午前午後.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb午前午後.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb午前午後.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb午前午後.Items.AddRange(New Object() {"午前", "午後"})
        Me.cmb午前午後.Location = New System.Drawing.Point(4, 179)
        Me.cmb午前午後.Name = "cmb午前午後"
        Me.cmb午前午後.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb午前午後.Size = New System.Drawing.Size(65, 23)
        Me.cmb午前午後.TabIndex = 20
        Me.cmb午前午後.Visible = False
        '
        '_opt時間_1
        '
        Me._opt時間_1.BackColor = System.Drawing.Color.White
        Me._opt時間_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt時間_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt時間.SetIndex(Me._opt時間_1, CType(1, Short))
        Me._opt時間_1.Location = New System.Drawing.Point(190, 4)
        Me._opt時間_1.Name = "_opt時間_1"
        Me._opt時間_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt時間_1.Size = New System.Drawing.Size(77, 25)
        Me._opt時間_1.TabIndex = 19
        Me._opt時間_1.TabStop = True
        Me._opt時間_1.Text = "12時間"
        Me._opt時間_1.UseVisualStyleBackColor = False
        Me._opt時間_1.Visible = False
        '
        '_opt時間_0
        '
        Me._opt時間_0.BackColor = System.Drawing.Color.White
        Me._opt時間_0.Checked = True
        Me._opt時間_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt時間_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt時間.SetIndex(Me._opt時間_0, CType(0, Short))
        Me._opt時間_0.Location = New System.Drawing.Point(106, 4)
        Me._opt時間_0.Name = "_opt時間_0"
        Me._opt時間_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt時間_0.Size = New System.Drawing.Size(77, 25)
        Me._opt時間_0.TabIndex = 18
        Me._opt時間_0.TabStop = True
        Me._opt時間_0.Text = "24時間"
        Me._opt時間_0.UseVisualStyleBackColor = False
        Me._opt時間_0.Visible = False
        '
        '_cmd数字_9
        '
        Me._cmd数字_9.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_9, CType(9, Short))
        Me._cmd数字_9.Location = New System.Drawing.Point(120, 40)
        Me._cmd数字_9.Name = "_cmd数字_9"
        Me._cmd数字_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_9.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_9.TabIndex = 17
        Me._cmd数字_9.Text = "９"
        Me._cmd数字_9.UseVisualStyleBackColor = False
        '
        '_cmd数字_8
        '
        Me._cmd数字_8.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_8, CType(8, Short))
        Me._cmd数字_8.Location = New System.Drawing.Point(64, 40)
        Me._cmd数字_8.Name = "_cmd数字_8"
        Me._cmd数字_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_8.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_8.TabIndex = 16
        Me._cmd数字_8.Text = "８"
        Me._cmd数字_8.UseVisualStyleBackColor = False
        '
        '_cmd数字_7
        '
        Me._cmd数字_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_7, CType(7, Short))
        Me._cmd数字_7.Location = New System.Drawing.Point(8, 40)
        Me._cmd数字_7.Name = "_cmd数字_7"
        Me._cmd数字_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_7.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_7.TabIndex = 15
        Me._cmd数字_7.Text = "７"
        Me._cmd数字_7.UseVisualStyleBackColor = False
        '
        '_cmd数字_6
        '
        Me._cmd数字_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_6, CType(6, Short))
        Me._cmd数字_6.Location = New System.Drawing.Point(120, 72)
        Me._cmd数字_6.Name = "_cmd数字_6"
        Me._cmd数字_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_6.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_6.TabIndex = 14
        Me._cmd数字_6.Text = "６"
        Me._cmd数字_6.UseVisualStyleBackColor = False
        '
        '_cmd数字_5
        '
        Me._cmd数字_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_5, CType(5, Short))
        Me._cmd数字_5.Location = New System.Drawing.Point(64, 72)
        Me._cmd数字_5.Name = "_cmd数字_5"
        Me._cmd数字_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_5.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_5.TabIndex = 13
        Me._cmd数字_5.Text = "５"
        Me._cmd数字_5.UseVisualStyleBackColor = False
        '
        '_cmd数字_4
        '
        Me._cmd数字_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_4, CType(4, Short))
        Me._cmd数字_4.Location = New System.Drawing.Point(8, 72)
        Me._cmd数字_4.Name = "_cmd数字_4"
        Me._cmd数字_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_4.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_4.TabIndex = 12
        Me._cmd数字_4.Text = "４"
        Me._cmd数字_4.UseVisualStyleBackColor = False
        '
        '_cmd数字_3
        '
        Me._cmd数字_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_3, CType(3, Short))
        Me._cmd数字_3.Location = New System.Drawing.Point(120, 104)
        Me._cmd数字_3.Name = "_cmd数字_3"
        Me._cmd数字_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_3.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_3.TabIndex = 11
        Me._cmd数字_3.Text = "３"
        Me._cmd数字_3.UseVisualStyleBackColor = False
        '
        '_cmd数字_2
        '
        Me._cmd数字_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_2, CType(2, Short))
        Me._cmd数字_2.Location = New System.Drawing.Point(64, 104)
        Me._cmd数字_2.Name = "_cmd数字_2"
        Me._cmd数字_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_2.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_2.TabIndex = 10
        Me._cmd数字_2.Text = "２"
        Me._cmd数字_2.UseVisualStyleBackColor = False
        '
        '_cmd数字_0
        '
        Me._cmd数字_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_0, CType(0, Short))
        Me._cmd数字_0.Location = New System.Drawing.Point(8, 136)
        Me._cmd数字_0.Name = "_cmd数字_0"
        Me._cmd数字_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_0.Size = New System.Drawing.Size(107, 30)
        Me._cmd数字_0.TabIndex = 9
        Me._cmd数字_0.Text = "０"
        Me._cmd数字_0.UseVisualStyleBackColor = False
        '
        '_cmd数字_1
        '
        Me._cmd数字_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_1, CType(1, Short))
        Me._cmd数字_1.Location = New System.Drawing.Point(8, 104)
        Me._cmd数字_1.Name = "_cmd数字_1"
        Me._cmd数字_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_1.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_1.TabIndex = 8
        Me._cmd数字_1.Text = "１"
        Me._cmd数字_1.UseVisualStyleBackColor = False
        '
        'cmdBS
        '
        Me.cmdBS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBS.Location = New System.Drawing.Point(184, 72)
        Me.cmdBS.Name = "cmdBS"
        Me.cmdBS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBS.Size = New System.Drawing.Size(83, 30)
        Me.cmdBS.TabIndex = 7
        Me.cmdBS.Text = "ＢＳ"
        Me.cmdBS.UseVisualStyleBackColor = False
        '
        'cmdクリア
        '
        Me.cmdクリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmdクリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdクリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdクリア.Location = New System.Drawing.Point(184, 40)
        Me.cmdクリア.Name = "cmdクリア"
        Me.cmdクリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdクリア.Size = New System.Drawing.Size(83, 30)
        Me.cmdクリア.TabIndex = 6
        Me.cmdクリア.Text = "クリア"
        Me.cmdクリア.UseVisualStyleBackColor = False
        '
        '_cmd数字_10
        '
        Me._cmd数字_10.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_10, CType(10, Short))
        Me._cmd数字_10.Location = New System.Drawing.Point(120, 136)
        Me._cmd数字_10.Name = "_cmd数字_10"
        Me._cmd数字_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_10.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_10.TabIndex = 5
        Me._cmd数字_10.Text = "："
        Me._cmd数字_10.UseVisualStyleBackColor = False
        Me._cmd数字_10.Visible = False
        '
        'cmb分
        '
        Me.cmb分.BackColor = System.Drawing.SystemColors.Window
        Me.cmb分.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb分.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb分.Items.AddRange(New Object() {"", "00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cmb分.Location = New System.Drawing.Point(137, 179)
        Me.cmb分.MaxLength = 2
        Me.cmb分.Name = "cmb分"
        Me.cmb分.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb分.Size = New System.Drawing.Size(49, 23)
        Me.cmb分.TabIndex = 1
        Me.cmb分.Text = "cmb分"
        '
        'cmb時間
        '
        Me.cmb時間.BackColor = System.Drawing.SystemColors.Window
        Me.cmb時間.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb時間.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb時間.Items.AddRange(New Object() {"", "00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cmb時間.Location = New System.Drawing.Point(74, 179)
        Me.cmb時間.MaxLength = 2
        Me.cmb時間.Name = "cmb時間"
        Me.cmb時間.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb時間.Size = New System.Drawing.Size(49, 23)
        Me.cmb時間.TabIndex = 0
        Me.cmb時間.Text = "cmb時間"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(117, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(17, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 15)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "24時間表記"
        '
        'frm入力補助時刻
        '
        Me.AcceptButton = Me.cmd決定
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmd戻る
        Me.ClientSize = New System.Drawing.Size(274, 259)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb午前午後)
        Me.Controls.Add(Me._opt時間_1)
        Me.Controls.Add(Me._opt時間_0)
        Me.Controls.Add(Me._cmd数字_9)
        Me.Controls.Add(Me._cmd数字_8)
        Me.Controls.Add(Me._cmd数字_7)
        Me.Controls.Add(Me._cmd数字_6)
        Me.Controls.Add(Me._cmd数字_5)
        Me.Controls.Add(Me._cmd数字_4)
        Me.Controls.Add(Me._cmd数字_3)
        Me.Controls.Add(Me._cmd数字_2)
        Me.Controls.Add(Me._cmd数字_0)
        Me.Controls.Add(Me._cmd数字_1)
        Me.Controls.Add(Me.cmdBS)
        Me.Controls.Add(Me.cmdクリア)
        Me.Controls.Add(Me._cmd数字_10)
        Me.Controls.Add(Me.cmb分)
        Me.Controls.Add(Me.cmb時間)
        Me.Controls.Add(Me.cmd戻る)
        Me.Controls.Add(Me.cmd決定)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm入力補助時刻"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "時刻入力"
        CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt時間, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
#End Region 
End Class
