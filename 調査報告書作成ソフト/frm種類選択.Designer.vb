<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm種類選択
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
        Me.cmd土地 = New System.Windows.Forms.Button()
        Me.cmd建物 = New System.Windows.Forms.Button()
        Me.cmd区分建物 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmd土地
        '
        Me.cmd土地.Location = New System.Drawing.Point(12, 12)
        Me.cmd土地.Name = "cmd土地"
        Me.cmd土地.Size = New System.Drawing.Size(103, 39)
        Me.cmd土地.TabIndex = 0
        Me.cmd土地.Text = "土地"
        Me.cmd土地.UseVisualStyleBackColor = True
        '
        'cmd建物
        '
        Me.cmd建物.Location = New System.Drawing.Point(121, 12)
        Me.cmd建物.Name = "cmd建物"
        Me.cmd建物.Size = New System.Drawing.Size(103, 39)
        Me.cmd建物.TabIndex = 1
        Me.cmd建物.Text = "建物"
        Me.cmd建物.UseVisualStyleBackColor = True
        '
        'cmd区分建物
        '
        Me.cmd区分建物.Location = New System.Drawing.Point(230, 12)
        Me.cmd区分建物.Name = "cmd区分建物"
        Me.cmd区分建物.Size = New System.Drawing.Size(103, 39)
        Me.cmd区分建物.TabIndex = 2
        Me.cmd区分建物.Text = "区分建物"
        Me.cmd区分建物.UseVisualStyleBackColor = True
        '
        'frm種類選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(346, 62)
        Me.Controls.Add(Me.cmd区分建物)
        Me.Controls.Add(Me.cmd建物)
        Me.Controls.Add(Me.cmd土地)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm種類選択"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "種類選択"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd土地 As System.Windows.Forms.Button
    Friend WithEvents cmd建物 As System.Windows.Forms.Button
    Friend WithEvents cmd区分建物 As System.Windows.Forms.Button
End Class
