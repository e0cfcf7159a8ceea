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
        ' Each output test begins with UseNewDatabase. G_SVPath becomes the test binaries'
        ' directory, with any trailing slash removed.
        UseNewDatabase()
        G_SVPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        ' A GUID-named temp folder keeps each test's output apart. It is stored below as the
        ' report save location.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        ' Person ID 1 is inserted and selected. The output path asserted later begins with 01
        ' followed by the selected name. The printed name comes from the 出力資格者氏名 column, including
        ' its full-width space.
        Fun_ExcuteNonQuery("INSERT INTO 土地家屋調査士台帳 (ID, 資格者氏名, 出力資格者氏名, 所属会, 登録番号, 電話番号, パスワード) VALUES (1, '山田太郎', '山田　太郎', '東京', '1234', '03-1234-5678', 'pw')")
        Fun_ExcuteNonQuery("INSERT INTO 設定 (項目, 内容) VALUES ('報告書保存先', '" & folder & "')")
        G_選択土地家屋調査士 = 1
        G_選択土地家屋調査士名 = "山田太郎"
        Return folder
    End Function

    ''' <summary>
    ''' Writes ledger row 2400001 of the given kind. Each details entry becomes one detail row,
    ''' given as chapter, item, row number and content. Chapter and row number are inserted
    ''' unquoted, so they must be numeric.
    ''' </summary>
    Private Sub SaveReport(ByVal kind As String, ByVal details As String(,))
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (1, '2400001', '令和06年04月01日', '" & kind & "', '試験', '', '')")
        ' GetUpperBound(0) is the last entry's index, so three entries run i from 0 to 2.
        For i As Integer = 0 To details.GetUpperBound(0)
            Fun_ExcuteNonQuery("INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (1, '2400001', " & details(i, 0) & ", '" & details(i, 1) & "', " & details(i, 2) & ", '" & details(i, 3) & "')")
        Next
    End Sub

    ''' <summary>
    ''' The workbook is reopened on every call. Row and column are 1-based, as in ClosedXML.
    ''' </summary>
    Private Function Cell(ByVal xlsx As String, ByVal sheet As String, ByVal row As Integer, ByVal col As Integer) As String
        Using book As New XLWorkbook(xlsx)
            Return book.Worksheet(sheet).Cell(row, col).GetString()
        End Using
    End Function

    <Fact>
    Public Sub ALandReportIsOutputToItsWorkbook()
        Dim folder As String = NewOutputFolder()
        ' In chapter 1, 行数 is one row, the application number sits on row 1, and 表題 saved as 1
        ' prints as the filled box ■表題.
        SaveReport("土地", {{"1", "行数", "0", "1"}, {"1", "申請番号", "1", "申-101"}, {"1", "表題", "1", "1"}})
        Using frm = OpenReport(Of frm調査報告書_土地)("2400001")
            ' The output writes its workbook under the save folder, then 01 with the name, then
            ' the report number.
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        Dim xlsx As String = Path.Combine(folder, "01山田太郎", "2400001", "調査報告書_土地.xlsx")
        ' The date cell holds the reformatted era date padded with full-width spaces, not the
        ' stored text.
        Assert.Equal("令和　６年　　４月　　１日", Cell(xlsx, "土地", 5, 3))
        Assert.Equal("報告書No.　2400001", Cell(xlsx, "土地", 6, 26))
        Assert.Equal("土地家屋調査士　山田　太郎", Cell(xlsx, "土地", 9, 24))
        Assert.Equal("申-101", Cell(xlsx, "土地", 14, 2))
        Assert.StartsWith("■表題", Cell(xlsx, "土地", 14, 6))
    End Sub

    <Fact>
    Public Sub ALandReportsAddedPointAndAreaRowsAreNotCoveredByMerges()
        Dim folder As String = NewOutputFolder()
        ' Chapter 9 saves four rows in each of two tables. The last row of each carries the values
        ' checked below: point K4 with its marker, and lot 45番 with its area.
        SaveReport("土地", {{"1", "行数", "0", "1"}, {"1", "表題", "1", "1"}, {"9", "行数1", "0", "4"}, {"9", "点名1", "1", "K1"}, {"9", "点名1", "2", "K2"},
                            {"9", "点名1", "3", "K3"}, {"9", "点名1", "4", "K4"}, {"9", "標識1", "4", "金属標"}, {"9", "行数4", "0", "4"}, {"9", "地番", "1", "12"},
                            {"9", "地番", "2", "23"}, {"9", "地番", "3", "34"}, {"9", "地番", "4", "45番"}, {"9", "登記地積", "4", "123.45"}})
        Using frm = OpenReport(Of frm調査報告書_土地)("2400001")
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        Using book As New XLWorkbook(Path.Combine(folder, "01山田太郎", "2400001", "調査報告書_土地.xlsx"))
            Dim ws As IXLWorksheet = book.Worksheet("土地")
            ' Each added row holds its values in its own cells, three rows below the table's first row, which keeps the template's merges.
            Dim point As Integer = Assert.Single(ws.CellsUsed(), Function(c) c.GetString() = "K4").Address.RowNumber
            Assert.Equal("金属標", ws.Cell(point, 28).GetString())
            ' The row three above keeps the template's H:O merge.
            Assert.Equal("H" & point - 3 & ":O" & point - 3, ws.Cell(point - 3, 8).MergedRange().RangeAddress.ToStringRelative())
            Dim lot As Integer = Assert.Single(ws.CellsUsed(), Function(c) c.GetString() = "45番").Address.RowNumber
            ' Column L of the lot's row holds 123 from the area 123.45, so the fraction is not in
            ' that cell.
            Assert.Equal("123", ws.Cell(lot, 12).GetString())
            Assert.Equal("L" & lot - 3 & ":P" & lot - 3, ws.Cell(lot - 3, 12).MergedRange().RangeAddress.ToStringRelative())
        End Using
    End Sub

    <Fact>
    Public Sub ABuildingReportsWidePhotoLayoutKeepsThePhotoDateAndTheNotesBesideTheTemplatesMerges()
        Dim folder As String = NewOutputFolder()
        Dim number As String
        ' An empty number opens a new report, whose number is then read from the form.
        Using frm = OpenReport(Of frm調査報告書_建物)("")
            number = frm.G_報告書番号
            Dim sh = Grid(frm, "spr報告書07_現地の状況")
            ' This is the grid row whose first two columns are 3 and 2. Its column 2 supplies the
            ' row number under which the chapter 7 image is stored.
            Dim row = Enumerable.Range(0, sh.RowCount).First(Function(r) sh.GetText(r, 0) = "3" AndAlso sh.GetText(r, 1) = "2")
            sh.Cells(row, 11).Text = "二人"
            Fun_ExcuteNonQuery("INSERT INTO 調査報告書画像情報 (ID, 報告書番号, 章, 行番号, 表示順, ファイル名, タイトル, 撮影年月日) VALUES (1, '" & number & "', 7, " & sh.GetText(row, 2) & ", 1, 'a.png', '全景写真', '令和06年04月01日')")
            ' Index 1 of the size combo selects the wide photo layout named in the test.
            Ctl(Of ComboBox)(frm, "cmb画像出力サイズ").SelectedIndex = 1
            Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text = "特記事項あり"
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        Using book As New XLWorkbook(Path.Combine(folder, "01山田太郎", number, "調査報告書_建物.xlsx"))
            Dim ws As IXLWorksheet = book.Worksheet("普通建物")
            ' The photo block is a copy of the template's photo rows, not of the rows of chapters 8 and 9 below them.
            Dim title As Integer = Assert.Single(ws.CellsUsed(), Function(c) c.GetString() = "全景写真").Address.RowNumber
            ' The photo date is two rows below the title, in column G.
            Assert.Equal("令和06年04月01日", ws.Cell(title + 2, 7).GetString())
            Dim notes As IXLCell = Assert.Single(ws.CellsUsed(), Function(c) c.GetString() = "特記事項あり")
            Assert.Equal("B" & notes.Address.RowNumber & ":AO" & notes.Address.RowNumber, notes.MergedRange().RangeAddress.ToStringRelative())
        End Using
    End Sub

    <Fact>
    Public Sub WithEmptyChaptersOmittedTheNoteStaysInItsMergedCell()
        Dim folder As String = NewOutputFolder()
        ' Setting 章省略 to 1 turns on the omission of empty chapters for both report kinds.
        Fun_ExcuteNonQuery("INSERT INTO 設定 (項目, 内容) VALUES ('章省略', '1')")
        Dim land, building As String
        Using frm = OpenReport(Of frm調査報告書_土地)("")
            land = frm.G_報告書番号
            Ctl(Of TextBox)(frm, "txt補足特記事項").Text = "土地の特記"
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        Using frm = OpenReport(Of frm調査報告書_建物)("")
            building = frm.G_報告書番号
            ' With no rows left in chapter 7's grid, that chapter has nothing to print.
            Grid(frm, "spr報告書07_現地の状況").RowCount = 0
            Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text = "建物の特記"
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        ' Each entry holds a report number, a file name, a sheet name and the note text.
        For Each output In {({land, "調査報告書_土地.xlsx", "土地", "土地の特記"}), ({building, "調査報告書_建物.xlsx", "普通建物", "建物の特記"})}
            Using book As New XLWorkbook(Path.Combine(folder, "01山田太郎", output(0), output(1)))
                Dim notes As IXLCell = Assert.Single(book.Worksheet(output(2)).CellsUsed(), Function(c) c.GetString() = output(3))
                ' The ?. operator turns a cell with no merge into a failed comparison with Nothing
                ' instead of an exception.
                Assert.Equal("B" & notes.Address.RowNumber & ":AO" & notes.Address.RowNumber, notes.MergedRange()?.RangeAddress.ToStringRelative())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ABuildingReportIsOutputToItsWorkbook()
        Dim folder As String = NewOutputFolder()
        SaveReport("建物", {{"1", "行数", "0", "1"}, {"1", "申請番号", "1", "建-202"}, {"1", "表題", "1", "1"}})
        Using frm = OpenReport(Of frm調査報告書_建物)("2400001")
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        Dim xlsx As String = Path.Combine(folder, "01山田太郎", "2400001", "調査報告書_建物.xlsx")
        Assert.Equal("令和　６年　　４月　　１日", Cell(xlsx, "普通建物", 5, 3))
        Assert.Equal("報告書No.　2400001", Cell(xlsx, "普通建物", 6, 26))
        Assert.Equal("土地家屋調査士　山田　太郎", Cell(xlsx, "普通建物", 9, 24))
        Assert.Equal("建-202", Cell(xlsx, "普通建物", 14, 2))
        Assert.StartsWith("■表題", Cell(xlsx, "普通建物", 14, 6))
    End Sub

    <Fact>
    Public Sub AUnitBuildingReportIsOutputToItsWorkbook()
        Dim folder As String = NewOutputFolder()
        SaveReport("区分建物", {{"1", "一棟", "1", "1"}, {"1", "表題", "1", "1"}})
        Using frm = OpenReport(Of frm調査報告書_区分建物)("2400001")
            CallPrivate(frm, "Sub_調査報告書出力", False, False)
        End Using
        Dim xlsx As String = Path.Combine(folder, "01山田太郎", "2400001", "調査報告書_区分建物.xlsx")
        Assert.Equal("令和　６年　　４月　　１日", Cell(xlsx, "区分建物", 5, 3))
        Assert.Equal("報告書No.　2400001", Cell(xlsx, "区分建物", 6, 26))
        ' For unit buildings, the boxes for 一棟, 専有部分 and 表題 share cell B14. Only 一棟 and 表題 were
        ' saved as 1, so only they are filled.
        Assert.StartsWith("■一棟　□専有部分　■表題", Cell(xlsx, "区分建物", 14, 2))
    End Sub

    ''' <summary>A copy of a report template opened through Excel automation as the program opens it; gives its sheet.</summary>
    Private Function OpenTemplate(ByVal kind As String, ByVal sheetName As String, ByRef book As Object) As Object
        ' The template is copied to a GUID-named file, so the program's template is never changed.
        ' Excel is created by late binding, and the workbook is passed back through book so the
        ' caller can save and close it.
        Dim copy As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xlsx")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "原紙", "調査報告書改定様式_" & kind & ".xlsx"), copy)
        Dim app As Object = CreateObject("Excel.Application")
        book = app.Workbooks.Open(Filename:=copy)
        Return book.Worksheets(sheetName)
    End Function

    Private Function SaveAndRead(ByVal book As Object) As XLWorkbook
        ' The full name is read before Close, because the closed workbook can no longer be
        ' queried. ClosedXML then reads the file that Excel saved.
        Dim name As String = book.FullName
        book.Save()
        book.Close()
        Return New XLWorkbook(name)
    End Function

    <Fact>
    Public Sub TheCellWriterRaisesTheRowToFitItsMergedCellButNeverLowersIt()
        Dim book As Object = Nothing
        Dim sheet As Object = OpenTemplate("土地", "土地", book)
        ' M28:AO28 is 29 columns of 1.75 characters; at font size 10, 100 full-width characters wrap to three lines of 11.25 points.
        Sub_EXCELCell(sheet, 28, 13, StrDup(100, "あ"))
        ' The vbCr splits the text into two lines, giving 4.5 + 2 × 11.25 = 27 points.
        Sub_EXCELCell(sheet, 29, 13, "一行目" & vbCr & "二行目")
        ' A row already taller than the text needs keeps its 100 points.
        sheet.Rows(30).RowHeight = 100
        Sub_EXCELCell(sheet, 30, 13, "短い")
        ' With a last argument of 1, the text is written in full but the row keeps the template's
        ' 13.5 points.
        Sub_EXCELCell(sheet, 31, 13, StrDup(120, "あ"), 1)
        ' The text needs more height than a row can have, so the height is capped at 409.5 points,
        ' Excel's maximum row height.
        Sub_EXCELCell(sheet, 32, 13, StrDup(5000, "あ"))
        ' At font size 12 the same text wraps to three lines of 12 points.
        sheet.Cells(34, 13).Font.Size = 12
        Sub_EXCELCell(sheet, 34, 13, StrDup(100, "あ"))
        Using written As XLWorkbook = SaveAndRead(book)
            Dim ws As IXLWorksheet = written.Worksheet("土地")
            ' Each expected height is 4.5 plus lines × line height, so three lines at 11.25 points
            ' give 38.25.
            Assert.Equal(4.5 + 3 * 11.25, ws.Row(28).Height)
            Assert.Equal(4.5 + 2 * 11.25, ws.Row(29).Height)
            Assert.Equal(100, ws.Row(30).Height)
            Assert.Equal(13.5, ws.Row(31).Height)
            Assert.Equal(StrDup(120, "あ"), ws.Cell(31, 13).GetString())
            Assert.Equal(409.5, ws.Row(32).Height)
            Assert.Equal(4.5 + 3 * 12, ws.Row(34).Height)
        End Using
    End Sub

    <Fact>
    Public Sub TheBorderWriterDrawsTheTopOrBottomEdgeOfTheRange()
        Dim book As Object = Nothing
        Dim sheet As Object = OpenTemplate("普通建物", "普通建物", book)
        Using frm As New frm調査報告書_建物
            ' The range is rows 20 to 22 and columns 2 to 41. Edge 9 is xlEdgeBottom with weight
            ' -4138 (xlMedium), and edge 8 is xlEdgeTop with weight 2 (xlThin), both with line
            ' style 1 (xlContinuous). Only the outer edge is drawn, on row 22 or row 20.
            CallPrivate(frm, "Sub_ExcelBorder", sheet, 20, 2, 22, 41, 9, 1, -4138)
            CallPrivate(frm, "Sub_ExcelBorder", sheet, 20, 2, 22, 41, 8, 1, 2)
        End Using
        Using written As XLWorkbook = SaveAndRead(book)
            Dim ws As IXLWorksheet = written.Worksheet("普通建物")
            Assert.Equal(XLBorderStyleValues.Medium, ws.Cell(22, 41).Style.Border.BottomBorder)
            Assert.Equal(XLBorderStyleValues.None, ws.Cell(20, 41).Style.Border.BottomBorder)
            Assert.Equal(XLBorderStyleValues.Thin, ws.Cell(20, 2).Style.Border.TopBorder)
            Assert.Equal(XLBorderStyleValues.None, ws.Cell(22, 2).Style.Border.TopBorder)
        End Using
    End Sub

    <Fact>
    Public Sub APictureIsFittedIntoItsCellsKeepingItsShapeAndCentred()
        Dim image As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        ' The bitmap is 400 by 100, four times as wide as tall.
        Using bmp As New Drawing.Bitmap(400, 100)
            bmp.Save(image, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim book As Object = Nothing
        Dim sheet As Object = OpenTemplate("土地", "土地", book)
        ' Rows 5-7 (40.5 points, less a 2-point margin) by columns C-Q (15 columns of 12.75 points).
        Sub_Excel画像挿入2(sheet, 5, 3, 3, 15, image, 0)
        ' A missing image file inserts nothing, so the sheet ends with exactly one picture.
        Sub_Excel画像挿入2(sheet, 10, 3, 3, 15, image & ".missing", 0)
        Using written As XLWorkbook = SaveAndRead(book)
            Dim pic As Drawings.IXLPicture = written.Worksheet("土地").Pictures.Single()
            ' Scaled to the height (38.5 points = 51 pixels), a quarter as high as wide, moved right by half the space left (18.6 points, into D).
            Assert.InRange(pic.Height, 50, 52)
            Assert.InRange(pic.Width, 204, 206)
            Assert.Equal("D5", pic.TopLeftCell.Address.ToStringRelative())
        End Using
    End Sub

    <Fact>
    Public Sub PageBreaksUpToTheLastRowAreFixedAndThoseAfterItLeft()
        Dim book As Object = Nothing
        Dim sheet As Object = OpenTemplate("土地", "土地", book)
        ' The template's rows of 13.5 points make pages that begin at rows 59 and 117.
        Sub_Excel改ページ調整(sheet, 100)
        Using written As XLWorkbook = SaveAndRead(book)
            Assert.Equal(New Integer() {58}, written.Worksheet("土地").PageSetup.RowBreaks.ToArray())
        End Using
    End Sub

End Class
