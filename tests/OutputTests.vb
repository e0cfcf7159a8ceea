Imports System.IO
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports 調査報告書作成ソフト

''' <summary>
''' The report output through Excel: each report kind written from a saved report, and the rules of the shared writers.
''' </summary>
<Collection("Program")>
Public Class OutputTests

    ''' <summary>A new database with one qualified person logged in, reports saved under a new folder.</summary>
    Private Function NewOutputFolder() As String
        UseNewDatabase()
        G_SVPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, 出力資格者氏名, 所属会, 登録番号, 電話番号, パスワード) VALUES (1, '山田太郎', '山田　太郎', '東京', '1234', '03-1234-5678', 'pw')")
        Fun_ExcuteNonQuery("INSERT INTO 設定 (項目, 内容) VALUES ('報告書保存先', '" & folder & "')")
        G_選択土地家屋調査士 = 1
        G_選択土地家屋調査士名 = "山田太郎"
        Return folder
    End Function

    Private Sub SaveReport(ByVal kind As String, ByVal details As String(,))
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (1, '2400001', '令和06年04月01日', '" & kind & "', '試験', '', '')")
        For i As Integer = 0 To details.GetUpperBound(0)
            Fun_ExcuteNonQuery("INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (1, '2400001', " & details(i, 0) & ", '" & details(i, 1) & "', " & details(i, 2) & ", '" & details(i, 3) & "')")
        Next
    End Sub

    Private Function Cell(ByVal xlsx As String, ByVal sheet As String, ByVal row As Integer, ByVal col As Integer) As String
        Using book As New XLWorkbook(xlsx)
            Return book.Worksheet(sheet).Cell(row, col).GetString()
        End Using
    End Function

    <Fact>
    Public Sub ALandReportIsOutputToItsWorkbook()
        Dim folder As String = NewOutputFolder()
        SaveReport("土地", {{"1", "行数", "0", "1"}, {"1", "申請番号", "1", "申-101"}, {"1", "表題", "1", "1"}})
        Using frm As New frm調査報告書_土地
            frm.G_報告書番号 = "2400001"
            frm.Show()
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        Dim xlsx As String = Path.Combine(folder, "01山田太郎", "2400001", "調査報告書_土地.xlsx")
        Assert.Equal("報告書No.　2400001", Cell(xlsx, "土地", 6, 26))
        Assert.Equal("土地家屋調査士　山田　太郎", Cell(xlsx, "土地", 9, 24))
        Assert.Equal("申-101", Cell(xlsx, "土地", 14, 2))
        Assert.StartsWith("■表題", Cell(xlsx, "土地", 14, 6))
    End Sub

End Class
