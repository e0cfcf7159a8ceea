Partial Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは、Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm調査報告書_土地))
        Me.lblタイトル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblタイトル.Location = New System.Drawing.Point(492, 51)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblタイトル.Size = New System.Drawing.Size(71, 15)
        Me.lblタイトル.TabIndex = 66
        Me.lblタイトル.Text = "タイトル"
        '
        'txtタイトル
        '
        Me.txtタイトル.AcceptsReturn = True
        Me.txtタイトル.BackColor = System.Drawing.SystemColors.Window
        Me.txtタイトル.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtタイトル.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtタイトル.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtタイトル.Location = New System.Drawing.Point(569, 48)
        Me.txtタイトル.MaxLength = 30
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtタイトル.Size = New System.Drawing.Size(365, 22)
        Me.txtタイトル.TabIndex = 67
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.右クリックメニューToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(996, 26)
        Me.MenuStrip1.TabIndex = 68
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        '右クリックメニューToolStripMenuItem
        '
        Me.右クリックメニューToolStripMenuItem.Name = "右クリックメニューToolStripMenuItem"
        Me.右クリックメニューToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.右クリックメニューToolStripMenuItem.Text = "右クリックメニュー"
        Me.右クリックメニューToolStripMenuItem.Visible = False
        '
        'mnu所在入力
        '
        Me.mnu所在入力.Name = "mnu所在入力"
        Me.mnu所在入力.Size = New System.Drawing.Size(160, 22)
        Me.mnu所在入力.Text = "所在入力"
        '
        'mnu住所入力
        '
        Me.mnu住所入力.Name = "mnu住所入力"
        Me.mnu住所入力.Size = New System.Drawing.Size(160, 22)
        Me.mnu住所入力.Text = "住所入力"
        '
        'mnu地番入力
        '
        Me.mnu地番入力.Name = "mnu地番入力"
        Me.mnu地番入力.Size = New System.Drawing.Size(160, 22)
        Me.mnu地番入力.Text = "地番入力"
        '
        'mnu地積入力
        '
        Me.mnu地積入力.Name = "mnu地積入力"
        Me.mnu地積入力.Size = New System.Drawing.Size(160, 22)
        Me.mnu地積入力.Text = "地積入力"
        '
        'mnu公差入力
        '
        Me.mnu公差入力.Name = "mnu公差入力"
        Me.mnu公差入力.Size = New System.Drawing.Size(160, 22)
        Me.mnu公差入力.Text = "公差入力"
        '
        'mnuカレンダー入力
        '
        Me.mnuカレンダー入力.Name = "mnuカレンダー入力"
        Me.mnuカレンダー入力.Size = New System.Drawing.Size(160, 22)
        Me.mnuカレンダー入力.Text = "カレンダー入力"
        '
        'mnu文章入力
        '
        Me.mnu文章入力.Name = "mnu文章入力"
        Me.mnu文章入力.Size = New System.Drawing.Size(160, 22)
        Me.mnu文章入力.Text = "文章入力"
        '
        'mnuStrip
        '
        Me.mnuStrip.Name = "mnuStrip"
        Me.mnuStrip.Size = New System.Drawing.Size(157, 6)
        '
        'mnuコピー
        '
        Me.mnuコピー.Name = "mnuコピー"
        Me.mnuコピー.Size = New System.Drawing.Size(160, 22)
        Me.mnuコピー.Text = "コピー"
        '
        'mnu貼付け
        '
        Me.mnu貼付け.Name = "mnu貼付け"
        Me.mnu貼付け.Size = New System.Drawing.Size(160, 22)
        Me.mnu貼付け.Text = "貼付け"
        '
        'mnuStrip2
        '
        Me.mnuStrip2.Name = "mnuStrip2"
        Me.mnuStrip2.Size = New System.Drawing.Size(157, 6)
        '
        'mnu行挿入
        '
        Me.mnu行挿入.Name = "mnu行挿入"
        Me.mnu行挿入.Size = New System.Drawing.Size(160, 22)
        Me.mnu行挿入.Text = "行挿入"
        '
        'mnu行削除
        '
        Me.mnu行削除.Name = "mnu行削除"
        Me.mnu行削除.Size = New System.Drawing.Size(160, 22)
        Me.mnu行削除.Text = "行削除"
        '
        'mnu項目挿入
        '
        Me.mnu項目挿入.Name = "mnu項目挿入"
        Me.mnu項目挿入.Size = New System.Drawing.Size(160, 22)
        Me.mnu項目挿入.Text = "項目挿入"
        '
        'mnu項目削除
        '
        Me.mnu項目削除.Name = "mnu項目削除"
        Me.mnu項目削除.Size = New System.Drawing.Size(160, 22)
        Me.mnu項目削除.Text = "項目削除"
        '
        'mnu名義人追加
        '
        Me.mnu名義人追加.Name = "mnu名義人追加"
        Me.mnu名義人追加.Size = New System.Drawing.Size(160, 22)
        Me.mnu名義人追加.Text = "名義人追加"
        '
        'mnu名義人削除
        '
        Me.mnu名義人削除.Name = "mnu名義人削除"
        Me.mnu名義人削除.Size = New System.Drawing.Size(160, 22)
        Me.mnu名義人削除.Text = "名義人削除"
        '
        'mnu立会人追加
        '
        Me.mnu立会人追加.Name = "mnu立会人追加"
        Me.mnu立会人追加.Size = New System.Drawing.Size(160, 22)
        Me.mnu立会人追加.Text = "立会人追加"
        '
        'mnu立会人削除
        '
        Me.mnu立会人削除.Name = "mnu立会人削除"
        Me.mnu立会人削除.Size = New System.Drawing.Size(160, 22)
        Me.mnu立会人削除.Text = "立会人削除"
        '
        'MinetiaOcx21
        '
        Me.MinetiaOcx21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MinetiaOcx21.Enabled = True
        Me.MinetiaOcx21.Location = New System.Drawing.Point(956, 12)
        Me.MinetiaOcx21.Name = "MinetiaOcx21"
        Me.MinetiaOcx21.OcxState = CType(resources.GetObject("MinetiaOcx21.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MinetiaOcx21.Size = New System.Drawing.Size(28, 28)
        Me.MinetiaOcx21.TabIndex = 69
        '
        'txt報告書番号
        '
        Me.txt報告書番号.AcceptsReturn = True
        Me.txt報告書番号.BackColor = System.Drawing.SystemColors.Window
        Me.txt報告書番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt報告書番号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt報告書番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt報告書番号.Location = New System.Drawing.Point(108, 48)
        Me.txt報告書番号.MaxLength = 7
        Me.txt報告書番号.Name = "txt報告書番号"
        Me.txt報告書番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt報告書番号.Size = New System.Drawing.Size(78, 22)
        Me.txt報告書番号.TabIndex = 71
        '
        'cmdPDF
        '
        Me.cmdPDF.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdPDF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPDF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPDF.Location = New System.Drawing.Point(105, 8)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPDF.Size = New System.Drawing.Size(87, 30)
        Me.cmdPDF.TabIndex = 72
        Me.cmdPDF.Text = "PDF出力"
        Me.cmdPDF.UseVisualStyleBackColor = False
        '
        'cmd印刷
        '
        Me.cmd印刷.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmd印刷.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd印刷.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd印刷.Location = New System.Drawing.Point(198, 8)
        Me.cmd印刷.Name = "cmd印刷"
        Me.cmd印刷.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd印刷.Size = New System.Drawing.Size(87, 30)
        Me.cmd印刷.TabIndex = 73
        Me.cmd印刷.Text = "印刷"
        Me.cmd印刷.UseVisualStyleBackColor = False
        '
        'frm調査報告書_土地
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 644)
        Me.Controls.Add(Me.cmd印刷)
        Me.Controls.Add(Me.cmdPDF)
        Me.Controls.Add(Me.txt報告書番号)
        Me.Controls.Add(Me.MinetiaOcx21)
        Me.Controls.Add(Me.txtタイトル)
        Me.Controls.Add(Me.lblタイトル)
        Me.Controls.Add(Me.cmd登録)
        Me.Controls.Add(Me.cmd出力)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.tab報告書)
        Me.Controls.Add(Me.lbl報告書番号)
        Me.Controls.Add(Me.imd報告年月日)
        Me.Controls.Add(Me.lbl報告年月日)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm調査報告書_土地"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "土地調査報告書"
        CType(Me.imd報告年月日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab報告書.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.spr報告書01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書01_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書02_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.spr報告書03_行高取得用, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03_行高取得用_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03雛型, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03雛型_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書03_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書04_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.spr報告書05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書05_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書06_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.spr報告書07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書07_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.spr報告書09_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.PerformLayout()
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.Panel2.PerformLayout()
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.spr報告書09_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_4_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書08_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.spr報告書09_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_5_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr報告書09_6_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.MinetiaOcx21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
