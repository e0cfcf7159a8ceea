<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmユーザー情報削除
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
        Me.txtパスワード = New System.Windows.Forms.TextBox()
        Me.lblパスワード = New System.Windows.Forms.Label()
        Me.cmd選択 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.cmb土地家屋調査士 = New System.Windows.Forms.ComboBox()
        Me.lbl進捗状況 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtパスワード
        '
        Me.txtパスワード.AcceptsReturn = True
        Me.txtパスワード.BackColor = System.Drawing.SystemColors.Window
        Me.txtパスワード.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtパスワード.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtパスワード.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtパスワード.Location = New System.Drawing.Point(140, 41)
        Me.txtパスワード.MaxLength = 30
        Me.txtパスワード.Name = "txtパスワード"
        Me.txtパスワード.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtパスワード.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtパスワード.Size = New System.Drawing.Size(129, 22)
        Me.txtパスワード.TabIndex = 9
        '
        'lblパスワード
        '
        Me.lblパスワード.AutoSize = True
        Me.lblパスワード.BackColor = System.Drawing.Color.White
        Me.lblパスワード.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblパスワード.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblパスワード.Location = New System.Drawing.Point(15, 44)
        Me.lblパスワード.Name = "lblパスワード"
        Me.lblパスワード.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblパスワード.Size = New System.Drawing.Size(87, 15)
        Me.lblパスワード.TabIndex = 8
        Me.lblパスワード.Text = "パスワード"
        '
        'cmd選択
        '
        Me.cmd選択.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd選択.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd選択.Location = New System.Drawing.Point(29, 81)
        Me.cmd選択.Name = "cmd選択"
        Me.cmd選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd選択.Size = New System.Drawing.Size(105, 30)
        Me.cmd選択.TabIndex = 10
        Me.cmd選択.Text = "資格者削除"
        Me.cmd選択.UseVisualStyleBackColor = False
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd閉じる.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(158, 81)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(87, 30)
        Me.cmd閉じる.TabIndex = 11
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'cmb土地家屋調査士
        '
        Me.cmb土地家屋調査士.BackColor = System.Drawing.SystemColors.Window
        Me.cmb土地家屋調査士.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb土地家屋調査士.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb土地家屋調査士.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb土地家屋調査士.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb土地家屋調査士.Location = New System.Drawing.Point(140, 12)
        Me.cmb土地家屋調査士.Name = "cmb土地家屋調査士"
        Me.cmb土地家屋調査士.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb土地家屋調査士.Size = New System.Drawing.Size(129, 23)
        Me.cmb土地家屋調査士.TabIndex = 7
        '
        'lbl進捗状況
        '
        Me.lbl進捗状況.AutoSize = True
        Me.lbl進捗状況.BackColor = System.Drawing.Color.White
        Me.lbl進捗状況.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl進捗状況.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl進捗状況.Location = New System.Drawing.Point(15, 15)
        Me.lbl進捗状況.Name = "lbl進捗状況"
        Me.lbl進捗状況.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl進捗状況.Size = New System.Drawing.Size(119, 15)
        Me.lbl進捗状況.TabIndex = 6
        Me.lbl進捗状況.Text = "土地家屋調査士"
        '
        'frmユーザー情報削除
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(284, 123)
        Me.Controls.Add(Me.txtパスワード)
        Me.Controls.Add(Me.lblパスワード)
        Me.Controls.Add(Me.cmd選択)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.cmb土地家屋調査士)
        Me.Controls.Add(Me.lbl進捗状況)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmユーザー情報削除"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ユーザー情報削除"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtパスワード As System.Windows.Forms.TextBox
    Friend WithEvents lblパスワード As System.Windows.Forms.Label
    Private WithEvents cmd選択 As System.Windows.Forms.Button
    Private WithEvents cmd閉じる As System.Windows.Forms.Button
    Friend WithEvents cmb土地家屋調査士 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl進捗状況 As System.Windows.Forms.Label
End Class
