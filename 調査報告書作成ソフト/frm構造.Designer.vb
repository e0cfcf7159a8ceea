<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm構造
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Private ToolTip1 As System.Windows.Forms.ToolTip
	Private WithEvents _txt地上地下_1 As System.Windows.Forms.ComboBox
	Private WithEvents _txt地上地下_0 As System.Windows.Forms.ComboBox
	Private WithEvents cmb屋根の種類 As System.Windows.Forms.ComboBox
	Private WithEvents cmb構成材料 As System.Windows.Forms.ComboBox
	Private WithEvents cmd閉じる As System.Windows.Forms.Button
	Private WithEvents cmd決定 As System.Windows.Forms.Button
	Private WithEvents lbl屋根 As System.Windows.Forms.Label
	Private WithEvents lbl材料 As System.Windows.Forms.Label
	Private WithEvents lbl地上 As System.Windows.Forms.Label
	Private WithEvents lbl地下 As System.Windows.Forms.Label
	Private WithEvents txt地上地下 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm構造))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmb屋根の種類 = New System.Windows.Forms.ComboBox
        Me.cmb構成材料 = New System.Windows.Forms.ComboBox
        Me.cmd閉じる = New System.Windows.Forms.Button
        Me.cmd決定 = New System.Windows.Forms.Button
        Me.cmb特殊構造 = New System.Windows.Forms.ComboBox
        Me._txt地上地下_1 = New System.Windows.Forms.ComboBox
        Me._txt地上地下_0 = New System.Windows.Forms.ComboBox
        Me.lbl屋根 = New System.Windows.Forms.Label
        Me.lbl材料 = New System.Windows.Forms.Label
        Me.lbl地上 = New System.Windows.Forms.Label
        Me.lbl地下 = New System.Windows.Forms.Label
        Me.txt地上地下 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.lbl階数 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grp特殊構造 = New System.Windows.Forms.GroupBox
        Me.rad特殊あり = New System.Windows.Forms.RadioButton
        Me.rad特殊なし = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.txt地上地下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp特殊構造.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmb屋根の種類
        '
        Me.cmb屋根の種類.BackColor = System.Drawing.SystemColors.Window
        Me.cmb屋根の種類.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb屋根の種類.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb屋根の種類.IntegralHeight = False
        Me.cmb屋根の種類.Location = New System.Drawing.Point(98, 54)
        Me.cmb屋根の種類.MaxDropDownItems = 7
        Me.cmb屋根の種類.Name = "cmb屋根の種類"
        Me.cmb屋根の種類.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb屋根の種類.Size = New System.Drawing.Size(335, 23)
        Me.cmb屋根の種類.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmb屋根の種類, "屋根の種類リスト")
        '
        'cmb構成材料
        '
        Me.cmb構成材料.BackColor = System.Drawing.SystemColors.Window
        Me.cmb構成材料.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb構成材料.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb構成材料.IntegralHeight = False
        Me.cmb構成材料.Items.AddRange(New Object() {"木造", "石造", "れんが造", "コンクリートブロック造", "鉄骨造", "鉄筋コンクリート造", "鉄骨鉄筋コンクリート造", "軽量鉄骨造", "土蔵造", "木骨石造", "木骨煉瓦造"})
        Me.cmb構成材料.Location = New System.Drawing.Point(100, 15)
        Me.cmb構成材料.MaxDropDownItems = 7
        Me.cmb構成材料.Name = "cmb構成材料"
        Me.cmb構成材料.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb構成材料.Size = New System.Drawing.Size(333, 23)
        Me.cmb構成材料.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmb構成材料, "構成材料リスト")
        '
        'cmd閉じる
        '
        Me.cmd閉じる.BackColor = System.Drawing.SystemColors.Control
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(377, 203)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(79, 27)
        Me.cmd閉じる.TabIndex = 14
        Me.cmd閉じる.Text = "中止"
        Me.ToolTip1.SetToolTip(Me.cmd閉じる, "データ出力中止")
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'cmd決定
        '
        Me.cmd決定.BackColor = System.Drawing.SystemColors.Control
        Me.cmd決定.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd決定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd決定.Location = New System.Drawing.Point(292, 203)
        Me.cmd決定.Name = "cmd決定"
        Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd決定.Size = New System.Drawing.Size(79, 27)
        Me.cmd決定.TabIndex = 13
        Me.cmd決定.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.cmd決定, "データの出力")
        Me.cmd決定.UseVisualStyleBackColor = False
        '
        'cmb特殊構造
        '
        Me.cmb特殊構造.BackColor = System.Drawing.SystemColors.Window
        Me.cmb特殊構造.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb特殊構造.Enabled = False
        Me.cmb特殊構造.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb特殊構造.IntegralHeight = False
        Me.cmb特殊構造.Location = New System.Drawing.Point(233, 94)
        Me.cmb特殊構造.MaxDropDownItems = 7
        Me.cmb特殊構造.Name = "cmb特殊構造"
        Me.cmb特殊構造.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb特殊構造.Size = New System.Drawing.Size(200, 23)
        Me.cmb特殊構造.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmb特殊構造, "屋根の種類リスト")
        '
        '_txt地上地下_1
        '
        Me._txt地上地下_1.BackColor = System.Drawing.SystemColors.Window
        Me._txt地上地下_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._txt地上地下_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt地上地下.SetIndex(Me._txt地上地下_1, CType(1, Short))
        Me._txt地上地下_1.IntegralHeight = False
        Me._txt地上地下_1.Items.AddRange(New Object() {"", "１", "２", "３", "４", "５"})
        Me._txt地上地下_1.Location = New System.Drawing.Point(139, 179)
        Me._txt地上地下_1.MaxDropDownItems = 7
        Me._txt地上地下_1.Name = "_txt地上地下_1"
        Me._txt地上地下_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt地上地下_1.Size = New System.Drawing.Size(74, 23)
        Me._txt地上地下_1.TabIndex = 11
        '
        '_txt地上地下_0
        '
        Me._txt地上地下_0.BackColor = System.Drawing.SystemColors.Window
        Me._txt地上地下_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._txt地上地下_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt地上地下.SetIndex(Me._txt地上地下_0, CType(0, Short))
        Me._txt地上地下_0.IntegralHeight = False
        Me._txt地上地下_0.Items.AddRange(New Object() {"", "１", "２", "３", "４", "５", "６", "７", "８", "９", "１０", "１１", "１２", "１３", "１４", "１５", "１６", "１７", "１８", "１９", "２０"})
        Me._txt地上地下_0.Location = New System.Drawing.Point(139, 147)
        Me._txt地上地下_0.MaxDropDownItems = 7
        Me._txt地上地下_0.Name = "_txt地上地下_0"
        Me._txt地上地下_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txt地上地下_0.Size = New System.Drawing.Size(74, 23)
        Me._txt地上地下_0.TabIndex = 8
        '
        'lbl屋根
        '
        Me.lbl屋根.BackColor = System.Drawing.Color.White
        Me.lbl屋根.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl屋根.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl屋根.Location = New System.Drawing.Point(12, 57)
        Me.lbl屋根.Name = "lbl屋根"
        Me.lbl屋根.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl屋根.Size = New System.Drawing.Size(109, 16)
        Me.lbl屋根.TabIndex = 2
        Me.lbl屋根.Text = "屋根の種類"
        '
        'lbl材料
        '
        Me.lbl材料.BackColor = System.Drawing.Color.White
        Me.lbl材料.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl材料.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl材料.Location = New System.Drawing.Point(12, 18)
        Me.lbl材料.Name = "lbl材料"
        Me.lbl材料.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl材料.Size = New System.Drawing.Size(79, 16)
        Me.lbl材料.TabIndex = 0
        Me.lbl材料.Text = "構成材料"
        '
        'lbl地上
        '
        Me.lbl地上.BackColor = System.Drawing.Color.White
        Me.lbl地上.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl地上.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地上.Location = New System.Drawing.Point(93, 150)
        Me.lbl地上.Name = "lbl地上"
        Me.lbl地上.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl地上.Size = New System.Drawing.Size(40, 18)
        Me.lbl地上.TabIndex = 7
        Me.lbl地上.Text = "地上"
        '
        'lbl地下
        '
        Me.lbl地下.BackColor = System.Drawing.Color.White
        Me.lbl地下.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl地下.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地下.Location = New System.Drawing.Point(93, 182)
        Me.lbl地下.Name = "lbl地下"
        Me.lbl地下.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl地下.Size = New System.Drawing.Size(40, 18)
        Me.lbl地下.TabIndex = 10
        Me.lbl地下.Text = "地下"
        '
        'lbl階数
        '
        Me.lbl階数.BackColor = System.Drawing.Color.White
        Me.lbl階数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl階数.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl階数.Location = New System.Drawing.Point(12, 150)
        Me.lbl階数.Name = "lbl階数"
        Me.lbl階数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl階数.Size = New System.Drawing.Size(79, 16)
        Me.lbl階数.TabIndex = 6
        Me.lbl階数.Text = "階数"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(214, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(30, 18)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "階"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(214, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(30, 18)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "階"
        '
        'grp特殊構造
        '
        Me.grp特殊構造.Controls.Add(Me.rad特殊あり)
        Me.grp特殊構造.Controls.Add(Me.rad特殊なし)
        Me.grp特殊構造.Controls.Add(Me.Label3)
        Me.grp特殊構造.Location = New System.Drawing.Point(6, 83)
        Me.grp特殊構造.Name = "grp特殊構造"
        Me.grp特殊構造.Size = New System.Drawing.Size(216, 40)
        Me.grp特殊構造.TabIndex = 4
        Me.grp特殊構造.TabStop = False
        '
        'rad特殊あり
        '
        Me.rad特殊あり.AutoSize = True
        Me.rad特殊あり.Location = New System.Drawing.Point(150, 12)
        Me.rad特殊あり.Name = "rad特殊あり"
        Me.rad特殊あり.Size = New System.Drawing.Size(57, 19)
        Me.rad特殊あり.TabIndex = 2
        Me.rad特殊あり.Text = "あり"
        Me.rad特殊あり.UseVisualStyleBackColor = True
        '
        'rad特殊なし
        '
        Me.rad特殊なし.AutoSize = True
        Me.rad特殊なし.Checked = True
        Me.rad特殊なし.Location = New System.Drawing.Point(87, 12)
        Me.rad特殊なし.Name = "rad特殊なし"
        Me.rad特殊なし.Size = New System.Drawing.Size(57, 19)
        Me.rad特殊なし.TabIndex = 1
        Me.rad特殊なし.TabStop = True
        Me.rad特殊なし.Text = "なし"
        Me.rad特殊なし.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(6, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(79, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "特殊構造"
        '
        'frm構造
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmd閉じる
        Me.ClientSize = New System.Drawing.Size(468, 235)
        Me.Controls.Add(Me.cmb特殊構造)
        Me.Controls.Add(Me.grp特殊構造)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl階数)
        Me.Controls.Add(Me._txt地上地下_1)
        Me.Controls.Add(Me._txt地上地下_0)
        Me.Controls.Add(Me.cmb屋根の種類)
        Me.Controls.Add(Me.cmb構成材料)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.cmd決定)
        Me.Controls.Add(Me.lbl屋根)
        Me.Controls.Add(Me.lbl材料)
        Me.Controls.Add(Me.lbl地上)
        Me.Controls.Add(Me.lbl地下)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm構造"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "構造入力"
        CType(Me.txt地上地下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp特殊構造.ResumeLayout(False)
        Me.grp特殊構造.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl階数 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents rad特殊あり As System.Windows.Forms.RadioButton
    Private WithEvents rad特殊なし As System.Windows.Forms.RadioButton
    Private WithEvents grp特殊構造 As System.Windows.Forms.GroupBox
    Private WithEvents cmb特殊構造 As System.Windows.Forms.ComboBox
#End Region
End Class
