<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm撮影年月日一括設定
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
        Me.cmd決定 = New System.Windows.Forms.Button
        Me.cmd戻る = New System.Windows.Forms.Button
        Me.lbl調査図番号 = New System.Windows.Forms.Label
        Me.opt設定1 = New System.Windows.Forms.RadioButton
        Me.opt設定2 = New System.Windows.Forms.RadioButton
        Me.opt設定3 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'cmd決定
        '
        Me.cmd決定.BackColor = System.Drawing.SystemColors.Control
        Me.cmd決定.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd決定.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd決定.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd決定.Location = New System.Drawing.Point(108, 124)
        Me.cmd決定.Name = "cmd決定"
        Me.cmd決定.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd決定.Size = New System.Drawing.Size(75, 30)
        Me.cmd決定.TabIndex = 2
        Me.cmd決定.Text = "決　定"
        Me.cmd決定.UseVisualStyleBackColor = False
        '
        'cmd戻る
        '
        Me.cmd戻る.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd戻る.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd戻る.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd戻る.Location = New System.Drawing.Point(192, 124)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd戻る.Size = New System.Drawing.Size(75, 30)
        Me.cmd戻る.TabIndex = 3
        Me.cmd戻る.Text = "閉じる"
        Me.cmd戻る.UseVisualStyleBackColor = False
        '
        'lbl調査図番号
        '
        Me.lbl調査図番号.AutoSize = True
        Me.lbl調査図番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl調査図番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl調査図番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl調査図番号.Location = New System.Drawing.Point(12, 9)
        Me.lbl調査図番号.Name = "lbl調査図番号"
        Me.lbl調査図番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl調査図番号.Size = New System.Drawing.Size(295, 15)
        Me.lbl調査図番号.TabIndex = 79
        Me.lbl調査図番号.Text = "変更対象となる画像を選択してください"
        '
        'opt設定1
        '
        Me.opt設定1.AutoSize = True
        Me.opt設定1.Location = New System.Drawing.Point(35, 37)
        Me.opt設定1.Name = "opt設定1"
        Me.opt設定1.Size = New System.Drawing.Size(249, 19)
        Me.opt設定1.TabIndex = 80
        Me.opt設定1.TabStop = True
        Me.opt設定1.Text = "点名「○○」の選択画像すべて"
        Me.opt設定1.UseVisualStyleBackColor = True
        '
        'opt設定2
        '
        Me.opt設定2.AutoSize = True
        Me.opt設定2.Location = New System.Drawing.Point(35, 62)
        Me.opt設定2.Name = "opt設定2"
        Me.opt設定2.Size = New System.Drawing.Size(249, 19)
        Me.opt設定2.TabIndex = 81
        Me.opt設定2.TabStop = True
        Me.opt設定2.Text = "すべての点名の選択画像すべて"
        Me.opt設定2.UseVisualStyleBackColor = True
        '
        'opt設定3
        '
        Me.opt設定3.AutoSize = True
        Me.opt設定3.Location = New System.Drawing.Point(35, 87)
        Me.opt設定3.Name = "opt設定3"
        Me.opt設定3.Size = New System.Drawing.Size(233, 19)
        Me.opt設定3.TabIndex = 82
        Me.opt設定3.TabStop = True
        Me.opt設定3.Text = "この報告書の選択画像すべて"
        Me.opt設定3.UseVisualStyleBackColor = True
        '
        'frm撮影年月日一括設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(375, 166)
        Me.Controls.Add(Me.opt設定3)
        Me.Controls.Add(Me.opt設定2)
        Me.Controls.Add(Me.opt設定1)
        Me.Controls.Add(Me.lbl調査図番号)
        Me.Controls.Add(Me.cmd決定)
        Me.Controls.Add(Me.cmd戻る)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm撮影年月日一括設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "撮影年月日一括設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmd決定 As System.Windows.Forms.Button
    Public WithEvents cmd戻る As System.Windows.Forms.Button
    Friend WithEvents lbl調査図番号 As System.Windows.Forms.Label
    Friend WithEvents opt設定1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt設定2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt設定3 As System.Windows.Forms.RadioButton
End Class
