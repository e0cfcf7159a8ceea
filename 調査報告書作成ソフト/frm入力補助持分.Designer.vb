<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm入力補助持分
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Windows フォーム デザイナ のために必要です。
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
	Private ToolTip1 As System.Windows.Forms.ToolTip
	Private WithEvents cmd分子 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_11 As System.Windows.Forms.Button
	Private WithEvents txtサンプル As System.Windows.Forms.TextBox
	Private WithEvents cmd中止 As System.Windows.Forms.Button
	Private WithEvents cmd決定 As System.Windows.Forms.Button
	Private WithEvents txt分の As System.Windows.Forms.TextBox
	Private WithEvents txt持分 As System.Windows.Forms.TextBox
	Private WithEvents _cmd数字_10 As System.Windows.Forms.Button
	Private WithEvents cmd万 As System.Windows.Forms.Button
	Private WithEvents cmd億 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_9 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_8 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_7 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_6 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_5 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_4 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_3 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_2 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_1 As System.Windows.Forms.Button
	Private WithEvents _cmd数字_0 As System.Windows.Forms.Button
	Private WithEvents Label3 As System.Windows.Forms.Label
	Private WithEvents Label2 As System.Windows.Forms.Label
	Private WithEvents Label1 As System.Windows.Forms.Label
	Private WithEvents cmd数字 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
  Private WithEvents cmdクリア As System.Windows.Forms.Button
  Private WithEvents grp後記のとおり As System.Windows.Forms.GroupBox
  Private WithEvents Label4 As System.Windows.Forms.Label
  Private WithEvents txt後記のとおり As System.Windows.Forms.TextBox
  Private WithEvents Label5 As System.Windows.Forms.Label
  Private WithEvents chk後記の通り As System.Windows.Forms.CheckBox
  Private WithEvents chk後記のとおり As System.Windows.Forms.CheckBox
  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm入力補助持分))
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.cmd分子 = New System.Windows.Forms.Button()
    Me._cmd数字_11 = New System.Windows.Forms.Button()
    Me.txtサンプル = New System.Windows.Forms.TextBox()
    Me.cmd中止 = New System.Windows.Forms.Button()
    Me.cmd決定 = New System.Windows.Forms.Button()
    Me.txt分の = New System.Windows.Forms.TextBox()
    Me.txt持分 = New System.Windows.Forms.TextBox()
    Me._cmd数字_10 = New System.Windows.Forms.Button()
    Me.cmd万 = New System.Windows.Forms.Button()
    Me.cmd億 = New System.Windows.Forms.Button()
    Me._cmd数字_9 = New System.Windows.Forms.Button()
    Me._cmd数字_8 = New System.Windows.Forms.Button()
    Me._cmd数字_7 = New System.Windows.Forms.Button()
    Me._cmd数字_6 = New System.Windows.Forms.Button()
    Me._cmd数字_5 = New System.Windows.Forms.Button()
    Me._cmd数字_4 = New System.Windows.Forms.Button()
    Me._cmd数字_3 = New System.Windows.Forms.Button()
    Me._cmd数字_2 = New System.Windows.Forms.Button()
    Me._cmd数字_1 = New System.Windows.Forms.Button()
    Me._cmd数字_0 = New System.Windows.Forms.Button()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.cmd数字 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
    Me.cmdクリア = New System.Windows.Forms.Button()
    Me.grp後記のとおり = New System.Windows.Forms.GroupBox()
    Me.chk後記の通り = New System.Windows.Forms.CheckBox()
    Me.chk後記のとおり = New System.Windows.Forms.CheckBox()
    Me.txt後記のとおり = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.grp後記のとおり.SuspendLayout()
    Me.SuspendLayout()
    '
    'cmd分子
    '
    Me.cmd分子.BackColor = System.Drawing.SystemColors.Control
    Me.cmd分子.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd分子.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd分子.Location = New System.Drawing.Point(216, 104)
    Me.cmd分子.Name = "cmd分子"
    Me.cmd分子.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd分子.Size = New System.Drawing.Size(51, 30)
    Me.cmd分子.TabIndex = 22
    Me.cmd分子.TabStop = False
    Me.cmd分子.Text = "分子"
    Me.cmd分子.UseVisualStyleBackColor = False
    '
    '_cmd数字_11
    '
    Me._cmd数字_11.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_11.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_11.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_11, CType(11, Short))
    Me._cmd数字_11.Location = New System.Drawing.Point(152, 104)
    Me._cmd数字_11.Name = "_cmd数字_11"
    Me._cmd数字_11.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_11.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_11.TabIndex = 19
    Me._cmd数字_11.TabStop = False
    Me._cmd数字_11.Text = "000"
    Me._cmd数字_11.UseVisualStyleBackColor = False
    '
    'txtサンプル
    '
    Me.txtサンプル.AcceptsReturn = True
    Me.txtサンプル.BackColor = System.Drawing.SystemColors.Window
    Me.txtサンプル.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtサンプル.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtサンプル.Location = New System.Drawing.Point(12, 220)
    Me.txtサンプル.MaxLength = 0
    Me.txtサンプル.Name = "txtサンプル"
    Me.txtサンプル.ReadOnly = True
    Me.txtサンプル.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtサンプル.Size = New System.Drawing.Size(277, 22)
    Me.txtサンプル.TabIndex = 15
    Me.txtサンプル.TabStop = False
    '
    'cmd中止
    '
    Me.cmd中止.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.cmd中止.BackColor = System.Drawing.SystemColors.Control
    Me.cmd中止.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd中止.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd中止.Location = New System.Drawing.Point(214, 380)
    Me.cmd中止.Name = "cmd中止"
    Me.cmd中止.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd中止.Size = New System.Drawing.Size(75, 30)
    Me.cmd中止.TabIndex = 17
    Me.cmd中止.Text = "閉じる"
    Me.cmd中止.UseVisualStyleBackColor = False
    '
    'cmd決定
    '
    Me.cmd決定.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.cmd決定.BackColor = System.Drawing.SystemColors.Control
    Me.cmd決定.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd決定.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd決定.Location = New System.Drawing.Point(126, 380)
    Me.cmd決定.Name = "cmd決定"
    Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd決定.Size = New System.Drawing.Size(75, 30)
    Me.cmd決定.TabIndex = 16
    Me.cmd決定.Text = "決　定"
    Me.cmd決定.UseVisualStyleBackColor = False
    '
    'txt分の
    '
    Me.txt分の.AcceptsReturn = True
    Me.txt分の.BackColor = System.Drawing.SystemColors.Window
    Me.txt分の.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txt分の.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txt分の.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txt分の.Location = New System.Drawing.Point(192, 152)
    Me.txt分の.MaxLength = 0
    Me.txt分の.Name = "txt分の"
    Me.txt分の.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txt分の.Size = New System.Drawing.Size(97, 22)
    Me.txt分の.TabIndex = 14
    '
    'txt持分
    '
    Me.txt持分.AcceptsReturn = True
    Me.txt持分.BackColor = System.Drawing.SystemColors.Window
    Me.txt持分.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txt持分.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txt持分.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txt持分.Location = New System.Drawing.Point(48, 152)
    Me.txt持分.MaxLength = 0
    Me.txt持分.Name = "txt持分"
    Me.txt持分.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txt持分.Size = New System.Drawing.Size(97, 22)
    Me.txt持分.TabIndex = 13
    '
    '_cmd数字_10
    '
    Me._cmd数字_10.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_10.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_10.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_10, CType(10, Short))
    Me._cmd数字_10.Location = New System.Drawing.Point(96, 104)
    Me._cmd数字_10.Name = "_cmd数字_10"
    Me._cmd数字_10.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_10.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_10.TabIndex = 10
    Me._cmd数字_10.TabStop = False
    Me._cmd数字_10.Text = "00"
    Me._cmd数字_10.UseVisualStyleBackColor = False
    '
    'cmd万
    '
    Me.cmd万.BackColor = System.Drawing.SystemColors.Control
    Me.cmd万.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd万.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd万.Location = New System.Drawing.Point(216, 40)
    Me.cmd万.Name = "cmd万"
    Me.cmd万.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd万.Size = New System.Drawing.Size(51, 30)
    Me.cmd万.TabIndex = 12
    Me.cmd万.TabStop = False
    Me.cmd万.Text = "万"
    Me.cmd万.UseVisualStyleBackColor = False
    '
    'cmd億
    '
    Me.cmd億.BackColor = System.Drawing.SystemColors.Control
    Me.cmd億.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd億.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd億.Location = New System.Drawing.Point(216, 8)
    Me.cmd億.Name = "cmd億"
    Me.cmd億.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd億.Size = New System.Drawing.Size(51, 30)
    Me.cmd億.TabIndex = 11
    Me.cmd億.TabStop = False
    Me.cmd億.Text = "億"
    Me.cmd億.UseVisualStyleBackColor = False
    '
    '_cmd数字_9
    '
    Me._cmd数字_9.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_9.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_9.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_9, CType(9, Short))
    Me._cmd数字_9.Location = New System.Drawing.Point(152, 8)
    Me._cmd数字_9.Name = "_cmd数字_9"
    Me._cmd数字_9.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_9.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_9.TabIndex = 2
    Me._cmd数字_9.TabStop = False
    Me._cmd数字_9.Text = "9"
    Me._cmd数字_9.UseVisualStyleBackColor = False
    '
    '_cmd数字_8
    '
    Me._cmd数字_8.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_8.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_8.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_8, CType(8, Short))
    Me._cmd数字_8.Location = New System.Drawing.Point(96, 8)
    Me._cmd数字_8.Name = "_cmd数字_8"
    Me._cmd数字_8.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_8.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_8.TabIndex = 1
    Me._cmd数字_8.TabStop = False
    Me._cmd数字_8.Text = "8"
    Me._cmd数字_8.UseVisualStyleBackColor = False
    '
    '_cmd数字_7
    '
    Me._cmd数字_7.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_7.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_7.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_7, CType(7, Short))
    Me._cmd数字_7.Location = New System.Drawing.Point(40, 8)
    Me._cmd数字_7.Name = "_cmd数字_7"
    Me._cmd数字_7.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_7.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_7.TabIndex = 0
    Me._cmd数字_7.TabStop = False
    Me._cmd数字_7.Text = "7"
    Me._cmd数字_7.UseVisualStyleBackColor = False
    '
    '_cmd数字_6
    '
    Me._cmd数字_6.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_6, CType(6, Short))
    Me._cmd数字_6.Location = New System.Drawing.Point(152, 40)
    Me._cmd数字_6.Name = "_cmd数字_6"
    Me._cmd数字_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_6.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_6.TabIndex = 5
    Me._cmd数字_6.TabStop = False
    Me._cmd数字_6.Text = "6"
    Me._cmd数字_6.UseVisualStyleBackColor = False
    '
    '_cmd数字_5
    '
    Me._cmd数字_5.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_5, CType(5, Short))
    Me._cmd数字_5.Location = New System.Drawing.Point(96, 40)
    Me._cmd数字_5.Name = "_cmd数字_5"
    Me._cmd数字_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_5.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_5.TabIndex = 4
    Me._cmd数字_5.TabStop = False
    Me._cmd数字_5.Text = "5"
    Me._cmd数字_5.UseVisualStyleBackColor = False
    '
    '_cmd数字_4
    '
    Me._cmd数字_4.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_4, CType(4, Short))
    Me._cmd数字_4.Location = New System.Drawing.Point(40, 40)
    Me._cmd数字_4.Name = "_cmd数字_4"
    Me._cmd数字_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_4.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_4.TabIndex = 3
    Me._cmd数字_4.TabStop = False
    Me._cmd数字_4.Text = "4"
    Me._cmd数字_4.UseVisualStyleBackColor = False
    '
    '_cmd数字_3
    '
    Me._cmd数字_3.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_3.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_3, CType(3, Short))
    Me._cmd数字_3.Location = New System.Drawing.Point(152, 72)
    Me._cmd数字_3.Name = "_cmd数字_3"
    Me._cmd数字_3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_3.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_3.TabIndex = 8
    Me._cmd数字_3.TabStop = False
    Me._cmd数字_3.Text = "3"
    Me._cmd数字_3.UseVisualStyleBackColor = False
    '
    '_cmd数字_2
    '
    Me._cmd数字_2.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_2, CType(2, Short))
    Me._cmd数字_2.Location = New System.Drawing.Point(96, 72)
    Me._cmd数字_2.Name = "_cmd数字_2"
    Me._cmd数字_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_2.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_2.TabIndex = 7
    Me._cmd数字_2.TabStop = False
    Me._cmd数字_2.Text = "2"
    Me._cmd数字_2.UseVisualStyleBackColor = False
    '
    '_cmd数字_1
    '
    Me._cmd数字_1.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_1, CType(1, Short))
    Me._cmd数字_1.Location = New System.Drawing.Point(40, 72)
    Me._cmd数字_1.Name = "_cmd数字_1"
    Me._cmd数字_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_1.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_1.TabIndex = 6
    Me._cmd数字_1.TabStop = False
    Me._cmd数字_1.Text = "1"
    Me._cmd数字_1.UseVisualStyleBackColor = False
    '
    '_cmd数字_0
    '
    Me._cmd数字_0.BackColor = System.Drawing.SystemColors.Control
    Me._cmd数字_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmd数字_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd数字.SetIndex(Me._cmd数字_0, CType(0, Short))
    Me._cmd数字_0.Location = New System.Drawing.Point(40, 104)
    Me._cmd数字_0.Name = "_cmd数字_0"
    Me._cmd数字_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmd数字_0.Size = New System.Drawing.Size(51, 30)
    Me._cmd数字_0.TabIndex = 9
    Me._cmd数字_0.TabStop = False
    Me._cmd数字_0.Text = "0"
    Me._cmd数字_0.UseVisualStyleBackColor = False
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.White
    Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(151, 155)
    Me.Label3.Name = "Label3"
    Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label3.Size = New System.Drawing.Size(43, 17)
    Me.Label3.TabIndex = 21
    Me.Label3.Text = "分の"
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.White
    Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(9, 155)
    Me.Label2.Name = "Label2"
    Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label2.Size = New System.Drawing.Size(44, 17)
    Me.Label2.TabIndex = 20
    Me.Label2.Text = "持分"
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.White
    Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(46, 177)
    Me.Label1.Name = "Label1"
    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label1.Size = New System.Drawing.Size(237, 31)
    Me.Label1.TabIndex = 18
    Me.Label1.Text = "※Enterキー押下で分母入力→分子入力→決定と移動します"
    '
    'cmdクリア
    '
    Me.cmdクリア.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.cmdクリア.BackColor = System.Drawing.SystemColors.Control
    Me.cmdクリア.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdクリア.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdクリア.Location = New System.Drawing.Point(14, 380)
    Me.cmdクリア.Name = "cmdクリア"
    Me.cmdクリア.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdクリア.Size = New System.Drawing.Size(75, 30)
    Me.cmdクリア.TabIndex = 23
    Me.cmdクリア.Text = "クリア"
    Me.cmdクリア.UseVisualStyleBackColor = False
    '
    'grp後記のとおり
    '
    Me.grp後記のとおり.Controls.Add(Me.chk後記の通り)
    Me.grp後記のとおり.Controls.Add(Me.chk後記のとおり)
    Me.grp後記のとおり.Controls.Add(Me.txt後記のとおり)
    Me.grp後記のとおり.Controls.Add(Me.Label4)
    Me.grp後記のとおり.Controls.Add(Me.Label5)
    Me.grp後記のとおり.Location = New System.Drawing.Point(12, 248)
    Me.grp後記のとおり.Name = "grp後記のとおり"
    Me.grp後記のとおり.Size = New System.Drawing.Size(290, 115)
    Me.grp後記のとおり.TabIndex = 25
    Me.grp後記のとおり.TabStop = False
    '
    'chk後記の通り
    '
    Me.chk後記の通り.AutoSize = True
    Me.chk後記の通り.Location = New System.Drawing.Point(171, 90)
    Me.chk後記の通り.Name = "chk後記の通り"
    Me.chk後記の通り.Size = New System.Drawing.Size(106, 19)
    Me.chk後記の通り.TabIndex = 26
    Me.chk後記の通り.Text = "後記の通り"
    Me.chk後記の通り.UseVisualStyleBackColor = True
    '
    'chk後記のとおり
    '
    Me.chk後記のとおり.AutoSize = True
    Me.chk後記のとおり.Location = New System.Drawing.Point(37, 90)
    Me.chk後記のとおり.Name = "chk後記のとおり"
    Me.chk後記のとおり.Size = New System.Drawing.Size(122, 19)
    Me.chk後記のとおり.TabIndex = 26
    Me.chk後記のとおり.Text = "後記のとおり"
    Me.chk後記のとおり.UseVisualStyleBackColor = True
    '
    'txt後記のとおり
    '
    Me.txt後記のとおり.AcceptsReturn = True
    Me.txt後記のとおり.BackColor = System.Drawing.SystemColors.Window
    Me.txt後記のとおり.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txt後記のとおり.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txt後記のとおり.Location = New System.Drawing.Point(45, 52)
    Me.txt後記のとおり.MaxLength = 0
    Me.txt後記のとおり.Name = "txt後記のとおり"
    Me.txt後記のとおり.ReadOnly = True
    Me.txt後記のとおり.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txt後記のとおり.Size = New System.Drawing.Size(232, 22)
    Me.txt後記のとおり.TabIndex = 22
    Me.txt後記のとおり.TabStop = False
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.White
    Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label4.Location = New System.Drawing.Point(18, 18)
    Me.Label4.Name = "Label4"
    Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label4.Size = New System.Drawing.Size(237, 31)
    Me.Label4.TabIndex = 19
    Me.Label4.Text = "※持分が数字以外の場合は以下に入力してください。"
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.White
    Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label5.Location = New System.Drawing.Point(8, 55)
    Me.Label5.Name = "Label5"
    Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label5.Size = New System.Drawing.Size(44, 17)
    Me.Label5.TabIndex = 20
    Me.Label5.Text = "持分"
    '
    'frm入力補助持分
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(315, 422)
    Me.Controls.Add(Me.grp後記のとおり)
    Me.Controls.Add(Me.cmdクリア)
    Me.Controls.Add(Me.cmd分子)
    Me.Controls.Add(Me._cmd数字_11)
    Me.Controls.Add(Me.cmd中止)
    Me.Controls.Add(Me.cmd決定)
    Me.Controls.Add(Me.txt分の)
    Me.Controls.Add(Me.txt持分)
    Me.Controls.Add(Me._cmd数字_10)
    Me.Controls.Add(Me.cmd万)
    Me.Controls.Add(Me.cmd億)
    Me.Controls.Add(Me._cmd数字_9)
    Me.Controls.Add(Me._cmd数字_8)
    Me.Controls.Add(Me._cmd数字_7)
    Me.Controls.Add(Me._cmd数字_6)
    Me.Controls.Add(Me._cmd数字_5)
    Me.Controls.Add(Me._cmd数字_4)
    Me.Controls.Add(Me._cmd数字_3)
    Me.Controls.Add(Me._cmd数字_2)
    Me.Controls.Add(Me._cmd数字_1)
    Me.Controls.Add(Me._cmd数字_0)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.txtサンプル)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(4, 30)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frm入力補助持分"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Text = "持分"
    CType(Me.cmd数字, System.ComponentModel.ISupportInitialize).EndInit()
    Me.grp後記のとおり.ResumeLayout(False)
    Me.grp後記のとおり.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
#End Region 
End Class
