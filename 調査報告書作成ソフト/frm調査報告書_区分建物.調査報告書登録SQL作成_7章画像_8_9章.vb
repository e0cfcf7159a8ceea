Option Explicit On
Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '調査報告書保存（SQL文の作成）
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Sub_調査報告書登録SQL作成_7章_画像(ByRef strSQL As List(Of String))

        Dim tmp_調査内容 As String = ""
        Dim tmp_連番 As Integer = 0

        ' Deletions are queued before any renumbering. Index 0 of P_07削除 is skipped, so entries
        ' start at 1.
        For i As Integer = 1 To UBound(P_07削除)
            strSQL.Add(Fun_調査報告書画像情報削除SQL(7, P_07削除(i)))
        Next

        Dim key_行NO() As Integer
        Dim key_行連番() As Integer
        ' Element 0 is a placeholder, so the loop that reads this array back also starts at 1.
        ReDim key_行NO(0)
        ReDim key_行連番(0)

        With spr報告書07_現地の状況.Sheets(0)
            For i As Integer = 0 To .RowCount - 1

                Dim lng章項目ID As Integer = Val(.GetText(i, 0))
                Dim lng項目内容ID As Integer = Val(.GetText(i, 1))

                ' Only these two (column 0, column 1) pairs mark image rows. Every other row is
                ' skipped.
                If (lng章項目ID = 3 And lng項目内容ID = 25) Or _
                   (lng章項目ID = 4 And lng項目内容ID = 28) Then

                    If Val(.Cells(i, 3).Text) > 0 Then

                        Dim 項目連番 As Integer = Val(.Cells(i, 3).Text)
                        Dim 行NO As Integer = Val(.Cells(i, 2).Text)


                        ' Renumbering runs in two passes. This pass pairs 項目連番 with the negative
                        ' -行NO, and the later loop pairs -行NO with 行NO. For example, swapping rows
                        ' 1 and 2 first parks them at -2 and -1, so neither number collides with
                        ' the other row partway through.
                        If 項目連番 <> 行NO Then
                            strSQL.Add(Fun_調査報告書画像情報_行番号変更SQL(7, -行NO, 項目連番))
                            ReDim Preserve key_行NO(UBound(key_行NO) + 1)
                            key_行NO(UBound(key_行NO)) = 行NO
                        End If

                    End If
                End If
            Next
        End With

        For i As Integer = 1 To UBound(key_行NO)
            strSQL.Add(Fun_調査報告書画像情報_行番号変更SQL(7, key_行NO(i), -key_行NO(i)))
        Next

    End Sub
    Private Sub Sub_調査報告書登録SQL作成_8章(ByRef strSQL As List(Of String))

        Dim tmp_調査内容 As String = ""
        Dim tmp_連番 As Integer = 0

        tmp_連番 = 1
        strSQL.Add(Fun_調査報告書詳細登録SQL(8, "内容", tmp_連番, txt08補足_特記事項.Text.TrimEnd))

    End Sub
    Private Sub Sub_調査報告書登録SQL作成_9章(ByRef strSQL As List(Of String))

        Dim tmp_調査内容 As String = ""

        ' The checkbox is saved as "1" or "0", with row number 0.
        tmp_調査内容 = IIf(chk09_調査図_別紙のとおり.Checked, "1", "0")

        strSQL.Add(Fun_調査報告書詳細登録SQL(9, "別紙のとおり", 0, tmp_調査内容))

    End Sub


End Class
