Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' The photo windows (frm画像登録, frm撮影年月日一括設定) and the input helpers the report forms open:
''' date, number keypad, tolerance, sentence library, structure and floor area.
''' </summary>
<Collection("Program")>
Public Class HelperFormsTests

    ''' <summary>Runs action while the program's file dialog, when it opens, takes fileNames and Open.
    ''' The dialog is given a second first: Mono's file dialog hangs when closed while it still
    ''' draws the thumbnails of the folder.</summary>
    Private Shared Sub Choosing(ByVal fileNames As String, ByVal action As Action)
        ' The WinForms timer ticks on the UI thread, so it still runs while the modal dialog's
        ' message loop keeps action from returning; it looks for the dialog once a second.
        Using timer As New Timer With {.Interval = 1000}
            AddHandler timer.Tick,
                Sub()
                    For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        ' Only the visible file dialog, found by its type name, is handled; all
                        ' other open forms are passed over.
                        If frm.GetType().FullName <> "System.Windows.Forms.CommonDialog+DialogForm" OrElse Not frm.Visible Then Continue For
                        ' The timer stops before the click so that no later tick handles the same
                        ' dialog again while it closes.
                        timer.Stop()
                        ' The file name box is the combo box that can be typed into; the drop-down
                        ' list one is passed over.
                        frm.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = fileNames
                        frm.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                    Next
                End Sub
            timer.Start()
            ' action opens the dialog and returns after Open is clicked; the Using block then
            ' disposes the timer.
            action()
        End Using
    End Sub

    ''' <summary>A folder holding small pictures of the given names.</summary>
    Private Shared Function PhotoFolder(ParamArray names() As String) As String
        ' Each call makes its own folder, so names never clash between tests.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "photos" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        For Each name As String In names
            ' Blank 60 by 40 images saved as PNG are enough for the photo window to load and list.
            Using bmp As New Drawing.Bitmap(60, 40)
                bmp.Save(IO.Path.Combine(dir, name), Drawing.Imaging.ImageFormat.Png)
            End Using
        Next
        Return dir
    End Function

    ''' <summary>
    ''' This holds the report save folder of the current photo test, which the tests read to find
    ''' the copied files.
    ''' </summary>
    Private Shared P_保存先 As String

    ''' <summary>A new database with one qualified person logged in, reports saved under a new folder;
    ''' frm画像登録's default instance is set to that person's report 2600001, chapter 7, row 3.</summary>
    Private Shared Function OpenPhotoWindow() As frm画像登録
        UseDatabaseWithPerson()
        P_保存先 = PhotoFolder()
        ' The 設定 row 報告書保存先 tells the program where reports and their photos are stored.
        Fun_ExcuteNonQuery("INSERT INTO 設定 (項目, 内容) VALUES ('報告書保存先', '" & P_保存先 & "')")
        ' The default instance is used, and its fields are set before Show so that the form loads
        ' report 2600001, chapter 7, row 3 of a building report. Disposing it at the end of each
        ' test makes the next access build a new one.
        Dim frm As frm画像登録 = Global.調査報告書作成ソフト.My.MyProject.Forms.frm画像登録
        frm.G_種類 = "建物"
        frm.G_報告書番号 = "2600001"
        frm.G_章 = 7
        frm.G_行番号 = 3
        frm.Show()
        Return frm
    End Function

    Private Shared Function Photos() As DataTable
        ' These are the photo records of that report, chapter and row for person ID 1, in display
        ' order.
        Return Fun_GetTableDataMDB("SELECT 表示順, ファイル名, タイトル, 撮影年月日, 備考 FROM 調査報告書画像情報 WHERE ID = 1 AND 報告書番号 = '2600001' AND 章 = 7 AND 行番号 = 3 ORDER BY 表示順")
    End Function

    ' ---- frm画像登録 and frm撮影年月日一括設定 ----

    <Fact>
    Public Sub TwoPhotosAreRegisteredForTheChapterAndRowInTheirOrder()
        Dim frm As frm画像登録 = OpenPhotoWindow()
        Try
            ' The dialog's folder is set to the new pictures, so the bare names typed into it
            ' refer to them.
            G_画像選択パス = PhotoFolder("a.png", "b.png")
            ' Several names are typed quoted and separated by spaces, which is how the file dialog
            ' takes a multiple choice.
            Choosing("""a.png"" ""b.png""", Sub() Click(frm, "cmd画像選択"))

            Dim list As ListView = Ctl(Of ListView)(frm, "ListView1")
            Assert.Equal({"a.png", "b.png"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Dim dt As DataTable = Photos()
            ' Display order follows the order chosen: a gets 1 and b gets 2.
            Assert.Equal({"1 a.png", "2 b.png"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("表示順").ToString & " " & r("ファイル名").ToString))
            ' Chosen files are copied under the save folder, then the person's folder, the report
            ' number and the chapter.
            Assert.True(IO.File.Exists(IO.Path.Combine(P_保存先, "01山田太郎", "2600001", "7", "b.png")))

            ' The second photo's fields are saved with 登録.
            list.Items(1).Selected = True
            ' These fields go to the selected photo, the second, once 登録 is clicked.
            frm.cmbタイトル.Text = "全　景　写　真"
            frm.imd撮影年月日.Text = "令和06年04月01日"
            Ctl(Of TextBox)(frm, "txt備考").Text = "南側"
            Dim messages As List(Of String) = Click(frm, "cmd登録", "OK")
            Assert.Equal("登録しました", messages.Single())
            Dim row As DataRow = Photos().Rows(1)
            Assert.Equal("全　景　写　真", row("タイトル"))
            Assert.Equal("令和06年04月01日", row("撮影年月日"))
            Assert.Equal("南側", row("備考"))

            ' Overwriting a photo with itself, chosen from the report's own folder, keeps the file.
            G_画像選択パス = IO.Path.Combine(P_保存先, "01山田太郎", "2600001", "7")
            ' Yes answers the overwrite question; the file must survive being copied onto itself,
            ' and the list must not gain a third item.
            Answering("Yes", Sub() Choosing("""b.png""", Sub() Click(frm, "cmd画像選択")))
            Assert.True(IO.File.Exists(IO.Path.Combine(G_画像選択パス, "b.png")))
            Assert.Equal({"a.png", "b.png"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Finally
            ' Disposing in Finally, even on failure, gives the next test a new default instance.
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheBatchDateIsSetOnEveryPhotoOfTheRow()
        Dim frm As frm画像登録 = OpenPhotoWindow()
        Try
            G_画像選択パス = PhotoFolder("a.png", "b.png")
            Choosing("""a.png"" ""b.png""", Sub() Click(frm, "cmd画像選択"))
            ' The batch form takes its date from the photo window, as the confirmation message
            ' quoting this date shows.
            frm.imd撮影年月日.Text = "令和06年04月01日"

            ' The batch form is opened directly here, while the photo window already shows the
            ' row's photos.
            Using batch As New frm撮影年月日一括設定
                batch.Show()
                ' Opened with the photo window present, it offers only the photos of this screen;
                ' the second option is hidden.
                Assert.Equal("この画面の選択画像すべて", batch.opt設定1.Text)
                Assert.False(batch.opt設定2.Visible)
                ' Yes confirms the change and OK closes the result message; both texts are
                ' returned in that order.
                Dim messages As List(Of String) = Answering("Yes", Sub() batch.cmd決定.PerformClick(), "OK")
                Assert.StartsWith("以下の画像の撮影年月日を「令和06年04月01日」に変更します。", messages(0))
                Assert.Equal("撮影年月日を変更しました", messages(1))
            End Using
            Assert.Equal({"令和06年04月01日", "令和06年04月01日"}, Photos().Rows.Cast(Of DataRow).Select(Function(r) r("撮影年月日").ToString))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub APhotoOfTheSameNameIsSkippedWhenTheUserSaysNo()
        Dim frm As frm画像登録 = OpenPhotoWindow()
        Try
            G_画像選択パス = PhotoFolder("a.png", "b.png")
            Choosing("""a.png""", Sub() Click(frm, "cmd画像選択"))
            ' a.png is already registered; answering No skips it, while b.png is still added and
            ' takes display order 2.
            Dim messages As List(Of String) = Answering("No", Sub() Choosing("""a.png"" ""b.png""", Sub() Click(frm, "cmd画像選択")))
            Assert.StartsWith("この報告書には同じ名前のファイルが取込済です。", messages.Single())
            Assert.Equal({"1 a.png", "2 b.png"}, Photos().Rows.Cast(Of DataRow).Select(Function(r) r("表示順").ToString & " " & r("ファイル名").ToString))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DeletingAPhotoClosesTheGapInTheOrder()
        Dim frm As frm画像登録 = OpenPhotoWindow()
        Try
            G_画像選択パス = PhotoFolder("a.png", "b.png", "c.png")
            Choosing("""a.png"" ""b.png"" ""c.png""", Sub() Click(frm, "cmd画像選択"))
            Dim list As ListView = Ctl(Of ListView)(frm, "ListView1")
            list.Items(1).Selected = True
            ' Deleting b at order 2 moves c from 3 to 2, both in the database and in the list.
            Click(frm, "cmd削除", "Yes")
            Assert.Equal({"1 a.png", "2 c.png"}, Photos().Rows.Cast(Of DataRow).Select(Function(r) r("表示順").ToString & " " & r("ファイル名").ToString))
            Assert.Equal({"a.png", "c.png"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Finally
            frm.Dispose()
        End Try
    End Sub

    ' ---- frm入力補助日付 ----

    <Fact>
    Public Sub TheDateHelperReturnsTheChosenDayAsAnEraDate()
        UseNewDatabase()
        ' False selects era output; the Western part of the next test restores it in Finally.
        G_西暦表示 = False
        Using frm As New frm入力補助日付
            ' Disp_Type 1 writes the two-digit era form with leading zeros; Disp_Type 2 drops
            ' them, as the keypad and Western tests show.
            frm.G_選択日 = "2024/01/05"
            frm.Disp_Type = 1
            frm.Show()
            Click(frm, "cmd決定")
        End Using
        ' G_FlgCancel stays False when the helper returns a value through 決定.
        Assert.Equal("令和06年01月05日", G_貼付文字列)
        Assert.False(G_FlgCancel)
    End Sub

    <Fact>
    Public Sub TheDateHelperReadsEraDatesAndWritesWesternOnesWhenSetSo()
        UseNewDatabase()
        G_西暦表示 = False
        Using frm As New frm入力補助日付
            frm.G_選択日 = "令和06年01月05日"
            frm.Show()
            ' Era text is read into a number of the form yyyyMMddHHmmss, with the time part zero.
            Assert.Equal(20240105000000, frm.txt日付.Number)
        End Using
        Using frm As New frm入力補助日付
            frm.G_選択日 = "平成30年05月01日"
            frm.Show()
            Assert.Equal(20180501000000, frm.txt日付.Number)
        End Using

        G_西暦表示 = True
        Try
            Using frm As New frm入力補助日付
                ' Eight plain digits in yyyyMMdd form are also read.
                frm.G_選択日 = "20240105"
                frm.Disp_Type = 1
                frm.Show()
                Click(frm, "cmd決定")
            End Using
            Assert.Equal("2024年01月05日", G_貼付文字列)
            Using frm As New frm入力補助日付
                frm.G_選択日 = "20050307"
                frm.Disp_Type = 2
                frm.Show()
                Click(frm, "cmd決定")
            End Using
            ' Disp_Type 2 with Western output drops the leading zeros of month and day.
            Assert.Equal("2005年3月7日", G_貼付文字列)
        Finally
            ' This restores era output for the tests that follow, even on failure.
            G_西暦表示 = False
        End Try
    End Sub

    <Fact>
    Public Sub TheKeypadEraDateIsCheckedAndWrittenWithoutLeadingZeros()
        UseNewDatabase()
        G_西暦表示 = False
        ' Cleared here so the test can check that the value is still empty after the refusal.
        G_貼付文字列 = ""
        Using frm As New frm入力補助日付
            frm.G_選択日 = "平成30年05月01日"
            frm.Disp_Type = 2
            frm.Show()
            ' cmd切替1 switches to the keypad fields, which have their own month box.
            Click(frm, "cmd切替1")
            Ctl(Of TextBox)(frm, "txt月").Text = "13"
            ' Month 13 is refused with one message and nothing is returned; month 5 is then
            ' accepted.
            Dim messages As List(Of String) = Click(frm, "cmd決定", "OK")
            Assert.Equal("不正な日付です。", messages.Single())
            Assert.Equal("", G_貼付文字列)

            Ctl(Of TextBox)(frm, "txt月").Text = "5"
            Click(frm, "cmd決定")
        End Using
        Assert.Equal("平成30年5月1日", G_貼付文字列)
    End Sub

    ' ---- frm入力補助数字 ----

    <Fact>
    Public Sub TheKeypadAddsDigitsToTheTextAndTakesOneDecimalPoint()
        UseNewDatabase()
        ' The keypad appends to the text already in G_貼付文字列: "12", then 3, point key 10, a second
        ' point that is dropped, and 5 make "123.5".
        G_貼付文字列 = "12"
        Using frm As New frm入力補助数字
            frm.G_小数点表示 = True
            frm.Show()
            For Each key As String In {"_cmd数字_3", "_cmd数字_10", "_cmd数字_10", "_cmd数字_5"}
                Click(frm, key)
            Next
            Click(frm, "cmd決定")
        End Using
        Assert.Equal("123.5", G_貼付文字列)
        Assert.False(G_FlgCancel)

        ' No point first.
        G_貼付文字列 = ""
        Using frm As New frm入力補助数字
            frm.G_小数点表示 = True
            frm.Show()
            ' With no digit yet the point is dropped, so point then 7 gives "7".
            Click(frm, "_cmd数字_10")
            Click(frm, "_cmd数字_7")
            Click(frm, "cmd決定")
        End Using
        Assert.Equal("7", G_貼付文字列)
    End Sub

    ' ---- frm入力補助公差 ----

    Private Shared Function Tolerance(ByVal cls As String, ByVal registered As String, ByVal measured As String, Optional ByVal reportCls As String = "") As frm入力補助公差
        ' reportCls is the precision class of the report screen; cls is typed into the helper's
        ' own combo after Show, so the two can differ.
        Dim frm As New frm入力補助公差
        frm.G_精度区分 = reportCls
        frm.G_登記地積 = registered
        frm.G_実測面積 = measured
        frm.Show()
        Ctl(Of ComboBox)(frm, "cmb精度区分").Text = cls
        Return frm
    End Function

    <Fact>
    Public Sub TheToleranceIsComputedAndACorrectionCalledForPastIt()
        UseNewDatabase()
        ' The difference 100 − 99.5 = 0.5 exceeds the tolerance 0.34, so a correction is needed
        ' (要).
        Using frm As frm入力補助公差 = Tolerance("甲１", "100", "99.5", "甲１")
            Click(frm, "cmd決定")
            Assert.Equal("0.5", frm.G_較差)
            Assert.Equal("0.34", frm.G_公差)
            Assert.Equal("要", frm.G_地積更正要否)
            Assert.False(G_FlgCancel)
        End Using
    End Sub

    <Fact>
    Public Sub EachPrecisionClassHasItsOwnToleranceCutToTwoPlaces()
        UseNewDatabase()
        ' (a + b·A^¼)·√A for A = 100, cut (not rounded) to two places.
        Dim expected As New Dictionary(Of String, String) From {
            {"甲１", "0.34"}, {"甲２", "0.81"}, {"甲３", "1.63"}, {"乙１", "2.26"}, {"乙２", "4.71"}, {"乙３", "9.42"}}
        ' With A = 100 the formula above uses A^¼ ≈ 3.162 and √A = 10; each class has its own a
        ' and b.
        For Each pair In expected
            Using frm As frm入力補助公差 = Tolerance(pair.Key, "100", "99.5")
                Click(frm, "cmd決定")
                Assert.Equal(pair.Value, frm.G_公差)
            End Using
        Next
        ' For 乙３ the tolerance 9.42 exceeds the difference 0.5, so no correction is needed (否).
        Using frm As frm入力補助公差 = Tolerance("乙３", "100", "99.5")
            Click(frm, "cmd決定")
            Assert.Equal("否", frm.G_地積更正要否)
        End Using
    End Sub

    <Fact>
    Public Sub TheToleranceRefusesMissingOrZeroAreasAndAsksWhenTheClassDiffers()
        UseNewDatabase()
        ' An empty registered area is refused as not a number, and then zero is refused as not
        ' above zero; each refusal leaves G_FlgCancel True.
        Using frm As frm入力補助公差 = Tolerance("甲１", "", "99.5")
            Assert.Equal({"数値を入力してください"}, Click(frm, "cmd決定", "OK"))
            Ctl(Of TextBox)(frm, "txt登記記録").Text = "0"
            Assert.Equal({"０より大きい値を入力してください"}, Click(frm, "cmd決定", "OK"))
            Assert.True(G_FlgCancel)
        End Using
        ' 乙１ against the report's 甲１ raises a question: No stops before computing and leaves G_公差
        ' Nothing, while Yes takes 乙１ and computes 2.26, as in the table above.
        Using frm As frm入力補助公差 = Tolerance("乙１", "100", "99.5", "甲１")
            Dim messages As List(Of String) = Click(frm, "cmd決定", "No")
            Assert.Equal("調査報告書画面と精度区分が異なっています。よろしいですか？", messages.Single())
            Assert.Null(frm.G_公差)
            Click(frm, "cmd決定", "Yes")
            Assert.Equal("乙１", frm.G_精度区分)
            Assert.Equal("2.26", frm.G_公差)
        End Using
    End Sub

    ' ---- frm入力補助報告書文章 ----

    Private Shared Function Sentences() As String()
        ' The stored sentences as "branch text", in branch order; a query with no rows gives
        ' Nothing, which is read as an empty list.
        Dim dt As DataTable = Fun_GetTableDataMDB("SELECT 枝番, 内容 FROM 入力補助文章 WHERE 種類 = '土地' AND 章 = 9 AND 項目 = '備考' ORDER BY 枝番")
        If dt Is Nothing Then Return {}
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) r("枝番").ToString & " " & r("内容").ToString).ToArray()
    End Function

    <Fact>
    Public Sub SentencesAreSavedReorderedAndPasted()
        UseNewDatabase()
        Using frm As New frm入力補助報告書文章
            frm.G_種類 = "土地"
            frm.G_章 = 9
            frm.G_項目 = "備考"
            frm.Show()
            frm.txt内容.Text = "北側に塀あり"
            Click(frm, "cmd登録")
            ' cmd新規 starts a new sentence, so the second 登録 adds branch 2 instead of overwriting
            ' branch 1.
            Click(frm, "cmd新規")
            frm.txt内容.Text = "境界標なし"
            Click(frm, "cmd登録")
            Assert.Equal({"1 北側に塀あり", "2 境界標なし"}, Sentences())

            ' Row 1 is the second sentence; 上へ swaps its branch number with the one above and
            ' leaves it selected, with its text shown.
            frm.sprList.Sheets(0).SetActiveCell(1, 1)
            Click(frm, "cmd上へ")
            Assert.Equal({"1 境界標なし", "2 北側に塀あり"}, Sentences())
            Assert.Equal("境界標なし", frm.txt内容.Text)

            ' 転記 hands the shown sentence back through G_貼付文字列.
            Click(frm, "cmd転記")
        End Using
        Assert.Equal("境界標なし", G_貼付文字列)
        Assert.False(G_FlgCancel)
    End Sub

    <Fact>
    Public Sub AnEditAfterAReorderChangesTheSentenceThatMoved()
        UseNewDatabase()
        Using frm As New frm入力補助報告書文章
            frm.G_種類 = "土地"
            frm.G_章 = 9
            frm.G_項目 = "備考"
            frm.Show()
            frm.txt内容.Text = "北側に塀あり"
            Click(frm, "cmd登録")
            Click(frm, "cmd新規")
            frm.txt内容.Text = "境界標なし"
            Click(frm, "cmd登録")
            frm.sprList.Sheets(0).SetActiveCell(1, 1)
            Click(frm, "cmd上へ")
            ' The selection follows the moved sentence to branch 1, so this 登録 changes it and
            ' leaves 北側に塀あり unchanged as branch 2.
            frm.txt内容.Text = "境界標あり"
            Click(frm, "cmd登録")
        End Using
        Assert.Equal({"1 境界標あり", "2 北側に塀あり"}, Sentences())
    End Sub

    ' ---- frm構造 ----

    Private Shared Function Compose(ByVal material As String, ByVal floors As String, ByVal above As String, ByVal below As String, Optional ByVal roof As Boolean = True) As String
        ' Material and floors go in through the shared paste globals and come back through them;
        ' G_貼付文字列3 is cleared first.
        G_貼付文字列 = material
        G_貼付文字列2 = floors
        G_貼付文字列3 = Nothing
        Using frm As New frm構造
            frm.G_bo屋根付き = roof
            frm.Show()
            ' _0 holds the floors above ground and _1 those below.
            Ctl(Of ComboBox)(frm, "_txt地上地下_0").Text = above
            Ctl(Of ComboBox)(frm, "_txt地上地下_1").Text = below
            Click(frm, "cmd決定")
        End Using
        ' Both results are joined by | so that one assert checks them together.
        Return G_貼付文字列 & "|" & G_貼付文字列2
    End Function

    <Fact>
    Public Sub TheStructureIsComposedFromMaterialRoofAndFloors()
        UseNewDatabase()
        G_貼付文字列 = "木造瓦葺"
        G_貼付文字列2 = "2階建"
        G_貼付文字列3 = Nothing
        Using frm As New frm構造
            frm.G_bo屋根付き = True
            frm.Show()
            ' The stored 木造瓦葺 is split into material and roof, and 2階建 gives two floors above
            ' ground.
            Assert.Equal("木造", Ctl(Of ComboBox)(frm, "cmb構成材料").Text)
            Assert.Equal("瓦葺", Ctl(Of ComboBox)(frm, "cmb屋根の種類").Text)
            Assert.Equal("2", Ctl(Of ComboBox)(frm, "_txt地上地下_0").Text)
            Ctl(Of ComboBox)(frm, "_txt地上地下_1").Text = "1"
            Click(frm, "cmd決定")
        End Using
        Assert.Equal("木造瓦葺", G_貼付文字列)
        ' One floor below and two above give the text with full-width digits.
        Assert.Equal("地下１階付２階建", G_貼付文字列2)
        Assert.False(G_FlgCancel)
    End Sub

    <Fact>
    Public Sub OneFloorUnderARoofIsWrittenAsHiraya()
        UseNewDatabase()
        ' One floor under a roof is 平家建, with or without a basement; larger counts keep full-width
        ' digits, as in １１階建.
        Assert.Equal("木造瓦葺|平家建", Compose("木造瓦葺", "", "1", ""))
        Assert.Equal("鉄骨造陸屋根|地下１階付平家建", Compose("鉄骨造陸屋根", "", "1", "1"))
        Assert.Equal("木造瓦葺|１１階建", Compose("木造瓦葺", "", "11", ""))
        ' Without a roof the floors stay as typed.
        Assert.Equal("木造|１階建", Compose("木造", "", "1", "", roof:=False))
    End Sub

    ' ---- frm入力補助床面積 ----

    Private Shared Function FloorArea(ByVal kind As String, ByVal stored As String, ByVal ParamArray areas() As String) As frm入力補助床面積
        ' stored is floor-area text given back earlier; areas are typed into column 1 from row 0,
        ' one per floor.
        G_貼付文字列 = stored
        G_貼付文字列2 = ""
        Dim frm As New frm入力補助床面積
        frm.G_str物件種類 = frm入力補助床面積.G_enm不動産区分.建物
        frm.G_str構造 = kind
        frm.Show()
        Dim sheet As SheetView = Grid(frm, "spr床面積")
        For i As Integer = 0 To areas.Length - 1
            sheet.Cells(i, 1).Text = areas(i)
        Next
        Return frm
    End Function

    <Fact>
    Public Sub TheFloorAreasAreListedWithTheirTotal()
        UseNewDatabase()
        ' 2階建 gives the rows 1階 and 2階.
        Using frm As frm入力補助床面積 = FloorArea("2階建", "", "50.5", "40")
            Dim sheet As SheetView = Grid(frm, "spr床面積")
            Assert.Equal("1階", sheet.Cells(0, 0).Text)
            Assert.Equal("2階", sheet.Cells(1, 0).Text)
            Click(frm, "btn決定")
        End Using
        ' Each floor and its area are joined by a tab, with areas written to two places and pairs
        ' joined by a full-width space; a vertical tab then leads the total 50.5 + 40 = 90.5,
        ' which is not padded to two places.
        Assert.Equal("1階" & vbTab & "50.50" & "　" & "2階" & vbTab & "40.00" & vbVerticalTab & "90.5", G_貼付文字列)
        Assert.Equal("2階建", G_貼付文字列2)
        Assert.False(G_FlgCancel)
    End Sub

    <Fact>
    Public Sub StoredFloorAreasAreReadBackAndOneStoreyIsHiraya()
        UseNewDatabase()
        ' The stored text, one floor and its area, is read back into the grid, and that single
        ' floor sets 1階 above ground.
        Using frm As frm入力補助床面積 = FloorArea("", "1階" & vbTab & "30.25")
            Dim sheet As SheetView = Grid(frm, "spr床面積")
            Assert.Equal("1階", sheet.Cells(0, 0).Text)
            Assert.Equal("30.25", sheet.Cells(0, 1).Text.Trim())
            Assert.Equal("1階", Ctl(Of ComboBox)(frm, "cmb地上").Text)
            Click(frm, "btn決定")
        End Using
        Assert.Equal("1階" & vbTab & "30.25" & vbVerticalTab & "30.25", G_貼付文字列)
        ' One storey is written as 平家建.
        Assert.Equal("平家建", G_貼付文字列2)
    End Sub

    <Fact>
    Public Sub AFloorWithoutItsAreaIsRefused()
        UseNewDatabase()
        ' Two floors with only one area are refused, which leaves G_FlgCancel True.
        Using frm As frm入力補助床面積 = FloorArea("2階建", "", "50.5")
            Assert.Equal({"階、床面積は対で入力してください。"}, Click(frm, "btn決定", "OK"))
            Assert.True(G_FlgCancel)
        End Using
    End Sub

End Class
