Imports System.Reflection
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The building report (frm調査報告書_建物): opened on a saved report, a new report typed in, its chapters
''' edited with the input helpers its right-click menus open, photos, save and reopen, and the rules its
''' grid handlers rest on.
''' </summary>
<Collection("Program")>
Public Class BuildingReportTests

    ''' <summary>
    ''' The seven chapter grids, 01 to 07, whose editable cells the save-and-reopen test fills and
    ''' checks one by one.
    ''' </summary>
    Private Shared ReadOnly Grids As String() = {"spr報告書01_登記の目的", "spr報告書02_調査した建物", "spr報告書03_登記名義人等",
        "spr報告書04_登記原因", "spr報告書05_資料", "spr報告書06_資料分析", "spr報告書07_現地の状況"}

    ' ---- the form opens on a saved report ----

    <Fact>
    Public Sub OpensOnASavedReportAndShowsWhatItsLoaderRead()
        UseDatabaseWithPerson()
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (1, '0000042', '', '建物', '倉庫新築', '', '')")
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (1, '0000042', 2, '所在', 1, '中央区一丁目１番地')")
        ' The place in column 1 of row 0 comes from the detail row with 章 2, 項目 所在 and 行番号 1, and
        ' the title box from the ledger row; both must show after the form is opened on number
        ' 0000042.
        Using frm = OpenReport(Of frm調査報告書_建物)("0000042")
            Assert.Equal("中央区一丁目１番地", Grid(frm, "spr報告書02_調査した建物").Cells(0, 1).Text)
            Assert.Equal("倉庫新築", Ctl(Of TextBox)(frm, "txtタイトル").Text)
        End Using
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub EveryEditableCellIsSavedAndReadBackWhenTheReportIsReopened()
        Dim number As String
        Dim typed As New Dictionary(Of String, String)
        ' With no number a fresh report is opened; its number is kept so that the second form can
        ' reopen the same report.
        Using frm = OpenReport(Of frm調査報告書_建物)()
            number = frm.G_報告書番号
            For Each name In Grids
                Dim sh = Grid(frm, name)
                For Each t In EditableCells(sh)
                    If name = "spr報告書02_調査した建物" AndAlso t.Item2 = 2 Then Continue For ' 同上 is not saved
                    ' Each text cell gets a value naming its place, so row 3 column 4 holds
                    ' "v3_4", and a value read back into the wrong cell shows where it came from;
                    ' Item3 marks a check cell, which gets True instead.
                    Dim v As String = If(t.Item3, "True", "v" & t.Item1 & "_" & t.Item2)
                    If t.Item3 Then sh.Cells(t.Item1, t.Item2).Value = True Else sh.Cells(t.Item1, t.Item2).Text = v
                    typed(name & " " & t.Item1 & "," & t.Item2) = v
                Next
            Next
            Ctl(Of CheckBox)(frm, "chk09_調査図_別紙のとおり").Checked = True
            Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text = "特記事項あり"
            ' Saving must show exactly one message, which the OK answer closes.
            Assert.Equal({"登録しました"}, Click(frm, "cmd登録", "OK"))
        End Using
        Using frm = OpenReport(Of frm調査報告書_建物)(number)
            Dim lost As New List(Of String)
            For Each kv In typed
                ' A key of the form "grid row,col" splits on the space and the comma into grid
                ' name, row and column; none of the grid names holds either character.
                Dim parts = kv.Key.Split(" "c, ","c)
                Dim cell = Grid(frm, parts(0)).Cells(CInt(parts(1)), CInt(parts(2)))
                ' A check cell may read back Nothing, which is taken as False before it is
                ' compared with "True".
                Dim now As String = If(kv.Value = "True", CBool(If(cell.Value, False)).ToString, cell.Text)
                If now <> kv.Value Then lost.Add(kv.Key & "=" & now)
            Next
            ' Collecting every lost cell and comparing the joined text with empty lets one failure
            ' list all of them, not only the first.
            Assert.Equal("", String.Join(" ", lost))
            Assert.True(Ctl(Of CheckBox)(frm, "chk09_調査図_別紙のとおり").Checked)
            Assert.Equal("特記事項あり", Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ANewReportIsNumberedAndStartsWithThreeHoldersAndTheThreeSiteItems()
        UseDatabaseWithPerson()
        ' Report numbers are the two-digit year followed by a five-digit serial: with the year's
        ' digits yy, the stored yy00007 makes the new report yy00008. The stored report is a land
        ' one, so the serial is counted across report kinds.
        Dim year As String = (Today.Year Mod 100).ToString("00")
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (1, '" & year & "00007', '', '土地', '', '', '')")
        Using frm = OpenReport(Of frm調査報告書_建物)("")
            Assert.Equal(year & "00008", Ctl(Of TextBox)(frm, "txt報告書番号").Text)
            Dim holders = Grid(frm, "spr報告書03_登記名義人等")
            ' Holders take six rows each; column 0 of each block's first row must read 1, 2 and 3.
            Assert.Equal({"1", "2", "3"}, Enumerable.Range(0, holders.RowCount \ 6).Select(Function(i) holders.GetText(i * 6, 0)))
            Dim sh = Grid(frm, "spr報告書07_現地の状況")
            ' Column 0 of chapter 7 gives each row's site item; reading 1, 2, 3 after Distinct
            ' means all three items are present, in that order.
            Assert.Equal({"1", "2", "3"}, Enumerable.Range(0, sh.RowCount).Select(Function(r) sh.GetText(r, 0)).Distinct())
        End Using
    End Sub

    <Fact>
    Public Sub RowsAddedToChapters1And2AreSavedAndReopened()
        Dim number As String
        Using frm = OpenReport(Of frm調査報告書_建物)()
            number = frm.G_報告書番号
            Ctl(Of Button)(frm, "cmd行追加01_登記の目的").PerformClick()
            Dim purposes = Grid(frm, "spr報告書01_登記の目的")
            ' Chapter 1 takes two rows per purpose, so one added purpose makes eight rows: its
            ' code goes in column 0 of row 6 and its text in column 8 of row 7.
            Assert.Equal(8, purposes.RowCount)
            purposes.Cells(6, 0).Text = "A004"
            purposes.Cells(7, 8).Text = "附属建物新築"
            ' The chapter 2 row insert comes from the right-click menu of row 0, column 1; the
            ' grid must then have six rows, and the last two of them are filled.
            MenuClick(frm, "spr報告書02_調査した建物", 0, 1, "行挿入")
            Dim buildings = Grid(frm, "spr報告書02_調査した建物")
            Assert.Equal(6, buildings.RowCount)
            buildings.Cells(4, 3).Text = "１２番"
            buildings.Cells(5, 3).Text = "１２番の２"
            Click(frm, "cmd登録", "OK")
        End Using
        Using frm = OpenReport(Of frm調査報告書_建物)(number)
            Dim purposes = Grid(frm, "spr報告書01_登記の目的")
            Assert.Equal({"A004", "附属建物新築"}, {purposes.Cells(6, 0).Text, purposes.Cells(7, 8).Text})
            Dim buildings = Grid(frm, "spr報告書02_調査した建物")
            ' The reopened grid keeps the six saved rows rather than its default count.
            Assert.Equal(6, buildings.RowCount)
            Assert.Equal({"１２番", "１２番の２"}, {buildings.Cells(4, 3).Text, buildings.Cells(5, 3).Text})
        End Using
    End Sub

    <Fact>
    Public Sub TheLotNumberHelperWritesTheHouseNumber()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            ' The first lambda drives the dialog of the given type, and the second opens it, here
            ' through the column 3 menu.
            WithDialog(Of frm入力補助住所)(
                Sub(d)
                    Ctl(Of TextBox)(d, "txt補助").Text = "１２３番４"
                    Ctl(Of Button)(d, "cmd決定").PerformClick()
                End Sub,
                Sub() MenuClick(frm, "spr報告書02_調査した建物", 0, 3, "家屋番号入力"))
            ' The text typed into the helper goes unchanged into column 3, the house number.
            Assert.Equal("１２３番４", Grid(frm, "spr報告書02_調査した建物").Cells(0, 3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheCalendarWritesTheCauseDate()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            WithDialog(Of frm入力補助日付)(
                Sub(d)
                    Ctl(Of Button)(d, "cmd本日").PerformClick()
                    Ctl(Of Button)(d, "cmd決定").PerformClick()
                End Sub,
                Sub() MenuClick(frm, "spr報告書04_登記原因", 0, 1, "カレンダー入力"))
            ' The cause date is written in era form with year, month and day free of leading
            ' zeros, unlike the two-digit form used for photo dates.
            Assert.Equal(Today.ToString("ggy年M月d日", EraDates), Grid(frm, "spr報告書04_登記原因").Cells(0, 1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ThePhotoButtonOfChapter7SavesTheReportOpensItsPhotosAndSetsTheirDatesAtOnce()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            Dim number = frm.G_報告書番号
            ' A new folder for each run keeps photos from other runs out of the count.
            Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "建物写真" & Guid.NewGuid().ToString("N"))
            Fun_設定値保存("報告書保存先", folder)
            Dim sh = Grid(frm, "spr報告書07_現地の状況")
            ' This is the row of site item 3, sub-item 32 in chapter 7; its column 2 gives the row
            ' number that the photo record is stored under.
            Dim row = Enumerable.Range(0, sh.RowCount).First(Function(r) sh.GetText(r, 0) = "3" AndAlso sh.GetText(r, 1) = "32")
            ' Photos are stored under the save folder, then the qualified person's folder, the
            ' report number and the chapter.
            Dim photos = IO.Path.Combine(folder, "01山田太郎", number, "7")
            IO.Directory.CreateDirectory(photos)
            Using bmp As New Drawing.Bitmap(16, 16)
                bmp.Save(IO.Path.Combine(photos, "a.png"), Drawing.Imaging.ImageFormat.Png)
            End Using
            ' The stored photo starts with an older date, so the later check proves that the batch
            ' setting overwrote it.
            Fun_ExcuteNonQuery("INSERT INTO 調査報告書画像情報 (ID, 報告書番号, 章, 行番号, 表示順, ファイル名, 撮影年月日) VALUES (1, '" & number & "', 7, " & sh.GetText(row, 2) & ", 1, 'a.png', '令和05年01月01日')")
            Dim messages As List(Of String) = Nothing
            ' The photo button opens frm画像登録; inside it the batch dialog is opened and confirmed,
            ' with Yes answering its question and OK its result message.
            WithDialog(Of frm画像登録)(
                Sub(d)
                    Ctl(Of Control)(d, "imd撮影年月日").Text = "令和06年04月01日"
                    messages = Answering("Yes",
                        Sub()
                            WithDialog(Of frm撮影年月日一括設定)(Sub(b) Ctl(Of Button)(b, "cmd決定").PerformClick(), Sub() Ctl(Of Button)(d, "cmd一括設定").PerformClick())
                            ' Closing the photo window lets the cell button's handler return and
                            ' update the caption.
                            d.Close()
                        End Sub, "OK")
                End Sub,
                Sub() CellButton(frm, "spr報告書07_現地の状況", row, 11))
            ' Deleting the folder before the asserts removes it even when one of them fails.
            IO.Directory.Delete(folder, True)
            ' The button caption counts the photos of the row.
            Assert.Equal("1ファイル", DirectCast(sh.Cells(row, 11).CellType, CellType.ButtonCellType).Text)
            ' The photo button saved the report first: the ledger holds one row for the new number
            ' without any click on 登録.
            Assert.Equal(1, Fun_GetTableDataMDB("SELECT * FROM 調査報告書台帳 WHERE 報告書番号 = '" & number & "'").Rows.Count)
            Assert.Contains("撮影年月日を変更しました", messages)
            Assert.Equal("令和06年04月01日", Fun_GetTableDataMDB("SELECT 撮影年月日 FROM 調査報告書画像情報 WHERE 報告書番号 = '" & number & "'").Rows(0)(0).ToString)
        End Using
    End Sub

    ' ---- rules the handlers rest on ----

    <Fact>
    Public Sub EachColumnOfChapter2OffersItsOwnHelper()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            ' texts(c) lists the right-click menu items of row 0, column c, of chapter 2.
            Dim texts = Function(c As Integer) RightClick(frm, "spr報告書02_調査した建物", 0, c).Select(Function(i) i.Text).ToList()
            Assert.Contains("所在入力", texts(1))
            Assert.Contains("家屋番号入力", texts(3))
            Assert.Contains("構造入力", texts(6))
            Assert.Contains("床面積入力", texts(8))
            ' Column 2 holds the same-as-above button and offers no copy item.
            Assert.DoesNotContain("コピー", texts(2))
            ' The row insert and row delete items close column 5's menu.
            Assert.Equal({"行挿入", "行削除"}, texts(5).Skip(texts(5).Count - 2))
        End Using
    End Sub

    <Fact>
    Public Sub TheFloorAreaHelperIsGivenTheFloorsAlreadyInTheRow()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            Dim g = Grid(frm, "spr報告書02_調査した建物")
            ' Floors and areas hold one line per floor, separated by CrLf.
            g.Cells(0, 7).Text = "1階" & vbCrLf & "2階"
            g.Cells(0, 8).Text = "60.00" & vbCrLf & "40.00"
            Dim given As String = Nothing
            WithDialog(Of frm入力補助床面積)(
                Sub(d)
                    given = G_貼付文字列
                    Ctl(Of Button)(d, "btn決定").PerformClick()
                End Sub,
                Sub() MenuClick(frm, "spr報告書02_調査した建物", 0, 7, "床面積入力"))
            ' The helper receives each floor and its area joined by a tab, with the pairs joined
            ' by a full-width space; this is the same form that frm入力補助床面積 returns in
            ' HelperFormsTests.
            Assert.Equal("1階" & vbTab & "60.00　2階" & vbTab & "40.00", given)
        End Using
    End Sub

    <Fact>
    Public Sub APurposeInsertedAboveAnotherTakesTwoSpannedRows()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            Dim sh = Grid(frm, "spr報告書01_登記の目的")
            sh.Cells(2, 0).Text = "A002"
            ' Row 3 is the second row of the purpose at rows 2 and 3; inserting there puts an
            ' empty purpose at rows 2 and 3 and pushes A002 down to row 4, so six rows become
            ' eight.
            MenuClick(frm, "spr報告書01_登記の目的", 3, 8, "行挿入")
            Assert.Equal(8, sh.RowCount)
            Assert.Equal({"", "A002"}, {sh.Cells(2, 0).Text, sh.Cells(4, 0).Text})
            ' The new purpose's row header and code cell each span its two rows.
            Assert.Equal({2, 2}, {sh.RowHeader.Cells(2, 0).RowSpan, sh.Cells(2, 0).RowSpan})

            ' Deleting at row 2 removes the whole two-row purpose, so A002 returns to row 2.
            MenuClick(frm, "spr報告書01_登記の目的", 2, 0, "行削除")
            Assert.Equal(6, sh.RowCount)
            Assert.Equal("A002", sh.Cells(2, 0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AHolderDeletedTakesItsSixRowsAndTheOthersAreRenumbered()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            Dim sh = Grid(frm, "spr報告書03_登記名義人等")
            ' Rows 12 to 17 are the third holder; deleting the second holder from its row 8
            ' removes rows 6 to 11, so the third holder's row 14 becomes row 8, and 18 rows become
            ' 12.
            sh.Cells(14, 3).Text = "鈴木花子"
            MenuClick(frm, "spr報告書03_登記名義人等", 8, 3, "項目削除")
            Assert.Equal(12, sh.RowCount)
            Assert.Equal("鈴木花子", sh.Cells(8, 3).Text)
            ' Row 11 now lies in the second block and reads 2.
            Assert.Equal({"1", "2"}, {sh.GetText(0, 0), sh.GetText(11, 0)})
        End Using
    End Sub

    <Fact>
    Public Sub SameAsAboveCopiesThePlaceOfTheRowAbove()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            Dim sh = Grid(frm, "spr報告書02_調査した建物")
            sh.Cells(0, 1).Text = "千代田区丸の内一丁目"
            ' The button in column 2 of row 1 copies the place in column 1 of row 0.
            CellButton(frm, "spr報告書02_調査した建物", 1, 2)
            Assert.Equal("千代田区丸の内一丁目", sh.Cells(1, 1).Text)
            ' Row 0 has no row above it, so its button must leave the place as it is.
            CellButton(frm, "spr報告書02_調査した建物", 0, 2)
            Assert.Equal("千代田区丸の内一丁目", sh.Cells(0, 1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub SoleAndSharedOwnershipExcludeEachOther()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            Dim sh = Grid(frm, "spr報告書03_登記名義人等")
            ' On row 4, columns 3 and 5 exclude each other: setting column 5 clears column 3.
            CellButton(frm, "spr報告書03_登記名義人等", 4, 3)
            CellButton(frm, "spr報告書03_登記名義人等", 4, 5)
            Assert.Equal({False, True}, {CBool(sh.Cells(4, 3).Value), CBool(sh.Cells(4, 5).Value)})
            ' On row 3, columns 3 and 6 are not such a pair, so both stay set.
            CellButton(frm, "spr報告書03_登記名義人等", 3, 3)
            CellButton(frm, "spr報告書03_登記名義人等", 3, 6)
            Assert.Equal({True, True}, {CBool(sh.Cells(3, 3).Value), CBool(sh.Cells(3, 6).Value)})
        End Using
    End Sub

    <Fact>
    Public Sub ScrollingThePurposesNeverStopsInsideOne()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            ' Four added purposes make 14 rows, with each purpose starting at an even row.
            For i = 1 To 4
                Ctl(Of Button)(frm, "cmd行追加01_登記の目的").PerformClick()
            Next
            Dim s = Spr(frm, "spr報告書01_登記の目的")
            ' A top row inside a purpose moves to a purpose's first row: scrolling down from 0 to
            ' 3 lands on 4, and scrolling up from 4 to 1 lands on 0.
            s.SetViewportTopRow(0, 3)
            Assert.Equal(4, s.GetViewportTopRow(0, 0))
            s.SetViewportTopRow(0, 1)
            Assert.Equal(0, s.GetViewportTopRow(0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AnEditedNameCellGrowsWithItsLinesAndAltEnterBreaksTheLine()
        Using frm = OpenReport(Of frm調査報告書_建物)()
            Dim s = Spr(frm, "spr報告書03_登記名義人等")
            ' Row 2, column 3 of chapter 3 is a name cell.
            s.Sheets(0).SetActiveCell(2, 3)
            s.EditMode = True
            Dim ed = DirectCast(s.EditingControl, CellType.GeneralEditor)
            ed.Text = "山田太郎" : ed.SelectionStart = 2
            ' Alt+Enter is sent straight to the editor's key handler; with the caret at 2 it
            ' breaks the text into two lines.
            CallPrivate(ed, "OnKeyDown", New KeyEventArgs(Keys.Enter Or Keys.Alt))
            Assert.Equal("山田" & vbCrLf & "太郎", ed.Text)
            s.EditMode = False
            ' Leaving edit mode makes the row taller than 21 so that it fits both lines.
            Assert.True(s.Sheets(0).Rows(2).Height > 21)
        End Using
    End Sub

End Class
