Imports System.Windows.Forms
Imports 調査報告書作成ソフト

''' <summary>
''' The photo windows (frm画像登録, frm撮影年月日一括設定) and the input helpers the report forms open.
''' </summary>
<Collection("Program")>
Public Class HelperFormsTests

    Private Shared Sub Click(ByVal frm As Form, ByVal name As String)
        Ctl(Of Button)(frm, name).PerformClick()
    End Sub

    ' ---- frm入力補助日付 ----

    <Fact>
    Public Sub TheDateHelperReturnsTheChosenDayAsAnEraDate()
        UseNewDatabase()
        G_西暦表示 = False
        G_貼付文字列 = ""
        Using frm As New frm入力補助日付
            frm.G_選択日 = "2024/01/05"
            frm.Disp_Type = 1
            frm.Show()
            Console.WriteLine("[" & frm.txt日付.Text & "] " & frm.txt日付.Number & " " & frm.txt六曜.Text & " vis " & frm.txt日付.Visible)
            Using f2 As New frm入力補助日付
                f2.G_選択日 = "令和08年12月15日"
                f2.Disp_Type = 1
                f2.Show()
                Console.WriteLine("[" & f2.txt日付.Text & "] " & f2.txt日付.Number & " " & f2.txt六曜.Text & " vis " & f2.txt日付.Visible)
            End Using
            Click(frm, "cmd決定")
        End Using
        Assert.Equal("令和06年01月05日", G_貼付文字列)
        Assert.False(G_FlgCancel)
    End Sub

End Class
