<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm入力補助日付
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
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
	Public WithEvents _cmd数字_12 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_11 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_10 As System.Windows.Forms.Button
	Public WithEvents txt日付 As System.Windows.Forms.TextBox
	Public WithEvents cmd戻る As System.Windows.Forms.Button
	Public WithEvents cmd決定 As System.Windows.Forms.Button
	Public WithEvents cmdクリア As System.Windows.Forms.Button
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
	Public WithEvents cmd数字 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'変更するには、Windows フォーム デザイナを使用します。
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm入力補助日付))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmd戻る = New System.Windows.Forms.Button
		Me.cmd決定 = New System.Windows.Forms.Button
		Me._cmd数字_12 = New System.Windows.Forms.Button
		Me._cmd数字_11 = New System.Windows.Forms.Button
		Me._cmd数字_10 = New System.Windows.Forms.Button
		Me.txt日付 = New System.Windows.Forms.TextBox
		Me.cmdクリア = New System.Windows.Forms.Button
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
		Me.cmd数字 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmd戻る
		'
		Me.cmd戻る.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
		Me.cmd戻る.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd戻る.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmd戻る.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd戻る.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd戻る.Location = New System.Drawing.Point(144, 152)
		Me.cmd戻る.Name = "cmd戻る"
		Me.cmd戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd戻る.Size = New System.Drawing.Size(75, 30)
		Me.cmd戻る.TabIndex = 1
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
		Me.cmd決定.Location = New System.Drawing.Point(48, 152)
		Me.cmd決定.Name = "cmd決定"
		Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd決定.Size = New System.Drawing.Size(75, 30)
		Me.cmd決定.TabIndex = 0
		Me.cmd決定.Text = "決　定"
		Me.ToolTip1.SetToolTip(Me.cmd決定, "決　定")
		Me.cmd決定.UseVisualStyleBackColor = False
		'
		'_cmd数字_12
		'
		Me._cmd数字_12.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_12, CType(12, Short))
		Me._cmd数字_12.Location = New System.Drawing.Point(188, 112)
		Me._cmd数字_12.Name = "_cmd数字_12"
		Me._cmd数字_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_12.Size = New System.Drawing.Size(79, 30)
		Me._cmd数字_12.TabIndex = 18
		Me._cmd数字_12.Text = "00(月日)"
		Me._cmd数字_12.UseVisualStyleBackColor = False
		'
		'_cmd数字_11
		'
		Me._cmd数字_11.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_11, CType(11, Short))
		Me._cmd数字_11.Location = New System.Drawing.Point(112, 112)
		Me._cmd数字_11.Name = "_cmd数字_11"
		Me._cmd数字_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_11.Size = New System.Drawing.Size(75, 30)
		Me._cmd数字_11.TabIndex = 13
		Me._cmd数字_11.Text = "0000(年)"
		Me._cmd数字_11.UseVisualStyleBackColor = False
		'
		'_cmd数字_10
		'
		Me._cmd数字_10.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_10, CType(10, Short))
		Me._cmd数字_10.Location = New System.Drawing.Point(8, 112)
		Me._cmd数字_10.Name = "_cmd数字_10"
		Me._cmd数字_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_10.Size = New System.Drawing.Size(99, 30)
		Me._cmd数字_10.TabIndex = 12
		Me._cmd数字_10.Text = "00000000"
		Me._cmd数字_10.UseVisualStyleBackColor = False
		'
		'txt日付
		'
		Me.txt日付.AcceptsReturn = True
		Me.txt日付.BackColor = System.Drawing.SystemColors.Window
		Me.txt日付.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt日付.Enabled = False
		Me.txt日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt日付.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt日付.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txt日付.Location = New System.Drawing.Point(16, 80)
		Me.txt日付.MaxLength = 0
		Me.txt日付.Name = "txt日付"
		Me.txt日付.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt日付.Size = New System.Drawing.Size(250, 28)
		Me.txt日付.TabIndex = 14
		Me.txt日付.Text = "00000000"
		Me.txt日付.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmdクリア
		'
		Me.cmdクリア.BackColor = System.Drawing.SystemColors.Control
		Me.cmdクリア.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdクリア.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdクリア.Location = New System.Drawing.Point(184, 48)
		Me.cmdクリア.Name = "cmdクリア"
		Me.cmdクリア.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdクリア.Size = New System.Drawing.Size(83, 30)
		Me.cmdクリア.TabIndex = 15
		Me.cmdクリア.Text = "クリア"
		Me.cmdクリア.UseVisualStyleBackColor = False
		'
		'_cmd数字_9
		'
		Me._cmd数字_9.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_9, CType(9, Short))
		Me._cmd数字_9.Location = New System.Drawing.Point(128, 16)
		Me._cmd数字_9.Name = "_cmd数字_9"
		Me._cmd数字_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_9.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_9.TabIndex = 4
		Me._cmd数字_9.Text = "９"
		Me._cmd数字_9.UseVisualStyleBackColor = False
		'
		'_cmd数字_8
		'
		Me._cmd数字_8.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_8, CType(8, Short))
		Me._cmd数字_8.Location = New System.Drawing.Point(80, 16)
		Me._cmd数字_8.Name = "_cmd数字_8"
		Me._cmd数字_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_8.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_8.TabIndex = 3
		Me._cmd数字_8.Text = "８"
		Me._cmd数字_8.UseVisualStyleBackColor = False
		'
		'_cmd数字_7
		'
		Me._cmd数字_7.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_7, CType(7, Short))
		Me._cmd数字_7.Location = New System.Drawing.Point(32, 16)
		Me._cmd数字_7.Name = "_cmd数字_7"
		Me._cmd数字_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_7.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_7.TabIndex = 2
		Me._cmd数字_7.Text = "７"
		Me._cmd数字_7.UseVisualStyleBackColor = False
		'
		'_cmd数字_6
		'
		Me._cmd数字_6.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_6, CType(6, Short))
		Me._cmd数字_6.Location = New System.Drawing.Point(128, 48)
		Me._cmd数字_6.Name = "_cmd数字_6"
		Me._cmd数字_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_6.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_6.TabIndex = 7
		Me._cmd数字_6.Text = "６"
		Me._cmd数字_6.UseVisualStyleBackColor = False
		'
		'_cmd数字_5
		'
		Me._cmd数字_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_5, CType(5, Short))
		Me._cmd数字_5.Location = New System.Drawing.Point(80, 48)
		Me._cmd数字_5.Name = "_cmd数字_5"
		Me._cmd数字_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_5.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_5.TabIndex = 6
		Me._cmd数字_5.Text = "５"
		Me._cmd数字_5.UseVisualStyleBackColor = False
		'
		'_cmd数字_4
		'
		Me._cmd数字_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_4, CType(4, Short))
		Me._cmd数字_4.Location = New System.Drawing.Point(32, 48)
		Me._cmd数字_4.Name = "_cmd数字_4"
		Me._cmd数字_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_4.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_4.TabIndex = 5
		Me._cmd数字_4.Text = "４"
		Me._cmd数字_4.UseVisualStyleBackColor = False
		'
		'_cmd数字_3
		'
		Me._cmd数字_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_3, CType(3, Short))
		Me._cmd数字_3.Location = New System.Drawing.Point(128, 80)
		Me._cmd数字_3.Name = "_cmd数字_3"
		Me._cmd数字_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_3.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_3.TabIndex = 10
		Me._cmd数字_3.Text = "３"
		Me._cmd数字_3.UseVisualStyleBackColor = False
		'
		'_cmd数字_2
		'
		Me._cmd数字_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_2, CType(2, Short))
		Me._cmd数字_2.Location = New System.Drawing.Point(80, 80)
		Me._cmd数字_2.Name = "_cmd数字_2"
		Me._cmd数字_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_2.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_2.TabIndex = 9
		Me._cmd数字_2.Text = "２"
		Me._cmd数字_2.UseVisualStyleBackColor = False
		'
		'_cmd数字_0
		'
		Me._cmd数字_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_0, CType(0, Short))
		Me._cmd数字_0.Location = New System.Drawing.Point(32, 112)
		Me._cmd数字_0.Name = "_cmd数字_0"
		Me._cmd数字_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_0.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_0.TabIndex = 11
		Me._cmd数字_0.Text = "０"
		Me._cmd数字_0.UseVisualStyleBackColor = False
		'
		'_cmd数字_1
		'
		Me._cmd数字_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmd数字_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd数字_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd数字_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd数字.SetIndex(Me._cmd数字_1, CType(1, Short))
		Me._cmd数字_1.Location = New System.Drawing.Point(32, 80)
		Me._cmd数字_1.Name = "_cmd数字_1"
		Me._cmd数字_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd数字_1.Size = New System.Drawing.Size(43, 30)
		Me._cmd数字_1.TabIndex = 8
		Me._cmd数字_1.Text = "１"
		Me._cmd数字_1.UseVisualStyleBackColor = False
		'
		'frm入力補助日付
		'
		Me.AcceptButton = Me.cmd決定
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.CancelButton = Me.cmd戻る
		Me.ClientSize = New System.Drawing.Size(274, 184)
		Me.Controls.Add(Me._cmd数字_12)
		Me.Controls.Add(Me._cmd数字_11)
		Me.Controls.Add(Me._cmd数字_10)
		Me.Controls.Add(Me.txt日付)
		Me.Controls.Add(Me.cmd戻る)
		Me.Controls.Add(Me.cmd決定)
		Me.Controls.Add(Me.cmdクリア)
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
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm入力補助日付"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.Text = "日付入力"
		CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
