''' <summary>
''' Applies the shooting date entered on frm画像登録 to a group of image records at once. On load, it
''' reads the kind and chapter shared by frm画像登録 to relabel, hide and preselect the scope options.
''' On confirm, it builds one UPDATE on 調査報告書画像情報 whose WHERE clause depends on the checked option.
''' It runs that update only after a Yes/No prompt.
''' </summary>
Public Class frm撮影年月日一括設定
    Private Sub frm撮影年月日一括設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' If the kind or chapter is not matched here, the options keep their designer labels and
        ' checked state.
        If frm画像登録.G_種類 = "土地" Then
            Select Case frm画像登録.G_章
                Case 7
                    opt設定1.Text = "点名「" & frm画像登録.G_点名 & "」の選択画像すべて"
                    opt設定1.Checked = True
                Case 9
                    ' Chapters 9 and 11 hide option 1 and preselect option 2, the chapter-wide
                    ' scope.
                    opt設定1.Visible = False
                    opt設定2.Text = "「09 筆界位置の計測」の選択画像すべて"
                    opt設定2.Checked = True
                Case 11
                    opt設定1.Visible = False
                    opt設定2.Text = "「11 画像情報」の選択画像すべて"
                    opt設定2.Checked = True
            End Select
        ElseIf frm画像登録.G_種類 = "建物" Then
            If frm画像登録.G_章 = 7 Then
                opt設定1.Text = "この画面の選択画像すべて"
                opt設定1.Checked = True
                opt設定2.Visible = False
            End If
        ElseIf frm画像登録.G_種類 = "区分建物" Then
            If frm画像登録.G_章 = 7 Then
                opt設定1.Text = "この画面の選択画像すべて"
                opt設定1.Checked = True
                opt設定2.Visible = False
            End If
        End If

    End Sub

    Private Sub cmd戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd戻る.Click
        Me.Close()
    End Sub

    Private Sub cmd決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd決定.Click
        Dim sql文 As String = ""
        Dim 設定内容 As String = ""
        ' The checked option's caption is shown in the prompt, so the user sees the scope in
        ' words.
        If opt設定1.Checked = True Then
            設定内容 = opt設定1.Text
        ElseIf opt設定2.Checked = True Then
            設定内容 = opt設定2.Text
        ElseIf opt設定3.Checked = True Then
            設定内容 = opt設定3.Text
        End If
        If MsgBox("以下の画像の撮影年月日を「" & frm画像登録.imd撮影年月日.Text & "」に変更します。よろしいですか？" & vbNewLine & vbNewLine & "「" & 設定内容 & "」", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' Option 3 covers the whole report, option 2 narrows it to one chapter, and option 1
        ' narrows it further to one row number. Quotes in text values are doubled.
        If opt設定1.Checked = True Then
            sql文 = "UPDATE 調査報告書画像情報 SET 撮影年月日 = '" & Replace(frm画像登録.imd撮影年月日.Text, "'", "''") & "'" _
            & " WHERE ID = " & G_選択土地家屋調査士 _
            & " AND 報告書番号 = '" & Replace(frm画像登録.G_報告書番号, "'", "''") & "'" _
            & " AND 章 = " & frm画像登録.G_章.ToString _
            & " AND 行番号 = " & frm画像登録.G_行番号.ToString
        ElseIf opt設定2.Checked = True Then
            sql文 = "UPDATE 調査報告書画像情報 SET 撮影年月日 = '" & Replace(frm画像登録.imd撮影年月日.Text, "'", "''") & "'" _
            & " WHERE ID = " & G_選択土地家屋調査士 _
            & " AND 報告書番号 = '" & Replace(frm画像登録.G_報告書番号, "'", "''") & "'" _
            & " AND 章 = " & frm画像登録.G_章.ToString
        ElseIf opt設定3.Checked = True Then
            sql文 = "UPDATE 調査報告書画像情報 SET 撮影年月日 = '" & Replace(frm画像登録.imd撮影年月日.Text, "'", "''") & "'" _
            & " WHERE ID = " & G_選択土地家屋調査士 _
            & " AND 報告書番号 = '" & Replace(frm画像登録.G_報告書番号, "'", "''") & "'"
        End If
        ' If no option is checked, nothing runs and the form stays open.
        If sql文 = "" Then Exit Sub
        Call Fun_ExcuteNonQuery(sql文)
        MsgBox("撮影年月日を変更しました", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        Me.Close()
    End Sub

End Class
