<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmログイン
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmb土地家屋調査士 = New System.Windows.Forms.ComboBox()
        Me.lbl進捗状況 = New System.Windows.Forms.Label()
        Me.cmd選択 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.lblパスワード = New System.Windows.Forms.Label()
        Me.txtパスワード = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cmb土地家屋調査士
        '
        Me.cmb土地家屋調査士.BackColor = System.Drawing.SystemColors.Window
        Me.cmb土地家屋調査士.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb土地家屋調査士.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb土地家屋調査士.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb土地家屋調査士.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb土地家屋調査士.Location = New System.Drawing.Point(137, 12)
        Me.cmb土地家屋調査士.Name = "cmb土地家屋調査士"
        Me.cmb土地家屋調査士.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb土地家屋調査士.Size = New System.Drawing.Size(129, 23)
        Me.cmb土地家屋調査士.TabIndex = 1
        '
        'lbl進捗状況
        '
        Me.lbl進捗状況.AutoSize = True
        Me.lbl進捗状況.BackColor = System.Drawing.Color.White
        Me.lbl進捗状況.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl進捗状況.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl進捗状況.Location = New System.Drawing.Point(12, 15)
        Me.lbl進捗状況.Name = "lbl進捗状況"
        Me.lbl進捗状況.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl進捗状況.Size = New System.Drawing.Size(119, 15)
        Me.lbl進捗状況.TabIndex = 0
        Me.lbl進捗状況.Text = "土地家屋調査士"
        '
        'cmd選択
        '
        Me.cmd選択.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd選択.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd選択.Location = New System.Drawing.Point(44, 81)
        Me.cmd選択.Name = "cmd選択"
        Me.cmd選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd選択.Size = New System.Drawing.Size(87, 30)
        Me.cmd選択.TabIndex = 4
        Me.cmd選択.Text = "ログイン"
        Me.cmd選択.UseVisualStyleBackColor = False
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd閉じる.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmd閉じる.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd閉じる.Location = New System.Drawing.Point(155, 81)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd閉じる.Size = New System.Drawing.Size(87, 30)
        Me.cmd閉じる.TabIndex = 5
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'lblパスワード
        '
        Me.lblパスワード.AutoSize = True
        Me.lblパスワード.BackColor = System.Drawing.Color.White
        Me.lblパスワード.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblパスワード.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblパスワード.Location = New System.Drawing.Point(12, 44)
        Me.lblパスワード.Name = "lblパスワード"
        Me.lblパスワード.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblパスワード.Size = New System.Drawing.Size(87, 15)
        Me.lblパスワード.TabIndex = 2
        Me.lblパスワード.Text = "パスワード"
        '
        'txtパスワード
        '
        Me.txtパスワード.AcceptsReturn = True
        Me.txtパスワード.BackColor = System.Drawing.SystemColors.Window
        Me.txtパスワード.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtパスワード.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtパスワード.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtパスワード.Location = New System.Drawing.Point(137, 41)
        Me.txtパスワード.MaxLength = 30
        Me.txtパスワード.Name = "txtパスワード"
        Me.txtパスワード.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtパスワード.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtパスワード.Size = New System.Drawing.Size(129, 22)
        Me.txtパスワード.TabIndex = 3
        '
        'frmログイン
        '
        Me.AcceptButton = Me.cmd選択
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
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmログイン"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ログイン"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb土地家屋調査士 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl進捗状況 As System.Windows.Forms.Label
    Private WithEvents cmd選択 As System.Windows.Forms.Button
    Private WithEvents cmd閉じる As System.Windows.Forms.Button
    Friend WithEvents lblパスワード As System.Windows.Forms.Label
    Friend WithEvents txtパスワード As System.Windows.Forms.TextBox
End Class
