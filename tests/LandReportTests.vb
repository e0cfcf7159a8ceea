Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The land report (frm調査報告書_土地): typed in, saved, reopened, its photos and input helpers,
''' and the rules its grid handlers rest on.
''' </summary>
<Collection("Program")>
Public Class LandReportTests

    ''' <summary>
    ''' Column indexes on the first sheet of grid spr報告書02. Column 2 has no constant here, and the
    ''' Enter test expects the cursor to move from column 1 straight to column 3.
    ''' </summary>
    Private Const COL_所在 As Integer = 1, COL_地番 As Integer = 3, COL_地目 As Integer = 4, COL_地積 As Integer = 5

    ''' <summary>Types text into a cell as a user does: the editor opens, takes the text and closes.</summary>
    Private Sub TypeInto(ByVal spr As FpSpread, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        ' The active cell has to be set first, because EditMode opens the editor on the active
        ' cell. Turning EditMode off again ends the edit, so the text is committed to the cell in
        ' the same way as a user's typing.
        spr.Sheets(0).SetActiveCell(row, col)
        spr.EditMode = True
        spr.EditingControl.Text = text
        spr.EditMode = False
    End Sub

    ''' <summary>
    ''' OnKeyDown raises the control's KeyDown event, so the form's key handling runs even though
    ''' the grid has no focus.
    ''' </summary>
    Private Sub PressKey(ByVal spr As FpSpread, ByVal key As Keys)
        CallPrivate(spr, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    <Fact>
    Public Sub ANewReportTypedInIsSavedAndReopenedWithTheSameValues()
        ' The number is declared outside the first Using block so that the second block can reopen
        ' the saved report by it.
        Dim number As String
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            number = Ctl(Of TextBox)(frm, "txt報告書番号").Text
            ' A new report already has a seven-digit number before anything is typed. The last
            ' test shows that registration refuses any other length.
            Assert.Equal(7, number.Length)

            Dim spr02 As FpSpread = Spr(frm, "spr報告書02")
            Click(frm, "cmd行追加02", "OK")
            ' The row count is read after the added row, so rows - 1 is the new last row and row 0
            ' is the original first row. Both an original row and an added row must survive the
            ' save.
            Dim rows As Integer = spr02.Sheets(0).RowCount
            TypeInto(spr02, 0, COL_所在, "横浜市中区本町一丁目")
            TypeInto(spr02, 0, COL_地番, "12番3")
            TypeInto(spr02, rows - 1, COL_所在, "横浜市中区本町二丁目")
            TypeInto(spr02, rows - 1, COL_地積, "123.45")
            TypeInto(Spr(frm, "spr報告書04"), 0, 3, "売買")
            ' This value is set directly on the sheet instead of through the editor, so the saved
            ' value is the cell's own value.
            Grid(frm, "spr報告書01").Cells(0, 2).Value = True
            Ctl(Of TextBox)(frm, "txtその他事項").Text = "特になし"

            ' Click returns the messages that were shown, each answered with OK. Exactly one
            ' message, the registration notice, must appear.
            Assert.Equal({"登録しました"}, Click(frm, "cmd登録", "OK"))
        End Using

        ' Reopening by number loads the report from the database, so every assertion below reads
        ' loaded values, not the values typed above.
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)(number)
            Dim sheet02 As SheetView = Grid(frm, "spr報告書02")
            Dim rows As Integer = sheet02.RowCount
            Assert.Equal("横浜市中区本町一丁目", sheet02.Cells(0, COL_所在).Text)
            Assert.Equal("12番3", sheet02.Cells(0, COL_地番).Text)
            Assert.Equal("横浜市中区本町二丁目", sheet02.Cells(rows - 1, COL_所在).Text)
            Assert.Equal("123.45", sheet02.Cells(rows - 1, COL_地積).Text)
            Assert.Equal("売買", Grid(frm, "spr報告書04").Cells(0, 3).Text)
            Assert.Equal(True, Grid(frm, "spr報告書01").Cells(0, 2).Value)
            Assert.Equal("特になし", Ctl(Of TextBox)(frm, "txtその他事項").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheImageButtonSavesTheReportAndShowsTheNumberOfFilesRegistered()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            ' The form's report number keys both the image row inserted inside the dialog and the
            ' ledger query below.
            Dim number As String = frm.G_報告書番号
            Dim cmd As Button = OnTab(Of Button)(frm, "cmd画像登録11")
            ' While the image dialog is open, one image row for chapter 11 of this report is
            ' written and the dialog is closed, as though a user had registered one file.
            WithDialog(Of frm画像登録)(
                       Sub(dlg)
                           Fun_ExcuteNonQuery("INSERT INTO 調査報告書画像情報 (ID, 報告書番号, 章, 行番号, 表示順) VALUES (1, '" & number & "', 11, 0, 1)")
                           dlg.Close()
                       End Sub,
                       Sub() cmd.PerformClick())

            ' After the dialog closes, the caption counts that chapter's image rows: one row gives
            ' one file. The single ledger row shows that the report was also saved.
            Assert.Equal("画像登録（1ファイル）", cmd.Text)
            Assert.Equal(1, Fun_GetTableDataMDB("SELECT * FROM 調査報告書台帳 WHERE 報告書番号 = '" & number & "'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheAreaHelperWritesItsNumberIntoTheActiveCell()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            Dim spr02 As FpSpread = Spr(frm, "spr報告書02")
            spr02.Sheets(0).SetActiveCell(0, COL_地積)
            ' Opening and closing the editor on the area cell leaves it as the cell the helper
            ' writes into. The menu handler is then called with no sender.
            spr02.EditMode = True
            spr02.EditMode = False
            WithDialog(Of frm入力補助数字)(
                       Sub(dlg)
                           Ctl(Of TextBox)(dlg, "txt補助").Text = "250.5"
                           Ctl(Of Button)(dlg, "cmd決定").PerformClick()
                       End Sub,
                       Sub() CallPrivate(frm, "mnu地積入力_Click", Nothing, EventArgs.Empty))

            ' The helper's number arrives as the text 250.5, unchanged.
            Assert.Equal("250.5", spr02.Sheets(0).Cells(0, COL_地積).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterLeavesACellForTheNextOpenOneAndSetsItsInputMode()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            Dim spr02 As FpSpread = Spr(frm, "spr報告書02")
            spr02.Sheets(0).SetActiveCell(0, COL_所在)

            ' Each Enter moves to the next input column and sets the grid's IME mode for that
            ' column: Off for 地番 and Hiragana for 地目.
            PressKey(spr02, Keys.Enter)
            Assert.Equal(COL_地番, spr02.Sheets(0).ActiveColumnIndex)   ' 同上 is passed over
            Assert.Equal(ImeMode.Off, spr02.ImeMode)

            PressKey(spr02, Keys.Enter)
            Assert.Equal(COL_地目, spr02.Sheets(0).ActiveColumnIndex)
            Assert.Equal(ImeMode.Hiragana, spr02.ImeMode)
        End Using
    End Sub

    <Fact>
    Public Sub AnEditMarksTheReportChangedSoThatClosingAsksToSave()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            ' An untouched report closes without asking anything and is disposed.
            Dim messages As List(Of String) = Answering("Cancel", Sub() frm.Close())
            Assert.Empty(messages)
            Assert.True(frm.IsDisposed)
        End Using

        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            ' Typing one cell marks the report as changed. Closing then asks whether to save, and
            ' answering Cancel keeps the form open.
            TypeInto(Spr(frm, "spr報告書06"), 0, 1, "12番3")
            Dim messages As List(Of String) = Answering("Cancel", Sub() frm.Close())
            Assert.Equal({"報告書番号" & frm.G_報告書番号 & "は変更されています。保存しますか？"}, messages)
            Assert.True(frm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ARowIsAddedAndRemovedThroughTheGridsMenu()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            Dim sheet As SheetView = Grid(frm, "spr報告書06")
            Dim rows As Integer = sheet.RowCount
            TypeInto(Spr(frm, "spr報告書06"), 0, 1, "1番")
            Click(frm, "cmd行追加06", "OK")
            Assert.Equal(rows + 1, sheet.RowCount)
            ' The new row is appended at index rows, the end of the sheet, and it is blank rather
            ' than a copy of the row that was typed into.
            Assert.Equal("", sheet.Cells(rows, 1).Text)

            ' The editor of a cell sets the grid the menu works on.
            TypeInto(Spr(frm, "spr報告書06"), 0, 1, "1番")
            ' The delete item is reached through its property getter. Clicking it brings the row
            ' count back to its start and removes row 0's text.
            DirectCast(CallPrivate(frm, "get_mnu行削除"), ToolStripMenuItem).PerformClick()
            Assert.Equal(rows, sheet.RowCount)
            Assert.NotEqual("1番", sheet.Cells(0, 1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckingADocumentNumbersItAndUncheckingClosesTheGap()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            Dim spr05 As FpSpread = Spr(frm, "spr報告書05")
            ' Space on column 2 checks a row. Checked rows are numbered in column 1 in row order,
            ' so rows 0, 3 and 7 get 1, 2 and 3.
            For Each row As Integer In {0, 3, 7}
                spr05.Sheets(0).SetActiveCell(row, 2)
                PressKey(spr05, Keys.Space)
            Next
            Assert.Equal({"1", "2", "3"}, {0, 3, 7}.Select(Function(r) spr05.Sheets(0).Cells(r, 1).Text))

            spr05.Sheets(0).SetActiveCell(3, 2)
            ' Unchecking row 3 clears its number, and row 7 drops from 3 to 2, so the numbers stay
            ' consecutive.
            PressKey(spr05, Keys.Space)
            Assert.Equal({"1", "", "2"}, {0, 3, 7}.Select(Function(r) spr05.Sheets(0).Cells(r, 1).Text))
        End Using
    End Sub

    <Fact>
    Public Sub AReportNumberShorterThanSevenDigitsIsRefused()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            Ctl(Of TextBox)(frm, "txt報告書番号").Text = "123"
            Assert.Equal({"報告書番号は7桁で入力してください"}, Click(frm, "cmd登録", "OK"))
            ' With the short number, the ledger query returns Nothing, which this test takes as
            ' proof that nothing was stored.
            Assert.Null(Fun_GetTableDataMDB("SELECT * FROM 調査報告書台帳"))
        End Using
    End Sub

End Class
