Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The unit-building report (frm調査報告書_区分建物): a new report, its chapters edited with the
''' input helpers its right-click menus and buttons open, photos, save and reopen.
''' </summary>
<Collection("Program")>
Public Class UnitReportTests

    ''' <summary>
    ''' The nine grids of the unit-building form whose editable cells the save-and-reopen test
    ''' fills; a grid not named here is not checked.
    ''' </summary>
    Private Shared ReadOnly Grids As String() = {"spr報告書01_登記の目的", "spr報告書02_一棟の建物の形態", "spr報告書02_建物敷地",
        "spr報告書02_専有部分", "spr報告書03_登記名義人等", "spr報告書04_登記原因", "spr報告書05_資料", "spr報告書06_分析", "spr報告書07_現地の状況"}

    ' ---- the form opens on a saved report ----

    <Fact>
    Public Sub OpensOnASavedReportAndShowsWhatItsLoaderRead()
        UseDatabaseWithPerson()
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (1, '0000042', '', '区分建物', '駅前マンション', '', '')")
        ' One detail row of chapter 2, item 一棟_所在, row 1, is all the loader has to read for this
        ' report.
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (1, '0000042', 2, '一棟_所在', 1, '中央区一丁目１番地')")
        Using frm = OpenReport(Of frm調査報告書_区分建物)("0000042")
            ' The loader places that item in row 2, column 5 of the building-form grid.
            Assert.Equal("中央区一丁目１番地", Grid(frm, "spr報告書02_一棟の建物の形態").Cells(2, 5).Text)
            Assert.Equal("駅前マンション", Ctl(Of TextBox)(frm, "txtタイトル").Text)
        End Using
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub ANewReportIsNumberedAndGetsTheFourItemsOfChapter7()
        UseDatabaseWithPerson()
        Dim year As String = Today.ToString("yy")
        ' An existing report numbered with this year's two digits and 00007, of another kind,
        ' makes the new report take the next number: for a year yy, yy00007 gives yy00008, so
        ' numbering runs across kinds.
        Fun_ExcuteNonQuery("INSERT INTO 調査報告書台帳 (ID, 報告書番号, 報告年月日, 種類, タイトル, 所在, 地番家屋番号) VALUES (1, '" & year & "00007', '', '土地', '', '', '')")
        Using frm = OpenReport(Of frm調査報告書_区分建物)("")
            Assert.Equal(year & "00008", Ctl(Of TextBox)(frm, "txt報告書番号").Text)
            Dim sh = Grid(frm, "spr報告書07_現地の状況")
            ' Column 0 of the chapter-7 grid holds each row's item number; its distinct values, in
            ' row order, must be exactly 1 to 4.
            Dim kinds = Enumerable.Range(0, sh.RowCount).Select(Function(r) sh.GetText(r, 0)).Distinct()
            Assert.Equal({"1", "2", "3", "4"}, kinds)
        End Using
    End Sub

    <Fact>
    Public Sub EveryEditableCellIsSavedAndReadBackWhenTheReportIsReopened()
        Dim number As String
        Dim typed As New Dictionary(Of String, String)
        Using frm = OpenReport(Of frm調査報告書_区分建物)()
            number = frm.G_報告書番号
            For Each name In Grids
                Dim sh = Grid(frm, name)
                For Each t In EditableCells(sh)
                    ' Check-box cells get True and text cells a value unique to their place, such
                    ' as v3_5 for row 3, column 5, so a value read back into the wrong cell is
                    ' caught.
                    Dim v As String = If(t.Item3, "True", "v" & t.Item1 & "_" & t.Item2)
                    If t.Item3 Then sh.Cells(t.Item1, t.Item2).Value = True Else sh.Cells(t.Item1, t.Item2).Text = v
                    ' The key is the grid name, a space, then row and column joined by a comma,
                    ' which the split on reopen takes apart again.
                    typed(name & " " & t.Item1 & "," & t.Item2) = v
                Next
            Next
            Ctl(Of CheckBox)(frm, "chk09_調査図_別紙のとおり").Checked = True
            Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text = "特記事項あり"
            Assert.Equal({"登録しました"}, Click(frm, "cmd登録", "OK"))
        End Using
        Using frm = OpenReport(Of frm調査報告書_区分建物)(number)
            Dim lost As New List(Of String)
            For Each kv In typed
                Dim parts = kv.Key.Split(" "c, ","c)
                Dim cell = Grid(frm, parts(0)).Cells(CInt(parts(1)), CInt(parts(2)))
                ' An unset check-box cell has no Value, which counts as False.
                Dim now As String = If(kv.Value = "True", CBool(If(cell.Value, False)).ToString, cell.Text)
                If now <> kv.Value Then lost.Add(kv.Key)
            Next
            Assert.Empty(lost)
            ' Guards against EditableCells finding only a few cells, in which case an empty lost
            ' list would prove little.
            Assert.True(typed.Count > 500)
            Assert.True(Ctl(Of CheckBox)(frm, "chk09_調査図_別紙のとおり").Checked)
            Assert.Equal("特記事項あり", Ctl(Of TextBox)(frm, "txt08補足_特記事項").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RowsAddedToAChapterAreSavedAndReopened()
        Dim number As String
        Using frm = OpenReport(Of frm調査報告書_区分建物)()
            number = frm.G_報告書番号
            ' Typing the row count and pressing the reflect button grows the grid to six rows;
            ' rows 4 and 5 are the new ones filled below.
            Ctl(Of TextBox)(frm, "txt04登記原因行数").Text = "6"
            Click(frm, "cmd04登記原因行数反映")
            Dim sh = Grid(frm, "spr報告書04_登記原因")
            Assert.Equal(6, sh.RowCount)
            sh.Cells(4, 1).Text = "新築"
            sh.Cells(5, 1).Text = "増築"
            Click(frm, "cmd登録", "OK")
        End Using
        Using frm = OpenReport(Of frm調査報告書_区分建物)(number)
            Dim sh = Grid(frm, "spr報告書04_登記原因")
            Assert.Equal(6, sh.RowCount)
            Assert.Equal({"新築", "増築"}, {sh.Cells(4, 1).Text, sh.Cells(5, 1).Text})
        End Using
    End Sub

    <Fact>
    Public Sub ASiteItemInsertedBeforeAnotherTakesItsNumber()
        Using frm = OpenReport(Of frm調査報告書_区分建物)()
            Dim sh = Grid(frm, "spr報告書02_建物敷地")
            MenuClick(frm, "spr報告書02_建物敷地", 13, 7, "項目挿入")
            ' Items start every 12 rows, at rows 1, 13, 25 and 37; after inserting at row 13 the
            ' items still read 1 to 4 in order, so the new item is number 2 and the old ones move
            ' down.
            Assert.Equal({"1", "2", "3", "4"}, {1, 13, 25, 37}.Select(Function(r) sh.GetText(r, 0)))
        End Using
    End Sub

    <Fact>
    Public Sub AltEnterWhileEditingTheRegistrationPurposeLeavesTheCellAsItIs()
        Using frm = OpenReport(Of frm調査報告書_区分建物)()
            Dim s = Spr(frm, "spr報告書01_登記の目的")
            s.Sheets(0).SetActiveCell(4, 2)
            s.EditMode = True
            s.EditingControl.Text = "新築"
            ' Alt+Enter reaches the editing control as a key-down while the cell is in edit mode;
            ' the typed text must stay as it was.
            CallPrivate(s.EditingControl, "OnKeyDown", New KeyEventArgs(Keys.Enter Or Keys.Alt))
            Assert.Equal("新築", s.EditingControl.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PhotosOfChapter9AreRegisteredThroughTheImageWindowAndCounted()
        Using frm = OpenReport(Of frm調査報告書_区分建物)()
            ' Registering first puts the report's number in the database, and the photo row
            ' inserted while the image window is open uses that number with chapter 9.
            Click(frm, "cmd登録", "OK")
            Dim opened As Boolean = WithDialog(Of frm画像登録)(
                Sub(d)
                    Fun_ExcuteNonQuery("INSERT INTO 調査報告書画像情報 (ID, 報告書番号, 章, 行番号, 表示順, ファイル名) VALUES (1, '" & frm.G_報告書番号 & "', 9, 0, 1, 'a.jpg')")
                    Ctl(Of Button)(d, "cmd閉じる").PerformClick()
                End Sub,
                Sub() Click(frm, "cmd画像登録09"))
            Assert.True(opened)
            ' After the image window closes, the button caption shows the count of chapter 9's
            ' photos, here one file.
            Assert.Equal("画像登録（1ファイル）", Ctl(Of Button)(frm, "cmd画像登録09").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheCalendarWritesTheCauseDate()
        Using frm = OpenReport(Of frm調査報告書_区分建物)()
            WithDialog(Of frm入力補助日付)(
                Sub(d)
                    Ctl(Of Button)(d, "cmd本日").PerformClick()
                    Ctl(Of Button)(d, "cmd決定").PerformClick()
                End Sub,
                Sub() MenuClick(frm, "spr報告書02_一棟の建物の形態", 8, 6, "カレンダー入力"))
            ' The calendar writes today in the Japanese era without zero padding, as the format
            ' ggy年M月d日 with EraDates gives.
            Assert.Equal(Today.ToString("ggy年M月d日", EraDates), Grid(frm, "spr報告書02_一棟の建物の形態").Cells(8, 6).Text)
        End Using
    End Sub

End Class
