Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The unit-building report (frm調査報告書_区分建物): open, edit, save and reopen.
''' </summary>
<Collection("Program")>
Public Class UnitReportTests

    Private Shared Function NewForm(Optional ByVal number As String = "") As frm調査報告書_区分建物
        Dim frm As New frm調査報告書_区分建物
        frm.G_報告書番号 = number
        frm.Show()
        Return frm
    End Function

    Private Shared Sub UseDatabaseWithPerson()
        UseNewDatabase()
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, パスワード) VALUES (1, '山田太郎', 'pw')")
        G_選択土地家屋調査士 = 1
    End Sub

    <Fact>
    Public Sub Smoke()
        UseDatabaseWithPerson()
        Using frm As frm調査報告書_区分建物 = NewForm()
            Dim spr As FpSpread = Ctl(Of FpSpread)(frm, "spr報告書01_登記の目的")
            Console.WriteLine("rows " & spr.Sheets(0).RowCount & " cols " & spr.Sheets(0).ColumnCount)
            spr.Sheets(0).Cells(1, 0).Value = True
            Dim ok = CallPrivate(frm, "Fun_調査報告書登録")
            Console.WriteLine("saved " & ok.ToString)
            Dim dt = Fun_GetTableDataMDB("SELECT 章, 項目, 行番号, 内容 FROM 調査報告書詳細")
            For Each r As DataRow In dt.Rows
                Console.WriteLine(String.Join("|", r.ItemArray))
            Next
        End Using
    End Sub

End Class
