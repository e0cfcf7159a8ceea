<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDB書類保存通知
	Inherits System.Windows.Forms.Form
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
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public CommonDialog1Font As System.Windows.Forms.FontDialog
	Public CommonDialog1Color As System.Windows.Forms.ColorDialog
	Public CommonDialog1Print As System.Windows.Forms.PrintDialog
    Public WithEvents _cmd保存場所_0 As System.Windows.Forms.Button
    Public WithEvents cmd中止 As System.Windows.Forms.Button
	Public WithEvents cmd実行 As System.Windows.Forms.Button
	Public WithEvents cmd保存場所 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.CommonDialog1Font = New System.Windows.Forms.FontDialog
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
        Me._cmd保存場所_0 = New System.Windows.Forms.Button
        Me.cmd中止 = New System.Windows.Forms.Button
        Me.cmd実行 = New System.Windows.Forms.Button
        Me.cmd保存場所 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lbl不動産DBP = New System.Windows.Forms.Label
        CType(Me.cmd保存場所, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_cmd保存場所_0
        '
        Me._cmd保存場所_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._cmd保存場所_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd保存場所_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd保存場所.SetIndex(Me._cmd保存場所_0, CType(0, Short))
        Me._cmd保存場所_0.Location = New System.Drawing.Point(12, 39)
        Me._cmd保存場所_0.Name = "_cmd保存場所_0"
        Me._cmd保存場所_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd保存場所_0.Size = New System.Drawing.Size(129, 29)
        Me._cmd保存場所_0.TabIndex = 9
        Me._cmd保存場所_0.Text = "保存場所指定"
        Me._cmd保存場所_0.UseVisualStyleBackColor = False
        '
        'cmd中止
        '
        Me.cmd中止.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmd中止.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd中止.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd中止.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd中止.Location = New System.Drawing.Point(482, 39)
        Me.cmd中止.Name = "cmd中止"
        Me.cmd中止.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd中止.Size = New System.Drawing.Size(100, 29)
        Me.cmd中止.TabIndex = 1
        Me.cmd中止.Text = "キャンセル"
        Me.cmd中止.UseVisualStyleBackColor = False
        '
        'cmd実行
        '
        Me.cmd実行.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd実行.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd実行.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd実行.Location = New System.Drawing.Point(376, 39)
        Me.cmd実行.Name = "cmd実行"
        Me.cmd実行.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd実行.Size = New System.Drawing.Size(100, 29)
        Me.cmd実行.TabIndex = 0
        Me.cmd実行.Text = "実　行"
        Me.cmd実行.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 74)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(571, 19)
        Me.ProgressBar1.TabIndex = 14
        Me.ProgressBar1.Value = 100
        Me.ProgressBar1.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(12, 74)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(569, 31)
        Me.lblMsg.TabIndex = 18
        '
        'lbl不動産DBP
        '
        Me.lbl不動産DBP.BackColor = System.Drawing.Color.White
        Me.lbl不動産DBP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl不動産DBP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl不動産DBP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl不動産DBP.Location = New System.Drawing.Point(29, 15)
        Me.lbl不動産DBP.Name = "lbl不動産DBP"
        Me.lbl不動産DBP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl不動産DBP.Size = New System.Drawing.Size(529, 21)
        Me.lbl不動産DBP.TabIndex = 20
        '
        'frmDB書類保存通知
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmd中止
        Me.ClientSize = New System.Drawing.Size(594, 115)
        Me.Controls.Add(Me.lbl不動産DBP)
        Me.Controls.Add(Me._cmd保存場所_0)
        Me.Controls.Add(Me.cmd中止)
        Me.Controls.Add(Me.cmd実行)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblMsg)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDB書類保存通知"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "データベースのバックアップ"
        CType(Me.cmd保存場所, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Public WithEvents lbl不動産DBP As System.Windows.Forms.Label
#End Region 
End Class
