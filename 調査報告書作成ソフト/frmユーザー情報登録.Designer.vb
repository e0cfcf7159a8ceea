<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmユーザー情報登録
	Inherits System.Windows.Forms.Form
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
	Public WithEvents cmd登録 As System.Windows.Forms.Button
	Public WithEvents cmd閉じる As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmd登録 = New System.Windows.Forms.Button
        Me.cmd閉じる = New System.Windows.Forms.Button
        Me.pnl土地家屋調査士情報 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl注釈 = New System.Windows.Forms.Label
        Me.lbl電話番号 = New System.Windows.Forms.Label
        Me.txtパスワード = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblパスワード = New System.Windows.Forms.Label
        Me.txt電話番号 = New System.Windows.Forms.TextBox
        Me.txt事務所名 = New System.Windows.Forms.TextBox
        Me.lbl事務所名 = New System.Windows.Forms.Label
        Me.txt登録番号 = New System.Windows.Forms.TextBox
        Me.txt所属会 = New System.Windows.Forms.TextBox
        Me.lbl号 = New System.Windows.Forms.Label
        Me.lbl第 = New System.Windows.Forms.Label
        Me.lbl司法書士会 = New System.Windows.Forms.Label
        Me.lbl所属会 = New System.Windows.Forms.Label
        Me.txt登録名 = New System.Windows.Forms.TextBox
        Me.lbl登録名 = New System.Windows.Forms.Label
        Me.opt個人 = New System.Windows.Forms.RadioButton
        Me.opt法人 = New System.Windows.Forms.RadioButton
        Me.tab土地家屋調査士 = New System.Windows.Forms.TabControl
        Me._sst所属者_TabPage0 = New System.Windows.Forms.TabPage
        Me._sst所属者_TabPage1 = New System.Windows.Forms.TabPage
        Me._sst所属者_TabPage2 = New System.Windows.Forms.TabPage
        Me.cmd資格者削除 = New System.Windows.Forms.Button
        Me.cmd資格者追加 = New System.Windows.Forms.Button
        Me.txt保存先 = New System.Windows.Forms.TextBox
        Me.lbl保存先 = New System.Windows.Forms.Label
        Me.cmd参照 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblLine1 = New System.Windows.Forms.Label
        Me.lblLine2 = New System.Windows.Forms.Label
        Me.lblメッセージ = New System.Windows.Forms.Label
        Me.pnl土地家屋調査士情報.SuspendLayout()
        Me.tab土地家屋調査士.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd登録
        '
        Me.cmd登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd登録.BackColor = System.Drawing.SystemColors.Control
        Me.cmd登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd登録.Location = New System.Drawing.Point(496, 396)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd登録.Size = New System.Drawing.Size(105, 33)
        Me.cmd登録.TabIndex = 18
        Me.cmd登録.Text = "登　録"
        Me.cmd登録.UseVisualStyleBackColor = False
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd閉じる.BackColor = System.Drawing.SystemColors.Control
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(607, 396)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(105, 33)
        Me.cmd閉じる.TabIndex = 19
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'pnl土地家屋調査士情報
        '
        Me.pnl土地家屋調査士情報.BackColor = System.Drawing.Color.White
        Me.pnl土地家屋調査士情報.Controls.Add(Me.Label10)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.Label8)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.Label9)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.Label7)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.Label6)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.Label5)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl注釈)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl電話番号)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.txtパスワード)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.Label2)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lblパスワード)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.txt電話番号)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.txt事務所名)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl事務所名)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.txt登録番号)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.txt所属会)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl号)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl第)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl司法書士会)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl所属会)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.txt登録名)
        Me.pnl土地家屋調査士情報.Controls.Add(Me.lbl登録名)
        Me.pnl土地家屋調査士情報.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnl土地家屋調査士情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnl土地家屋調査士情報.Location = New System.Drawing.Point(18, 199)
        Me.pnl土地家屋調査士情報.Name = "pnl土地家屋調査士情報"
        Me.pnl土地家屋調査士情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnl土地家屋調査士情報.Size = New System.Drawing.Size(688, 182)
        Me.pnl土地家屋調査士情報.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(13, 154)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(663, 15)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "（パスワードを設定していなくても、資格者の登録およびプログラムの利用は可能です。）"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(339, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(23, 15)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "※"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(73, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(23, 15)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "※"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(57, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(23, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "※"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(73, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(23, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "※"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(586, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(87, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "：必須項目"
        '
        'lbl注釈
        '
        Me.lbl注釈.AutoSize = True
        Me.lbl注釈.BackColor = System.Drawing.Color.White
        Me.lbl注釈.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl注釈.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl注釈.Location = New System.Drawing.Point(238, 127)
        Me.lbl注釈.Name = "lbl注釈"
        Me.lbl注釈.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl注釈.Size = New System.Drawing.Size(391, 15)
        Me.lbl注釈.TabIndex = 20
        Me.lbl注釈.Text = "パスワードはログイン中のユーザーのみ変更可能です"
        Me.lbl注釈.Visible = False
        '
        'lbl電話番号
        '
        Me.lbl電話番号.AutoSize = True
        Me.lbl電話番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl電話番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl電話番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl電話番号.Location = New System.Drawing.Point(8, 99)
        Me.lbl電話番号.Name = "lbl電話番号"
        Me.lbl電話番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl電話番号.Size = New System.Drawing.Size(71, 15)
        Me.lbl電話番号.TabIndex = 15
        Me.lbl電話番号.Text = "電話番号"
        '
        'txtパスワード
        '
        Me.txtパスワード.AcceptsReturn = True
        Me.txtパスワード.BackColor = System.Drawing.SystemColors.Window
        Me.txtパスワード.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtパスワード.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtパスワード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtパスワード.Location = New System.Drawing.Point(103, 124)
        Me.txtパスワード.MaxLength = 20
        Me.txtパスワード.Name = "txtパスワード"
        Me.txtパスワード.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtパスワード.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtパスワード.Size = New System.Drawing.Size(129, 22)
        Me.txtパスワード.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(569, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(23, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "※"
        '
        'lblパスワード
        '
        Me.lblパスワード.AutoSize = True
        Me.lblパスワード.BackColor = System.Drawing.Color.White
        Me.lblパスワード.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblパスワード.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblパスワード.Location = New System.Drawing.Point(8, 127)
        Me.lblパスワード.Name = "lblパスワード"
        Me.lblパスワード.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblパスワード.Size = New System.Drawing.Size(87, 15)
        Me.lblパスワード.TabIndex = 18
        Me.lblパスワード.Text = "パスワード"
        '
        'txt電話番号
        '
        Me.txt電話番号.AcceptsReturn = True
        Me.txt電話番号.BackColor = System.Drawing.SystemColors.Window
        Me.txt電話番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt電話番号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt電話番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt電話番号.Location = New System.Drawing.Point(103, 96)
        Me.txt電話番号.MaxLength = 40
        Me.txt電話番号.Name = "txt電話番号"
        Me.txt電話番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt電話番号.Size = New System.Drawing.Size(185, 22)
        Me.txt電話番号.TabIndex = 17
        '
        'txt事務所名
        '
        Me.txt事務所名.AcceptsReturn = True
        Me.txt事務所名.BackColor = System.Drawing.SystemColors.Window
        Me.txt事務所名.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt事務所名.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt事務所名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt事務所名.Location = New System.Drawing.Point(103, 68)
        Me.txt事務所名.MaxLength = 40
        Me.txt事務所名.Name = "txt事務所名"
        Me.txt事務所名.Size = New System.Drawing.Size(474, 22)
        Me.txt事務所名.TabIndex = 14
        '
        'lbl事務所名
        '
        Me.lbl事務所名.AutoSize = True
        Me.lbl事務所名.BackColor = System.Drawing.Color.Transparent
        Me.lbl事務所名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl事務所名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl事務所名.Location = New System.Drawing.Point(8, 72)
        Me.lbl事務所名.Name = "lbl事務所名"
        Me.lbl事務所名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl事務所名.Size = New System.Drawing.Size(71, 15)
        Me.lbl事務所名.TabIndex = 13
        Me.lbl事務所名.Text = "事務所名"
        '
        'txt登録番号
        '
        Me.txt登録番号.AcceptsReturn = True
        Me.txt登録番号.BackColor = System.Drawing.SystemColors.Window
        Me.txt登録番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt登録番号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt登録番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt登録番号.Location = New System.Drawing.Point(385, 40)
        Me.txt登録番号.MaxLength = 10
        Me.txt登録番号.Name = "txt登録番号"
        Me.txt登録番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt登録番号.Size = New System.Drawing.Size(73, 22)
        Me.txt登録番号.TabIndex = 11
        Me.txt登録番号.Text = "７７７"
        '
        'txt所属会
        '
        Me.txt所属会.AcceptsReturn = True
        Me.txt所属会.BackColor = System.Drawing.SystemColors.Window
        Me.txt所属会.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt所属会.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt所属会.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt所属会.Location = New System.Drawing.Point(103, 40)
        Me.txt所属会.MaxLength = 10
        Me.txt所属会.Name = "txt所属会"
        Me.txt所属会.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt所属会.Size = New System.Drawing.Size(81, 22)
        Me.txt所属会.TabIndex = 7
        Me.txt所属会.Text = "東京"
        '
        'lbl号
        '
        Me.lbl号.AutoSize = True
        Me.lbl号.BackColor = System.Drawing.Color.Transparent
        Me.lbl号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl号.Location = New System.Drawing.Point(464, 43)
        Me.lbl号.Name = "lbl号"
        Me.lbl号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl号.Size = New System.Drawing.Size(23, 15)
        Me.lbl号.TabIndex = 12
        Me.lbl号.Text = "号"
        '
        'lbl第
        '
        Me.lbl第.AutoSize = True
        Me.lbl第.BackColor = System.Drawing.Color.Transparent
        Me.lbl第.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl第.Location = New System.Drawing.Point(356, 43)
        Me.lbl第.Name = "lbl第"
        Me.lbl第.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第.Size = New System.Drawing.Size(23, 15)
        Me.lbl第.TabIndex = 10
        Me.lbl第.Text = "第"
        '
        'lbl司法書士会
        '
        Me.lbl司法書士会.AutoSize = True
        Me.lbl司法書士会.BackColor = System.Drawing.Color.Transparent
        Me.lbl司法書士会.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl司法書士会.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl司法書士会.Location = New System.Drawing.Point(190, 43)
        Me.lbl司法書士会.Name = "lbl司法書士会"
        Me.lbl司法書士会.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl司法書士会.Size = New System.Drawing.Size(135, 15)
        Me.lbl司法書士会.TabIndex = 8
        Me.lbl司法書士会.Text = "土地家屋調査士会"
        '
        'lbl所属会
        '
        Me.lbl所属会.AutoSize = True
        Me.lbl所属会.BackColor = System.Drawing.Color.Transparent
        Me.lbl所属会.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl所属会.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl所属会.Location = New System.Drawing.Point(8, 43)
        Me.lbl所属会.Name = "lbl所属会"
        Me.lbl所属会.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl所属会.Size = New System.Drawing.Size(55, 15)
        Me.lbl所属会.TabIndex = 5
        Me.lbl所属会.Text = "所属会"
        '
        'txt登録名
        '
        Me.txt登録名.AcceptsReturn = True
        Me.txt登録名.BackColor = System.Drawing.SystemColors.Window
        Me.txt登録名.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt登録名.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt登録名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt登録名.Location = New System.Drawing.Point(103, 12)
        Me.txt登録名.MaxLength = 40
        Me.txt登録名.Name = "txt登録名"
        Me.txt登録名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt登録名.Size = New System.Drawing.Size(249, 22)
        Me.txt登録名.TabIndex = 2
        Me.txt登録名.Text = "新宿一郎"
        '
        'lbl登録名
        '
        Me.lbl登録名.AutoSize = True
        Me.lbl登録名.BackColor = System.Drawing.Color.Transparent
        Me.lbl登録名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl登録名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl登録名.Location = New System.Drawing.Point(8, 15)
        Me.lbl登録名.Name = "lbl登録名"
        Me.lbl登録名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl登録名.Size = New System.Drawing.Size(71, 15)
        Me.lbl登録名.TabIndex = 0
        Me.lbl登録名.Text = "資格者名"
        '
        'opt個人
        '
        Me.opt個人.AutoSize = True
        Me.opt個人.Checked = True
        Me.opt個人.Location = New System.Drawing.Point(47, 99)
        Me.opt個人.Name = "opt個人"
        Me.opt個人.Size = New System.Drawing.Size(105, 19)
        Me.opt個人.TabIndex = 7
        Me.opt個人.TabStop = True
        Me.opt個人.Text = "資格者単位"
        Me.opt個人.UseVisualStyleBackColor = True
        '
        'opt法人
        '
        Me.opt法人.AutoSize = True
        Me.opt法人.Location = New System.Drawing.Point(47, 120)
        Me.opt法人.Name = "opt法人"
        Me.opt法人.Size = New System.Drawing.Size(105, 19)
        Me.opt法人.TabIndex = 9
        Me.opt法人.Text = "事務所単位"
        Me.opt法人.UseVisualStyleBackColor = True
        '
        'tab土地家屋調査士
        '
        Me.tab土地家屋調査士.Controls.Add(Me._sst所属者_TabPage0)
        Me.tab土地家屋調査士.Controls.Add(Me._sst所属者_TabPage1)
        Me.tab土地家屋調査士.Controls.Add(Me._sst所属者_TabPage2)
        Me.tab土地家屋調査士.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tab土地家屋調査士.ItemSize = New System.Drawing.Size(42, 20)
        Me.tab土地家屋調査士.Location = New System.Drawing.Point(12, 173)
        Me.tab土地家屋調査士.Name = "tab土地家屋調査士"
        Me.tab土地家屋調査士.SelectedIndex = 0
        Me.tab土地家屋調査士.Size = New System.Drawing.Size(700, 214)
        Me.tab土地家屋調査士.TabIndex = 13
        '
        '_sst所属者_TabPage0
        '
        Me._sst所属者_TabPage0.BackColor = System.Drawing.Color.Transparent
        Me._sst所属者_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me._sst所属者_TabPage0.Name = "_sst所属者_TabPage0"
        Me._sst所属者_TabPage0.Size = New System.Drawing.Size(692, 186)
        Me._sst所属者_TabPage0.TabIndex = 0
        Me._sst所属者_TabPage0.Text = "新宿一郎"
        Me._sst所属者_TabPage0.UseVisualStyleBackColor = True
        '
        '_sst所属者_TabPage1
        '
        Me._sst所属者_TabPage1.BackColor = System.Drawing.Color.Transparent
        Me._sst所属者_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me._sst所属者_TabPage1.Name = "_sst所属者_TabPage1"
        Me._sst所属者_TabPage1.Size = New System.Drawing.Size(692, 186)
        Me._sst所属者_TabPage1.TabIndex = 1
        Me._sst所属者_TabPage1.Text = "新宿次郎"
        Me._sst所属者_TabPage1.UseVisualStyleBackColor = True
        '
        '_sst所属者_TabPage2
        '
        Me._sst所属者_TabPage2.BackColor = System.Drawing.Color.Transparent
        Me._sst所属者_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me._sst所属者_TabPage2.Name = "_sst所属者_TabPage2"
        Me._sst所属者_TabPage2.Size = New System.Drawing.Size(692, 186)
        Me._sst所属者_TabPage2.TabIndex = 2
        Me._sst所属者_TabPage2.Text = "新宿三郎"
        Me._sst所属者_TabPage2.UseVisualStyleBackColor = True
        '
        'cmd資格者削除
        '
        Me.cmd資格者削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd資格者削除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd資格者削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd資格者削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd資格者削除.Location = New System.Drawing.Point(385, 396)
        Me.cmd資格者削除.Name = "cmd資格者削除"
        Me.cmd資格者削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd資格者削除.Size = New System.Drawing.Size(105, 33)
        Me.cmd資格者削除.TabIndex = 17
        Me.cmd資格者削除.Text = "資格者削除"
        Me.cmd資格者削除.UseVisualStyleBackColor = False
        Me.cmd資格者削除.Visible = False
        '
        'cmd資格者追加
        '
        Me.cmd資格者追加.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd資格者追加.BackColor = System.Drawing.SystemColors.Control
        Me.cmd資格者追加.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd資格者追加.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd資格者追加.Location = New System.Drawing.Point(274, 396)
        Me.cmd資格者追加.Name = "cmd資格者追加"
        Me.cmd資格者追加.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd資格者追加.Size = New System.Drawing.Size(105, 33)
        Me.cmd資格者追加.TabIndex = 16
        Me.cmd資格者追加.TabStop = False
        Me.cmd資格者追加.Text = "資格者追加"
        Me.cmd資格者追加.UseVisualStyleBackColor = False
        '
        'txt保存先
        '
        Me.txt保存先.AcceptsReturn = True
        Me.txt保存先.BackColor = System.Drawing.SystemColors.Window
        Me.txt保存先.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt保存先.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt保存先.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt保存先.Location = New System.Drawing.Point(153, 9)
        Me.txt保存先.MaxLength = 40
        Me.txt保存先.Name = "txt保存先"
        Me.txt保存先.ReadOnly = True
        Me.txt保存先.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt保存先.Size = New System.Drawing.Size(474, 15)
        Me.txt保存先.TabIndex = 1
        '
        'lbl保存先
        '
        Me.lbl保存先.BackColor = System.Drawing.Color.Transparent
        Me.lbl保存先.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl保存先.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl保存先.Location = New System.Drawing.Point(12, 9)
        Me.lbl保存先.Name = "lbl保存先"
        Me.lbl保存先.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl保存先.Size = New System.Drawing.Size(135, 18)
        Me.lbl保存先.TabIndex = 0
        Me.lbl保存先.Text = "調査報告書保存先"
        '
        'cmd参照
        '
        Me.cmd参照.BackColor = System.Drawing.SystemColors.Control
        Me.cmd参照.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd参照.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd参照.Location = New System.Drawing.Point(633, 4)
        Me.cmd参照.Name = "cmd参照"
        Me.cmd参照.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd参照.Size = New System.Drawing.Size(58, 25)
        Me.cmd参照.TabIndex = 2
        Me.cmd参照.Text = "参照"
        Me.cmd参照.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(135, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "報告書No採番設定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(503, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "　登録資格者が複数名いる場合の報告書Noの採番に関する設定です。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(487, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "　資格者が一名のみの場合は「資格者単位」を選択してください。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(158, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(359, 15)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "登録した資格者単位で報告書Noが採番されます。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(158, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(519, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "資格者に関係なくすべての報告書が連番で採番されます。（法人向け）"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(12, 151)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(87, 15)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "資格者登録"
        '
        'lblLine1
        '
        Me.lblLine1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLine1.Location = New System.Drawing.Point(15, 32)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(693, 1)
        Me.lblLine1.TabIndex = 3
        '
        'lblLine2
        '
        Me.lblLine2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLine2.Location = New System.Drawing.Point(15, 145)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(693, 1)
        Me.lblLine2.TabIndex = 11
        '
        'lblメッセージ
        '
        Me.lblメッセージ.AutoSize = True
        Me.lblメッセージ.BackColor = System.Drawing.Color.Transparent
        Me.lblメッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblメッセージ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblメッセージ.Location = New System.Drawing.Point(13, 405)
        Me.lblメッセージ.Name = "lblメッセージ"
        Me.lblメッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblメッセージ.Size = New System.Drawing.Size(215, 15)
        Me.lblメッセージ.TabIndex = 15
        Me.lblメッセージ.Text = "ユーザー情報を登録しました"
        Me.lblメッセージ.Visible = False
        '
        'frmユーザー情報登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(724, 441)
        Me.Controls.Add(Me.lblメッセージ)
        Me.Controls.Add(Me.lblLine2)
        Me.Controls.Add(Me.lblLine1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmd参照)
        Me.Controls.Add(Me.txt保存先)
        Me.Controls.Add(Me.lbl保存先)
        Me.Controls.Add(Me.cmd資格者追加)
        Me.Controls.Add(Me.cmd資格者削除)
        Me.Controls.Add(Me.pnl土地家屋調査士情報)
        Me.Controls.Add(Me.opt法人)
        Me.Controls.Add(Me.opt個人)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.tab土地家屋調査士)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmユーザー情報登録"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ユーザー情報登録"
        Me.pnl土地家屋調査士情報.ResumeLayout(False)
        Me.pnl土地家屋調査士情報.PerformLayout()
        Me.tab土地家屋調査士.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents opt個人 As System.Windows.Forms.RadioButton
    Friend WithEvents opt法人 As System.Windows.Forms.RadioButton
    Public WithEvents pnl土地家屋調査士情報 As System.Windows.Forms.Panel
    Public WithEvents txt電話番号 As System.Windows.Forms.TextBox
    Public WithEvents txt事務所名 As System.Windows.Forms.TextBox
    Public WithEvents lbl事務所名 As System.Windows.Forms.Label
    Public WithEvents txt登録番号 As System.Windows.Forms.TextBox
    Public WithEvents txt所属会 As System.Windows.Forms.TextBox
    Public WithEvents lbl号 As System.Windows.Forms.Label
    Public WithEvents lbl第 As System.Windows.Forms.Label
    Public WithEvents lbl司法書士会 As System.Windows.Forms.Label
    Public WithEvents lbl所属会 As System.Windows.Forms.Label
    Public WithEvents txt登録名 As System.Windows.Forms.TextBox
    Public WithEvents lbl登録名 As System.Windows.Forms.Label
    Friend WithEvents txtパスワード As System.Windows.Forms.TextBox
    Friend WithEvents lblパスワード As System.Windows.Forms.Label
    Public WithEvents tab土地家屋調査士 As System.Windows.Forms.TabControl
    Public WithEvents _sst所属者_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents _sst所属者_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _sst所属者_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents cmd資格者削除 As System.Windows.Forms.Button
    Public WithEvents cmd資格者追加 As System.Windows.Forms.Button
    Public WithEvents txt保存先 As System.Windows.Forms.TextBox
    Public WithEvents lbl保存先 As System.Windows.Forms.Label
    Public WithEvents cmd参照 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lbl電話番号 As System.Windows.Forms.Label
    Friend WithEvents lbl注釈 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblLine1 As System.Windows.Forms.Label
    Friend WithEvents lblLine2 As System.Windows.Forms.Label
    Public WithEvents lblメッセージ As System.Windows.Forms.Label
#End Region
End Class
