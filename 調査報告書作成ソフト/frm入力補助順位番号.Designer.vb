<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm入力補助順位番号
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
        Me.lbl順位番号 = New System.Windows.Forms.Label
        Me.txt順位 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb符号 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt付記 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmd貼付 = New System.Windows.Forms.Button
        Me.cmd中止 = New System.Windows.Forms.Button
        Me.cmb区分 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lbl順位番号
        '
        Me.lbl順位番号.AutoSize = True
        Me.lbl順位番号.Location = New System.Drawing.Point(12, 9)
        Me.lbl順位番号.Name = "lbl順位番号"
        Me.lbl順位番号.Size = New System.Drawing.Size(71, 15)
        Me.lbl順位番号.TabIndex = 0
        Me.lbl順位番号.Text = "順位番号"
        '
        'txt順位
        '
        Me.txt順位.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt順位.Location = New System.Drawing.Point(89, 6)
        Me.txt順位.Name = "txt順位"
        Me.txt順位.Size = New System.Drawing.Size(35, 22)
        Me.txt順位.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "番"
        '
        'cmb符号
        '
        Me.cmb符号.FormattingEnabled = True
        Me.cmb符号.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb符号.IntegralHeight = False
        Me.cmb符号.ItemHeight = 15
        Me.cmb符号.Location = New System.Drawing.Point(159, 6)
        Me.cmb符号.MaxDropDownItems = 7
        Me.cmb符号.Name = "cmb符号"
        Me.cmb符号.Size = New System.Drawing.Size(54, 23)
        Me.cmb符号.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "付記"
        '
        'txt付記
        '
        Me.txt付記.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt付記.Location = New System.Drawing.Point(264, 6)
        Me.txt付記.Name = "txt付記"
        Me.txt付記.Size = New System.Drawing.Size(35, 22)
        Me.txt付記.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(305, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "号"
        '
        'cmd貼付
        '
        Me.cmd貼付.BackColor = System.Drawing.SystemColors.Control
        Me.cmd貼付.Location = New System.Drawing.Point(159, 49)
        Me.cmd貼付.Name = "cmd貼付"
        Me.cmd貼付.Size = New System.Drawing.Size(80, 30)
        Me.cmd貼付.TabIndex = 6
        Me.cmd貼付.Text = "決　定"
        Me.cmd貼付.UseVisualStyleBackColor = False
        '
        'cmd中止
        '
        Me.cmd中止.BackColor = System.Drawing.SystemColors.Control
        Me.cmd中止.Location = New System.Drawing.Point(246, 49)
        Me.cmd中止.Name = "cmd中止"
        Me.cmd中止.Size = New System.Drawing.Size(80, 30)
        Me.cmd中止.TabIndex = 7
        Me.cmd中止.Text = "閉じる"
        Me.cmd中止.UseVisualStyleBackColor = False
        '
        'cmb区分
        '
        Me.cmb区分.FormattingEnabled = True
        Me.cmb区分.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb区分.IntegralHeight = False
        Me.cmb区分.ItemHeight = 15
        Me.cmb区分.Items.AddRange(New Object() {"", "甲区", "乙区"})
        Me.cmb区分.Location = New System.Drawing.Point(15, 6)
        Me.cmb区分.MaxDropDownItems = 7
        Me.cmb区分.Name = "cmb区分"
        Me.cmb区分.Size = New System.Drawing.Size(54, 23)
        Me.cmb区分.TabIndex = 1
        '
        'frm入力補助順位番号
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(338, 91)
        Me.Controls.Add(Me.cmb区分)
        Me.Controls.Add(Me.cmd中止)
        Me.Controls.Add(Me.cmd貼付)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt付記)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb符号)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt順位)
        Me.Controls.Add(Me.lbl順位番号)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frm入力補助順位番号"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "順位番号入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl順位番号 As System.Windows.Forms.Label
    Private WithEvents txt順位 As System.Windows.Forms.TextBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents cmb符号 As System.Windows.Forms.ComboBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents txt付記 As System.Windows.Forms.TextBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents cmd貼付 As System.Windows.Forms.Button
    Private WithEvents cmd中止 As System.Windows.Forms.Button
    Private WithEvents cmb区分 As System.Windows.Forms.ComboBox
End Class
