<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm入力補助公差
#Region "Windows フォーム デザイナによって生成されたコード "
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
	'Windows フォーム デサイナで必要です。
	Private components As System.ComponentModel.IContainer
	Private ToolTip1 As System.Windows.Forms.ToolTip
	Private WithEvents cmd決定 As System.Windows.Forms.Button
	Private WithEvents cmd中止 As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmd決定 = New System.Windows.Forms.Button()
        Me.cmd中止 = New System.Windows.Forms.Button()
        Me.cmb精度区分 = New System.Windows.Forms.ComboBox()
        Me.cmd登記記録 = New System.Windows.Forms.Button()
        Me.cmd実測値 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt登記記録 = New System.Windows.Forms.TextBox()
        Me.txt実測値 = New System.Windows.Forms.TextBox()
        Me.txt差 = New System.Windows.Forms.TextBox()
        Me.txt公差 = New System.Windows.Forms.TextBox()
        Me.lbl地番 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmd決定
        '
        Me.cmd決定.BackColor = System.Drawing.SystemColors.Control
        Me.cmd決定.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd決定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd決定.Location = New System.Drawing.Point(41, 278)
        Me.cmd決定.Name = "cmd決定"
        Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd決定.Size = New System.Drawing.Size(81, 33)
        Me.cmd決定.TabIndex = 8
        Me.cmd決定.Text = "計　算"
        Me.cmd決定.UseVisualStyleBackColor = False
        '
        'cmd中止
        '
        Me.cmd中止.BackColor = System.Drawing.SystemColors.Control
        Me.cmd中止.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd中止.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd中止.Location = New System.Drawing.Point(145, 278)
        Me.cmd中止.Name = "cmd中止"
        Me.cmd中止.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd中止.Size = New System.Drawing.Size(81, 33)
        Me.cmd中止.TabIndex = 7
        Me.cmd中止.Text = "閉じる"
        Me.cmd中止.UseVisualStyleBackColor = False
        '
        'cmb精度区分
        '
        Me.cmb精度区分.BackColor = System.Drawing.SystemColors.Window
        Me.cmb精度区分.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb精度区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb精度区分.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb精度区分.Location = New System.Drawing.Point(181, 12)
        Me.cmb精度区分.Name = "cmb精度区分"
        Me.cmb精度区分.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb精度区分.Size = New System.Drawing.Size(64, 23)
        Me.cmb精度区分.TabIndex = 142
        '
        'cmd登記記録
        '
        Me.cmd登記記録.BackColor = System.Drawing.SystemColors.Control
        Me.cmd登記記録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd登記記録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd登記記録.Location = New System.Drawing.Point(8, 45)
        Me.cmd登記記録.Name = "cmd登記記録"
        Me.cmd登記記録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd登記記録.Size = New System.Drawing.Size(80, 28)
        Me.cmd登記記録.TabIndex = 143
        Me.cmd登記記録.TabStop = False
        Me.cmd登記記録.Text = "登記地積"
        Me.cmd登記記録.UseVisualStyleBackColor = False
        '
        'cmd実測値
        '
        Me.cmd実測値.BackColor = System.Drawing.SystemColors.Control
        Me.cmd実測値.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd実測値.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd実測値.Location = New System.Drawing.Point(8, 79)
        Me.cmd実測値.Name = "cmd実測値"
        Me.cmd実測値.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd実測値.Size = New System.Drawing.Size(80, 28)
        Me.cmd実測値.TabIndex = 144
        Me.cmd実測値.TabStop = False
        Me.cmd実測値.Text = "実測面積"
        Me.cmd実測値.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(80, 28)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "較　　差"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(80, 28)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "公　　差"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt登記記録
        '
        Me.txt登記記録.AcceptsReturn = True
        Me.txt登記記録.BackColor = System.Drawing.SystemColors.Window
        Me.txt登記記録.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt登記記録.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt登記記録.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt登記記録.Location = New System.Drawing.Point(122, 49)
        Me.txt登記記録.MaxLength = 0
        Me.txt登記記録.Name = "txt登記記録"
        Me.txt登記記録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt登記記録.Size = New System.Drawing.Size(123, 22)
        Me.txt登記記録.TabIndex = 148
        Me.txt登記記録.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt実測値
        '
        Me.txt実測値.AcceptsReturn = True
        Me.txt実測値.BackColor = System.Drawing.SystemColors.Window
        Me.txt実測値.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt実測値.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt実測値.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt実測値.Location = New System.Drawing.Point(122, 83)
        Me.txt実測値.MaxLength = 0
        Me.txt実測値.Name = "txt実測値"
        Me.txt実測値.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt実測値.Size = New System.Drawing.Size(123, 22)
        Me.txt実測値.TabIndex = 149
        Me.txt実測値.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt差
        '
        Me.txt差.AcceptsReturn = True
        Me.txt差.BackColor = System.Drawing.SystemColors.Window
        Me.txt差.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt差.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt差.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt差.Location = New System.Drawing.Point(122, 117)
        Me.txt差.MaxLength = 0
        Me.txt差.Name = "txt差"
        Me.txt差.ReadOnly = True
        Me.txt差.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt差.Size = New System.Drawing.Size(123, 22)
        Me.txt差.TabIndex = 150
        Me.txt差.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt公差
        '
        Me.txt公差.AcceptsReturn = True
        Me.txt公差.BackColor = System.Drawing.SystemColors.Window
        Me.txt公差.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt公差.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt公差.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt公差.Location = New System.Drawing.Point(122, 151)
        Me.txt公差.MaxLength = 0
        Me.txt公差.Name = "txt公差"
        Me.txt公差.ReadOnly = True
        Me.txt公差.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt公差.Size = New System.Drawing.Size(123, 22)
        Me.txt公差.TabIndex = 151
        Me.txt公差.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl地番
        '
        Me.lbl地番.BackColor = System.Drawing.Color.White
        Me.lbl地番.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl地番.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地番.Location = New System.Drawing.Point(14, 15)
        Me.lbl地番.Name = "lbl地番"
        Me.lbl地番.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl地番.Size = New System.Drawing.Size(157, 17)
        Me.lbl地番.TabIndex = 154
        Me.lbl地番.Text = "地番"
        '
        'frm入力補助公差
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(261, 322)
        Me.Controls.Add(Me.lbl地番)
        Me.Controls.Add(Me.txt公差)
        Me.Controls.Add(Me.txt差)
        Me.Controls.Add(Me.txt実測値)
        Me.Controls.Add(Me.txt登記記録)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmd実測値)
        Me.Controls.Add(Me.cmd登記記録)
        Me.Controls.Add(Me.cmb精度区分)
        Me.Controls.Add(Me.cmd決定)
        Me.Controls.Add(Me.cmd中止)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm入力補助公差"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入力補助　公差"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents cmb精度区分 As System.Windows.Forms.ComboBox
    Private WithEvents cmd登記記録 As System.Windows.Forms.Button
    Private WithEvents cmd実測値 As System.Windows.Forms.Button
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
	Private WithEvents txt登記記録 As System.Windows.Forms.TextBox
	Private WithEvents txt実測値 As System.Windows.Forms.TextBox
	Private WithEvents txt差 As System.Windows.Forms.TextBox
	Private WithEvents txt公差 As System.Windows.Forms.TextBox
	Private WithEvents lbl地番 As System.Windows.Forms.Label
#End Region 
End Class
