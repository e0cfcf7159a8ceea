<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm入力補助数字
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents cmdクリア As System.Windows.Forms.Button
	Public WithEvents cmdBS As System.Windows.Forms.Button
	Public WithEvents _cmd数字_1 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_0 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_2 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_3 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_4 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_5 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_6 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_7 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_8 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_9 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_10 As System.Windows.Forms.Button
	Public WithEvents _cmd数字_11 As System.Windows.Forms.Button
	Public WithEvents cmd決定 As System.Windows.Forms.Button
	Public WithEvents cmd戻る As System.Windows.Forms.Button
	Public WithEvents txt補助 As System.Windows.Forms.TextBox
	Public WithEvents cmd数字 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm入力補助数字))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmd決定 = New System.Windows.Forms.Button
        Me.cmd戻る = New System.Windows.Forms.Button
        Me.cmdクリア = New System.Windows.Forms.Button
        Me.cmdBS = New System.Windows.Forms.Button
        Me._cmd数字_1 = New System.Windows.Forms.Button
        Me._cmd数字_0 = New System.Windows.Forms.Button
        Me._cmd数字_2 = New System.Windows.Forms.Button
        Me._cmd数字_3 = New System.Windows.Forms.Button
        Me._cmd数字_4 = New System.Windows.Forms.Button
        Me._cmd数字_5 = New System.Windows.Forms.Button
        Me._cmd数字_6 = New System.Windows.Forms.Button
        Me._cmd数字_7 = New System.Windows.Forms.Button
        Me._cmd数字_8 = New System.Windows.Forms.Button
        Me._cmd数字_9 = New System.Windows.Forms.Button
        Me._cmd数字_10 = New System.Windows.Forms.Button
        Me._cmd数字_11 = New System.Windows.Forms.Button
        Me.txt補助 = New System.Windows.Forms.TextBox
        Me.cmd数字 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.cmdPlus = New System.Windows.Forms.Button
        Me.cmdMinus = New System.Windows.Forms.Button
        Me.cmd00 = New System.Windows.Forms.Button
        Me.cmd000 = New System.Windows.Forms.Button
        CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd決定
        '
        Me.cmd決定.BackColor = System.Drawing.SystemColors.Control
        Me.cmd決定.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd決定.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd決定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd決定.Location = New System.Drawing.Point(48, 178)
        Me.cmd決定.Name = "cmd決定"
        Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd決定.Size = New System.Drawing.Size(75, 30)
        Me.cmd決定.TabIndex = 0
        Me.cmd決定.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.cmd決定, "貼り付け")
        Me.cmd決定.UseVisualStyleBackColor = False
        '
        'cmd戻る
        '
        Me.cmd戻る.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd戻る.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd戻る.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd戻る.Location = New System.Drawing.Point(131, 178)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd戻る.Size = New System.Drawing.Size(75, 30)
        Me.cmd戻る.TabIndex = 1
        Me.cmd戻る.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.cmd戻る, "入力中止")
        Me.cmd戻る.UseVisualStyleBackColor = False
        '
        '_cmd数字_10
        '
        Me._cmd数字_10.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_10, CType(10, Short))
        Me._cmd数字_10.Location = New System.Drawing.Point(120, 104)
        Me._cmd数字_10.Name = "_cmd数字_10"
        Me._cmd数字_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_10.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_10.TabIndex = 15
        Me._cmd数字_10.Text = "－"
        Me._cmd数字_10.UseVisualStyleBackColor = False
        Me._cmd数字_10.Visible = False
        '
        'cmdクリア
        '
        Me.cmdクリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmdクリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdクリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdクリア.Location = New System.Drawing.Point(184, 8)
        Me.cmdクリア.Name = "cmdクリア"
        Me.cmdクリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdクリア.Size = New System.Drawing.Size(83, 30)
        Me.cmdクリア.TabIndex = 12
        Me.cmdクリア.Text = "クリア"
        Me.cmdクリア.UseVisualStyleBackColor = False
        '
        'cmdBS
        '
        Me.cmdBS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdBS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBS.Location = New System.Drawing.Point(184, 40)
        Me.cmdBS.Name = "cmdBS"
        Me.cmdBS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBS.Size = New System.Drawing.Size(83, 30)
        Me.cmdBS.TabIndex = 13
        Me.cmdBS.Text = "ＢＳ"
        Me.cmdBS.UseVisualStyleBackColor = False
        '
        '_cmd数字_1
        '
        Me._cmd数字_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_1, CType(1, Short))
        Me._cmd数字_1.Location = New System.Drawing.Point(8, 72)
        Me._cmd数字_1.Name = "_cmd数字_1"
        Me._cmd数字_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_1.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_1.TabIndex = 8
        Me._cmd数字_1.Text = "１"
        Me._cmd数字_1.UseVisualStyleBackColor = False
        '
        '_cmd数字_0
        '
        Me._cmd数字_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_0, CType(0, Short))
        Me._cmd数字_0.Location = New System.Drawing.Point(8, 104)
        Me._cmd数字_0.Name = "_cmd数字_0"
        Me._cmd数字_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_0.Size = New System.Drawing.Size(107, 30)
        Me._cmd数字_0.TabIndex = 11
        Me._cmd数字_0.Text = "０"
        Me._cmd数字_0.UseVisualStyleBackColor = False
        '
        '_cmd数字_2
        '
        Me._cmd数字_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_2, CType(2, Short))
        Me._cmd数字_2.Location = New System.Drawing.Point(64, 72)
        Me._cmd数字_2.Name = "_cmd数字_2"
        Me._cmd数字_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_2.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_2.TabIndex = 9
        Me._cmd数字_2.Text = "２"
        Me._cmd数字_2.UseVisualStyleBackColor = False
        '
        '_cmd数字_3
        '
        Me._cmd数字_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_3, CType(3, Short))
        Me._cmd数字_3.Location = New System.Drawing.Point(120, 72)
        Me._cmd数字_3.Name = "_cmd数字_3"
        Me._cmd数字_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_3.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_3.TabIndex = 10
        Me._cmd数字_3.Text = "３"
        Me._cmd数字_3.UseVisualStyleBackColor = False
        '
        '_cmd数字_4
        '
        Me._cmd数字_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_4, CType(4, Short))
        Me._cmd数字_4.Location = New System.Drawing.Point(8, 40)
        Me._cmd数字_4.Name = "_cmd数字_4"
        Me._cmd数字_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_4.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_4.TabIndex = 5
        Me._cmd数字_4.Text = "４"
        Me._cmd数字_4.UseVisualStyleBackColor = False
        '
        '_cmd数字_5
        '
        Me._cmd数字_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_5, CType(5, Short))
        Me._cmd数字_5.Location = New System.Drawing.Point(64, 40)
        Me._cmd数字_5.Name = "_cmd数字_5"
        Me._cmd数字_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_5.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_5.TabIndex = 6
        Me._cmd数字_5.Text = "５"
        Me._cmd数字_5.UseVisualStyleBackColor = False
        '
        '_cmd数字_6
        '
        Me._cmd数字_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_6, CType(6, Short))
        Me._cmd数字_6.Location = New System.Drawing.Point(120, 40)
        Me._cmd数字_6.Name = "_cmd数字_6"
        Me._cmd数字_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_6.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_6.TabIndex = 7
        Me._cmd数字_6.Text = "６"
        Me._cmd数字_6.UseVisualStyleBackColor = False
        '
        '_cmd数字_7
        '
        Me._cmd数字_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_7, CType(7, Short))
        Me._cmd数字_7.Location = New System.Drawing.Point(8, 8)
        Me._cmd数字_7.Name = "_cmd数字_7"
        Me._cmd数字_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_7.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_7.TabIndex = 2
        Me._cmd数字_7.Text = "７"
        Me._cmd数字_7.UseVisualStyleBackColor = False
        '
        '_cmd数字_8
        '
        Me._cmd数字_8.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_8, CType(8, Short))
        Me._cmd数字_8.Location = New System.Drawing.Point(64, 8)
        Me._cmd数字_8.Name = "_cmd数字_8"
        Me._cmd数字_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_8.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_8.TabIndex = 3
        Me._cmd数字_8.Text = "８"
        Me._cmd数字_8.UseVisualStyleBackColor = False
        '
        '_cmd数字_9
        '
        Me._cmd数字_9.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_9, CType(9, Short))
        Me._cmd数字_9.Location = New System.Drawing.Point(120, 8)
        Me._cmd数字_9.Name = "_cmd数字_9"
        Me._cmd数字_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_9.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_9.TabIndex = 4
        Me._cmd数字_9.Text = "９"
        Me._cmd数字_9.UseVisualStyleBackColor = False
        '
        'txt補助
        '
        Me.txt補助.AcceptsReturn = True
        Me.txt補助.BackColor = System.Drawing.SystemColors.Window
        Me.txt補助.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt補助.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt補助.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt補助.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt補助.Location = New System.Drawing.Point(48, 144)
        Me.txt補助.MaxLength = 0
        Me.txt補助.Name = "txt補助"
        Me.txt補助.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt補助.Size = New System.Drawing.Size(158, 28)
        Me.txt補助.TabIndex = 14
        Me.txt補助.Text = "1234567890"
        '
        'cmdPlus
        '
        Me.cmdPlus.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlus.Location = New System.Drawing.Point(184, 40)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Size = New System.Drawing.Size(83, 30)
        Me.cmdPlus.TabIndex = 16
        Me.cmdPlus.Text = "＋"
        Me.cmdPlus.UseVisualStyleBackColor = False
        Me.cmdPlus.Visible = False
        '
        'cmdMinus
        '
        Me.cmdMinus.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMinus.Location = New System.Drawing.Point(184, 72)
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.Size = New System.Drawing.Size(83, 30)
        Me.cmdMinus.TabIndex = 17
        Me.cmdMinus.Text = "－"
        Me.cmdMinus.UseVisualStyleBackColor = False
        Me.cmdMinus.Visible = False
        '
        'cmd00
        '
        Me.cmd00.BackColor = System.Drawing.SystemColors.Control
        Me.cmd00.Location = New System.Drawing.Point(64, 105)
        Me.cmd00.Name = "cmd00"
        Me.cmd00.Size = New System.Drawing.Size(50, 29)
        Me.cmd00.TabIndex = 18
        Me.cmd00.Text = "００"
        Me.cmd00.UseVisualStyleBackColor = False
        Me.cmd00.Visible = False
        '
        'cmd000
        '
        Me.cmd000.BackColor = System.Drawing.SystemColors.Control
        Me.cmd000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd000.Location = New System.Drawing.Point(121, 105)
        Me.cmd000.Name = "cmd000"
        Me.cmd000.Size = New System.Drawing.Size(83, 29)
        Me.cmd000.TabIndex = 19
        Me.cmd000.Text = "０００"
        Me.cmd000.UseVisualStyleBackColor = False
        Me.cmd000.Visible = False
        '
        '_cmd数字_11
        '
        Me._cmd数字_11.BackColor = System.Drawing.SystemColors.Control
        Me._cmd数字_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd数字_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd数字_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd数字.SetIndex(Me._cmd数字_11, CType(11, Short))
        Me._cmd数字_11.Location = New System.Drawing.Point(177, 104)
        Me._cmd数字_11.Name = "_cmd数字_11"
        Me._cmd数字_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd数字_11.Size = New System.Drawing.Size(51, 30)
        Me._cmd数字_11.TabIndex = 20
        Me._cmd数字_11.Text = "／"
        Me._cmd数字_11.UseVisualStyleBackColor = False
        Me._cmd数字_11.Visible = False
        '
        'frm入力補助数字
        '
        Me.AcceptButton = Me.cmd決定
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmd戻る
        Me.ClientSize = New System.Drawing.Size(274, 214)
        Me.Controls.Add(Me.cmd000)
        Me.Controls.Add(Me.cmd00)
        Me.Controls.Add(Me.cmdMinus)
        Me.Controls.Add(Me.cmdPlus)
        Me.Controls.Add(Me.cmdクリア)
        Me.Controls.Add(Me.cmdBS)
        Me.Controls.Add(Me._cmd数字_0)
        Me.Controls.Add(Me._cmd数字_1)
        Me.Controls.Add(Me._cmd数字_2)
        Me.Controls.Add(Me._cmd数字_3)
        Me.Controls.Add(Me._cmd数字_4)
        Me.Controls.Add(Me._cmd数字_5)
        Me.Controls.Add(Me._cmd数字_6)
        Me.Controls.Add(Me._cmd数字_7)
        Me.Controls.Add(Me._cmd数字_8)
        Me.Controls.Add(Me._cmd数字_9)
        Me.Controls.Add(Me._cmd数字_10)
        Me.Controls.Add(Me._cmd数字_11)
        Me.Controls.Add(Me.cmd決定)
        Me.Controls.Add(Me.cmd戻る)
        Me.Controls.Add(Me.txt補助)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm入力補助数字"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "数字入力"
        CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdPlus As System.Windows.Forms.Button
    Friend WithEvents cmdMinus As System.Windows.Forms.Button
    Friend WithEvents cmd00 As System.Windows.Forms.Button
    Friend WithEvents cmd000 As System.Windows.Forms.Button
#End Region 
End Class
