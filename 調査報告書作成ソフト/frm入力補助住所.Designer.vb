<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm入力補助住所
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
	Public WithEvents txt補助 As System.Windows.Forms.TextBox
	Public WithEvents cmdBS As System.Windows.Forms.Button
	Public WithEvents cmdクリア As System.Windows.Forms.Button
	Public WithEvents cmd決定 As System.Windows.Forms.Button
	Public WithEvents cmd戻る As System.Windows.Forms.Button
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt補助 = New System.Windows.Forms.TextBox
        Me.cmdBS = New System.Windows.Forms.Button
        Me.cmdクリア = New System.Windows.Forms.Button
        Me.cmd決定 = New System.Windows.Forms.Button
        Me.cmd戻る = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txt補助
        '
        Me.txt補助.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt補助.Location = New System.Drawing.Point(8, 8)
        Me.txt補助.Name = "txt補助"
        Me.txt補助.Size = New System.Drawing.Size(357, 28)
        Me.txt補助.TabIndex = 0
        '
        'cmdBS
        '
        Me.cmdBS.Location = New System.Drawing.Point(290, 44)
        Me.cmdBS.Name = "cmdBS"
        Me.cmdBS.Size = New System.Drawing.Size(75, 30)
        Me.cmdBS.TabIndex = 1
        Me.cmdBS.Text = "ＢＳ"
        '
        'cmdクリア
        '
        Me.cmdクリア.Location = New System.Drawing.Point(290, 78)
        Me.cmdクリア.Name = "cmdクリア"
        Me.cmdクリア.Size = New System.Drawing.Size(75, 30)
        Me.cmdクリア.TabIndex = 2
        Me.cmdクリア.Text = "クリア"
        '
        'cmd決定
        '
        Me.cmd決定.Location = New System.Drawing.Point(290, 112)
        Me.cmd決定.Name = "cmd決定"
        Me.cmd決定.Size = New System.Drawing.Size(75, 30)
        Me.cmd決定.TabIndex = 3
        Me.cmd決定.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.cmd決定, "貼り付け")
        '
        'cmd戻る
        '
        Me.cmd戻る.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd戻る.Location = New System.Drawing.Point(290, 146)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.Size = New System.Drawing.Size(75, 30)
        Me.cmd戻る.TabIndex = 4
        Me.cmd戻る.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.cmd戻る, "入力中止")
        '
        'frm入力補助住所
        '
        Me.AcceptButton = Me.cmd決定
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmd戻る
        Me.ClientSize = New System.Drawing.Size(373, 184)
        Me.Controls.Add(Me.txt補助)
        Me.Controls.Add(Me.cmdBS)
        Me.Controls.Add(Me.cmdクリア)
        Me.Controls.Add(Me.cmd決定)
        Me.Controls.Add(Me.cmd戻る)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm入力補助住所"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "地番入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
